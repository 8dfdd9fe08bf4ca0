' Handles the Enter key in the measured-value entry boxes of the data-entry form. Each handler
' checks the box's text, rounds it to the decimal places chosen in ComboM5, ComboM6 or ComboM7,
' and writes it into the selected row of ListView2 and/or ListView3. Where a design value is shown
' beside the box, the handler also stores (actual − design) × 1000. For the side widths it also
' stores an average with the previous row and an area taken from the distance. Focus then moves to
' the next box, so entry runs distance, left width, then right width or total width, then the next
' row; in ListView3 it runs page, X coordinate, Y coordinate. Handlers that finish a row select
' the next item and call that list's Click handler directly, and every write through
' SelectedItems(0) needs an item already selected.
Partial Public Class frmデータ入力
    Inherits System.Windows.Forms.Form

    Friend WithEvents CBoxPage As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Handlers in this file write each measured value into both ListView2 and ListView3, so the
    ''' selected rows of the two lists must describe the same entry.
    ''' </summary>
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    ''' <summary>
    ''' Checked means left and right widths are entered separately; unchecked means only the total
    ''' width is entered.
    ''' </summary>
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Read as an integer; a value of 2 or more turns on averaging with the previous row in the
    ''' width handlers.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label

    ''' <summary>
    ''' Stores the value typed for 中分R in column 18 of the selected ListView3 row. On the last row
    ''' it offers to add a new point; on any other row it advances to the next row and returns focus
    ''' to TB測点.
    ''' </summary>
    Private Sub TB中分R_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB中分R.KeyPress
        If ListView3.SelectedItems.Count = 0 Then Exit Sub
        Dim i As Integer = ListView3.SelectedItems(0).Index

        Dim k As Integer
        Dim m As Integer = ListView3.Items.Count

        ' This conversion runs on every key press, not only on Enter, so Label1M must always hold
        ' integer text while this box has focus.
        k = CType(Label1M.Text, Integer) - 2

        ' Every other key passes through unchanged; only Enter commits the value.
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            If ListView3.SelectedItems.Count > 0 Then

                ' Empty text also fails IsNumeric, so a blank box is stored as 0 and reported
                ' through label1 like any other non-number.
                If IsNumeric(TB中分R.Text) = False Then
                    ListView3.SelectedItems(0).SubItems(18).Text = "0"
                    TB中分R.Text = "0"
                    GoTo label1
                ElseIf TB中分R.Text = "" Or TB中分R.Text = "0" Then
                    TB中分R.Text = "0"
                    ListView3.SelectedItems(0).SubItems(18).Text = TB中分R.Text
                Else
                    '少数点以下桁数
                    If ComboM5.Text = "0" Then
                        Dim ctr長 As Single
                        ctr長 = CType(TB中分R.Text, Single)
                        TB中分R.Text = Format(ctr長, "0")
                    ElseIf ComboM5.Text = "1" Then
                        Dim ctr長 As Single
                        ctr長 = CType(TB中分R.Text, Single)
                        TB中分R.Text = Format(ctr長, "0.0")
                    ElseIf ComboM5.Text = "2" Then
                        Dim ctr長 As Single
                        ctr長 = CType(TB中分R.Text, Single)
                        TB中分R.Text = Format(ctr長, "0.00")
                    ElseIf ComboM5.Text = "3" Then
                        Dim ctr長 As Single
                        ctr長 = CType(TB中分R.Text, Single)
                        TB中分R.Text = Format(ctr長, "0.000")
                    End If

                    ListView3.SelectedItems(0).SubItems(18).Text = TB中分R.Text
                End If

                ' i = m − 1 means the selected row is the last one in ListView3, so there is no
                ' next row to move to.
                If i = m - 1 Then
                    Select Case MessageBox.Show("次の測点を新規追加しますか？", "ＨＳ面積・展開図２", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                        Case Windows.Forms.DialogResult.Yes
                            ' Yes runs the same code as clicking the add button; No leaves the
                            ' selection and focus where they are.
                            TB新規追加D1_Click(TB新規追加D1, New System.EventArgs)
                        Case Windows.Forms.DialogResult.No
                            '中止
                            Exit Sub
                    End Select
                Else
                    ' Setting Selected from code raises no Click event, so ListView3_Click is
                    ' called by hand to run the handling that a mouse click on the new row would
                    ' trigger.
                    ListView3.Items(i + 1).Selected = True
                    '最終処理したアイテムの1つ次を反転表示させる
                    ListView3_Click(ListView3, New System.EventArgs)
                    TB測点.Focus()
                End If
            End If

            Exit Sub
' Reached only by GoTo from the non-numeric branch, after the cell has already been set to 0; the
' Exit Sub above keeps the normal path from falling into it.
label1:
            MessageBox.Show("入力にミス（数字以外）があります", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TB中分R.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Commits the actual distance for the selected ListView2 row and mirrors it into ListView3
    ''' column 19. It also stores the difference from the design distance, then hands focus to the
    ''' width box that matches the entry mode.
    ''' </summary>
    Private Sub TB実単距離_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB実単距離.KeyPress
        If ListView2.SelectedItems.Count = 0 Then Exit Sub
        Dim i As Integer = ListView2.SelectedItems(0).Index

        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            If ListView2.SelectedItems.Count > 0 Then

                If IsNumeric(TB実単距離.Text) = False Then
                    TB実単距離.Text = "0"
                    ListView2.SelectedItems(0).SubItems(3).Text = TB実単距離.Text
                    ' This writes through ListView3's selection as well, so a ListView3 item must
                    ' be selected whenever this box takes Enter.
                    ListView3.SelectedItems(0).SubItems(19).Text = TB実単距離.Text

                    GoTo label1
                ElseIf TB実単距離.Text = "" Or TB実単距離.Text = "0" Then
                    TB実単距離.Text = "0"
                Else
                    ' The distance takes its decimals from ComboM6, while every width uses
                    ' ComboM5.
                    If ComboM6.Text = "0" Then
                        Dim ctr長 As Single
                        ctr長 = CType(TB実単距離.Text, Single)
                        TB実単距離.Text = Format(ctr長, "0")
                    ElseIf ComboM6.Text = "1" Then
                        Dim ctr長 As Single
                        ctr長 = CType(TB実単距離.Text, Single)
                        TB実単距離.Text = Format(ctr長, "0.0")
                    ElseIf ComboM6.Text = "2" Then
                        Dim ctr長 As Single
                        ctr長 = CType(TB実単距離.Text, Single)
                        TB実単距離.Text = Format(ctr長, "0.00")
                    ElseIf ComboM6.Text = "3" Then
                        Dim ctr長 As Single
                        ctr長 = CType(TB実単距離.Text, Single)
                        TB実単距離.Text = Format(ctr長, "0.000")
                    End If
                End If

                ' Both paths that reach here leave numeric text in the box (zero or a rounded
                ' value), and the difference below converts that text.
                ListView2.SelectedItems(0).SubItems(3).Text = TB実単距離.Text
                ListView3.SelectedItems(0).SubItems(19).Text = TB実単距離.Text

                ' 差単距離の表示
                Lbl差単距離.Text = Math.Round((CType(TB実単距離.Text, Double) - CType(Lbl設単距離.Text, Double)) * (1000), 3)
                ' The difference just above is (actual − design) × 1000 rounded to 3 places. For
                ' example, 20.015 against 20.000 gives 0.01499… × 1000, which the rounding turns
                ' into 15. Lbl設単距離 must hold numeric text or the conversion throws.
                ListView2.SelectedItems(0).SubItems(4).Text = Lbl差単距離.Text
                ListView3.SelectedItems(0).SubItems(26).Text = Lbl差単距離.Text
                ' The radio button chooses between the separate left/right width path and the
                ' total-width path.
                If RadioButton1.Checked Then
                    TB実幅員L.Focus()
                Else
                    TB実全幅員.Focus()
                End If
            End If

            Exit Sub
label1:
            MessageBox.Show("入力にミス（数字以外）があります", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TB実単距離.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Commits the actual left width and its difference from the design. When Label1 allows it, the
    ''' width is also averaged with the previous row's left width and multiplied by the distance to
    ''' give an area.
    ''' </summary>
    Private Sub TB実幅員L_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB実幅員L.KeyPress
        If ListView2.SelectedItems.Count = 0 Then Exit Sub
        Dim i As Integer = ListView2.SelectedItems(0).Index
        Dim k As Integer
        ' k is Label1 less 2, so the k >= 0 test below means Label1 holds 2 or more.
        k = CType(Label1.Text, Integer) - 2
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            If ListView2.SelectedItems.Count > 0 Then

                If IsNumeric(TB実幅員L.Text) = False Then
                    TB実幅員L.Text = "0"
                    ListView2.SelectedItems(0).SubItems(6).Text = TB実幅員L.Text
                    ListView3.SelectedItems(0).SubItems(20).Text = TB実幅員L.Text
                    GoTo label1
                ElseIf TB実幅員L.Text = "" Or TB実幅員L.Text = "0" Then
                    TB実幅員L.Text = "0"
                Else
                    '少数点以下桁数
                    If ComboM5.Text = "0" Then
                        Dim ctr長 As Single
                        ctr長 = CType(TB実幅員L.Text, Single)
                        TB実幅員L.Text = Format(ctr長, "0")
                    ElseIf ComboM5.Text = "1" Then
                        Dim ctr長 As Single
                        ctr長 = CType(TB実幅員L.Text, Single)
                        TB実幅員L.Text = Format(ctr長, "0.0")
                    ElseIf ComboM5.Text = "2" Then
                        Dim ctr長 As Single
                        ctr長 = CType(TB実幅員L.Text, Single)
                        TB実幅員L.Text = Format(ctr長, "0.00")
                    ElseIf ComboM5.Text = "3" Then
                        Dim ctr長 As Single
                        ctr長 = CType(TB実幅員L.Text, Single)
                        TB実幅員L.Text = Format(ctr長, "0.000")
                    End If
                End If

                ListView2.SelectedItems(0).SubItems(6).Text = TB実幅員L.Text
                ListView3.SelectedItems(0).SubItems(20).Text = TB実幅員L.Text

                ' 差幅員の表示
                Lbl差幅員L.Text = Math.Round((CType(TB実幅員L.Text, Double) - CType(Lbl設幅員L.Text, Double)) * (1000), 3)
                ' The width difference uses the same × 1000 scaling and 3-place rounding as the
                ' distance difference.
                ListView2.SelectedItems(0).SubItems(7).Text = Lbl差幅員L.Text
                ListView3.SelectedItems(0).SubItems(27).Text = Lbl差幅員L.Text

                ' The previous row is read at i − 1 with no check on i, so Label1 must be 2 or
                ' more only when the selected ListView2 row is not the first.
                If k >= 0 Then
                    Lbl実平均幅L.Text = (CType(TB実幅員L.Text, Double) + CType(ListView2.Items(i - 1).SubItems(6).Text, Double)) / 2

                    ' This compares strings, not numbers. With binary comparison, "3.55" > "0"
                    ' holds, but "0" itself and any text starting with "-" sort at or below "0"
                    ' and skip the rounding.
                    If Lbl実平均幅L.Text > "0" Then
                        ' The average gets one more decimal than ComboM5, capped at 3, since the
                        ' mean of two values with d decimals can need d + 1. For example, 3.5 and
                        ' 3.6 with ComboM5 = "1" give "3.55".
                        If ComboM5.Text = "0" Then
                            Dim ctr長 As Single
                            ctr長 = CType(Lbl実平均幅L.Text, Single)
                            Lbl実平均幅L.Text = Format(ctr長, "0.0")
                        ElseIf ComboM5.Text = "1" Then
                            Dim ctr長 As Single
                            ctr長 = CType(Lbl実平均幅L.Text, Single)
                            Lbl実平均幅L.Text = Format(ctr長, "0.00")
                        ElseIf ComboM5.Text = "2" Then
                            Dim ctr長 As Single
                            ctr長 = CType(Lbl実平均幅L.Text, Single)
                            Lbl実平均幅L.Text = Format(ctr長, "0.000")
                        ElseIf ComboM5.Text = "3" Then
                            Dim ctr長 As Single
                            ctr長 = CType(Lbl実平均幅L.Text, Single)
                            Lbl実平均幅L.Text = Format(ctr長, "0.000")
                        End If
                    End If
                    ' The average is written only to ListView3, column 22.
                    ListView3.SelectedItems(0).SubItems(22).Text = Lbl実平均幅L.Text

                    ' 実面積のセット
                    Lbl実面積L.Text = CType(TB実単距離.Text, Double) * CType(Lbl実平均幅L.Text, Double)
                    ' The area is the current distance text times the rounded average, so TB実単距離
                    ' must already hold a number. For example, 20 × 3.55 = 71 is shown as "71.0"
                    ' when ComboM7 = "1"; the same string test decides whether the area is
                    ' rounded.
                    If Lbl実面積L.Text > "0" Then
                        If ComboM7.Text = "0" Then
                            Dim ctr長 As Single
                            ctr長 = CType(Lbl実面積L.Text, Single)
                            Lbl実面積L.Text = Format(ctr長, "0")

                        ElseIf ComboM7.Text = "1" Then
                            Dim ctr長 As Single
                            ctr長 = CType(Lbl実面積L.Text, Single)
                            Lbl実面積L.Text = Format(ctr長, "0.0")
                        ElseIf ComboM7.Text = "2" Then
                            Dim ctr長 As Single
                            ctr長 = CType(Lbl実面積L.Text, Single)
                            Lbl実面積L.Text = Format(ctr長, "0.00")

                        ElseIf ComboM7.Text = "3" Then
                            Dim ctr長 As Single
                            ctr長 = CType(Lbl実面積L.Text, Single)
                            Lbl実面積L.Text = Format(ctr長, "0.000")

                        End If
                    End If
                    ListView3.SelectedItems(0).SubItems(24).Text = Lbl実面積L.Text
                End If
                ' Focus moves on to the right width whether or not an average was computed.
                TB実幅員R.Focus()
            End If

            Exit Sub
label1:
            MessageBox.Show("入力にミス（数字以外）があります", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TB実幅員L.Focus()


        End If

    End Sub

    ''' <summary>
    ''' Commits the right width, then derives the total width as left + right along with its
    ''' difference. It computes the right-side average and area the same way the left-side handler
    ''' does, and finally advances to the next ListView2 row.
    ''' </summary>
    Private Sub TB実幅員R_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB実幅員R.KeyPress

        If ListView2.SelectedItems.Count = 0 Then Exit Sub
        Dim i As Integer = ListView2.SelectedItems(0).Index

        Dim k As Integer
        Dim m As Integer = ListView2.Items.Count

        k = CType(Label1.Text, Integer) - 2

        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            If ListView2.SelectedItems.Count > 0 Then
                If IsNumeric(TB実幅員R.Text) = False Then
                    TB実幅員R.Text = "0"
                    ListView2.SelectedItems(0).SubItems(9).Text = TB実幅員R.Text
                    ListView3.SelectedItems(0).SubItems(21).Text = TB実幅員R.Text
                    GoTo label1
                ElseIf TB実幅員R.Text = "" Or TB実幅員R.Text = "0" Then
                    TB実幅員R.Text = "0"
                Else
                    '少数点以下桁数
                    If ComboM5.Text = "0" Then
                        Dim ctr長 As Single
                        ctr長 = CType(TB実幅員R.Text, Single)
                        TB実幅員R.Text = Format(ctr長, "0")
                    ElseIf ComboM5.Text = "1" Then
                        Dim ctr長 As Single
                        ctr長 = CType(TB実幅員R.Text, Single)
                        TB実幅員R.Text = Format(ctr長, "0.0")
                    ElseIf ComboM5.Text = "2" Then
                        Dim ctr長 As Single
                        ctr長 = CType(TB実幅員R.Text, Single)
                        TB実幅員R.Text = Format(ctr長, "0.00")
                    ElseIf ComboM5.Text = "3" Then
                        Dim ctr長 As Single
                        ctr長 = CType(TB実幅員R.Text, Single)
                        TB実幅員R.Text = Format(ctr長, "0.000")
                    End If
                End If

                ListView2.SelectedItems(0).SubItems(9).Text = TB実幅員R.Text
                ListView3.SelectedItems(0).SubItems(21).Text = TB実幅員R.Text

                ' 差幅員の表示
                Lbl差幅員R.Text = Math.Round((CType(TB実幅員R.Text, Double) - CType(Lbl設幅員R.Text, Double)) * (1000), 3)
                ListView2.SelectedItems(0).SubItems(10).Text = Lbl差幅員R.Text
                ListView3.SelectedItems(0).SubItems(28).Text = Lbl差幅員R.Text

                ' TB実全幅員に入力
                TB実全幅員.Text = CType(TB実幅員L.Text, Double) + CType(TB実幅員R.Text, Double)

                ' The Double sum becomes "0" only when both widths are zero. Any other sum, such
                ' as 3.5 + 3.6 = 7.1, is rounded with ComboM5 like a typed width. TB実幅員L must hold
                ' numeric text, which its own handler leaves once Enter has been pressed there.
                If TB実全幅員.Text = "0" Then
                    TB実全幅員.Text = "0"

                Else
                    '少数点以下桁数
                    If ComboM5.Text = "0" Then
                        Dim ctr長 As Single
                        ctr長 = CType(TB実全幅員.Text, Single)
                        TB実全幅員.Text = Format(ctr長, "0")
                    ElseIf ComboM5.Text = "1" Then
                        Dim ctr長 As Single
                        ctr長 = CType(TB実全幅員.Text, Single)
                        TB実全幅員.Text = Format(ctr長, "0.0")
                    ElseIf ComboM5.Text = "2" Then
                        Dim ctr長 As Single
                        ctr長 = CType(TB実全幅員.Text, Single)
                        TB実全幅員.Text = Format(ctr長, "0.00")
                    ElseIf ComboM5.Text = "3" Then
                        Dim ctr長 As Single
                        ctr長 = CType(TB実全幅員.Text, Single)
                        TB実全幅員.Text = Format(ctr長, "0.000")
                    End If
                End If

                ' These are the same cells that the total-width handler writes, so either entry
                ' mode fills them.
                ListView2.SelectedItems(0).SubItems(12).Text = TB実全幅員.Text
                ListView3.SelectedItems(0).SubItems(30).Text = TB実全幅員.Text

                ' 差全幅員の表示
                Lbl差全幅員.Text = Math.Round((CType(TB実全幅員.Text, Double) - CType(Lbl設全幅員.Text, Double)) * (1000), 3)
                ' In ListView3 the total-width difference sits in column 29, just before the total
                ' itself in column 30.
                ListView2.SelectedItems(0).SubItems(13).Text = Lbl差全幅員.Text
                ListView3.SelectedItems(0).SubItems(29).Text = Lbl差全幅員.Text

                If k >= 0 Then

                    Lbl実平均幅R.Text = (CType(TB実幅員R.Text, Double) + CType(ListView2.Items(i - 1).SubItems(9).Text, Double)) / 2

                    ' Same string test and one-extra-decimal rounding as the left-side average,
                    ' here reading the previous row's right width from ListView2 column 9.
                    If Lbl実平均幅R.Text > "0" Then
                        If ComboM5.Text = "0" Then
                            Dim ctr長 As Single
                            ctr長 = CType(Lbl実平均幅R.Text, Single)
                            Lbl実平均幅R.Text = Format(ctr長, "0.0")
                        ElseIf ComboM5.Text = "1" Then
                            Dim ctr長 As Single
                            ctr長 = CType(Lbl実平均幅R.Text, Single)
                            Lbl実平均幅R.Text = Format(ctr長, "0.00")
                        ElseIf ComboM5.Text = "2" Then
                            Dim ctr長 As Single
                            ctr長 = CType(Lbl実平均幅R.Text, Single)
                            Lbl実平均幅R.Text = Format(ctr長, "0.000")
                        ElseIf ComboM5.Text = "3" Then
                            Dim ctr長 As Single
                            ctr長 = CType(Lbl実平均幅R.Text, Single)
                            Lbl実平均幅R.Text = Format(ctr長, "0.000")
                        End If
                    End If
                    ' The right-side average and area go to ListView3 columns 23 and 25, beside
                    ' the left-side ones in 22 and 24.
                    ListView3.SelectedItems(0).SubItems(23).Text = Lbl実平均幅R.Text

                    ' 実面積のセット
                    Lbl実面積R.Text = CType(TB実単距離.Text, Double) * CType(Lbl実平均幅R.Text, Double)
                    If Lbl実面積R.Text > "0" Then

                        If ComboM7.Text = "0" Then
                            Dim ctr長 As Single
                            ctr長 = CType(Lbl実面積R.Text, Single)
                            Lbl実面積R.Text = Format(ctr長, "0")

                        ElseIf ComboM7.Text = "1" Then
                            Dim ctr長 As Single
                            ctr長 = CType(Lbl実面積R.Text, Single)
                            Lbl実面積R.Text = Format(ctr長, "0.0")
                        ElseIf ComboM7.Text = "2" Then
                            Dim ctr長 As Single
                            ctr長 = CType(Lbl実面積R.Text, Single)
                            Lbl実面積R.Text = Format(ctr長, "0.00")

                        ElseIf ComboM7.Text = "3" Then
                            Dim ctr長 As Single
                            ctr長 = CType(Lbl実面積R.Text, Single)
                            Lbl実面積R.Text = Format(ctr長, "0.000")

                        End If
                    End If
                    ListView3.SelectedItems(0).SubItems(25).Text = Lbl実面積R.Text
                End If

                ' On the last row the message ends entry without offering a new row, unlike the
                ' 中分R handler.
                If i = m - 1 Then
                    MessageBox.Show("ここ迄です", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                Else

                    ' Selecting by code raises no Click, so ListView2_Click is called to run its
                    ' row handling; focus then returns to the distance box to start the new row.
                    ListView2.Items(i + 1).Selected = True
                    '最終処理したアイテムの1つ次を反転表示させる
                    ListView2_Click(ListView2, New System.EventArgs)
                    TB実単距離.Focus()
                End If
            End If
            Exit Sub
label1:
            MessageBox.Show("入力にミス（数字以外）があります", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TB実幅員R.Focus()

        End If
    End Sub

    ''' <summary>
    ''' In total-width mode this commits a typed total width and its difference into the same cells
    ''' the right-width handler fills, then moves to the next row. No averages or areas are computed
    ''' on this path.
    ''' </summary>
    Private Sub TB実全幅員_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB実全幅員.KeyPress
        If ListView2.SelectedItems.Count = 0 Then Exit Sub
        Dim i As Integer = ListView2.SelectedItems(0).Index
        Dim k As Integer
        Dim m As Integer = ListView2.Items.Count

        k = CType(Label1.Text, Integer) - 2

        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            If ListView2.SelectedItems.Count > 0 Then
                If IsNumeric(TB実全幅員.Text) = False Then
                    TB実全幅員.Text = "0"
                    ListView2.SelectedItems(0).SubItems(12).Text = TB実全幅員.Text
                    ListView3.SelectedItems(0).SubItems(30).Text = TB実全幅員.Text
                    GoTo label1
                ElseIf TB実全幅員.Text = "" Or TB実全幅員.Text = "0" Then
                    TB実全幅員.Text = "0"
                Else


                    '少数点以下桁数
                    If ComboM5.Text = "0" Then
                        Dim ctr長 As Single
                        ctr長 = CType(TB実全幅員.Text, Single)
                        TB実全幅員.Text = Format(ctr長, "0")
                    ElseIf ComboM5.Text = "1" Then
                        Dim ctr長 As Single
                        ctr長 = CType(TB実全幅員.Text, Single)
                        TB実全幅員.Text = Format(ctr長, "0.0")
                    ElseIf ComboM5.Text = "2" Then
                        Dim ctr長 As Single
                        ctr長 = CType(TB実全幅員.Text, Single)
                        TB実全幅員.Text = Format(ctr長, "0.00")
                    ElseIf ComboM5.Text = "3" Then
                        Dim ctr長 As Single
                        ctr長 = CType(TB実全幅員.Text, Single)
                        TB実全幅員.Text = Format(ctr長, "0.000")
                    End If
                End If

                ListView2.SelectedItems(0).SubItems(12).Text = TB実全幅員.Text
                ListView3.SelectedItems(0).SubItems(30).Text = TB実全幅員.Text

                ' 差全幅員の表示
                Lbl差全幅員.Text = Math.Round((CType(TB実全幅員.Text, Double) - CType(Lbl設全幅員.Text, Double)) * (1000), 3)

                ListView2.SelectedItems(0).SubItems(13).Text = Lbl差全幅員.Text
                ListView3.SelectedItems(0).SubItems(29).Text = Lbl差全幅員.Text
                ' On the last row the handler stops after the message; otherwise it falls through
                ' and selects row i + 1.
                If i = m - 1 Then
                    MessageBox.Show("ここ迄です", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub

                End If

                ListView2.Items(i + 1).Selected = True
                '最終処理したアイテムの1つ次を反転表示させる
                ListView2_Click(ListView2, New System.EventArgs)
                TB実単距離.Focus()
            End If
            Exit Sub
label1:
            MessageBox.Show("入力にミス（数字以外）があります", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TB実全幅員.Focus()


        End If
    End Sub

    ''' <summary>
    ''' Copies the page text unchanged into column 1 of the selected ListView3 row and moves on to
    ''' the X coordinate.
    ''' </summary>
    Private Sub CBoxPage_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CBoxPage.KeyPress
        ' Any runtime error, such as no ListView3 item being selected, jumps to label1 and shows
        ' the generic input-error message.
        On Error GoTo label1

        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            ListView3.SelectedItems(0).SubItems(1).Text = CBoxPage.Text
            TB座標X.Focus()
        End If

        Exit Sub

label1:
        MessageBox.Show("入力にミスがあります", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
        CBoxPage.Focus()

    End Sub

    Private Sub TB座標X_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB座標X.KeyPress
        If ListView3.SelectedItems.Count = 0 Then Exit Sub

        ' n takes the point number from Label1M; this runs on every key press and throws if
        ' Label1M is not an integer.
        n = CType(Label1M.Text, Integer)
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            If IsNumeric(TB座標X.Text) = False Then
                ' For the first point, a non-numeric X is replaced by the assumed origin 100 after
                ' the user is warned.
                If n = 1 Then
                    MessageBox.Show("起点座標を１００に仮定します", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    TB座標X.Text = "100"
                    ListView3.SelectedItems(0).SubItems(2).Text = TB座標X.Text
                Else
                    ' For later points, a non-numeric X is cleared and the blank is stored in
                    ' column 2 without any message.
                    TB座標X.Text = ""
                    ListView3.SelectedItems(0).SubItems(2).Text = TB座標X.Text
                End If

            Else
                ListView3.SelectedItems(0).SubItems(2).Text = TB座標X.Text
            End If
            ' Focus moves to Y in every case, whether the value was kept, replaced or cleared.
            TB座標Y.Focus()
        End If
    End Sub

End Class
