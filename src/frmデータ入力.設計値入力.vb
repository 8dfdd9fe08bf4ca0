' Handles keyboard entry of per-station rows in ListView3. Pressing Enter in each box validates
' the number, rounds it to the decimal places chosen in ComboM5, ComboM6 or ComboM7, writes it
' into a fixed column of the selected row and moves focus on: station, plus distance, left width,
' right width and, when a median is chosen, the median boxes. From the second row on, the single
' distance, mean widths and areas are derived from the previous row and held in labels that later
' steps read back, so the boxes must be filled in that order. One button copies every row's design
' values into other columns of ListView3 and into ListView2 and recalculates areas, and another
' appends a blank row to LVM控除. The median radio buttons store their choice in LVＨ基本 of fＨデータ and
' switch the median boxes on or off.
Partial Public Class frmデータ入力
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' After a Yes on the confirmation, copies each row's ListView3 columns 9 to 16 into that row's
    ''' columns 19 to 25 and 30, and mirrors columns 9, 10, 11 and 16 into ListView2 columns 3, 6, 9
    ''' and 12. It then calls 面積再計算 once, after all rows are copied. ListView2 is indexed by the
    ''' same row number, so it must hold at least as many rows as ListView3.
    ''' </summary>
    Private Sub Btn設計実測WL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn設計実測WL.Click
        n = ListView3.Items.Count
        Select Case MessageBox.Show("設計値を実測値に一括入力しますか？", "ＨＳ面積・展開図２", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            Case Windows.Forms.DialogResult.Yes
                ' With no rows n is 0 and the loop body never runs, but 面積再計算 is still called.
                For i = 0 To n - 1
                    ListView3.Items(i).SubItems(19).Text = ListView3.Items(i).SubItems(9).Text
                    ListView3.Items(i).SubItems(20).Text = ListView3.Items(i).SubItems(10).Text
                    ListView3.Items(i).SubItems(21).Text = ListView3.Items(i).SubItems(11).Text
                    ListView3.Items(i).SubItems(22).Text = ListView3.Items(i).SubItems(12).Text
                    ListView3.Items(i).SubItems(23).Text = ListView3.Items(i).SubItems(13).Text
                    ListView3.Items(i).SubItems(24).Text = ListView3.Items(i).SubItems(14).Text
                    ListView3.Items(i).SubItems(25).Text = ListView3.Items(i).SubItems(15).Text
                    ' Column 16, the total width written by the right-width handler, lands in
                    ' column 30 rather than continuing the 9–15 to 19–25 pattern.
                    ListView3.Items(i).SubItems(30).Text = ListView3.Items(i).SubItems(16).Text
                    ' ListView2 receives the single distance, left width, right width and total
                    ' width, placed at every third column.
                    ListView2.Items(i).SubItems(3).Text = ListView3.Items(i).SubItems(9).Text
                    ListView2.Items(i).SubItems(6).Text = ListView3.Items(i).SubItems(10).Text
                    ListView2.Items(i).SubItems(9).Text = ListView3.Items(i).SubItems(11).Text
                    ListView2.Items(i).SubItems(12).Text = ListView3.Items(i).SubItems(16).Text
                Next
                面積再計算()
            Case Windows.Forms.DialogResult.No
                Exit Sub
        End Select

    End Sub

    ''' <summary>
    ''' Appends a row to LVM控除 whose first column is its 1-based sequence number, so with 3 rows
    ''' present the new one is labelled 4. The five subitems that follow start as "0", an empty name
    ''' and three zeros.
    ''' </summary>
    Private Sub BtnK新規_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnK新規.Click
        n = LVM控除.Items.Count
        With LVM控除.Items.Add(n + 1)
            .SubItems.Add("0")  '符号
            .SubItems.Add("")   '測点名
            .SubItems.Add("0")
            .SubItems.Add("0")
            .SubItems.Add("0")
            .Selected = True
        End With
        ' Setting Selected in code raises no Click, so LVM控除_Click is called directly to load the
        ' new row into the edit boxes before focus goes to TextBoxK1.
        LVM控除_Click(LVM控除, New System.EventArgs)
        TextBoxK1.Focus()
    End Sub

    ''' <summary>
    ''' Commits the station number to column 6 of the selected ListView3 row on Enter. Other keys
    ''' pass through untouched, and nothing is written when no row is selected.
    ''' </summary>
    Private Sub TB測点_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB測点.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then       '入力された文字がエンターキーなら
            If ListView3.SelectedItems.Count > 0 Then
                ' IsNumeric rejects an empty box as well as text, so clearing the box also takes
                ' the error path, which first resets both the column and the box to "0".
                If IsNumeric(TB測点.Text) = False Then
                    ListView3.SelectedItems(0).SubItems(6).Text = "0"
                    TB測点.Text = "0"
                    GoTo Err_内容に数字以外
                Else
                    ListView3.SelectedItems(0).SubItems(6).Text = TB測点.Text
                    ' The station mark chosen in ComboBox1M is copied through Lbl測点記号 into column
                    ' 4 each time a valid station is committed.
                    Lbl測点記号.Text = ComboBox1M.Text
                    ListView3.SelectedItems(0).SubItems(4).Text = Lbl測点記号.Text
                    ' The other handlers read Label1M as a 1-based row number, taking Label1M - 2
                    ' as the previous row, so "1" marks the first row. That row has no preceding
                    ' station, so its distance, mean widths and areas are forced to 0 in the
                    ' labels and in columns 9, 12, 13, 14 and 15.
                    If Label1M.Text = "1" Then
                        Lbl単距離.Text = "0"
                        Lbl平均幅L.Text = "0"
                        Lbl平均幅R.Text = "0"
                        Lbl面積L.Text = "0"
                        Lbl面積R.Text = "0"
                        ListView3.SelectedItems(0).SubItems(9).Text = Lbl単距離.Text
                        ListView3.SelectedItems(0).SubItems(12).Text = Lbl平均幅L.Text
                        ListView3.SelectedItems(0).SubItems(13).Text = Lbl平均幅R.Text
                        ListView3.SelectedItems(0).SubItems(14).Text = Lbl面積L.Text
                        ListView3.SelectedItems(0).SubItems(15).Text = Lbl面積R.Text
                    End If
                    TBプラス距離.Focus()
                End If
            End If

            ' Exit Sub keeps the success path from falling into the error label, which only the
            ' GoTo reaches.
            Exit Sub

Err_内容に数字以外:
            MessageBox.Show("入力にミス（数字以外）があります", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TB測点.Focus()
        End If
    End Sub

    ''' <summary>
    ''' On Enter, stores the plus distance in column 8. For each row after the first, it also
    ''' derives the single distance from the previous row into Lbl単距離 and column 9.
    ''' </summary>
    Private Sub TBプラス距離_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TBプラス距離.KeyPress
        Dim idx As Integer
        Dim str1 As String
        Dim dec1 As Single
        Dim dbl前測点 As Double
        Dim dbl前プラス As Double

        ' When Label1M shows the current row's 1-based number, idx is the previous row's 0-based
        ' index: "3" gives idx 1, and the first row gives -1, which skips the distance step.
        idx = CInt(Me.Label1M.Text) - 2

        If e.KeyChar = ChrW(Keys.Return) Then       '入力された文字がエンターキーなら
            If ListView3.SelectedItems.Count > 0 Then
                If IsNumeric(TBプラス距離.Text) = False Then
                    ListView3.SelectedItems(0).SubItems(8).Text = "0"
                    TBプラス距離.Text = "0"
                    GoTo Err_内容に数字以外
                Else
                    ' IsNumeric has already excluded an empty box, so this branch in practice
                    ' handles an entered 0, which is stored as plain "0" without rounding.
                    If TBプラス距離.Text = "" Or TBプラス距離.Text = "0" Then
                        TBプラス距離.Text = "0"
                        ListView3.SelectedItems(0).SubItems(8).Text = "0"
                    Else
                        ' ComboM6 gives the decimal places (0 to 3) for distances, and Format
                        ' rounds to that many, e.g. 12.345 with "1" becomes "12.3". Any other
                        ' ComboM6 value leaves the text as typed. The value passes through Single,
                        ' so only about seven significant digits survive.
                        If ComboM6.Text = "0" Then
                            dec1 = CSng(TBプラス距離.Text)
                            str1 = Format(dec1, "0")
                            TBプラス距離.Text = str1
                        ElseIf ComboM6.Text = "1" Then
                            dec1 = CSng(TBプラス距離.Text)
                            str1 = Format(dec1, "0.0")
                            TBプラス距離.Text = str1
                        ElseIf ComboM6.Text = "2" Then
                            dec1 = CSng(TBプラス距離.Text)
                            str1 = Format(dec1, "0.00")
                            TBプラス距離.Text = str1
                        ElseIf ComboM6.Text = "3" Then
                            dec1 = CSng(TBプラス距離.Text)
                            str1 = Format(dec1, "0.000")
                            TBプラス距離.Text = str1
                        End If
                        ListView3.SelectedItems(0).SubItems(8).Text = TBプラス距離.Text
                    End If
                    If idx >= 0 Then
                        ' The previous station and plus distance come from the row at idx, but the
                        ' current station is read from the TB測点 box, so the station should be
                        ' committed before the plus distance.
                        dbl前測点 = CDbl(ListView3.Items(idx).SubItems(6).Text)
                        dbl前プラス = CDbl(ListView3.Items(idx).SubItems(8).Text)
                        If TBプラス距離.Text = Nothing Then
                            TBプラス距離.Text = "0"
                        End If
                        ' Each chainage is station × 測点間距離 + plus, and the single distance is
                        ' their difference. Station 3, plus 5.5 and interval 20 give 65.5;
                        ' previous station 2 with plus 10 gives 50; the result is 15.5, converted
                        ' to text on assignment.
                        Lbl単距離.Text = CDbl(TB測点.Text) * CDbl(TB測点間距離.Text) + CDbl(TBプラス距離.Text) - _
                        (dbl前測点 * CDbl(TB測点間距離.Text) + dbl前プラス)
                        ' This compares strings, not numbers: text such as "15.5" sorts after "0"
                        ' and is rounded per ComboM6, while "0" and a negative result beginning
                        ' with "-" are written as computed.
                        If Lbl単距離.Text > "0" Then
                            If ComboM6.Text = "0" Then
                                dec1 = CSng(Lbl単距離.Text)
                                str1 = Format(dec1, "0")
                                Lbl単距離.Text = str1
                            ElseIf ComboM6.Text = "1" Then
                                dec1 = CSng(Lbl単距離.Text)
                                str1 = Format(dec1, "0.0")
                                Lbl単距離.Text = str1
                            ElseIf ComboM6.Text = "2" Then
                                dec1 = CSng(Lbl単距離.Text)
                                str1 = Format(dec1, "0.00")
                                Lbl単距離.Text = str1
                            ElseIf ComboM6.Text = "3" Then
                                dec1 = CSng(Lbl単距離.Text)
                                str1 = Format(dec1, "0.000")
                                Lbl単距離.Text = str1
                            End If
                        End If
                        ' Column 9 is written here only for rows after the first; the first row's
                        ' 0 comes from the station handler.
                        ListView3.SelectedItems(0).SubItems(9).Text = Lbl単距離.Text
                    End If
                    TB幅員L.Focus()
                End If
            End If

            Exit Sub

Err_内容に数字以外:
            MessageBox.Show("入力にミス（数字以外）があります", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TBプラス距離.Focus()
        End If
    End Sub

    ''' <summary>
    ''' On Enter, stores the left width in column 10. After the first row, it averages that width
    ''' with the previous row's left width and multiplies by the current single distance to get the
    ''' left area.
    ''' </summary>
    Private Sub TB幅員L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB幅員L.KeyPress
        Dim num As Integer
        Dim str1 As String
        Dim dec1 As Single
        Dim idx As Integer
        Dim idx1 As Integer

        ' num is the selected row's 0-based index and stays 0 when nothing is selected; the Enter
        ' branch checks the selection again before using it.
        If ListView3.SelectedItems.Count > 0 Then
            num = ListView3.SelectedItems(0).Index
        End If
        idx = CInt(Me.Label1M.Text) - 2

        If e.KeyChar = ChrW(Keys.Return) Then       '入力された文字がエンターキーなら
            If ListView3.SelectedItems.Count > 0 Then
                If IsNumeric(TB幅員L.Text) = False Then
                    ListView3.SelectedItems(0).SubItems(10).Text = "0"
                    TB幅員L.Text = "0"
                    GoTo Err_内容に数字以外
                Else
                    If TB幅員L.Text = "" Or TB幅員L.Text = "0" Then
                        TB幅員L.Text = "0"
                        ListView3.SelectedItems(0).SubItems(10).Text = TB幅員L.Text
                    Else
                        ' ComboM5 gives the decimal places for widths, applied the same way
                        ' ComboM6 is for distances.
                        If ComboM5.Text = "0" Then
                            dec1 = CSng(TB幅員L.Text)
                            str1 = Format(dec1, "0")
                            TB幅員L.Text = str1
                        ElseIf ComboM5.Text = "1" Then
                            dec1 = CSng(TB幅員L.Text)
                            str1 = Format(dec1, "0.0")
                            TB幅員L.Text = str1
                        ElseIf ComboM5.Text = "2" Then
                            dec1 = CSng(TB幅員L.Text)
                            str1 = Format(dec1, "0.00")
                            TB幅員L.Text = str1
                        ElseIf ComboM5.Text = "3" Then
                            dec1 = CSng(TB幅員L.Text)
                            str1 = Format(dec1, "0.000")
                            TB幅員L.Text = str1
                        End If
                        ListView3.SelectedItems(0).SubItems(10).Text = TB幅員L.Text
                    End If
                    If idx >= 0 Then
                        ' The previous row is taken as num - 1 from the selection, while idx from
                        ' Label1M only gates the step, so both must describe the same row. On the
                        ' first row idx is negative and the average is skipped.
                        idx1 = num - 1

                        ' The mean width is the average of the two ends: 3.5 here and 4.2 stored
                        ' on the previous row give 3.85.
                        Lbl平均幅L.Text = (CDbl(TB幅員L.Text) + CDbl(ListView3.Items(idx1).SubItems(10).Text)) / 2
                        ' Mean widths keep one decimal more than ComboM5 asks for, capped at
                        ' three: "1" formats 3.85 as "3.85", and "2" and "3" both give three
                        ' decimals. The same string comparison as the distance step leaves 0 and
                        ' negative text unrounded.
                        If Lbl平均幅L.Text > "0" Then
                            If ComboM5.Text = "0" Then
                                dec1 = CSng(Lbl平均幅L.Text)
                                str1 = Format(dec1, "0.0")
                                Lbl平均幅L.Text = str1
                            ElseIf ComboM5.Text = "1" Then
                                dec1 = CSng(Lbl平均幅L.Text)
                                str1 = Format(dec1, "0.00")
                                Lbl平均幅L.Text = str1
                            ElseIf ComboM5.Text = "2" Then
                                dec1 = CSng(Lbl平均幅L.Text)
                                str1 = Format(dec1, "0.000")
                                Lbl平均幅L.Text = str1
                            ElseIf ComboM5.Text = "3" Then
                                dec1 = CSng(Lbl平均幅L.Text)
                                str1 = Format(dec1, "0.000")
                                Lbl平均幅L.Text = str1
                            End If
                        End If
                        ListView3.SelectedItems(0).SubItems(12).Text = Lbl平均幅L.Text

                        ' The area is computed from Lbl単距離 as it stands, not from column 9, so
                        ' that label must already hold this row's distance. For example, 3.85 over
                        ' 15.5 gives 59.675 before rounding.
                        Lbl面積L.Text = CDbl(Lbl平均幅L.Text) * CDbl(Lbl単距離.Text)
                        ' ComboM7 gives the decimal places for areas, with the same 0-to-3 mapping
                        ' as the width boxes.
                        If Lbl面積L.Text > "0" Then
                            If ComboM7.Text = "0" Then
                                dec1 = CSng(Lbl面積L.Text)
                                str1 = Format(dec1, "0")
                                Lbl面積L.Text = str1
                            ElseIf ComboM7.Text = "1" Then
                                dec1 = CSng(Lbl面積L.Text)
                                str1 = Format(dec1, "0.0")
                                Lbl面積L.Text = str1
                            ElseIf ComboM7.Text = "2" Then
                                dec1 = CSng(Lbl面積L.Text)
                                str1 = Format(dec1, "0.00")
                                Lbl面積L.Text = str1
                            ElseIf ComboM7.Text = "3" Then
                                dec1 = CSng(Lbl面積L.Text)
                                str1 = Format(dec1, "0.000")
                                Lbl面積L.Text = str1
                            End If
                        End If
                        ListView3.SelectedItems(0).SubItems(14).Text = Lbl面積L.Text

                    End If

                    TB幅員R.Focus()
                End If
            End If

            Exit Sub

Err_内容に数字以外:
            MessageBox.Show("入力にミス（数字以外）があります", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TB幅員L.Focus()
        End If
    End Sub

    ''' <summary>
    ''' On Enter, stores the right width and recomputes the total width from both boxes. It then
    ''' derives the right mean width and area as the left-width handler does, and moves entry on to
    ''' the median boxes or to another row.
    ''' </summary>
    Private Sub TB幅員R_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB幅員R.KeyPress
        Dim num As Integer
        Dim str1 As String
        Dim dec1 As Single
        Dim idx As Integer
        Dim num1 As Integer
        Dim idx1 As Integer


        If ListView3.SelectedItems.Count > 0 Then
            num = ListView3.SelectedItems(0).Index
        End If
        ' num1 is the row count, used below to tell whether the selected row is the last one.
        num1 = ListView3.Items.Count
        idx = CInt(Me.Label1M.Text) - 2

        If e.KeyChar = ChrW(Keys.Return) Then       '入力された文字がエンターキーなら
            If ListView3.SelectedItems.Count > 0 Then
                If IsNumeric(TB幅員R.Text) = False Then
                    ListView3.SelectedItems(0).SubItems(11).Text = "0"
                    TB幅員R.Text = "0"
                    GoTo Err_内容に数字以外
                Else
                    ' Unlike the left-width handler, this one writes column 11 after the If, so an
                    ' entered 0 reaches the row on the same line as any other value.
                    If TB幅員R.Text = "" Or TB幅員R.Text = "0" Then
                        TB幅員R.Text = "0"
                    Else
                        If ComboM5.Text = "0" Then
                            dec1 = CSng(TB幅員R.Text)
                            str1 = Format(dec1, "0")
                            TB幅員R.Text = str1
                        ElseIf ComboM5.Text = "1" Then
                            dec1 = CSng(TB幅員R.Text)
                            str1 = Format(dec1, "0.0")
                            TB幅員R.Text = str1
                        ElseIf ComboM5.Text = "2" Then
                            dec1 = CSng(TB幅員R.Text)
                            str1 = Format(dec1, "0.00")
                            TB幅員R.Text = str1
                        ElseIf ComboM5.Text = "3" Then
                            dec1 = CSng(TB幅員R.Text)
                            str1 = Format(dec1, "0.000")
                            TB幅員R.Text = str1
                        End If
                    End If
                    ListView3.SelectedItems(0).SubItems(11).Text = TB幅員R.Text

                    ' The total adds the two boxes, not the stored columns, so TB幅員L must still
                    ' hold this row's left width: 3.5 and 4.2 give 7.7, written to column 16.
                    Lbl全幅員.Text = CDbl(TB幅員L.Text) + CDbl(TB幅員R.Text)
                    ' This is a string equality, so only an exact "0" is kept as is; any other
                    ' total, negative included, is rounded per ComboM5.
                    If Lbl全幅員.Text = "0" Then
                        Lbl全幅員.Text = "0"
                    Else
                        If ComboM5.Text = "0" Then
                            dec1 = CSng(Lbl全幅員.Text)
                            str1 = Format(dec1, "0")
                            Lbl全幅員.Text = str1
                        ElseIf ComboM5.Text = "1" Then
                            dec1 = CSng(Lbl全幅員.Text)
                            str1 = Format(dec1, "0.0")
                            Lbl全幅員.Text = str1
                        ElseIf ComboM5.Text = "2" Then
                            dec1 = CSng(Lbl全幅員.Text)
                            str1 = Format(dec1, "0.00")
                            Lbl全幅員.Text = str1
                        ElseIf ComboM5.Text = "3" Then
                            dec1 = CSng(Lbl全幅員.Text)
                            str1 = Format(dec1, "0.000")
                            Lbl全幅員.Text = str1
                        End If
                    End If
                    ListView3.SelectedItems(0).SubItems(16).Text = Lbl全幅員.Text

                    If idx >= 0 Then
                        ' Uses the previous row num - 1 as the left-width handler does, with the
                        ' same extra decimal for the mean, then ComboM7 for the area.
                        Lbl平均幅R.Text = (CDbl(TB幅員R.Text) + CDbl(ListView3.Items(num - 1).SubItems(11).Text)) / 2
                        If Lbl平均幅R.Text > "0" Then
                            If ComboM5.Text = "0" Then
                                dec1 = CSng(Lbl平均幅R.Text)
                                str1 = Format(dec1, "0.0")
                                Lbl平均幅R.Text = str1
                            ElseIf ComboM5.Text = "1" Then
                                dec1 = CSng(Lbl平均幅R.Text)
                                str1 = Format(dec1, "0.00")
                                Lbl平均幅R.Text = str1
                            ElseIf ComboM5.Text = "2" Then
                                dec1 = CSng(Lbl平均幅R.Text)
                                str1 = Format(dec1, "0.000")
                                Lbl平均幅R.Text = str1
                            ElseIf ComboM5.Text = "3" Then
                                dec1 = CSng(Lbl平均幅R.Text)
                                str1 = Format(dec1, "0.000")
                                Lbl平均幅R.Text = str1
                            End If
                        End If
                        ListView3.SelectedItems(0).SubItems(13).Text = Lbl平均幅R.Text

                        ' Like the left area, this multiplies by Lbl単距離 as it currently reads.
                        Lbl面積R.Text = CDbl(Lbl平均幅R.Text) * CDbl(Lbl単距離.Text)
                        If Lbl面積R.Text > "0" Then
                            If ComboM7.Text = "0" Then
                                dec1 = CSng(Lbl面積R.Text)
                                str1 = Format(dec1, "0")
                                Lbl面積R.Text = str1
                            ElseIf ComboM7.Text = "1" Then
                                dec1 = CSng(Lbl面積R.Text)
                                str1 = Format(dec1, "0.0")
                                Lbl面積R.Text = str1
                            ElseIf ComboM7.Text = "2" Then
                                dec1 = CSng(Lbl面積R.Text)
                                str1 = Format(dec1, "0.00")
                                Lbl面積R.Text = str1
                            ElseIf ComboM7.Text = "3" Then
                                dec1 = CSng(Lbl面積R.Text)
                                str1 = Format(dec1, "0.000")
                                Lbl面積R.Text = str1
                            End If
                        End If
                        ListView3.SelectedItems(0).SubItems(15).Text = Lbl面積R.Text
                    End If
                    ' Without a median the right width is the row's last box, so entry moves to a
                    ' row; with a median it continues in TB中分L.
                    If Me.RB中分無し.Checked = True Then
                        ' On the last row the user is asked whether to add a new station through
                        ' TB新規追加D1_Click, and answering No ends entry here.
                        If num = num1 - 1 Then
                            Select Case MessageBox.Show("次の測点を新規追加しますか？", "ＨＳ面積・展開図２", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                                Case Windows.Forms.DialogResult.Yes
                                    TB新規追加D1_Click(TB新規追加D1, New System.EventArgs)
                                Case Windows.Forms.DialogResult.No
                                    Exit Sub
                            End Select
                        Else
                            ' Otherwise the next row is selected in code. Because that raises no
                            ' Click, ListView3_Click is called to load the row before focus
                            ' returns to the station box.
                            idx1 = num + 1
                            ListView3.Items(idx1).Selected = True
                            ListView3_Click(ListView3, New System.EventArgs)
                            TB測点.Focus()

                        End If
                    Else                                        '中分正度の場合
                        TB中分L.Focus()
                    End If
                End If
            End If

            Exit Sub

Err_内容に数字以外:
            MessageBox.Show("入力にミス（数字以外）があります", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TB幅員R.Focus()
        End If
    End Sub

    ''' <summary>
    ''' On Enter, stores the left median value in column 17, rounded to ComboM5's places like the
    ''' widths, and passes focus to TB中分R. No mean or area is derived from it here.
    ''' </summary>
    Private Sub TB中分L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB中分L.KeyPress
        Dim str1 As String
        Dim dec1 As Single

        If e.KeyChar = ChrW(Keys.Return) Then       '入力された文字がエンターキーなら
            If ListView3.SelectedItems.Count > 0 Then
                If IsNumeric(TB中分L.Text) = False Then
                    ListView3.SelectedItems(0).SubItems(17).Text = "0"
                    TB中分L.Text = "0"
                    GoTo Err_内容に数字以外
                Else
                    ' As in the other handlers, an empty box has already failed IsNumeric, so this
                    ' branch stores an entered 0.
                    If TB中分L.Text = "" Or TB中分L.Text = "0" Then
                        TB中分L.Text = "0"
                        ListView3.SelectedItems(0).SubItems(17).Text = TB中分L.Text
                    Else
                        If ComboM5.Text = "0" Then
                            dec1 = CSng(TB中分L.Text)
                            str1 = Format(dec1, "0")
                            TB中分L.Text = str1
                        ElseIf ComboM5.Text = "1" Then
                            dec1 = CSng(TB中分L.Text)
                            str1 = Format(dec1, "0.0")
                            TB中分L.Text = str1
                        ElseIf ComboM5.Text = "2" Then
                            dec1 = CSng(TB中分L.Text)
                            str1 = Format(dec1, "0.00")
                            TB中分L.Text = str1
                        ElseIf ComboM5.Text = "3" Then
                            dec1 = CSng(TB中分L.Text)
                            str1 = Format(dec1, "0.000")
                            TB中分L.Text = str1
                        End If
                        ListView3.SelectedItems(0).SubItems(17).Text = TB中分L.Text
                    End If
                    TB中分R.Focus()
                End If
            End If

            Exit Sub

Err_内容に数字以外:
            MessageBox.Show("入力にミス（数字以外）があります", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TB中分L.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The median choice is kept in row 6, column 7 of LVＨ基本: "0" means no median, as the Load
    ''' reads it. The median boxes take input only while a median is chosen.
    ''' </summary>
    Private Sub RB中分有り_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RB中分有り.CheckedChanged
        ' CheckedChanged also fires when this button is cleared, so the guard limits the work to
        ' the moment it becomes checked.
        If Me.RB中分有り.Checked = True Then
            fＨデータ.LVＨ基本.Items(6).SubItems(7).Text = "1"
            Me.TB中分L.Enabled = True
            Me.TB中分R.Enabled = True
        End If
    End Sub

    Private Sub RB中分無し_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RB中分無し.CheckedChanged
        ' Clearing the median choice disables both median boxes, and TB幅員R_KeyPress then skips
        ' them when moving to the next row.
        If Me.RB中分無し.Checked = True Then
            fＨデータ.LVＨ基本.Items(6).SubItems(7).Text = "0"
            Me.TB中分L.Enabled = False
            Me.TB中分R.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Hover highlight: light blue while the pointer is over the button, restored to neutral gray
    ''' on leave; the RB中分無し pair below does the same.
    ''' </summary>
    Private Sub RB中分有り_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RB中分有り.MouseEnter
        RB中分有り.BackColor = Color.FromArgb(181, 218, 255)
    End Sub

    Private Sub RB中分有り_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RB中分有り.MouseLeave
        RB中分有り.BackColor = Color.FromArgb(240, 240, 240)
    End Sub

    Private Sub RB中分無し_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RB中分無し.MouseEnter
        RB中分無し.BackColor = Color.FromArgb(181, 218, 255)
    End Sub

    Private Sub RB中分無し_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RB中分無し.MouseLeave
        RB中分無し.BackColor = Color.FromArgb(240, 240, 240)
    End Sub

End Class
