' Handles the main window's view toolbar and zoom menu: each handler writes a setting as text into
' a cell of fＨデータ.LVＨ基本, which it uses as a settings store, and then redraws. The view is chosen
' by Items(7).SubItems(1). When it reads "展開図" Panel1 is repainted, otherwise Panel3, by setting
' the panel's Visible to False and back to True. The scale lives in Items(4).SubItems(1) and (2),
' and three kinds of handler change it: the step buttons, the fixed-percentage entries, and the
' auto entry, which toggles between 1.0 and a height-based fit. Related check items are kept
' exclusive by having each handler set every member of its group by hand.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '縮小
    Private Sub TSB縮小_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB縮小.Click
        ' This handler sets no error trap, so scale text that cannot be converted to a number
        ' raises an exception in the steps below.
        Dim 左 As Single
        Dim 上 As Single

        '倍率 戻し
        If fＨデータ.LVＨ基本.Items(4).SubItems(1).Text > "0.2" Then       '0.2更に小さく設定しようとした場合は何もしない

            '倍率 
            左 = fＨデータ.LVＨ基本.Items(4).SubItems(1).Text
            ' Rewriting the cell through Format puts the value on two decimals before the step.
            ' For example, text "1" becomes "1.00", and any stray digits left from earlier
            ' arithmetic are rounded away.
            fＨデータ.LVＨ基本.Items(4).SubItems(1).Text = Format(左, "0.00")

            上 = fＨデータ.LVＨ基本.Items(4).SubItems(2).Text
            fＨデータ.LVＨ基本.Items(4).SubItems(2).Text = Format(上, "0.00")


            '倍率設定
            fＨデータ.LVＨ基本.Items(4).SubItems(1).Text = fＨデータ.LVＨ基本.Items(4).SubItems(1).Text - 0.1
            fＨデータ.LVＨ基本.Items(4).SubItems(2).Text = fＨデータ.LVＨ基本.Items(4).SubItems(2).Text - 0.1

            '倍率メニュー
            CM自動A.Checked = True
            ' A manual step checks the auto entry and clears every fixed percentage, so the menu
            ' never shows a percentage that no longer matches the scale.
            CM200A.Checked = False
            CM150A.Checked = False
            CM100A.Checked = False
            CM75A.Checked = False
            CM50A.Checked = False
            CM25A.Checked = False

        End If

        '再表示
        If fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "展開図" Then
            ' Hiding and reshowing the current view's panel is how these handlers trigger a
            ' repaint with the new settings; the repaint runs even when the limit check skipped
            ' the change.
            fＨデータ.Panel1.Visible = False
            fＨデータ.Panel1.Visible = True
        Else
            fＨデータ.Panel3.Visible = False
            fＨデータ.Panel3.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' This mirrors the shrink step: it adds 0.1 per click while the cell is below 2.0 as a number,
    ''' and it redraws either way.
    ''' </summary>
    Private Sub TSB拡大_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB拡大.Click
        Dim 左 As Single
        Dim 上 As Single

        ' An unreadable cell makes CDbl throw here, since no error trap is set in this handler.
        If CDbl(fＨデータ.LVＨ基本.Items(4).SubItems(1).Text) < 2.0 Then       '2.0更に大きく設定しようとした場合は何もしない

            '倍率 
            左 = fＨデータ.LVＨ基本.Items(4).SubItems(1).Text
            fＨデータ.LVＨ基本.Items(4).SubItems(1).Text = Format(左, "0.00")

            上 = fＨデータ.LVＨ基本.Items(4).SubItems(2).Text
            fＨデータ.LVＨ基本.Items(4).SubItems(2).Text = Format(上, "0.00")


            '倍率設定
            fＨデータ.LVＨ基本.Items(4).SubItems(1).Text = fＨデータ.LVＨ基本.Items(4).SubItems(1).Text + 0.1
            ' With one operand numeric, + adds rather than joins text. For example, "1.90" + 0.1
            ' writes "2", which the check on the next click then stops.
            fＨデータ.LVＨ基本.Items(4).SubItems(2).Text = fＨデータ.LVＨ基本.Items(4).SubItems(2).Text + 0.1

            '倍率メニュー
            CM自動A.Checked = True
            CM200A.Checked = False
            CM150A.Checked = False
            CM100A.Checked = False
            CM75A.Checked = False
            CM50A.Checked = False
            CM25A.Checked = False

        End If

        '再表示
        If fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "展開図" Then
            fＨデータ.Panel1.Visible = False
            fＨデータ.Panel1.Visible = True
        Else
            fＨデータ.Panel3.Visible = False
            fＨデータ.Panel3.Visible = True
        End If
    End Sub

    '一覧にて自動拡大縮小
    Private Sub TSBズーム_Click(sender As System.Object, e As System.EventArgs) Handles TSBズーム.Click
        ' Runs the same toggle as choosing the auto menu entry, passing that entry as the sender.
        Dim 用紙幅 As Double
        Dim 用紙高さ As Double


        ' Errors jump to the label at the end and the click does nothing more; CM自動A_Click's own
        ' trap catches errors raised inside it first.
        On Error GoTo Err_Renamed

        '再設定
        Call CM自動A_Click(CM自動A, New System.EventArgs())

