' Handles two commands on the main MDI form: switching the active data sheet to its quantity-table
' view, and exporting that table to Excel. The view switch reads its mode and row counts from rows
' of fＨデータ.LVＨ基本, sets the toolbar and page count, swaps panels, then writes "数量表" back so a
' second click is refused. The toolbar export button wraps the menu handler in an error trap, and
' that handler checks a per-user registry flag before calling 平積数量表.
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports Microsoft.Win32


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '数量表表示
    Private Sub 数量表表示1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 数量表表示1.Click
        If ActiveMdiChild Is Nothing Then
            MessageBox.Show("表示するデータシートは選択されていません", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        End If
        ' Row 7 column 1 holds the current display mode, which is set further down once the switch
        ' completes.
        If fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "数量表" Then
            MessageBox.Show("すでに数量表は表示されています", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Me.TSBＤＸＦ.Enabled = False
        Me.TSBＣＡＤ.Enabled = False
        Me.TSBエクセル.Enabled = True
        Me.TSB展開数量.Enabled = False
        Me.TSLabel文字サイズ.Visible = False
        Me.TSB文字サイズ.Visible = False
        Me.TSLabel数量表サイズ.Visible = False
        Me.TSB数量表サイズ.Visible = False
        Me.TSLabel表題サイズ.Visible = False
        Me.TSB表題サイズ.Visible = False
        Me.Separator1.Visible = False
        Me.Separator2.Visible = False
        Me.Separator3.Visible = False

        If fＨデータ.LVＨ基本.Items(7).SubItems(6).Text = "1" Then
            Me.TSB左右幅表示.Checked = True
            Me.TSB全幅員表示.Checked = False
            Me.TSB控除数量表.Checked = False
            Me.TSB左右全.Text = "左右幅"
            ' The page count is the row count divided by 30 per page, rounded up, so 61 rows gives
            ' 3 pages; CInt throws on non-numeric text.
            Me.L図面数1.Text = Math.Ceiling(CInt(fＨデータ.LVＨ基本.Items(8).SubItems(1).Text) / 30)
        ElseIf fＨデータ.LVＨ基本.Items(7).SubItems(6).Text = "2" Then
            Me.TSB左右幅表示.Checked = False
            Me.TSB全幅員表示.Checked = True
            Me.TSB控除数量表.Checked = False
            Me.TSB左右全.Text = "全幅員"
            Me.L図面数1.Text = Math.Ceiling(CInt(fＨデータ.LVＨ基本.Items(8).SubItems(1).Text) / 30)
        ElseIf fＨデータ.LVＨ基本.Items(7).SubItems(6).Text = "3" Then
            Me.TSB左右幅表示.Checked = False
            Me.TSB全幅員表示.Checked = False
            Me.TSB控除数量表.Checked = True
            Me.TSB左右全.Text = "控除表"
            ' The deduction table uses 34 per page and its count from row 6 column 3, so 68 gives
            ' 2. A mode other than "1" to "3" leaves the checks and page count unchanged.
            Me.L図面数1.Text = Math.Ceiling(CInt(fＨデータ.LVＨ基本.Items(6).SubItems(3).Text) / 34)
        End If
        fＨデータ.Panel1.Visible = False
        fＨデータ.Panel3.Visible = True
        fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "数量表"
        fＨデータ.LVＨ基本.Items(4).SubItems(1).Text = "1"
        fＨデータ.LVＨ基本.Items(4).SubItems(2).Text = "1"
    End Sub

    Private Sub TSBエクセル_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBエクセル.Click
        ' Any error raised during the export jumps to L0, where the error is shown to the user.
        On Error GoTo L0
        ' An error raised inside the called handler, including inside 平積数量表, also lands at L0.
        Call Excel数量表1_Click(Excel数量表1, e)
        Exit Sub
L0:
        MessageBox.Show("Ｅｘｃｅｌ出力中にエラーが発生しました" & vbCrLf & Err.Description, "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Stop)
    End Sub


    Private Sub Excel数量表1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Excel数量表1.Click
        If ActiveMdiChild Is Nothing Then
            MessageBox.Show("表示するデータシートは選択されていません", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        End If
        Dim 確認 As String

        Dim Ｒキー As RegistryKey
        Ｒキー = Registry.CurrentUser
        Ｒキー = Ｒキー.OpenSubKey("Software\OBTARIX Office\tenkaizu2")
        If Ｒキー IsNot Nothing Then
            確認 = Ｒキー.GetValue("EXL")
            Ｒキー.Close()
        End If

        ' Only the value "1" counts. If the key is missing, 確認 stays Nothing, the comparison is
        ' False, and the not-installed message appears.
        If 確認 = "1" Then
            Call 平積数量表()
            Exit Sub
        End If
        MessageBox.Show("MicrosoftＥｘｃｅｌがインストールされていません", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Stop)
    End Sub


End Class
