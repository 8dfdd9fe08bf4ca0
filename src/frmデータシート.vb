' Drives the data-sheet window, which keeps its settings as text in the list view LVＨ基本 and
' switches between Panel1, shown for the 展開図 view, and Panel3, shown for the 数量表 view. On load it
' stores itself in the shared variable fＨデータ, so the handlers below use fＨデータ and Me for the same
' instance. Left or middle clicks on either panel toggle a zoom factor kept in row 4 and set the
' main form's zoom menu to automatic. Menu handlers swap the visible panel, reconfigure fMain's
' toolbar and page-count label, and record the active view name in row 7, column 1, which the two
' view handlers check to refuse a repeat switch.
Partial Public Class frmデータシート
    Inherits Form

    Private Sub frmデータシート_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Must happen before any other handler runs, since they all reach this form and its list
        ' view through fＨデータ.
        fＨデータ = Me
        Me.Text = fＨデータ.Label60.Text
    End Sub

    Private Sub Panel1_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel1.MouseDown
        Dim lngWidth As Double, lngHeight As Double

        lngWidth = fＨデータ.Width
        lngHeight = fＨデータ.Height
        ' Right clicks are ignored. Comparing the text with 1 converts it to a number, so "1.0"
        ' also counts as unzoomed and each click toggles. Zooming sets the factor to form height /
        ' 2600, e.g. height 1300 gives 1 / 2 = 0.5.
        If e.Button <> System.Windows.Forms.MouseButtons.Right Then
            If fＨデータ.LVＨ基本.Items(4).SubItems(1).Text = 1 Then
                fＨデータ.LVＨ基本.Items(4).SubItems(1).Text = 1 / (2600 / lngHeight)
                fＨデータ.LVＨ基本.Items(4).SubItems(2).Text = 1 / (2600 / lngHeight)
            Else
                fＨデータ.LVＨ基本.Items(4).SubItems(1).Text = "1.0"
                fＨデータ.LVＨ基本.Items(4).SubItems(2).Text = "1.0"
            End If
            ' Hiding and reshowing the panel makes it redraw with the new factor.
            fＨデータ.Panel1.Visible = False
            fＨデータ.Panel1.Visible = True
            ' Leaves only the automatic zoom item checked in the main form's menu, whatever fixed
            ' percentage was selected before.
            fMain.CM自動A.Checked = True
            fMain.CM200A.Checked = False
            fMain.CM150A.Checked = False
            fMain.CM100A.Checked = False
            fMain.CM75A.Checked = False
            fMain.CM50A.Checked = False
            fMain.CM25A.Checked = False
        End If

    End Sub

    Private Sub Panel3_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel3.MouseDown
        Dim lngWidth As Double, lngHeight As Double

        lngWidth = fＨデータ.Width
        lngHeight = fＨデータ.Height
        If e.Button <> System.Windows.Forms.MouseButtons.Right Then
            If fＨデータ.LVＨ基本.Items(4).SubItems(1).Text = 1 Then
                ' Same toggle as Panel1 but with divisor 1300, e.g. height 650 gives 0.5 and
                ' height 1300 gives 1.
                fＨデータ.LVＨ基本.Items(4).SubItems(1).Text = 1 / (1300 / lngHeight)
                fＨデータ.LVＨ基本.Items(4).SubItems(2).Text = 1 / (1300 / lngHeight)
            Else
                fＨデータ.LVＨ基本.Items(4).SubItems(1).Text = "1.0"
                fＨデータ.LVＨ基本.Items(4).SubItems(2).Text = "1.0"
            End If
            fＨデータ.Panel3.Visible = False
            fＨデータ.Panel3.Visible = True
            fMain.CM自動A.Checked = True
            fMain.CM200A.Checked = False
            fMain.CM150A.Checked = False
            fMain.CM100A.Checked = False
            fMain.CM75A.Checked = False
            fMain.CM50A.Checked = False
            fMain.CM25A.Checked = False
        End If

    End Sub

    Private Sub Cmnuデータ入力_Click(sender As Object, e As EventArgs) Handles Cmnuデータ入力.Click
        Dim fData As New frmデータ入力
        ' Any error jumps to L0, so the dialog is still disposed.
        On Error GoTo L0
        ' Page count is row 7, column 7 plus one; the text is converted to a number, e.g. "2"
        ' gives 3.
        fMain.L図面数1.Text = fＨデータ.LVＨ基本.Items(7).SubItems(7).Text + 1
        Me.Panel1.Visible = True
        Me.Panel3.Visible = False
        fData.ShowDialog()