Err_Renamed:

    End Sub


    Private Sub CM自動A_Click(sender As System.Object, e As System.EventArgs) Handles CM自動A.Click
        Dim 用紙幅 As Double
        Dim 用紙高さ As Double

        ' Any runtime error, such as a missing list item or text that cannot be converted, ends
        ' the handler at the label and leaves in place any changes already made.
        On Error GoTo Err_Renamed

        '用紙啊頬
        用紙幅 = fＨデータ.Width
        用紙高さ = fＨデータ.Height

        '展開図縮尺
        CM自動A.Checked = True
        CM200A.Checked = False
        CM150A.Checked = False
        CM100A.Checked = False
        CM75A.Checked = False
        CM50A.Checked = False
        CM25A.Checked = False

        '再設定
        If fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "展開図" Then

            ' This test is a text match, so only the exact string "1.0" counts as 100% and
            ' switches to the fit; "1", "1.00" or any other value resets the scale to "1.0".
            If fＨデータ.LVＨ基本.Items(4).SubItems(1).Text = "1.0" Then
                ' 1 / (2600 / height) equals height / 2600. With a form height of 1300, both scale
                ' cells get 0.5, and the next auto click finds "0.5" and goes back to "1.0".
                fＨデータ.LVＨ基本.Items(4).SubItems(1).Text = 1 / (2600 / 用紙高さ)
                fＨデータ.LVＨ基本.Items(4).SubItems(2).Text = 1 / (2600 / 用紙高さ)
            Else
                fＨデータ.LVＨ基本.Items(4).SubItems(1).Text = "1.0"
                fＨデータ.LVＨ基本.Items(4).SubItems(2).Text = "1.0"
            End If
            fＨデータ.Panel1.Visible = False
            fＨデータ.Panel1.Visible = True

        Else    '一覧
            ' Unlike the 展開図 branch, this comparison is numeric, so "1", "1.0" and "1.00" all
            ' count as 100%. Text that is not a number raises an error, which the trap catches.
            If fＨデータ.LVＨ基本.Items(4).SubItems(1).Text = 1.0 Then
                ' The list view uses 1300 as its reference; with a form height of 650, 1 / (1300 /
                ' 650) writes 0.5 to both cells.
                fＨデータ.LVＨ基本.Items(4).SubItems(1).Text = 1 / (1300 / 用紙高さ)
                fＨデータ.LVＨ基本.Items(4).SubItems(2).Text = 1 / (1300 / 用紙高さ)
            Else
                fＨデータ.LVＨ基本.Items(4).SubItems(1).Text = "1.0"
                fＨデータ.LVＨ基本.Items(4).SubItems(2).Text = "1.0"
            End If

            fＨデータ.Panel3.Visible = False
            fＨデータ.Panel3.Visible = True
        End If
