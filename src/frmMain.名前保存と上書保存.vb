' Keeps the main form's toolbar and menu controls in step with settings held in the data form's
' basic list view, and saves the active data sheet under a new or the current name. ﾂｰﾙﾊﾞｰ図番表示
' reads fixed rows and sub-items of LVＨ基本 and sets check states, captions and colours from them.
' It also shows one of two panels on the data form, depending on whether row 7 names the drawing
' or the quantity-table mode. Both save paths put the path with a single ".hsj" ending into ファイル名
' and then call 保存, so ファイル名 must be set first. The overwrite path hands a document still at the
' new-file path to save-as, and the toolbar button runs the overwrite path.
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports Microsoft.Win32
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "ツールバー関連"

    ''' <summary>
    ''' Every Items(n).SubItems(m) read below must exist in LVＨ基本. A shorter list or row raises an
    ''' out-of-range exception, and this method does not catch it.
    ''' </summary>
    Private Sub ﾂｰﾙﾊﾞｰ図番表示()
        ﾂｰﾙﾊﾞｰ図番1.Checked = True

        ToolBar図番1.Visible = True
        TSB最前へ.Enabled = True
        TSB前へ.Enabled = True
        TSB次へ.Enabled = True
        TSB最終へ.Enabled = True

        TSB保存.Enabled = True
        TSBＤＸＦ.Enabled = True
        TSB印刷.Enabled = True
        TSBビュー.Enabled = True
        TSBﾍﾟｰｼﾞ設定.Enabled = True
        TSB入力.Enabled = True
        TSB設定.Enabled = True
        TSB線反転.Enabled = True
        TSB展開図.Enabled = True
        TSB数量表.Enabled = True

        TSBＣＡＤ.Enabled = True


        ' The zoom items act as one exclusive group, and each call resets it to automatic.
        CM自動A.Checked = True
        CM200A.Checked = False
        CM150A.Checked = False
        CM100A.Checked = False
        CM75A.Checked = False
        CM50A.Checked = False
        CM25A.Checked = False

        ' If row 5 sub-item 8 is "2", the measured value is hidden, whatever sub-item 9 holds.
        ' Otherwise sub-item 9 picks the colour: "1" gives red and "2" gives blue. Any other text,
        ' including empty, gives green. For example, sub-items 8 and 9 holding "1" and "3" give
        ' green.
        If fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2" Then
            TSB実測値無し.Checked = True : TSB実測値_赤.Checked = False : TSB実測値_青.Checked = False : TSB実測値_緑.Checked = False : TSB実測値.Text = "実測無" : TSB実測値.ForeColor = Color.Black : TSB実測値かっこ.ForeColor = Color.Black
        ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
            TSB実測値無し.Checked = False : TSB実測値_赤.Checked = True : TSB実測値_青.Checked = False : TSB実測値_緑.Checked = False
            TSB実測値.Text = "実測赤"
            TSB実測値.ForeColor = Color.Red
            TSB実測値かっこ.ForeColor = Color.Red
        ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
            TSB実測値無し.Checked = False : TSB実測値_赤.Checked = False : TSB実測値_青.Checked = True : TSB実測値_緑.Checked = False
            TSB実測値.Text = "実測青"
            TSB実測値.ForeColor = Color.Blue
            TSB実測値かっこ.ForeColor = Color.Blue
        Else
            TSB実測値無し.Checked = False : TSB実測値_赤.Checked = False : TSB実測値_青.Checked = False : TSB実測値_緑.Checked = True
            TSB実測値.Text = "実測緑"
            TSB実測値.ForeColor = Color.Green
            TSB実測値かっこ.ForeColor = Color.Green
        End If

        ' In a single-line If, every colon-separated statement belongs to the Then. These two
        ' lines are complementary, so exactly one of them runs. Only "2" means no brackets, and
        ' any other text, including empty, means brackets.
        If fＨデータ.LVＨ基本.Items(3).SubItems(10).Text = "2" Then TSB設計かっこ有り.Checked = False : TSB設計かっこ無し.Checked = True : TSB設計値かっこ.Text = "設計値" & vbCrLf & "( 　)無し" : TSB設計値かっこ.ForeColor = Color.Black
        If fＨデータ.LVＨ基本.Items(3).SubItems(10).Text <> "2" Then TSB設計かっこ有り.Checked = True : TSB設計かっこ無し.Checked = False : TSB設計値かっこ.Text = "設計値" & vbCrLf & "( 　)有り" : TSB設計値かっこ.ForeColor = Color.Black
        ' The measured bracket caption keeps the colour set by the measured-value branch above.
        If fＨデータ.LVＨ基本.Items(3).SubItems(11).Text = "2" Then TSB実測かっこ有り.Checked = False : TSB実測かっこ無し.Checked = True : TSB実測値かっこ.Text = "実測値" & vbCrLf & "( 　)無し"
        If fＨデータ.LVＨ基本.Items(3).SubItems(11).Text <> "2" Then TSB実測かっこ有り.Checked = True : TSB実測かっこ無し.Checked = False : TSB実測値かっこ.Text = "実測値" & vbCrLf & "( 　)有り"

        ' Row 7 sub-item 1 selects the mode. If it is neither word, nothing below changes, and
        ' both data-form panels keep their earlier visibility.
        If fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "展開図" Then

            TSBエクセル.Enabled = False


            ' The text is converted to a number before 1 is added, so "2" shows as 3. Text that is
            ' not numeric throws here.
            L図面数1.Text = fＨデータ.LVＨ基本.Items(7).SubItems(7).Text + 1

            TSB控除数量表.Visible = False

            TSLabel文字サイズ.Enabled = True
            TSLabel文字サイズ.Text = "文字" & vbCrLf & "サイズ"
            ' The three sizes are copied from row 6 as text, without any check.
            TSB文字サイズ.Text = fＨデータ.LVＨ基本.Items(6).SubItems(13).Text

            TSLabel数量表サイズ.Enabled = True
            TSLabel数量表サイズ.Text = "数量表" & vbCrLf & "サイズ"
            TSB数量表サイズ.Text = fＨデータ.LVＨ基本.Items(6).SubItems(12).Text

            TSLabel表題サイズ.Enabled = True
            TSLabel表題サイズ.Text = "表題" & vbCrLf & "サイズ"
            TSB表題サイズ.Text = fＨデータ.LVＨ基本.Items(6).SubItems(11).Text

            TSLabel文字サイズ.Visible = True
            TSLabel数量表サイズ.Visible = True
            TSLabel表題サイズ.Visible = True

            Separator1.Visible = True
            Separator2.Visible = True
            Separator3.Visible = True

            ' Only "1" selects left and right widths, and any other value selects the full width.
            If fＨデータ.LVＨ基本.Items(5).SubItems(6).Text = "1" Then
                TSB左右幅表示.Checked = True : TSB全幅員表示.Checked = False
                TSB左右全.Text = "左右幅"
            Else
                TSB左右幅表示.Checked = False : TSB全幅員表示.Checked = True
                TSB左右全.Text = "全幅員"
            End If

            ' The code in row 2 sub-item 10 ("1A" to "9I") sets TB番号1 to its digit and picks which
            ' sub-item of row 3 holds the view choice. For example, "3C" gives TB番号1 "3" and reads
            ' row 3 sub-item 3. That value is "1" for drawing plus table, "2" for drawing only or
            ' "3" for table only. An unmatched code, or a choice outside "1" to "3", leaves the
            ' earlier checks and caption as they were.
            If fＨデータ.LVＨ基本.Items(2).SubItems(10).Text = "1A" Then

                TB番号1.Text = "1"

                If fＨデータ.LVＨ基本.Items(3).SubItems(1).Text = "1" Then
                    TSB展開図と数量表.Checked = True : TSB展開図のみ.Checked = False : TSB数量表のみ.Checked = False
                    TSB展開数量.Text = "展＋数"
                ElseIf fＨデータ.LVＨ基本.Items(3).SubItems(1).Text = "2" Then
                    TSB展開図と数量表.Checked = False : TSB展開図のみ.Checked = True : TSB数量表のみ.Checked = False
                    TSB展開数量.Text = "展開図"
                ElseIf fＨデータ.LVＨ基本.Items(3).SubItems(1).Text = "3" Then
                    TSB展開図と数量表.Checked = False : TSB展開図のみ.Checked = False : TSB数量表のみ.Checked = True
                    TSB展開数量.Text = "数量表"
                End If
            ElseIf fＨデータ.LVＨ基本.Items(2).SubItems(10).Text = "2B" Then
                TB番号1.Text = "2"

                If fＨデータ.LVＨ基本.Items(3).SubItems(2).Text = "1" Then
                    TSB展開図と数量表.Checked = True : TSB展開図のみ.Checked = False : TSB数量表のみ.Checked = False
                    TSB展開数量.Text = "展＋数"
                ElseIf fＨデータ.LVＨ基本.Items(3).SubItems(2).Text = "2" Then
                    TSB展開図と数量表.Checked = False : TSB展開図のみ.Checked = True : TSB数量表のみ.Checked = False
                    TSB展開数量.Text = "展開図"
                ElseIf fＨデータ.LVＨ基本.Items(3).SubItems(2).Text = "3" Then
                    TSB展開図と数量表.Checked = False : TSB展開図のみ.Checked = False : TSB数量表のみ.Checked = True
                    TSB展開数量.Text = "数量表"
                End If
            ElseIf fＨデータ.LVＨ基本.Items(2).SubItems(10).Text = "3C" Then
                TB番号1.Text = "3"

                If fＨデータ.LVＨ基本.Items(3).SubItems(3).Text = "1" Then
                    TSB展開図と数量表.Checked = True : TSB展開図のみ.Checked = False : TSB数量表のみ.Checked = False
                    TSB展開数量.Text = "展＋数"
                ElseIf fＨデータ.LVＨ基本.Items(3).SubItems(3).Text = "2" Then
                    TSB展開図と数量表.Checked = False : TSB展開図のみ.Checked = True : TSB数量表のみ.Checked = False
                    TSB展開数量.Text = "展開図"
                ElseIf fＨデータ.LVＨ基本.Items(3).SubItems(3).Text = "3" Then
                    TSB展開図と数量表.Checked = False : TSB展開図のみ.Checked = False : TSB数量表のみ.Checked = True
                    TSB展開数量.Text = "数量表"
                End If
            ElseIf fＨデータ.LVＨ基本.Items(2).SubItems(10).Text = "4D" Then
                TB番号1.Text = "4"

                If fＨデータ.LVＨ基本.Items(3).SubItems(4).Text = "1" Then
                    TSB展開図と数量表.Checked = True : TSB展開図のみ.Checked = False : TSB数量表のみ.Checked = False
                    TSB展開数量.Text = "展＋数"
                ElseIf fＨデータ.LVＨ基本.Items(3).SubItems(4).Text = "2" Then
                    TSB展開図と数量表.Checked = False : TSB展開図のみ.Checked = True : TSB数量表のみ.Checked = False
                    TSB展開数量.Text = "展開図"
                ElseIf fＨデータ.LVＨ基本.Items(3).SubItems(4).Text = "3" Then
                    TSB展開図と数量表.Checked = False : TSB展開図のみ.Checked = False : TSB数量表のみ.Checked = True
                    TSB展開数量.Text = "数量表"
                End If
            ElseIf fＨデータ.LVＨ基本.Items(2).SubItems(10).Text = "5E" Then
                TB番号1.Text = "5"

                If fＨデータ.LVＨ基本.Items(3).SubItems(5).Text = "1" Then
                    TSB展開図と数量表.Checked = True : TSB展開図のみ.Checked = False : TSB数量表のみ.Checked = False
                    TSB展開数量.Text = "展＋数"
                ElseIf fＨデータ.LVＨ基本.Items(3).SubItems(5).Text = "2" Then
                    TSB展開図と数量表.Checked = False : TSB展開図のみ.Checked = True : TSB数量表のみ.Checked = False
                    TSB展開数量.Text = "展開図"
                ElseIf fＨデータ.LVＨ基本.Items(3).SubItems(5).Text = "3" Then
                    TSB展開図と数量表.Checked = False : TSB展開図のみ.Checked = False : TSB数量表のみ.Checked = True
                    TSB展開数量.Text = "数量表"
                End If
            ElseIf fＨデータ.LVＨ基本.Items(2).SubItems(10).Text = "6F" Then
                TB番号1.Text = "6"

                If fＨデータ.LVＨ基本.Items(3).SubItems(6).Text = "1" Then
                    TSB展開図と数量表.Checked = True : TSB展開図のみ.Checked = False : TSB数量表のみ.Checked = False
                    TSB展開数量.Text = "展＋数"
                ElseIf fＨデータ.LVＨ基本.Items(3).SubItems(6).Text = "2" Then
                    TSB展開図と数量表.Checked = False : TSB展開図のみ.Checked = True : TSB数量表のみ.Checked = False
                    TSB展開数量.Text = "展開図"
                ElseIf fＨデータ.LVＨ基本.Items(3).SubItems(6).Text = "3" Then
                    TSB展開図と数量表.Checked = False : TSB展開図のみ.Checked = False : TSB数量表のみ.Checked = True
                    TSB展開数量.Text = "数量表"
                End If
            ElseIf fＨデータ.LVＨ基本.Items(2).SubItems(10).Text = "7G" Then
                TB番号1.Text = "7"

                If fＨデータ.LVＨ基本.Items(3).SubItems(7).Text = "1" Then
                    TSB展開図と数量表.Checked = True : TSB展開図のみ.Checked = False : TSB数量表のみ.Checked = False
                    TSB展開数量.Text = "展＋数"
                ElseIf fＨデータ.LVＨ基本.Items(3).SubItems(7).Text = "2" Then
                    TSB展開図と数量表.Checked = False : TSB展開図のみ.Checked = True : TSB数量表のみ.Checked = False
                    TSB展開数量.Text = "展開図"
                ElseIf fＨデータ.LVＨ基本.Items(3).SubItems(7).Text = "3" Then
                    TSB展開図と数量表.Checked = False : TSB展開図のみ.Checked = False : TSB数量表のみ.Checked = True
                    TSB展開数量.Text = "数量表"
                End If
            ElseIf fＨデータ.LVＨ基本.Items(2).SubItems(10).Text = "8H" Then
                TB番号1.Text = "8"

                If fＨデータ.LVＨ基本.Items(3).SubItems(8).Text = "1" Then
                    TSB展開図と数量表.Checked = True : TSB展開図のみ.Checked = False : TSB数量表のみ.Checked = False
                    TSB展開数量.Text = "展＋数"
                ElseIf fＨデータ.LVＨ基本.Items(3).SubItems(8).Text = "2" Then
                    TSB展開図と数量表.Checked = False : TSB展開図のみ.Checked = True : TSB数量表のみ.Checked = False
                    TSB展開数量.Text = "展開図"
                ElseIf fＨデータ.LVＨ基本.Items(3).SubItems(8).Text = "3" Then
                    TSB展開図と数量表.Checked = False : TSB展開図のみ.Checked = False : TSB数量表のみ.Checked = True
                    TSB展開数量.Text = "数量表"
                End If
            ElseIf fＨデータ.LVＨ基本.Items(2).SubItems(10).Text = "9I" Then
                TB番号1.Text = "9"

                If fＨデータ.LVＨ基本.Items(3).SubItems(9).Text = "1" Then
                    TSB展開図と数量表.Checked = True : TSB展開図のみ.Checked = False : TSB数量表のみ.Checked = False
                    TSB展開数量.Text = "展＋数"
                ElseIf fＨデータ.LVＨ基本.Items(3).SubItems(9).Text = "2" Then
                    TSB展開図と数量表.Checked = False : TSB展開図のみ.Checked = True : TSB数量表のみ.Checked = False
                    TSB展開数量.Text = "展開図"
                ElseIf fＨデータ.LVＨ基本.Items(3).SubItems(9).Text = "3" Then
                    TSB展開図と数量表.Checked = False : TSB展開図のみ.Checked = False : TSB数量表のみ.Checked = True
                    TSB展開数量.Text = "数量表"
                End If
            End If

            ' The drawing mode shows Panel1 and hides Panel3. The quantity-table branch below does
            ' the reverse.
            fＨデータ.Panel3.Visible = False
            fＨデータ.Panel1.Visible = True
        ElseIf fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "数量表" Then
            TSBエクセル.Enabled = True

            TSB控除数量表.Visible = True

            ' In table mode only the size labels and separators are hidden. The size boxes keep
            ' their state.
            TSLabel文字サイズ.Visible = False
            TSLabel数量表サイズ.Visible = False
            TSLabel表題サイズ.Visible = False

            Separator1.Visible = False
            Separator2.Visible = False
            Separator3.Visible = False

            ' "3" selects the deduction table and clears both width checks. A value outside "1" to
            ' "3" leaves all three checks unchanged.
            If fＨデータ.LVＨ基本.Items(7).SubItems(6).Text = "1" Then
                TSB左右幅表示.Checked = True : TSB全幅員表示.Checked = False
                TSB控除数量表.Checked = False
                TSB左右全.Text = "左右幅"

            ElseIf fＨデータ.LVＨ基本.Items(7).SubItems(6).Text = "2" Then
                TSB左右幅表示.Checked = False : TSB全幅員表示.Checked = True
                TSB控除数量表.Checked = False
                TSB左右全.Text = "全幅員"
            ElseIf fＨデータ.LVＨ基本.Items(7).SubItems(6).Text = "3" Then
                TSB左右幅表示.Checked = False : TSB全幅員表示.Checked = False
                TSB控除数量表.Checked = True
                TSB左右全.Text = "控除表"
            End If

            fＨデータ.Panel1.Visible = False
            fＨデータ.Panel3.Visible = True

        End If
    End Sub

