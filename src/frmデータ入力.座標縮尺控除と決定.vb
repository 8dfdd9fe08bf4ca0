' Handles Enter-key entry on the data-input form. Most handlers check their box, put in a default
' such as 20, 200, 100 or 0 when the text is not numeric (or is "0" where zero is refused), and
' copy the value into the selected row of ListView3 or LVM控除 or into fixed cells of fＨデータ.LVＨ基本.
' They then move focus to the next box, so a field group can be filled with Enter alone. TextBoxK4
' also multiplies the deduction row into column 5, then steps to the next row or offers to add
' one. The confirm, auto-break and drawing-reset buttons run the recalculation routines and switch
' fＨデータ back to Panel1, and 自動段変用 rewrites ListView3's drawing numbers and break coordinates from
' the stations, scales and paper size. The field n is scratch shared by these handlers, each
' setting it before reading it.
Partial Public Class frmデータ入力
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Scratch value shared by handlers: TB座標Y loads it from Label1M, the others from an item
    ''' count, each setting it before use.
    ''' </summary>
    Private n As Integer
    Friend WithEvents BtnK新規 As System.Windows.Forms.Button
    ''' <summary>
    ''' Declared WithEvents so the Handles clause on TextBoxK6_KeyPress can bind to it; BtnK新規 is
    ''' passed as the sender when TextBoxK4 chains into BtnK新規_Click.
    ''' </summary>
    Friend WithEvents TextBoxK6 As System.Windows.Forms.TextBox

    Private Sub TB座標Y_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TB座標Y.KeyPress
        ' Without a selected station there is no row to write into, so every key, not only Enter,
        ' is ignored.
        If ListView3.SelectedItems.Count = 0 Then Exit Sub
        ' Label1M's text is converted implicitly to an Integer; when it reads 1, a non-numeric Y
        ' is replaced with 100 rather than blanked.
        n = Label1M.Text
        If e.KeyChar = Chr(13) Then
            If Not IsNumeric(TB座標Y.Text) Then
                If n = 1 Then
                    MessageBox.Show("起点座標を１００に仮定します", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    TB座標Y.Text = "100"
                    ' Column 3 of ListView3 is the station's Y coordinate, the same column 自動段変用
                    ' fills at row breaks.
                    ListView3.SelectedItems(0).SubItems(3).Text = TB座標Y.Text
                Else
                    TB座標Y.Text = ""
                    ListView3.SelectedItems(0).SubItems(3).Text = TB座標Y.Text
                End If
            Else
                ListView3.SelectedItems(0).SubItems(3).Text = TB座標Y.Text
            End If
            ' Focus moves to the horizontal scale box whichever branch was taken.
            TB縮尺横.Focus()
        End If
    End Sub

    Private Sub TB測点間距離_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TB測点間距離.KeyPress
        If e.KeyChar = Chr(13) Then
            ' The interval is kept only in the text box, where 自動段変用 reads it to multiply column 6
            ' of each station; it is checked only while a station is selected.
            If ListView3.SelectedItems.Count > 0 Then
                If Not IsNumeric(TB測点間距離.Text) Then
                    ' A non-numeric interval becomes 20, then jumps to the shared warning below,
                    ' which refocuses the box.
                    TB測点間距離.Text = "20"
                    GoTo 警告
                Else
                    ' The zero check compares text, so it matches the literal "0" only.
                    If TB測点間距離.Text = "0" Then
                        MessageBox.Show("測点間距離は１ｍ以上に設定してください", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        TB測点間距離.Text = "20"
                        TB測点間距離.Focus()
                        Exit Sub
                    Else
                        TB縮尺横.Focus()

                    End If
                End If
            End If
        End If
        ' Keeps the normal paths from falling into the 警告 block.
        Exit Sub
警告:
        MessageBox.Show("入力にミス（数字以外）があります", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
        TB測点間距離.Focus()
    End Sub


    Private Sub TB縮尺横_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TB縮尺横.KeyPress
        If e.KeyChar = Chr(13) Then
            ' A non-numeric scale is replaced by 200 in both the box and LVＨ基本 row 8 column 6,
            ' then falls through to the warning at the end.
            If Not IsNumeric(TB縮尺横.Text) Then
                fＨデータ.LVＨ基本.Items(8).SubItems(6).Text = "200"
                TB縮尺横.Text = "200"
            Else
                If TB縮尺横.Text = "0" Then
                    MessageBox.Show("横縮尺倍率は１以上に設定してください", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    TB縮尺横.Text = "200"
                    fＨデータ.LVＨ基本.Items(8).SubItems(6).Text = TB縮尺横.Text
                    TB縮尺横.Focus()
                Else
                    ' Row 8 of LVＨ基本 receives this form's settings: column 6 horizontal scale, 7
                    ' vertical scale, 10 and 11 table X and Y, 13 table row count.
                    fＨデータ.LVＨ基本.Items(8).SubItems(6).Text = TB縮尺横.Text
                    TB縮尺縦.Focus()
                End If
                ' Numeric entries, including the zero-reset case, leave here; only the non-numeric
                ' path reaches the message.
                Exit Sub
            End If
            MessageBox.Show("入力にミス（数字以外）があります", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TB縮尺横.Focus()
        End If
    End Sub

    Private Sub TB縮尺縦_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TB縮尺縦.KeyPress
        If e.KeyChar = Chr(13) Then
            If Not IsNumeric(TB縮尺縦.Text) Then
                ' Same rules as the horizontal scale, written to column 7; Enter here sends focus
                ' back to the horizontal box, so the pair can be edited in a loop.
                fＨデータ.LVＨ基本.Items(8).SubItems(7).Text = "200"
                TB縮尺縦.Text = "200"
            Else
                If TB縮尺縦.Text = "0" Then
                    MessageBox.Show("縦縮尺倍率は１以上に設定してください", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    TB縮尺縦.Text = "200"
                    fＨデータ.LVＨ基本.Items(8).SubItems(7).Text = TB縮尺縦.Text
                    TB縮尺縦.Focus()
                Else
                    fＨデータ.LVＨ基本.Items(8).SubItems(7).Text = TB縮尺縦.Text
                    TB縮尺横.Focus()
                End If
                Exit Sub
            End If
            MessageBox.Show("入力にミス（数字以外）があります", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TB縮尺縦.Focus()
        End If
    End Sub


    Private Sub TB数量表Ｘ_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TB数量表Ｘ.KeyPress
        If e.KeyChar = Chr(13) Then
            ' A non-numeric X becomes 100 in column 10 before the warning; there is no zero check
            ' for the table position.
            If Not IsNumeric(TB数量表Ｘ.Text) Then
                fＨデータ.LVＨ基本.Items(8).SubItems(10).Text = "100"
                TB数量表Ｘ.Text = "100"
            Else
                fＨデータ.LVＨ基本.Items(8).SubItems(10).Text = TB数量表Ｘ.Text
                ' Enter cycles table X, table Y, row count and back to X.
                TB数量表Ｙ.Focus()
                Exit Sub
            End If
            MessageBox.Show("入力にミス（数字以外）があります", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TB数量表Ｘ.Focus()
        End If
    End Sub

    Private Sub TB数量表Ｙ_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TB数量表Ｙ.KeyPress
        If e.KeyChar = Chr(13) Then
            ' Non-numeric Y defaults to 500 in column 11; 自動段変用 compares each row's lower edge
            ' against this box to decide when a new drawing starts.
            If Not IsNumeric(TB数量表Ｙ.Text) Then
                fＨデータ.LVＨ基本.Items(8).SubItems(11).Text = "500"
                TB数量表Ｙ.Text = "500"
            Else
                fＨデータ.LVＨ基本.Items(8).SubItems(11).Text = TB数量表Ｙ.Text
                TB数量表行数.Focus()
                Exit Sub
            End If
            MessageBox.Show("入力にミス（数字以外）があります", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TB数量表Ｙ.Focus()
        End If
    End Sub

    Private Sub TB数量表行数_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TB数量表行数.KeyPress
        ' Any runtime error in the body, such as LVＨ基本 lacking row 8 or column 13, lands at 警告.
        On Error GoTo 警告
        If e.KeyChar = Chr(13) Then
            ' Unlike the other boxes, a non-numeric row count is reset to 10 and stored with no
            ' message or refocus.
            If Not IsNumeric(TB数量表行数.Text) Then
                TB数量表行数.Text = "10"
                fＨデータ.LVＨ基本.Items(8).SubItems(13).Text = TB数量表行数.Text
                Exit Sub
            End If
            If TB数量表行数.Text = "0" Then
                MessageBox.Show("数量表行数は１行以上に設定してください", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TB数量表行数.Text = "10"
                fＨデータ.LVＨ基本.Items(8).SubItems(13).Text = TB数量表行数.Text
                TB数量表行数.Focus()
            Else
                fＨデータ.LVＨ基本.Items(8).SubItems(13).Text = TB数量表行数.Text
                TB数量表Ｘ.Focus()
            End If
            Exit Sub
        End If
        Exit Sub
警告:
        MessageBox.Show("入力にミス（数字以外）があります", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
        TB数量表行数.Focus()
    End Sub


    Private Sub TextBoxK1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxK1.KeyPress
        On Error GoTo 警告
        If e.KeyChar = Chr(13) Then
            If LVM控除.SelectedItems.Count > 0 Then
                ' No numeric check here: the text goes into column 1 as typed, with only an empty
                ' box normalised to "0".
                If TextBoxK1.Text = "" Or TextBoxK1.Text = "0" Then
                    TextBoxK1.Text = "0"
                    LVM控除.SelectedItems(0).SubItems(1).Text = TextBoxK1.Text
                Else
                    LVM控除.SelectedItems(0).SubItems(1).Text = TextBoxK1.Text
                End If
            End If
            ' Focus advances even when no deduction row is selected.
            TextBoxK2.Focus()
        End If
        Exit Sub
警告:
        MessageBox.Show("入力にミス（数字以外）があります", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
        TextBoxK1.Focus()
    End Sub
    Private Sub TextBoxK2_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxK2.KeyPress
        On Error GoTo 警告
        If e.KeyChar = Chr(13) Then
            If LVM控除.SelectedItems.Count > 0 Then
                ' Empty and "0" both become an empty cell here, the reverse of TextBoxK1.
                If TextBoxK2.Text = "" Or TextBoxK2.Text = "0" Then
                    TextBoxK2.Text = ""
                    LVM控除.SelectedItems(0).SubItems(2).Text = TextBoxK2.Text
                Else
                    LVM控除.SelectedItems(0).SubItems(2).Text = TextBoxK2.Text
                End If
            End If
            TextBoxK3.Focus()
        End If
        Exit Sub
警告:
        MessageBox.Show("入力にミス（数字以外）があります", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
        TextBoxK2.Focus()
    End Sub

    Private Sub TextBoxK3_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxK3.KeyPress
        If e.KeyChar = Chr(13) Then
            If LVM控除.SelectedItems.Count > 0 Then
                ' This handler has no On Error, so non-numeric text is caught here instead: the
                ' cell becomes "0" and the warning is shown.
                If Not IsNumeric(TextBoxK3.Text) Then
                    TextBoxK3.Text = "0"
                    LVM控除.SelectedItems(0).SubItems(3).Text = TextBoxK3.Text
                    GoTo 警告
                Else
                    Dim a As Single
                    a = TextBoxK3.Text
                    ' Converted to Single and rewritten with one decimal, e.g. "3" becomes "3.0",
                    ' so the box and column 3 show the same rounded text.
                    TextBoxK3.Text = Format(a, "0.0")
                    LVM控除.SelectedItems(0).SubItems(3).Text = TextBoxK3.Text
                    TextBoxK4.Focus()
                End If
            End If
        End If
        Exit Sub
警告:
        MessageBox.Show("入力にミス（数字以外）があります", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
        TextBoxK3.Focus()
    End Sub

    Private Sub TextBoxK4_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxK4.KeyPress
        On Error GoTo 警告
        Dim OM As Integer
        ' OM is the selected row's index and n the row count; together they tell whether the
        ' edited row is the last one.
        If LVM控除.SelectedItems.Count > 0 Then
            OM = LVM控除.SelectedItems(0).Index
        End If
        n = LVM控除.Items.Count
        If e.KeyChar = Chr(13) Then
            If LVM控除.SelectedItems.Count > 0 Then
                If Not IsNumeric(TextBoxK4.Text) Then
                    TextBoxK4.Text = "0"
                    LVM控除.SelectedItems(0).SubItems(4).Text = TextBoxK4.Text
                    GoTo 警告
                Else
                    Dim a, b As Single
                    Dim C As Double
                    a = TextBoxK4.Text
                    TextBoxK4.Text = Format(a, "0.000")
                    LVM控除.SelectedItems(0).SubItems(4).Text = TextBoxK4.Text
                    ' The product uses the box texts as displayed, so K3 is already rounded to one
                    ' decimal; e.g. K3 "2.5" and K4 "1.2" give 3, stored in column 5 as "3.000".
                    C = TextBoxK3.Text * TextBoxK4.Text
                    LabelK2.Text = C
                    ' C is passed through LabelK2's text into the Single b so the label and column
                    ' 5 get the same three-decimal text.
                    b = LabelK2.Text
                    LabelK2.Text = Format(b, "0.000")
                    LVM控除.SelectedItems(0).SubItems(5).Text = Format(b, "0.000")

                    ' Only on the last row, e.g. index 2 of 3 rows, is the user asked to add a row
                    ' through BtnK新規_Click; any answer ends the handler here.
                    If OM = n - 1 Then
                        Select Case MessageBox.Show("次の測点を新規追加しますか？", "ＨＳ面積・展開図２", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                            Case System.Windows.Forms.DialogResult.Yes
                                Me.BtnK新規_Click(BtnK新規, New System.EventArgs())
                                Exit Sub
                            Case System.Windows.Forms.DialogResult.No
                                Exit Sub
                            Case Else
                                Exit Sub
                        End Select
                    End If
                    ' Otherwise the next row is selected and LVM控除_Click is run to load it, and
                    ' focus goes to TextBoxK1 to start that row.
                    LVM控除.Items(OM + 1).Selected = True
                    Me.LVM控除_Click(LVM控除, New System.EventArgs())
                    TextBoxK1.Focus()
                End If
            End If
        End If
        Exit Sub
警告:
        MessageBox.Show("入力にミス（数字以外）があります", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
        TextBoxK4.Focus()
    End Sub

    Private Sub TextBoxK5_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxK5.KeyPress
        If e.KeyChar = Chr(13) Then
            ' These values are not per-row: they go to LVＨ基本 row 6, columns 8 and 9, yet a
            ' deduction row must still be selected for the write to happen.
            If LVM控除.SelectedItems.Count > 0 Then
                If Not IsNumeric(TextBoxK5.Text) Then
                    TextBoxK5.Text = "0"

                    fＨデータ.LVＨ基本.Items(6).SubItems(8).Text = TextBoxK5.Text
                    GoTo 警告
                Else

                    fＨデータ.LVＨ基本.Items(6).SubItems(8).Text = TextBoxK5.Text

                    TextBoxK6.Focus()
                End If
            End If
        End If
        Exit Sub
警告:
        MessageBox.Show("入力にミス（数字以外）があります", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
        TextBoxK5.Focus()
    End Sub

    Private Sub TextBoxK6_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxK6.KeyPress
        If e.KeyChar = Chr(13) Then
            If LVM控除.SelectedItems.Count > 0 Then
                If Not IsNumeric(TextBoxK6.Text) Then
                    TextBoxK6.Text = "0"

                    fＨデータ.LVＨ基本.Items(6).SubItems(9).Text = TextBoxK6.Text
                    GoTo 警告
                Else

                    fＨデータ.LVＨ基本.Items(6).SubItems(9).Text = TextBoxK6.Text

                    ' Enter alternates between TextBoxK5 and TextBoxK6.
                    TextBoxK5.Focus()
                End If
            End If
        End If
        Exit Sub
警告:
        MessageBox.Show("入力にミス（数字以外）があります", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
        TextBoxK6.Focus()
    End Sub

    Private Sub Btn決定WL_Click(sender As System.Object, e As System.EventArgs) Handles Btn決定WL.Click
        n = ListView3.Items.Count
        ' With fewer than two stations nothing is recalculated and no panel changes.
        If n <= 1 Then
            MessageBox.Show("入力データを２測点以上にして下さい。", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        面積再計算()
        図番のカウント()
        控除分再計算()
        MessageBox.Show("データを確定しました", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Panel1 is hidden and shown again with Panel3 hidden, so fＨデータ ends on Panel1.
        fＨデータ.Panel1.Visible = False
        fＨデータ.Panel3.Visible = False
        fＨデータ.Panel1.Visible = True
        ' Row 7 column 1 of LVＨ基本 is set to "展開図" once the data is confirmed.
        fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "展開図"
    End Sub


    Private Sub Btn自動段替_Click(sender As System.Object, e As System.EventArgs) Handles Btn自動段替.Click
        n = ListView3.Items.Count
        If n <= 1 Then
            MessageBox.Show("入力データを２測点以上にして下さい。", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Yes runs the break layout before the area recalculation and drawing count; No leaves
        ' with no message and no panel change.
        Select Case MessageBox.Show("自動で図番及び段替え座標値を作成しますか？", "ＨＳ面積・展開図２", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            Case Windows.Forms.DialogResult.Yes
                自動段変用()
                面積再計算()
                図番のカウント()
            Case Windows.Forms.DialogResult.No
                Exit Sub
        End Select

        MessageBox.Show("図番及び段替え座標値を自動作成しました。" & vbCr & _
                        vbCr & "枠よりのはみ出し等は手動で微調整してください。", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Information)
        fＨデータ.Panel1.Visible = False
        fＨデータ.Panel3.Visible = False
        fＨデータ.Panel1.Visible = True
        ' The text in row 7 column 7 is read as a number and 1 is added, e.g. "2" shows 3.
        fMain.L図面数1.Text = fＨデータ.LVＨ基本.Items(7).SubItems(7).Text + 1
    End Sub

    Private Sub Btn決定WL_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn決定WL.MouseEnter
        ' Hover colour; MouseLeave restores the grey 240,240,240.
        Btn決定WL.BackColor = Color.FromArgb(181, 218, 255)
    End Sub

    Private Sub Btn決定WL_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn決定WL.MouseLeave
        Btn決定WL.BackColor = Color.FromArgb(240, 240, 240)
    End Sub

    Private Sub Btn自動段替_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn自動段替.MouseEnter
        Btn自動段替.BackColor = Color.FromArgb(181, 218, 255)
    End Sub

    Private Sub Btn自動段替_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn自動段替.MouseLeave
        Btn自動段替.BackColor = Color.FromArgb(240, 240, 240)
    End Sub

    Private Sub Btn図番解除_Click(sender As System.Object, e As System.EventArgs) Handles Btn図番解除.Click
        ' Unlike the other two buttons there is no two-station check; an empty list just skips the
        ' loop.
        n = ListView3.Items.Count
        ' Every station goes back to drawing 1. Break coordinates stay, so the later rows remain
        ' as row breaks on that one drawing.
        For i = 0 To n - 1
            ListView3.Items(i).SubItems(1).Text = "1"
        Next
        面積再計算()
        図番のカウント()
        fＨデータ.Panel1.Visible = False
        fＨデータ.Panel3.Visible = False
        fＨデータ.Panel1.Visible = True
        ' Same drawing-count display as the auto-break button.
        fMain.L図面数1.Text = fＨデータ.LVＨ基本.Items(7).SubItems(7).Text + 1
    End Sub

    ''' <summary>
    ''' Numbers the drawings (column 1) and sets the row-break coordinates (columns 2 and 3) so the
    ''' stations fit the drawing frame of the paper. Every row starts at station 1's X, and rows go
    ''' down from station 1's Y, one row pitch apart. A station starts a new row when the station
    ''' after it would pass the frame's right edge less its left margin (A1 3200 - 50), because the
    ''' segment to a break station is still drawn at the end of the old row. A row whose lower part
    ''' (right side, station markers and names) would pass the top of the quantity table
    ''' (TB数量表Ｙ) starts a new drawing at station 1's X and Y, up to drawing 9. Lengths are in
    ''' sheet units as 面積再計算 makes them: one metre is 7.875 × 500 / scale. The row pitch is the widest left side (width plus median) plus the widest
    ''' right side plus 120 × 300 / horizontal scale for the station markers and names below it.
    ''' </summary>
    Sub 自動段変用()
        Dim 枠左, 枠右, 始X, 始Y, 行Y, 上幅, 下幅 As Single
        Dim 横, 行始距離, 次距離 As Double
        Dim 図番 As Integer = 1
        ' Paper size comes from row 1 column 11; any other text leaves both margins at 0, so every
        ' width test compares against 0.
        If fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A1" Then
            枠左 = 50 : 枠右 = 3200
        ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A2" Then
            枠左 = 40 : 枠右 = 2220
        ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A3" Then
            枠左 = 30 : 枠右 = 1610
        End If
        n = ListView3.Items.Count
        横 = Math.Round(500 / TB縮尺横.Text, 3) * 7.875
        ' Widest extents over all stations use the vertical factor; e.g. columns 10 and 17 of 3
        ' and 0.5 at vertical scale 200 give 3.5 × 19.6875 ≈ 68.9. The marker allowance then added
        ' to 下幅 is 180 at horizontal scale 200.
        For i = 0 To n - 1
            上幅 = Math.Max(上幅, (CDbl(ListView3.Items(i).SubItems(10).Text) + CDbl(ListView3.Items(i).SubItems(17).Text)) * Math.Round(500 / TB縮尺縦.Text, 3) * 7.875)
            下幅 = Math.Max(下幅, (CDbl(ListView3.Items(i).SubItems(11).Text) + CDbl(ListView3.Items(i).SubItems(18).Text)) * Math.Round(500 / TB縮尺縦.Text, 3) * 7.875)
        Next
        下幅 = 下幅 + 120 * 300 / TB縮尺横.Text
        始X = ListView3.Items(0).SubItems(2).Text
        始Y = ListView3.Items(0).SubItems(3).Text
        行Y = 始Y
        行始距離 = ListView3.Items(0).SubItems(6).Text * TB測点間距離.Text + ListView3.Items(0).SubItems(8).Text
        ' Station 1 anchors drawing 1 and keeps its own coordinates; distances are column 6 times
        ' the interval plus column 8, e.g. 3 × 20 + 5.5 = 65.5.
        ListView3.Items(0).SubItems(1).Text = "1"
        For i = 1 To n - 1
            ' Old break coordinates are cleared for every later station; only stations found to
            ' break get them back below.
            ListView3.Items(i).SubItems(2).Text = ""
            ListView3.Items(i).SubItems(3).Text = ""
            ' The last station is never tested, so it never starts a row and only receives the
            ' current drawing number.
            If i < n - 1 Then
                次距離 = ListView3.Items(i + 1).SubItems(6).Text * TB測点間距離.Text + ListView3.Items(i + 1).SubItems(8).Text
                ' Tests the next station; e.g. on A1 with 始X 100 and 19.6875 per metre, a next
                ' station 160 m past the row start lands at 100 + 3150 = 3250, beyond 3150, so
                ' station i breaks.
                If 始X + (次距離 - 行始距離) * 横 > 枠右 - 枠左 Then
                    行Y = 行Y + 下幅 + 上幅
                    ' e.g. 始Y 100, 上幅 70, 下幅 250 and table Y 500: the new row at 420 would reach
                    ' 670, so drawing 2 starts back at Y 100; once at drawing 9, rows just keep
                    ' stacking.
                    If 行Y + 下幅 > CSng(TB数量表Ｙ.Text) And 図番 < 9 Then
                        図番 = 図番 + 1
                        行Y = 始Y
                    End If
                    ' The break station gets the row's start X and Y, and the next row's distances
                    ' are measured from it.
                    ListView3.Items(i).SubItems(2).Text = 始X
                    ListView3.Items(i).SubItems(3).Text = 行Y
                    行始距離 = ListView3.Items(i).SubItems(6).Text * TB測点間距離.Text + ListView3.Items(i).SubItems(8).Text
                End If
            End If
            ' Set after the break test, so a station that starts a new drawing carries the new
            ' number.
            ListView3.Items(i).SubItems(1).Text = 図番
        Next
    End Sub
End Class