Err_Renamed:
    End Sub

    ''' <summary>
    ''' Each fixed-percentage entry checks itself, clears the others and the auto entry, writes one
    ''' fixed scale to both cells, and repaints the current view. An error skips to the end with the
    ''' check marks already changed.
    ''' </summary>
    Private Sub CM200A_Click(sender As System.Object, e As System.EventArgs) Handles CM200A.Click

        On Error GoTo Err_Renamed

        CM自動A.Checked = False
        CM200A.Checked = True
        CM150A.Checked = False
        CM100A.Checked = False
        CM75A.Checked = False
        CM50A.Checked = False
        CM25A.Checked = False

        ' The 200% entry writes "2", which the enlarge handler reads through CDbl as its upper
        ' limit, so a further enlarge click changes nothing.
        fＨデータ.LVＨ基本.Items(4).SubItems(1).Text = "2"
        fＨデータ.LVＨ基本.Items(4).SubItems(2).Text = "2"

        If fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "展開図" Then
            fＨデータ.Panel1.Visible = False
            fＨデータ.Panel1.Visible = True
        Else
            fＨデータ.Panel3.Visible = False
            fＨデータ.Panel3.Visible = True
        End If

Err_Renamed:

    End Sub

    Private Sub CM150A_Click(sender As System.Object, e As System.EventArgs) Handles CM150A.Click

        On Error GoTo Err_Renamed

        CM自動A.Checked = False
        CM200A.Checked = False
        CM150A.Checked = True
        CM100A.Checked = False
        CM75A.Checked = False
        CM50A.Checked = False
        CM25A.Checked = False

        fＨデータ.LVＨ基本.Items(4).SubItems(1).Text = "1.5"
        fＨデータ.LVＨ基本.Items(4).SubItems(2).Text = "1.5"

        If fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "展開図" Then
            fＨデータ.Panel1.Visible = False
            fＨデータ.Panel1.Visible = True
        Else
            fＨデータ.Panel3.Visible = False
            fＨデータ.Panel3.Visible = True
        End If

Err_Renamed:
    End Sub

    Private Sub CM100A_Click(sender As System.Object, e As System.EventArgs) Handles CM100A.Click

        On Error GoTo Err_Renamed

        CM自動A.Checked = False
        CM200A.Checked = False
        CM150A.Checked = False
        CM100A.Checked = True
        CM75A.Checked = False
        CM50A.Checked = False
        CM25A.Checked = False

        ' Writing exactly "1.0" matters, because the auto entry in the 展開図 view tests for that
        ' text. After choosing 100%, the next auto click in that view switches to the height-based
        ' fit.
        fＨデータ.LVＨ基本.Items(4).SubItems(1).Text = "1.0"
        fＨデータ.LVＨ基本.Items(4).SubItems(2).Text = "1.0"

        If fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "展開図" Then
            fＨデータ.Panel1.Visible = False
            fＨデータ.Panel1.Visible = True
        Else
            fＨデータ.Panel3.Visible = False
            fＨデータ.Panel3.Visible = True
        End If

Err_Renamed:
    End Sub

    Private Sub CM75A_Click(sender As System.Object, e As System.EventArgs) Handles CM75A.Click

        On Error GoTo Err_Renamed

        CM自動A.Checked = False
        CM200A.Checked = False
        CM150A.Checked = False
        CM100A.Checked = False
        CM75A.Checked = True
        CM50A.Checked = False
        CM25A.Checked = False

        fＨデータ.LVＨ基本.Items(4).SubItems(1).Text = "0.75"
        fＨデータ.LVＨ基本.Items(4).SubItems(2).Text = "0.75"

        If fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "展開図" Then
            fＨデータ.Panel1.Visible = False
            fＨデータ.Panel1.Visible = True
        Else
            fＨデータ.Panel3.Visible = False
            fＨデータ.Panel3.Visible = True
        End If

Err_Renamed:
    End Sub

    Private Sub CM50A_Click(sender As System.Object, e As System.EventArgs) Handles CM50A.Click

        On Error GoTo Err_Renamed

        CM自動A.Checked = False
        CM200A.Checked = False
        CM150A.Checked = False
        CM100A.Checked = False
        CM75A.Checked = False
        CM50A.Checked = True
        CM25A.Checked = False

        fＨデータ.LVＨ基本.Items(4).SubItems(1).Text = "0.5"
        fＨデータ.LVＨ基本.Items(4).SubItems(2).Text = "0.5"

        If fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "展開図" Then
            fＨデータ.Panel1.Visible = False
            fＨデータ.Panel1.Visible = True
        Else
            fＨデータ.Panel3.Visible = False
            fＨデータ.Panel3.Visible = True
        End If

Err_Renamed:
    End Sub

    Private Sub CM25A_Click(sender As System.Object, e As System.EventArgs) Handles CM25A.Click

        On Error GoTo Err_Renamed

        CM自動A.Checked = False
        CM200A.Checked = False
        CM150A.Checked = False
        CM100A.Checked = False
        CM75A.Checked = False
        CM50A.Checked = False
        CM25A.Checked = True

        fＨデータ.LVＨ基本.Items(4).SubItems(1).Text = "0.25"
        fＨデータ.LVＨ基本.Items(4).SubItems(2).Text = "0.25"


        If fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "展開図" Then
            fＨデータ.Panel1.Visible = False
            fＨデータ.Panel1.Visible = True
        Else
            fＨデータ.Panel3.Visible = False
            fＨデータ.Panel3.Visible = True
        End If

Err_Renamed:
    End Sub


    '展開図
    Private Sub TSB文字サイズ_TextChanged(sender As System.Object, e As System.EventArgs) Handles TSB文字サイズ.TextChanged

        ' Nothing is written until an MDI child is open, nor while the box holds no number (an
        ' empty box or a lone "-" while typing), which the drawing could not read. These size
        ' handlers redraw only the drawing panel, whichever view is shown.
        If (Me.ActiveMdiChild Is Nothing) Or Not IsNumeric(TSB文字サイズ.Text) Then Exit Sub

        ' The text-size box owns column 13 of row 6, the table-size box column 12, and the
        ' title-size box column 11. The text is copied exactly as typed once IsNumeric accepts it.
        fＨデータ.LVＨ基本.Items(6).SubItems(13).Text = TSB文字サイズ.Text

        '描き直し
        fＨデータ.Panel1.Visible = False
        fＨデータ.Panel1.Visible = True

    End Sub

    '展開図
    Private Sub TSB数量表サイズ_TextChanged(sender As System.Object, e As System.EventArgs) Handles TSB数量表サイズ.TextChanged

        If (Me.ActiveMdiChild Is Nothing) Or Not IsNumeric(TSB数量表サイズ.Text) Then Exit Sub

        fＨデータ.LVＨ基本.Items(6).SubItems(12).Text = TSB数量表サイズ.Text

        '描き直し
        fＨデータ.Panel1.Visible = False
        fＨデータ.Panel1.Visible = True

    End Sub

    '表題サイズ
    Private Sub TSB表題サイズ_TextChanged(sender As System.Object, e As System.EventArgs) Handles TSB表題サイズ.TextChanged

        If (Me.ActiveMdiChild Is Nothing) Or Not IsNumeric(TSB表題サイズ.Text) Then Exit Sub

        fＨデータ.LVＨ基本.Items(6).SubItems(11).Text = TSB表題サイズ.Text

        '描き直し
        fＨデータ.Panel1.Visible = False
        fＨデータ.Panel1.Visible = True

    End Sub

    '展開図と数量表
    Private Sub TSB展開図と数量表_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB展開図と数量表.Click

        ' The three layout entries form one group: each sets all three checks and the drop-down
        ' caption, and enables or disables the size boxes. This entry turns both boxes on; 展開図のみ
        ' turns the table size off and 数量表のみ turns the text size off.
        TSB展開図と数量表.Checked = True
        TSB展開図のみ.Checked = False
        TSB数量表のみ.Checked = False
        TSB展開数量.Text = "展＋数"
        TSLabel文字サイズ.Enabled = True
        TSB文字サイズ.Enabled = True
        TSLabel数量表サイズ.Enabled = True
        TSB数量表サイズ.Enabled = True

        '選択行のみ
        If TSB展開図と数量表.Checked = True Then
            Dim iRow As Integer
            ' TB番号1 is converted to an Integer and used as a column index into row 3. Text that
            ' cannot be converted, or an index past the row's columns, throws, as no error trap is
            ' set here.
            iRow = TB番号1.Text

            ' The layout code is 1 for drawing plus table, 2 for drawing only and 3 for table
            ' only. It goes both to row 5 column 10 and to the selected row's own column in row 3.
            fＨデータ.LVＨ基本.Items(5).SubItems(10).Text = "1"
            fＨデータ.LVＨ基本.Items(3).SubItems(iRow).Text = "1"
        End If

        '描き直し
        fＨデータ.Panel1.Visible = False
        fＨデータ.Panel1.Visible = True


    End Sub

    Private Sub TSB展開図のみ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB展開図のみ.Click

        TSB展開図と数量表.Checked = False
        TSB展開図のみ.Checked = True
        TSB数量表のみ.Checked = False
        TSB展開数量.Text = "展開図"
        TSLabel文字サイズ.Enabled = True
        TSB文字サイズ.Enabled = True
        TSLabel数量表サイズ.Enabled = False
        TSB数量表サイズ.Enabled = False

        '選択行のみ
        If TSB展開図のみ.Checked = True Then
            Dim iRow As Integer
            ' Same conversion and failure cases as in the combined-layout handler, with code 2.
            iRow = TB番号1.Text

            fＨデータ.LVＨ基本.Items(5).SubItems(10).Text = "2"
            fＨデータ.LVＨ基本.Items(3).SubItems(iRow).Text = "2"
        End If

        '描き直し
        fＨデータ.Panel1.Visible = False
        fＨデータ.Panel1.Visible = True


    End Sub

    Private Sub TSB数量表のみ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB数量表のみ.Click

        TSB展開図と数量表.Checked = False
        TSB展開図のみ.Checked = False
        TSB数量表のみ.Checked = True
        TSB展開数量.Text = "数量表"
        TSLabel文字サイズ.Enabled = False
        TSB文字サイズ.Enabled = False
        TSLabel数量表サイズ.Enabled = True
        TSB数量表サイズ.Enabled = True

        '選択行のみ
        If TSB数量表のみ.Checked = True Then
            Dim iRow As Integer
            ' Same conversion and failure cases again, with code 3.
            iRow = TB番号1.Text

            fＨデータ.LVＨ基本.Items(5).SubItems(10).Text = "3"
            fＨデータ.LVＨ基本.Items(3).SubItems(iRow).Text = "3"
        End If

        '描き直し
        fＨデータ.Panel1.Visible = False
        fＨデータ.Panel1.Visible = True


    End Sub

    ''' <summary>
    ''' Opening the width drop-down hides the 控除数量表 entry in the 展開図 view and shows it otherwise;
    ''' that entry's handler writes nothing in the 展開図 view.
    ''' </summary>
    Private Sub TSB左右全_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB左右全.Click

        If fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "展開図" Then
            TSB控除数量表.Visible = False
        Else
            TSB控除数量表.Visible = True
        End If

    End Sub


    'こちらは横幅員ありメニュー
    Private Sub TSB左右幅表示_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB左右幅表示.Click

        ' The two width entries and 控除数量表 form one group; each sets all three checks and the
        ' caption of the drop-down.
        TSB左右幅表示.Checked = True
        TSB全幅員表示.Checked = False
        TSB控除数量表.Checked = False
        TSB左右全.Text = "左右幅"

        'データ書き込み
        If fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "展開図" Then

            If TSB左右幅表示.Checked Then
                ' In the 展開図 view, row 5 columns 6 and 7 hold opposite flags: "1" in column 6 and
                ' "2" in column 7 for left/right widths, swapped for full width.
                fＨデータ.LVＨ基本.Items(5).SubItems(6).Text = "1"
                fＨデータ.LVＨ基本.Items(5).SubItems(7).Text = "2"
            Else
                fＨデータ.LVＨ基本.Items(5).SubItems(6).Text = "2"
                fＨデータ.LVＨ基本.Items(5).SubItems(7).Text = "1"
            End If

            '描き直し
            fＨデータ.Panel1.Visible = False
            fＨデータ.Panel1.Visible = True

        Else

            If TSB左右幅表示.Checked Then
                fＨデータ.LVＨ基本.Items(4).SubItems(3).Text = "1"
                ' Row 7 column 6 selects the list layout: 1 for left/right widths, 2 for full
                ' width and 3 for the 控除 table.
                fＨデータ.LVＨ基本.Items(7).SubItems(6).Text = "1"
                ' The page count is the row-8 count divided by 30, rounded up. For example, 65
                ' gives 65 / 30 = 2.17 and so 3 pages. A non-numeric count makes CInt throw, as
                ' nothing traps errors here.
                L図面数1.Text = Math.Ceiling(CInt(fＨデータ.LVＨ基本.Items(8).SubItems(1).Text) / 30)

                fＨデータ.Panel3.Visible = False
                fＨデータ.Panel3.Visible = True
            End If
        End If

    End Sub

    '全幅員表示
    Private Sub TSB全幅員表示_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB全幅員表示.Click

        TSB左右幅表示.Checked = False
        TSB全幅員表示.Checked = True
        TSB控除数量表.Checked = False
        TSB左右全.Text = "全幅員"

        'データ書き込み
        If fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "展開図" Then

            If TSB全幅員表示.Checked Then
                fＨデータ.LVＨ基本.Items(5).SubItems(7).Text = "1"
                fＨデータ.LVＨ基本.Items(5).SubItems(6).Text = "2"
            Else
                fＨデータ.LVＨ基本.Items(5).SubItems(7).Text = "2"
                fＨデータ.LVＨ基本.Items(5).SubItems(6).Text = "1"
            End If

            '描き直し
            fＨデータ.Panel1.Visible = False
            fＨデータ.Panel1.Visible = True
        Else
            If TSB全幅員表示.Checked Then
                ' Full width sets its own flag in row 4 column 4, where left/right widths used
                ' column 3, and writes code 2 to row 7 column 6.
                fＨデータ.LVＨ基本.Items(4).SubItems(4).Text = "1"
                fＨデータ.LVＨ基本.Items(7).SubItems(6).Text = "2"

                L図面数1.Text = Math.Ceiling(CInt(fＨデータ.LVＨ基本.Items(8).SubItems(1).Text) / 30)

                fＨデータ.Panel3.Visible = False
                fＨデータ.Panel3.Visible = True
            End If
        End If


    End Sub

    '控除数量表
    Private Sub TSB控除数量表_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB控除数量表.Click

        TSB左右幅表示.Checked = False
        TSB全幅員表示.Checked = False
        TSB控除数量表.Checked = True
        TSB左右全.Text = "控除表"

        ' In the 展開図 view this entry only changes the check marks; it writes no cell and does not
        ' redraw.
        If fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "展開図" Then
        Else
            If TSB控除数量表.Checked Then
                fＨデータ.LVＨ基本.Items(4).SubItems(5).Text = "1"
                fＨデータ.LVＨ基本.Items(7).SubItems(6).Text = "3"

                ' The 控除 table takes its count from row 6 column 3 and fits 34 per page, so 70
                ' entries give Ceiling(2.06) = 3 pages.
                L図面数1.Text = Math.Ceiling(CInt(fＨデータ.LVＨ基本.Items(6).SubItems(3).Text) / 34)

                fＨデータ.Panel3.Visible = False
                fＨデータ.Panel3.Visible = True
            End If
        End If

    End Sub

    '実測値無し
    Private Sub TSB実測値無し_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB実測値無し.Click

        TSB実測値無し.Checked = True
        TSB実測値_赤.Checked = False
        TSB実測値_青.Checked = False
        TSB実測値_緑.Checked = False
        TSB実測値.Text = "実測無"
        ' Row 5 column 8 is the measured-value flag: "2" for hidden and "1" for shown. Column 9,
        ' the colour code, is left as it was, so the brackets handler still finds the last colour
        ' chosen.
        TSB実測値.ForeColor = Color.Black

        If TSB実測値無し.Checked = True Then
            fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2"
        Else
            fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "1"
        End If

        If fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "展開図" Then
            ' Both panels are hidden and only the current view's panel is shown again, which
            ' repaints that view.
            fＨデータ.Panel3.Visible = False
            fＨデータ.Panel1.Visible = False
            fＨデータ.Panel1.Visible = True
        Else
            fＨデータ.Panel1.Visible = False
            fＨデータ.Panel3.Visible = False
            fＨデータ.Panel3.Visible = True
        End If

    End Sub


    '実測値 赤
    Private Sub TSB実測値_赤_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB実測値_赤.Click

        TSB実測値無し.Checked = False
        TSB実測値_赤.Checked = True
        TSB実測値_青.Checked = False
        TSB実測値_緑.Checked = False
        TSB実測値.Text = "実測赤"
        TSB実測値.ForeColor = Color.Red
        TSB実測値かっこ.ForeColor = Color.Red

        If TSB実測値_赤.Checked = True Then
            fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "1"
            ' Red, blue and green write colour codes 1, 2 and 3 to row 5 column 9. They also
            ' recolour the brackets button to match.
            fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1"
        Else
            fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2"
        End If

        If fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "展開図" Then
            fＨデータ.Panel3.Visible = False
            fＨデータ.Panel1.Visible = False
            fＨデータ.Panel1.Visible = True
        Else
            fＨデータ.Panel1.Visible = False
            fＨデータ.Panel3.Visible = False
            fＨデータ.Panel3.Visible = True
        End If


    End Sub

    '実測値 青
    Private Sub TSB実測値_青_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB実測値_青.Click

        TSB実測値無し.Checked = False
        TSB実測値_赤.Checked = False
        TSB実測値_青.Checked = True
        TSB実測値_緑.Checked = False
        TSB実測値.Text = "実測青"
        TSB実測値.ForeColor = Color.Blue
        TSB実測値かっこ.ForeColor = Color.Blue

        If TSB実測値_青.Checked = True Then
            fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "1"
            fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2"
        Else
            fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2"
        End If

        If fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "展開図" Then
            fＨデータ.Panel3.Visible = False
            fＨデータ.Panel1.Visible = False
            fＨデータ.Panel1.Visible = True
        Else
            fＨデータ.Panel1.Visible = False
            fＨデータ.Panel3.Visible = False
            fＨデータ.Panel3.Visible = True
        End If


    End Sub

    '実測値 緑
    Private Sub TSB実測値_緑_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB実測値_緑.Click

        TSB実測値無し.Checked = False
        TSB実測値_赤.Checked = False
        TSB実測値_青.Checked = False
        TSB実測値_緑.Checked = True
        TSB実測値.Text = "実測緑"
        TSB実測値.ForeColor = Color.Green
        TSB実測値かっこ.ForeColor = Color.Green


        If TSB実測値_緑.Checked = True Then
            fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "1"
            fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "3"
        Else
            fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2"
        End If

        If fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "展開図" Then
            fＨデータ.Panel3.Visible = False
            fＨデータ.Panel1.Visible = False
            fＨデータ.Panel1.Visible = True
        Else
            fＨデータ.Panel1.Visible = False
            fＨデータ.Panel3.Visible = False
            fＨデータ.Panel3.Visible = True
        End If

    End Sub

    '設計値かっこ有り
    Private Sub TSB設計かっこ有り_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB設計かっこ有り.Click

        TSB設計かっこ有り.Checked = True
        TSB設計かっこ無し.Checked = False
        ' vbCrLf splits the button caption over two lines.
        TSB設計値かっこ.Text = "設計値" & vbCrLf & "( 　" & ")" & "有り"
        TSB設計値かっこ.ForeColor = Color.Black

        If TSB設計かっこ有り.Checked = True Then
            ' Design-value brackets are stored in row 3 column 10, "1" for on and "2" for off;
            ' measured-value brackets use column 11 the same way.
            fＨデータ.LVＨ基本.Items(3).SubItems(10).Text = "1"
        End If

        If fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "展開図" Then
            fＨデータ.Panel3.Visible = False
            fＨデータ.Panel1.Visible = False
            fＨデータ.Panel1.Visible = True
        Else
            fＨデータ.Panel1.Visible = False
            fＨデータ.Panel3.Visible = False
            fＨデータ.Panel3.Visible = True
        End If

    End Sub
    '設計値かっこ無し
    Private Sub TSB設計かっこ無し_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB設計かっこ無し.Click

        TSB設計かっこ有り.Checked = False
        TSB設計かっこ無し.Checked = True
        TSB設計値かっこ.Text = "設計値" & vbCrLf & "( 　" & ")" & "無し"
        TSB設計値かっこ.ForeColor = Color.Black

        If TSB設計かっこ無し.Checked = True Then
            fＨデータ.LVＨ基本.Items(3).SubItems(10).Text = "2"
        End If

        If fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "展開図" Then
            fＨデータ.Panel3.Visible = False
            fＨデータ.Panel1.Visible = False
            fＨデータ.Panel1.Visible = True
        Else
            fＨデータ.Panel1.Visible = False
            fＨデータ.Panel3.Visible = False
            fＨデータ.Panel3.Visible = True
        End If

    End Sub

    '実測値 有り
    Private Sub TSB実測かっこ有り_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB実測かっこ有り.Click

        TSB実測かっこ有り.Checked = True
        TSB実測かっこ無し.Checked = False
        TSB実測値かっこ.Text = "実測値" & vbCrLf & "( 　" & ")" & "有り"

        ' The colour comes from the code the colour handlers stored in row 5 column 9: 1 is red, 2
        ' is blue and any other value is green.
        If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then                      '赤色
            TSB実測値かっこ.ForeColor = Color.Red
        ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then                  '青色
            TSB実測値かっこ.ForeColor = Color.Blue
        Else                                                                            '緑色
            TSB実測値かっこ.ForeColor = Color.Green
        End If


        If TSB実測かっこ有り.Checked = True Then
            fＨデータ.LVＨ基本.Items(3).SubItems(11).Text = "1"
        End If

        If fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "展開図" Then
            fＨデータ.Panel3.Visible = False
            fＨデータ.Panel1.Visible = False
            fＨデータ.Panel1.Visible = True
        Else
            fＨデータ.Panel1.Visible = False
            fＨデータ.Panel3.Visible = False
            fＨデータ.Panel3.Visible = True
        End If


    End Sub

    '実測値 無し
    Private Sub TSB実測かっこ無し_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB実測かっこ無し.Click

        TSB実測かっこ有り.Checked = False
        TSB実測かっこ無し.Checked = True
        TSB実測値かっこ.Text = "実測値" & vbCrLf & "( 　" & ")" & "無し"
        ' With brackets off, the button is shown in black whatever colour code is stored.
        TSB実測値かっこ.ForeColor = Color.Black

        If TSB実測かっこ無し.Checked = True Then
            fＨデータ.LVＨ基本.Items(3).SubItems(11).Text = "2"
        End If

        If fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "展開図" Then
            fＨデータ.Panel3.Visible = False
            fＨデータ.Panel1.Visible = False
            fＨデータ.Panel1.Visible = True
        Else
            fＨデータ.Panel1.Visible = False
            fＨデータ.Panel3.Visible = False
            fＨデータ.Panel3.Visible = True
        End If

    End Sub

End Class