L0:
        fData.Dispose()
    End Sub

    Private Sub Cmnu作図詳細_Click(sender As Object, e As EventArgs) Handles Cmnu作図詳細.Click
        ' Errors jump to the end of the handler; the settings dialog is disposed only when
        ' ShowDialog returns normally.
        On Error GoTo L0
        fMain.L図面数1.Text = fＨデータ.LVＨ基本.Items(7).SubItems(7).Text + 1


        Me.Panel1.Visible = True
        Me.Panel3.Visible = False
        f設定 = New frm図面詳細設定
        f設定.ShowDialog()
        f設定.Dispose()
L0:
    End Sub

    Private Sub Cmnu展開図_Click(sender As Object, e As EventArgs) Handles Cmnu展開図.Click
        On Error GoTo L0
        ' Row 7, column 1 holds the current view name; asking for the view already shown only
        ' shows a message.
        If Me.LVＨ基本.Items(7).SubItems(1).Text = "展開図" Then
            MessageBox.Show("すでに展開図は表示されています", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        fMain.TSB控除数量表.Visible = False

        ' "1" in row 5, column 6 selects left/right width display; any other value selects full
        ' width.
        If Me.LVＨ基本.Items(5).SubItems(6).Text = "1" Then
            fMain.TSB左右幅表示.Checked = True
            fMain.TSB全幅員表示.Checked = False
            fMain.TSB左右全.Text = "左右幅"
        Else
            fMain.TSB左右幅表示.Checked = False
            fMain.TSB全幅員表示.Checked = True
            fMain.TSB左右全.Text = "全幅員"
        End If

        fMain.L図面数1.Text = Me.LVＨ基本.Items(7).SubItems(7).Text + 1
        fMain.TSBエクセル.Enabled = False
        fMain.TSB展開数量.Enabled = True

        fMain.TSLabel文字サイズ.Visible = True
        fMain.TSB文字サイズ.Visible = True
        fMain.TSLabel文字サイズ.Text = "文字" & vbCrLf & "サイズ"
        ' The three size boxes are filled from row 6, columns 13, 12 and 11.
        CType(fMain.TSB文字サイズ, System.Windows.Forms.ToolStripControlHost).Text = Me.LVＨ基本.Items(6).SubItems(13).Text

        fMain.TSLabel数量表サイズ.Visible = True
        fMain.TSB数量表サイズ.Visible = True
        fMain.TSLabel数量表サイズ.Text = "数量表" & vbCrLf & "サイズ"
        CType(fMain.TSB数量表サイズ, System.Windows.Forms.ToolStripControlHost).Text = Me.LVＨ基本.Items(6).SubItems(12).Text

        fMain.TSLabel表題サイズ.Visible = True
        fMain.TSB表題サイズ.Visible = True
        fMain.TSLabel表題サイズ.Text = "表題" & vbCrLf & "サイズ"
        CType(fMain.TSB表題サイズ, System.Windows.Forms.ToolStripControlHost).Text = Me.LVＨ基本.Items(6).SubItems(11).Text

        fMain.Separator1.Visible = True
        fMain.Separator2.Visible = True
        fMain.Separator3.Visible = True

        Me.Panel1.Visible = True
        Me.Panel3.Visible = False
        ' The view name is written last, so an error in an earlier step leaves the old name and a
        ' retry is not refused.
        Me.LVＨ基本.Items(7).SubItems(1).Text = "展開図"
L0:
    End Sub

    Private Sub Cmnu数量表_Click(sender As Object, e As EventArgs) Handles Cmnu数量表.Click
        On Error GoTo L0
        If Me.LVＨ基本.Items(7).SubItems(1).Text = "数量表" Then
            MessageBox.Show("すでに数量表は表示されています", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        fMain.TSBエクセル.Enabled = True
        fMain.TSB展開数量.Enabled = False

        fMain.TSLabel文字サイズ.Visible = False
        fMain.TSB文字サイズ.Visible = False

        fMain.TSLabel数量表サイズ.Visible = False
        fMain.TSB数量表サイズ.Visible = False

        fMain.TSLabel表題サイズ.Visible = False
        fMain.TSB表題サイズ.Visible = False

        fMain.Separator1.Visible = False
        fMain.Separator2.Visible = False
        fMain.Separator3.Visible = False

        ' Row 7, column 6 picks the table kind. Kinds 1 and 2 paginate the row 8, column 1 count
        ' at 30 per page, e.g. 61 gives 3 pages. Kind 3 paginates the row 6, column 3 count at 34
        ' per page, e.g. 68 gives 2. Any other value leaves the toggles and the page count
        ' unchanged.
        If Me.LVＨ基本.Items(7).SubItems(6).Text = "1" Then
            fMain.TSB左右幅表示.Checked = True
            fMain.TSB全幅員表示.Checked = False
            fMain.TSB控除数量表.Checked = False
            fMain.TSB左右全.Text = "左右幅"
            fMain.L図面数1.Text = Math.Ceiling(CInt(Me.LVＨ基本.Items(8).SubItems(1).Text) / 30)
        ElseIf fＨデータ.LVＨ基本.Items(7).SubItems(6).Text = "2" Then
            fMain.TSB左右幅表示.Checked = False
            fMain.TSB全幅員表示.Checked = True
            fMain.TSB控除数量表.Checked = False
            fMain.TSB左右全.Text = "全幅員"
            fMain.L図面数1.Text = Math.Ceiling(CInt(Me.LVＨ基本.Items(8).SubItems(1).Text) / 30)
        ElseIf fＨデータ.LVＨ基本.Items(7).SubItems(6).Text = "3" Then
            fMain.TSB左右幅表示.Checked = False
            fMain.TSB全幅員表示.Checked = False
            fMain.TSB控除数量表.Checked = True
            fMain.TSB左右全.Text = "控除表"
            fMain.L図面数1.Text = Math.Ceiling(CInt(Me.LVＨ基本.Items(6).SubItems(3).Text) / 34)
        End If

        ' Resets the zoom factor to 1, so the next panel click zooms in again.
        Me.LVＨ基本.Items(4).SubItems(1).Text = "1"
        Me.LVＨ基本.Items(4).SubItems(2).Text = "1"
        ' "2" in row 7, column 5 selects no measured values; any other value selects red.
        If fＨデータ.LVＨ基本.Items(7).SubItems(5).Text = "2" Then
            fMain.TSB実測値無し.Checked = True
            fMain.TSB実測値_赤.Checked = False
            fMain.TSB実測値_青.Checked = False
        Else
            fMain.TSB実測値無し.Checked = False
            fMain.TSB実測値_赤.Checked = True
            fMain.TSB実測値_青.Checked = False
        End If

        Me.Panel1.Visible = False
        Me.Panel3.Visible = True
        ' Recorded last for the same reason as in Cmnu展開図_Click.
        Me.LVＨ基本.Items(7).SubItems(1).Text = "数量表"
L0:
    End Sub

    Private Sub Cmnu線反転_Click(sender As Object, e As EventArgs) Handles Cmnu線反転.Click
        Dim f線反転 As New frm線反転
        ' The dialog is created before the error handler is set, and L0 disposes it on both the
        ' normal and the error path.
        On Error GoTo L0
        fMain.L図面数1.Text = fＨデータ.LVＨ基本.Items(7).SubItems(7).Text + 1
        Me.Panel1.Visible = True
        Me.Panel3.Visible = False
        f線反転.ShowDialog()
L0:
        f線反転.Dispose()
    End Sub
End Class