#End Region
#Region "名前を付けて保存1_Click"
    ''' <summary>
    ''' Save-as works only when the active MDI child is the data sheet form.
    ''' </summary>
    Private Sub 名前保存1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 名前保存1.Click

        ' With no child open, this returns silently, with no message.
        If ActiveMdiChild Is Nothing Then Exit Sub

        ' Any error raised in the dialog or in 保存 shows its own description. Another active
        ' child shows the "no data sheet selected" message.
        On Error GoTo ErrHandler
        Dim OrgFname1 As String

        If ActiveMdiChild.Name = "frmデータシート" Then

            With SaveFileDialog1
                ' Label60 holds the current path. The next line drops its last four characters,
                ' expecting ".hsj", so "C:\a\b.hsj" becomes "C:\a\b". A label shorter than four
                ' characters gives Left a negative length, which throws, and ErrHandler shows the
                ' error.
                .FileName = Module1.fＨデータ.Label60.Text

                .FileName = VB.Left(SaveFileDialog1.FileName, Len(.FileName) - 4)

                .Filter = "面積展開図ファイル (*.hsj)|*.hsj"

                ' RestoreDirectory puts the process current directory back after the dialog
                ' closes.
                .RestoreDirectory = True

                If .ShowDialog = Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If
            End With


            ' The chosen name may or may not end in ".hsj", and both forms get one extension. For
            ' example, "plan" and "plan.hsj" both become "plan.hsj".
            If VB.Right(SaveFileDialog1.FileName, 4) = ".hsj" Then

                OrgFname1 = VB.Left(SaveFileDialog1.FileName, Len(SaveFileDialog1.FileName) - 4)

            Else

                OrgFname1 = SaveFileDialog1.FileName

            End If

            ファイル名 = OrgFname1 + ".hsj"

            ' 保存 takes no arguments and writes to ファイル名, which is set just above. Exit Sub keeps a
            ' successful save from falling into ErrHandler.
            Call 保存()
            Exit Sub

        End If

' Reached by a raised error, or by falling through when the active child is not the data sheet. In
' the second case Err.Number is still 0.
ErrHandler:
        If Err.Number <> 0 Then
            MessageBox.Show(Err.Description, "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show("保存するデータシートは選択されていません", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub
#End Region
#Region "TSB保存_Click"
    ''' <summary>
    ''' The toolbar button reuses the overwrite save. Any error it lets through is shown in a
    ''' message.
    ''' </summary>
    Private Sub TSB保存_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB保存.Click
        On Error GoTo ErrHandler
        上書保存1_Click(上書保存1, New System.EventArgs())
        ' Without this Exit Sub, a successful save would still show an empty error message.
        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

#End Region
#Region "上書保存_Click"


    ''' <summary>
    ''' Overwrite save of the active data sheet to the path held in Label60, without showing the
    ''' dialog.
    ''' </summary>
    Private Sub 上書保存1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 上書保存1.Click
        Dim OrgFname As String
        ' Unlike save-as, a missing child here jumps to the "not selected" message.
        If ActiveMdiChild Is Nothing Then GoTo ErrHandler

        If ActiveMdiChild.Name = "frmデータシート" Then
            ' A data sheet still at this fixed new-file path has never been named, so save-as lets
            ' the user choose a name. Returning right after means the overwrite confirmation is
            ' not shown.
            If Module1.fＨデータ.Label60.Text = "C:\HS展開データ\新規ファイル" Then
                名前保存1_Click(名前保存1, New System.EventArgs())
                Exit Sub
            End If
            ' The dialog is not opened here. Its FileName only carries the path through the same
            ' ".hsj" normalisation used by save-as.
            SaveFileDialog1.FileName = Module1.fＨデータ.Label60.Text
            If VB.Right(SaveFileDialog1.FileName, 4) = ".hsj" Then
                OrgFname = VB.Left(SaveFileDialog1.FileName, Len(SaveFileDialog1.FileName) - 4)
            Else
                OrgFname = SaveFileDialog1.FileName
            End If
            ファイル名 = OrgFname + ".hsj"

            Call 保存()
            ' This method has no On Error, so an exception from 保存 skips this message and reaches
            ' the caller. From the toolbar, the handler in TSB保存_Click shows its description.
            MessageBox.Show(ファイル名 + "を上書保存しました", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' Exit Sub stops a successful save from falling into the "not selected" message.
            Exit Sub
        End If
' Reached only when no child is open or the active child is not the data sheet.
ErrHandler:
        MessageBox.Show("保存するデータシートは選択されていません", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub
#End Region


End Class
