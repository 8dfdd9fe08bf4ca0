Partial Public Class frmデータシート
    Inherits Form

    ''' <summary>
    ''' Paints the area quantity sheet for fＨデータ's current data onto Panel3, and works out its
    ''' totals as it goes, since nothing is kept between paints. After setting the hints and the
    ''' caption it scales the Graphics and draws the sheet frame. It then picks one of three layouts
    ''' from LVＨ基本 row 7 column 6. Each layout rules its grid at fixed coordinates, then draws
    ''' either page 1 or a later page chosen by 頁1, 頁2 or 頁3. Row text from ListView3 or LVM控除 is
    ''' printed as stored, and only the totals are formatted.
    ''' </summary>
    Friend Sub Panel3_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Panel3.Paint
        ' The three status texts on fMain are rewritten on every paint. They therefore go back to
        ' these hints whenever Panel3 is invalidated and repainted, whatever was written there in
        ' between.
        fMain.StatusLabel1.Text = "操作ヒント"
        fMain.StatusLabel2.Text = "F1 キーでヘルプ表示"
        fMain.StatusLabel3.Text = "マウスの右クリックでメニュー画面が表示されます"

        ' The caption is set again on every paint from the label on fＨデータ.
        Text = "面積数量表　　" & fＨデータ.Label60.Text

        ' r2 is the vertical scale factor and r, declared below, the horizontal one. Both are
        ' Single because ScaleTransform takes Single arguments.
        Dim r2 As Single
        ' k is the row index used by every loop, f the deduction row count, and 頁1 to 頁3 the page
        ' numbers for the three layouts. The page numbers are Integer, so their cell text is
        ' converted on assignment, and a non-numeric page cell throws InvalidCastException before
        ' any layout is chosen.
        Dim k, 頁3, f, 頁1 As Integer
        ' One StringFormat serves every aligned DrawString call in this method. Its Alignment is
        ' switched between Far and Center as the code runs, and each call uses whatever was set
        ' last. Moving a call across an alignment change therefore moves its text.
        Dim fStr2 As New StringFormat
        Dim r As Single
        Dim 頁2 As Integer
        ' m and 測点2 are only compared with the text "2", never parsed. Any other content, empty
        ' included, selects the bracketed form.
        Dim m, 測点2 As String

        ' SL1 is the 1.5-wide pen for the heavier rules: the header lines, the lane divider and
        ' the line that opens the footer. The thinner rules use 黒線1 and the outer frame uses 黒線2.
        Dim SL1 As New Pen(Color.Black, 1.5)

        ' ScaleTransform takes its x and y factors from LVＨ基本 row 4 columns 1 and 2. The text
        ' is converted implicitly to Single, so a non-numeric entry throws
        ' InvalidCastException. All coordinates below are in unscaled sheet units.
        r = fＨデータ.LVＨ基本.Items(4).SubItems(1).Text
        r2 = fＨデータ.LVＨ基本.Items(4).SubItems(2).Text
        ' The transform scales everything drawn after it on this Graphics, lines and text alike.
        ' With r = r2 = 1 a sheet unit is one pixel; with r = r2 = 0.8 the 825-unit sheet width
        ' becomes 660 pixels and the fonts shrink by the same factor.
        e.Graphics.ScaleTransform(r, r2)

        ' Before scaling, the A4 sheet is 825 x 1165 units. The ruled table inside it starts
        ' at (80, 60).
        e.Graphics.DrawRectangle(鼠線1, 1, 1, 825, 1165)                  ' 全体用紙Ａ４
        ' The paper-size note is drawn before the layout is chosen. It therefore appears in every
        ' layout, and also on the bare frame left for an unknown layout code.
        e.Graphics.DrawString("用紙サイズ：Ａ４縦", ﾌｫﾝﾄ12M, Brushes.Maroon, 750, 10)

        ' n bounds the rows read from ListView3. 頁1, 頁2 and 頁3 select the page to draw for
        ' layouts 1, 2 and 3.
        n = fＨデータ.LVＨ基本.Items(8).SubItems(1).Text
        頁1 = fＨデータ.LVＨ基本.Items(4).SubItems(3).Text
        頁2 = fＨデータ.LVＨ基本.Items(4).SubItems(4).Text
        頁3 = fＨデータ.LVＨ基本.Items(4).SubItems(5).Text
        測点2 = fＨデータ.LVＨ基本.Items(3).SubItems(10).Text
        ' The tests below compare text, so a cell holding " 2" or "2.0" counts as not "2" and
        ' gives bracketed values. 測点2 governs the black design figures and m the coloured measured
        ' figures, in rows and totals alike.
        m = fＨデータ.LVＨ基本.Items(3).SubItems(11).Text

        ' LVＨ基本 row 7 column 6 picks the layout: "1" for left and right lanes, "2" for a
        ' single full width, "3" for the deduction list.
        If fＨデータ.LVＨ基本.Items(7).SubItems(6).Text = "1" Then

            ' The grid corners are set again on every paint. The later-page branches below shift
            ' Y1 to move the rows, so these assignments put the grid back at the top of the sheet
            ' whatever Y1 held before.
            X1 = 80
            Y1 = 60
            X2 = 765
            Y2 = 1102

            With e.Graphics
                ' The outer frame runs from (80, 60) to (765, 1102), which are (X1, Y1) and (X2,
                ' Y2), so every rule below ends on it. Measured from X1, the columns are station
                ' 0–120, distance 120–195, left width 195–270, left average width 270–345, left
                ' area 345–440, right width 440–515, right average width 515–590 and right area
                ' 590–685.
                .DrawRectangle(黒線2, X1, Y1, 685, 1042)           '罫線外枠
                ' This rule starts at X1+195, not at X1. The top-left block from X1 to X1+195 and
                ' Y1 to Y1+65 is therefore one undivided cell. The part to its right is split into
                ' the title band above Y1+40 and the lane heading band below it.
                .DrawLine(SL1, X1 + 195, Y1 + 40, X2, Y1 + 40)     '面積計算書文字
                ' The band from Y1+65 to Y1+90 holds the column names drawn at Y1+72. The heavier
                ' rule at Y1+90 closes it and marks the top of row 0.
                .DrawLine(SL1, X1, Y1 + 65, X2, Y1 + 65)           '作業項目
                .DrawLine(SL1, X1, Y1 + 90, X2, Y1 + 90)           '作業項目

                ' The lines at X1+120, 270, 345, 515 and 590 stop at Y2-28, while X1+195 runs
                ' to Y2. The bottom row is therefore one cell from X1+195 to the right edge,
                ' which holds the combined left and right total.
                .DrawLine(黒線1, X1 + 120, Y1 + 65, X1 + 120, Y2 - 28)
                ' This heavy rule starts at Y1+40, so it is also the left edge of the lane heading
                ' band. It runs on to Y2 through the footer.
                .DrawLine(SL1, X1 + 195, Y1 + 40, X1 + 195, Y2)
                .DrawLine(黒線1, X1 + 270, Y1 + 65, X1 + 270, Y2 - 28)
                .DrawLine(黒線1, X1 + 345, Y1 + 65, X1 + 345, Y2 - 28)
                ' This heavier line separates the left-lane columns from the right-lane ones.
                ' It starts at Y1+40 so that it also divides the two lane headings.
                .DrawLine(SL1, X1 + 440, Y1 + 40, X1 + 440, Y2 - 28)
                ' The right-lane column lines at X1+515 and X1+590 repeat the left lane's 75-unit
                ' spacing, shifted right by 245 from the lines at X1+270 and X1+345.
                .DrawLine(黒線1, X1 + 515, Y1 + 65, X1 + 515, Y2 - 28)
                .DrawLine(黒線1, X1 + 590, Y1 + 65, X1 + 590, Y2 - 28)
            End With

            ' There are 30 ruled lines, 28 units apart from Y1+115. The last one is at 60 +
            ' 115 + 28 * 29 = 987, and the footer line at Y2-84 = 1018 closes the final data
            ' band.
            h = 28
            For k = 0 To 29
                ' The first ruled line is at Y1+115, 25 units below the header rule at Y1+90, so
                ' row 0's band is 3 units shorter than the 28-unit bands after it. On the sheet
                ' the lines fall at 175, 203 and so on up to 987.
                e.Graphics.DrawLine(黒線1, X1, Y1 + 115 + h * k, X2, Y1 + 115 + h * k)
            Next k

            ' These three lines make the footer rows: subtotal from Y2-84 to Y2-56, running
            ' total from Y2-56 to Y2-28, and the combined total from Y2-28 to Y2.
            e.Graphics.DrawLine(SL1, X1, Y2 - 84, X2, Y2 - 84)
            ' The lines at Y2-56 and Y2-28 split the footer into three 28-unit rows, the same
            ' height as a data row.
            e.Graphics.DrawLine(黒線1, X1, Y2 - 56, X2, Y2 - 56)
            e.Graphics.DrawLine(黒線1, X1, Y2 - 28, X2, Y2 - 28)

            With e.Graphics
                ' No StringFormat is passed for the headings, so each x is the left edge of its
                ' text. The distance and station headings appear once, on the left side only; the
                ' right lane repeats just the width, average width and area headings.
                .DrawString("左　側　車　線", ﾌｫﾝﾄ11G, Brushes.Black, X1 + 275, Y1 + 45)
                .DrawString("測　　　点", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 30, Y1 + 72)
                .DrawString("単距離", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 135, Y1 + 72)
                .DrawString("幅　員", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 210, Y1 + 72)
                .DrawString("　平均幅員", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 272, Y1 + 72)
                .DrawString("面    積", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 365, Y1 + 72)
                .DrawString("右　側　車　線", ﾌｫﾝﾄ11G, Brushes.Black, X1 + 520, Y1 + 45)
                .DrawString("幅　員", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 455, Y1 + 72)
                .DrawString("　平均幅員", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 517, Y1 + 72)
                .DrawString("面    積", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 610, Y1 + 72)
            End With

            ' 頁1 equal to 1 draws rows from station 0 with a grand total. Every other value goes
            ' to the later-page branch, whose row range and shift need 頁1 to be 2 or more.
            If 頁1 = 1 Then

                ' These locals hold cell text exactly as stored, so each row figure is printed
                ' without reformatting. Only the footer totals below are parsed and formatted.
                Dim 単距離, 幅員, 平均幅員, 面積, 右幅員, 右平均幅員, 右面積 As String
                Dim J単距離, J幅員, J右幅員, J平均幅員, J右平均幅員, J面積, J右面積 As String
                ' 単位 is Integer, so the area-decimals cell is converted when it is assigned below,
                ' and non-numeric text there throws.
                Dim 単位 As Integer
                ' 左右計 and J左右計 hold the combined left and right area, for design and measured
                ' values. Each holds the sum first and its formatted text afterwards.
                Dim 左右計, J左右計 As String

                ' The title is drawn in the band above Y1+40, starting at X1+240, which is right
                ' of the undivided top-left cell.
                e.Graphics.DrawString("面　積　計　算　書  ( " & 頁1 & " )", ﾌｫﾝﾄ14G, Brushes.Black, X1 + 240, Y1 + 15)

                ' Page 1 holds 31 rows. These are the band between the header line at Y1+90
                ' and the first ruled line, 29 ruled bands, and the band down to Y2-84. With
                ' fewer stations the loop stops early. n must not exceed the item count of
                ' ListView3, or Items(k) throws.
                If n > 31 Then
                    ' With this clamp the last row, k = 30, stays in the band from 987 to 1018.
                    ' Its label lands at 60 + 97 + 840 = 997, its design value at 1002 and its
                    ' measured value at 990.
                    n = 31
                End If

                ' Row 0 is the starting station, so only its widths are printed. Rows from 1
                ' onward also print distance, average width and area.
                For k = 0 To n - 1
                    単距離 = fＨデータ.ListView3.Items(k).SubItems(6).Text
                    幅員 = fＨデータ.ListView3.Items(k).SubItems(7).Text
                    平均幅員 = fＨデータ.ListView3.Items(k).SubItems(9).Text
                    面積 = fＨデータ.ListView3.Items(k).SubItems(11).Text
                    右幅員 = fＨデータ.ListView3.Items(k).SubItems(8).Text
                    右平均幅員 = fＨデータ.ListView3.Items(k).SubItems(10).Text
                    右面積 = fＨデータ.ListView3.Items(k).SubItems(12).Text

                    ' h equals the grid spacing, so each row's text moves down 28 units per row,
                    ' in step with the ruled lines.
                    h = 28
                    ' The station label joins columns 1 and 3. Columns 4 and 5 are appended
                    ' unless column 5 is "0".
                    sokuten = fＨデータ.ListView3.Items(k).SubItems(1).Text & "" & fＨデータ.ListView3.Items(k).SubItems(3).Text
                    sokuten2 = fＨデータ.ListView3.Items(k).SubItems(4).Text & "" & fＨデータ.ListView3.Items(k).SubItems(5).Text

                    ' The test compares text, so only exactly "0" drops columns 4 and 5. With
                    ' column 5 "0" the label is columns 1 and 3 run together. With column 5 "12"
                    ' it is columns 1, 3, 4 and 5 run together, with no separator added.
                    If fＨデータ.ListView3.Items(k).SubItems(5).Text = "0" Then
                        NO = sokuten
                    Else
                        NO = sokuten & sokuten2
                    End If

                    ' Far alignment makes each x the right edge of the text, so numbers line
                    ' up on their last digit a few units inside the column line. For example,
                    ' X1+265 is used for the width column that ends at X1+270.
                    fStr2.Alignment = StringAlignment.Far
                    ' Only the label call omits fStr2. The station text therefore starts
                    ' left-aligned at X1+2, while every figure in the row is right-aligned by the
                    ' Far format set just above.
                    With e.Graphics
                        ' Inside a 28-unit row the station label sits at +97, design values at
                        ' +102 and measured values 12 units higher at +90, so both sets fit in
                        ' one row. For k = 0 this gives label 157, value 162 and measured
                        ' value 150.
                        .DrawString(NO, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 2, Y1 + 97 + h * k)
                        ' When 測点2 is "2", plain values are printed; any other value wraps
                        ' every design value in brackets. m makes the same choice for the
                        ' measured values, independently.
                        If 測点2 = "2" Then
                            ' On row 0 the distance, average width and area cells are never drawn,
                            ' whatever they hold. They still count in the page-1 totals below.
                            If k = 0 Then
                                .DrawString(幅員, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 265, Y1 + 102 + h * k, fStr2)
                                .DrawString(右幅員, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 510, Y1 + 102 + h * k, fStr2)
                            Else
                                ' Each Far x is 5 units left of the column line it fills: 190 for
                                ' the line at 195, 265 for 270, 340 for 345, 435 for 440, 510 for
                                ' 515, 585 for 590, and 680 for the right frame at 685.
                                .DrawString(単距離, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 190, Y1 + 102 + h * k, fStr2)
                                .DrawString(幅員, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 265, Y1 + 102 + h * k, fStr2)
                                .DrawString(平均幅員, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 340, Y1 + 102 + h * k, fStr2)
                                .DrawString(面積, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 435, Y1 + 102 + h * k, fStr2)
                                .DrawString(右幅員, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 510, Y1 + 102 + h * k, fStr2)
                                .DrawString(右平均幅員, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 585, Y1 + 102 + h * k, fStr2)
                                .DrawString(右面積, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 680, Y1 + 102 + h * k, fStr2)
                            End If
                        Else
                            ' This bracketed branch is taken whenever 測点2 is not exactly "2". It
                            ' mirrors the plain branch row for row, and row 0 is again limited to
                            ' the two widths.
                            If k = 0 Then
                                ' Bracketed values are anchored 4 units further right, so
                                ' their digits sit about where unbracketed digits would and
                                ' the closing bracket fills the gap before the column line.
                                .DrawString("(" & 幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 269, Y1 + 102 + h * k, fStr2)
                                .DrawString("(" & 右幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 514, Y1 + 102 + h * k, fStr2)
                            Else
                                .DrawString("(" & 単距離 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 194, Y1 + 102 + h * k, fStr2)
                                .DrawString("(" & 幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 269, Y1 + 102 + h * k, fStr2)
                                .DrawString("(" & 平均幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 344, Y1 + 102 + h * k, fStr2)
                                .DrawString("(" & 面積 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 439, Y1 + 102 + h * k, fStr2)
                                .DrawString("(" & 右幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 514, Y1 + 102 + h * k, fStr2)
                                .DrawString("(" & 右平均幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 589, Y1 + 102 + h * k, fStr2)
                                .DrawString("(" & 右面積 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 684, Y1 + 102 + h * k, fStr2)
                            End If
                        End If
                    End With

                    ' 番号追加  2009/12/07
                    If fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2" Then
                    Else
                        ' Measured values are skipped when row 5 column 8 is "2". Columns 13
                        ' to 19 are the measured counterparts of columns 6, 7, 8, 9, 10, 11
                        ' and 12, in that order.
                        J単距離 = fＨデータ.ListView3.Items(k).SubItems(13).Text
                        ' These reads happen only when measured values are shown. The totals below
                        ' read columns 13, 18 and 19 on every row regardless of this switch, so
                        ' those cells must hold numbers even when the measured figures are hidden.
                        J幅員 = fＨデータ.ListView3.Items(k).SubItems(14).Text
                        J右幅員 = fＨデータ.ListView3.Items(k).SubItems(15).Text
                        J平均幅員 = fＨデータ.ListView3.Items(k).SubItems(16).Text
                        J右平均幅員 = fＨデータ.ListView3.Items(k).SubItems(17).Text
                        J面積 = fＨデータ.ListView3.Items(k).SubItems(18).Text
                        J右面積 = fＨデータ.ListView3.Items(k).SubItems(19).Text

                        ' m picks plain or bracketed measured text. Within each form the colour is
                        ' tested per call from row 5 column 9, so all measured figures on the
                        ' sheet share one colour.
                        If m = "2" Then
                            If k = 0 Then
                                ' Row 5 column 9 picks the colour of all measured figures: "1"
                                ' red, "2" blue, anything else green.
                                If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                    ' Measured figures use the same x as the matching design
                                    ' figure but y = Y1+90, so each one sits directly above its
                                    ' design value in the same column. For row 1 the design width
                                    ' is at 190 and the measured width at 178.
                                    e.Graphics.DrawString(J幅員, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 265, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J右幅員, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 510, Y1 + 90 + h * k, fStr2)
                                ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                    e.Graphics.DrawString(J幅員, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 265, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J右幅員, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 510, Y1 + 90 + h * k, fStr2)
                                Else
                                    e.Graphics.DrawString(J幅員, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 265, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J右幅員, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 510, Y1 + 90 + h * k, fStr2)
                                End If
                            Else
                                If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                    ' On rows after the first, the seven measured figures follow
                                    ' the design column positions exactly, 190 through 680. They
                                    ' differ only in colour and in the 12-unit lift.
                                    e.Graphics.DrawString(J単距離, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 190, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J幅員, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 265, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J平均幅員, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 340, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J面積, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 435, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J右幅員, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 510, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J右平均幅員, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 585, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J右面積, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 680, Y1 + 90 + h * k, fStr2)
                                ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                    e.Graphics.DrawString(J単距離, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 190, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J幅員, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 265, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J平均幅員, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 340, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J面積, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 435, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J右幅員, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 510, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J右平均幅員, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 585, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J右面積, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 680, Y1 + 90 + h * k, fStr2)
                                Else
                                    e.Graphics.DrawString(J単距離, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 190, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J幅員, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 265, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J平均幅員, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 340, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J面積, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 435, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J右幅員, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 510, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J右平均幅員, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 585, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J右面積, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 680, Y1 + 90 + h * k, fStr2)
                                End If
                            End If
                        Else
                            ' When m is anything other than "2", the measured figures are
                            ' bracketed and moved 4 units right, the same offset used for
                            ' bracketed design values.
                            If k = 0 Then
                                If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                    e.Graphics.DrawString("(" & J幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 269, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J右幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 514, Y1 + 90 + h * k, fStr2)
                                ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                    e.Graphics.DrawString("(" & J幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 269, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J右幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 514, Y1 + 90 + h * k, fStr2)
                                Else
                                    e.Graphics.DrawString("(" & J幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 269, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J右幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 514, Y1 + 90 + h * k, fStr2)
                                End If
                            Else
                                If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                    e.Graphics.DrawString("(" & J単距離 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 194, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 269, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J平均幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 344, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J面積 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 439, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J右幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 514, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J右平均幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 589, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J右面積 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 684, Y1 + 90 + h * k, fStr2)
                                ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                    e.Graphics.DrawString("(" & J単距離 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 194, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 269, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J平均幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 344, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J面積 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 439, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J右幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 514, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J右平均幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 589, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J右面積 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 684, Y1 + 90 + h * k, fStr2)
                                Else
                                    e.Graphics.DrawString("(" & J単距離 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 194, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 269, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J平均幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 344, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J面積 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 439, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J右幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 514, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J右平均幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 589, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J右面積 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 684, Y1 + 90 + h * k, fStr2)
                                End If
                            End If
                        End If
                    End If

                    ' Page-1 totals start at row 0, so any distance or area stored on the
                    ' first station is included. Every summed cell is parsed with CDbl, so an
                    ' empty or non-numeric cell throws InvalidCastException.
                    If k = 0 Then
                        ' Row 0 seeds the six sums with its raw cell text. From row 1 onward CDbl
                        ' parses that text, so the seed cells must be numeric. With only one
                        ' station, the parse is left to the formatting steps below.
                        L = fＨデータ.ListView3.Items(k).SubItems(6).Text
                        JL = fＨデータ.ListView3.Items(k).SubItems(13).Text
                        SS = fＨデータ.ListView3.Items(k).SubItems(11).Text
                        JSS = fＨデータ.ListView3.Items(k).SubItems(18).Text
                        SSR = fＨデータ.ListView3.Items(k).SubItems(12).Text
                        JSSR = fＨデータ.ListView3.Items(k).SubItems(19).Text
                    Else
                        ' Each step parses the running value and the new cell and stores the sum
                        ' back. For distances "0", "20" and "15.5" on rows 0, 1 and 2, L goes from
                        ' "0" to 20 to 35.5.
                        L = CDbl(L) + CDbl(fＨデータ.ListView3.Items(k).SubItems(6).Text)
                        JL = CDbl(JL) + CDbl(fＨデータ.ListView3.Items(k).SubItems(13).Text)
                        SS = CDbl(SS) + CDbl(fＨデータ.ListView3.Items(k).SubItems(11).Text)
                        JSS = CDbl(JSS) + CDbl(fＨデータ.ListView3.Items(k).SubItems(18).Text)
                        SSR = CDbl(SSR) + CDbl(fＨデータ.ListView3.Items(k).SubItems(12).Text)
                        JSSR = CDbl(JSSR) + CDbl(fＨデータ.ListView3.Items(k).SubItems(19).Text)
                    End If
                Next

                ' T, from LVＨ基本 row 5 column 15, sets the decimal places (0 to 3) for distance
                ' totals. Rounding happens only here, after summing, so totals are built from
                ' the unrounded cell text. Any other value of T leaves the sums in their
                ' default text form. For example, T = 1 turns a sum of 123.456 into "123.5".
                T = fＨデータ.LVＨ基本.Items(5).SubItems(15).Text
                ' After a branch runs, L and JL hold formatted text such as "35.50" for T = 2.
                ' That text is what the footer prints; no later step parses it again.
                If T = 0 Then
                    MK = CDbl(L)
                    L = Format(MK, "0")
                    JMK = CDbl(JL)
                    JL = Format(JMK, "0")
                ElseIf T = 1 Then
                    MK = CDbl(L)
                    L = Format(MK, "0.0")
                    JMK = CDbl(JL)
                    JL = Format(JMK, "0.0")
                ElseIf T = 2 Then
                    MK = CDbl(L)
                    L = Format(MK, "0.00")
                    JMK = CDbl(JL)
                    JL = Format(JMK, "0.00")
                ElseIf T = 3 Then
                    MK = CDbl(L)
                    L = Format(MK, "0.000")
                    JMK = CDbl(JL)
                    JL = Format(JMK, "0.000")
                End If

                単位 = fＨデータ.LVＨ基本.Items(5).SubItems(16).Text
                左右計 = CDbl(SS) + CDbl(SSR)
                ' Both combined totals, 左右計 above and J左右計 here, are added before the two
                ' sides are rounded. The printed left and right values therefore need not add
                ' up to the printed total. With one decimal, 10.04 + 10.04 = 20.08 prints as
                ' 10.0, 10.0 and 20.1.
                J左右計 = CDbl(JSS) + CDbl(JSSR)

                ' 単位, from row 5 column 16, sets the decimal places for every area figure,
                ' using the same 0 to 3 scheme as T.
                If 単位 = 0 Then
                    ' Each area figure is parsed and replaced in place by its formatted text. With
                    ' 単位 = 2, a left area sum of 12.347 becomes "12.35". A value of 単位 outside 0
                    ' to 3 leaves all six area values and both combined totals unformatted.
                    MKL = CDbl(SS)
                    SS = Format(MKL, "0")
                    JMKL = CDbl(JSS)
                    JSS = Format(JMKL, "0")
                    MKR = CDbl(SSR)
                    SSR = Format(MKR, "0")
                    JMKR = CDbl(JSSR)
                    JSSR = Format(JMKR, "0")
                    ' MK and JMK, used above for the distances, are reused here for the combined
                    ' totals. This works because L and JL were already replaced by their formatted
                    ' text.
                    MK = CDbl(左右計)
                    左右計 = Format(MK, "0")
                    JMK = CDbl(J左右計)
                    J左右計 = Format(JMK, "0")
                ElseIf 単位 = 1 Then
                    MKL = CDbl(SS)
                    SS = Format(MKL, "0.0")
                    JMKL = CDbl(JSS)
                    JSS = Format(JMKL, "0.0")
                    MKR = CDbl(SSR)
                    SSR = Format(MKR, "0.0")
                    JMKR = CDbl(JSSR)
                    JSSR = Format(JMKR, "0.0")
                    MK = CDbl(左右計)
                    左右計 = Format(MK, "0.0")
                    JMK = CDbl(J左右計)
                    J左右計 = Format(JMK, "0.0")
                ElseIf 単位 = 2 Then
                    MKL = CDbl(SS)
                    SS = Format(MKL, "0.00")
                    JMKL = CDbl(JSS)
                    JSS = Format(JMKL, "0.00")
                    MKR = CDbl(SSR)
                    SSR = Format(MKR, "0.00")
                    JMKR = CDbl(JSSR)
                    JSSR = Format(JMKR, "0.00")
                    MK = CDbl(左右計)
                    左右計 = Format(MK, "0.00")
                    JMK = CDbl(J左右計)
                    J左右計 = Format(JMK, "0.00")
                ElseIf 単位 = 3 Then
                    MKL = CDbl(SS)
                    SS = Format(MKL, "0.000")
                    JMKL = CDbl(JSS)
                    JSS = Format(JMKL, "0.000")
                    MKR = CDbl(SSR)
                    SSR = Format(MKR, "0.000")
                    JMKR = CDbl(JSSR)
                    JSSR = Format(JMKR, "0.000")
                    MK = CDbl(左右計)
                    左右計 = Format(MK, "0.000")
                    JMK = CDbl(J左右計)
                    J左右計 = Format(JMK, "0.000")
                End If

                ' The footer is drawn with Far alignment again, so each total right-aligns at the
                ' same x as the figures in its column.
                fStr2.Alignment = StringAlignment.Far
                With e.Graphics
                    ' Design totals go 14 units below each footer line (Y2-70, -42, -14).
                    ' Measured totals go 12 units above those (Y2-82, -54, -26).
                    .DrawString("小   計", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 5, Y2 - 75)
                    ' The label strings take no StringFormat, so they start left-aligned at X1+5.
                    ' The third label sits in the bottom row, whose single wide cell right of
                    ' X1+195 carries the combined total.
                    .DrawString("累   計", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 5, Y2 - 47)
                    .DrawString("累計（左右計）", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 5, Y2 - 19)
                    ' On page 1 the subtotal and the running total hold the same values, so
                    ' each figure is printed twice.
                    If 測点2 = "2" Then
                        ' The page-1 footer repeats L, SS and SSR in the subtotal row at Y2-70 and
                        ' in the running total row at Y2-42. The combined total goes only in the
                        ' bottom row.
                        .DrawString(L, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 190, Y2 - 70, fStr2)
                        .DrawString(SS, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 435, Y2 - 70, fStr2)
                        .DrawString(SSR, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 680, Y2 - 70, fStr2)
                        .DrawString(L, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 190, Y2 - 42, fStr2)
                        .DrawString(SS, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 435, Y2 - 42, fStr2)
                        .DrawString(SSR, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 680, Y2 - 42, fStr2)
                        ' X1+435 is 5 units left of where the lane divider would be. The rule at
                        ' X1+440 stops at Y2-28, so the combined total is right-aligned inside the
                        ' merged bottom cell.
                        .DrawString(左右計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 435, Y2 - 14, fStr2)
                    Else
                        .DrawString("(" & L & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 194, Y2 - 70, fStr2)
                        .DrawString("(" & SS & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 439, Y2 - 70, fStr2)
                        .DrawString("(" & SSR & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 684, Y2 - 70, fStr2)
                        .DrawString("(" & L & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 194, Y2 - 42, fStr2)
                        .DrawString("(" & SS & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 439, Y2 - 42, fStr2)
                        .DrawString("(" & SSR & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 684, Y2 - 42, fStr2)
                        .DrawString("(" & 左右計 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 439, Y2 - 14, fStr2)
                    End If

                    ' The empty Then branch means that a row 5 column 8 value of "2" hides the
                    ' measured totals, just as it hid the measured row figures. The sums behind
                    ' them are still computed and formatted above.
                    If fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2" Then
                    ElseIf m = "2" Then
                        If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                            .DrawString(JL, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 190, Y2 - 82, fStr2)
                            .DrawString(JSS, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 435, Y2 - 82, fStr2)
                            .DrawString(JSSR, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 680, Y2 - 82, fStr2)
                            .DrawString(JL, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 190, Y2 - 54, fStr2)
                            .DrawString(JSS, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 435, Y2 - 54, fStr2)
                            .DrawString(JSSR, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 680, Y2 - 54, fStr2)
                            .DrawString(J左右計, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 435, Y2 - 26, fStr2)
                        ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                            .DrawString(JL, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 190, Y2 - 82, fStr2)
                            .DrawString(JSS, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 435, Y2 - 82, fStr2)
                            .DrawString(JSSR, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 680, Y2 - 82, fStr2)
                            .DrawString(JL, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 190, Y2 - 54, fStr2)
                            .DrawString(JSS, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 435, Y2 - 54, fStr2)
                            .DrawString(JSSR, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 680, Y2 - 54, fStr2)
                            .DrawString(J左右計, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 435, Y2 - 26, fStr2)
                        Else
                            .DrawString(JL, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 190, Y2 - 82, fStr2)
                            .DrawString(JSS, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 435, Y2 - 82, fStr2)
                            .DrawString(JSSR, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 680, Y2 - 82, fStr2)
                            .DrawString(JL, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 190, Y2 - 54, fStr2)
                            .DrawString(JSS, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 435, Y2 - 54, fStr2)
                            .DrawString(JSSR, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 680, Y2 - 54, fStr2)
                            .DrawString(J左右計, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 435, Y2 - 26, fStr2)
                        End If
                    Else
                        ' The bracketed measured totals are shifted 4 units right, to X1+194,
                        ' X1+439 and X1+684, as the bracketed design totals are.
                        If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                            .DrawString("(" & JL & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 194, Y2 - 82, fStr2)
                            .DrawString("(" & JSS & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 439, Y2 - 82, fStr2)
                            .DrawString("(" & JSSR & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 684, Y2 - 82, fStr2)
                            .DrawString("(" & JL & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 194, Y2 - 54, fStr2)
                            .DrawString("(" & JSS & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 439, Y2 - 54, fStr2)
                            .DrawString("(" & JSSR & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 684, Y2 - 54, fStr2)
                            .DrawString("(" & J左右計 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 439, Y2 - 26, fStr2)
                        ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                            .DrawString("(" & JL & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 194, Y2 - 82, fStr2)
                            .DrawString("(" & JSS & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 439, Y2 - 82, fStr2)
                            .DrawString("(" & JSSR & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 684, Y2 - 82, fStr2)
                            .DrawString("(" & JL & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 194, Y2 - 54, fStr2)
                            .DrawString("(" & JSS & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 439, Y2 - 54, fStr2)
                            .DrawString("(" & JSSR & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 684, Y2 - 54, fStr2)
                            .DrawString("(" & J左右計 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 439, Y2 - 26, fStr2)
                        Else
                            .DrawString("(" & JL & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 194, Y2 - 82, fStr2)
                            .DrawString("(" & JSS & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 439, Y2 - 82, fStr2)
                            .DrawString("(" & JSSR & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 684, Y2 - 82, fStr2)
                            .DrawString("(" & JL & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 194, Y2 - 54, fStr2)
                            .DrawString("(" & JSS & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 439, Y2 - 54, fStr2)
                            .DrawString("(" & JSSR & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 684, Y2 - 54, fStr2)
                            .DrawString("(" & J左右計 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 439, Y2 - 26, fStr2)
                        End If
                    End If
                End With

            Else                                                  '2頁目以降

                ' The page-1 locals are scoped to their If block, so this branch declares its own
                ' set with the same names.
                Dim 単距離, 幅員, 平均幅員, 面積, 右幅員, 右平均幅員, 右面積 As String
                Dim J単距離, J幅員, J右幅員, J平均幅員, J右平均幅員, J面積, J右面積 As String
                Dim 単位 As Integer
                Dim 左右累計, J左右累計 As String

                ' The title is drawn while Y1 is still 60. After the shift below it would fall
                ' off the sheet.
                e.Graphics.DrawString("面　積　計　算　書  ( " & 頁1 & " )", ﾌｫﾝﾄ14G, Brushes.Black, X1 + 240, Y1 + 15)

                ' Each later page shows 31 rows, k = 30 * (page - 1) through 30 * page. Its
                ' first row is therefore the last station of the previous page. Page 2, for
                ' example, shows rows 30 to 60. When fewer stations remain, n is left as it is
                ' and the page ends early.
                If n > 30 * 頁1 Then
                    ' For example, page 2 with 70 stations gives n = 61 and draws rows 30 to 60.
                    ' Page 2 with 45 stations leaves n at 45 and draws rows 30 to 44. If n is 30 *
                    ' (page - 1) or less, the row loop does not run.
                    n = 30 * 頁1 + 1
                End If

                ' Later pages keep the page-1 grid and move only the row origin: Y1 = 60 - 840
                ' * (page - 1), where 840 is 30 rows of 28. On page 2, row k = 30 lands at
                ' -780 + 102 + 840 = 162, the same place row 0 uses on page 1. This must come
                ' after the grid and title are drawn, because they still need Y1 = 60. Y2 is
                ' not changed, so the totals stay at the foot of the sheet.
                Y1 = -780 - 840 * (頁1 - 2)

                ' k keeps its absolute row number. Each cell is read from ListView3 at its true
                ' index, and the shifted Y1 turns that index into a position on this sheet.
                For k = 30 * (頁1 - 1) To n - 1
                    単距離 = fＨデータ.ListView3.Items(k).SubItems(6).Text
                    幅員 = fＨデータ.ListView3.Items(k).SubItems(7).Text
                    平均幅員 = fＨデータ.ListView3.Items(k).SubItems(9).Text
                    面積 = fＨデータ.ListView3.Items(k).SubItems(11).Text
                    右幅員 = fＨデータ.ListView3.Items(k).SubItems(8).Text
                    右平均幅員 = fＨデータ.ListView3.Items(k).SubItems(10).Text
                    右面積 = fＨデータ.ListView3.Items(k).SubItems(12).Text

                    sokuten = fＨデータ.ListView3.Items(k).SubItems(1).Text & "" & fＨデータ.ListView3.Items(k).SubItems(3).Text
                    sokuten2 = fＨデータ.ListView3.Items(k).SubItems(4).Text & "" & fＨデータ.ListView3.Items(k).SubItems(5).Text

                    If fＨデータ.ListView3.Items(k).SubItems(5).Text = "0" Then
                        NO = sokuten
                    Else
                        NO = sokuten & sokuten2
                    End If

                    fStr2.Alignment = StringAlignment.Far
                    ' The repeated first row shows only its widths, like row 0 on page 1. Its
                    ' distance and area were already printed and counted on the previous page.
                    If k = 30 * (頁1 - 1) Then
                        ' Rows use the same +97, +102 and +90 offsets as page 1. With Y1 = -780 on
                        ' page 2, row 30's label lands at 157 and row 31's at 185.
                        e.Graphics.DrawString(NO, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 2, Y1 + 97 + h * k)
                        If 測点2 = "2" Then
                            e.Graphics.DrawString(幅員, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 265, Y1 + 102 + h * k, fStr2)
                            e.Graphics.DrawString(右幅員, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 510, Y1 + 102 + h * k, fStr2)
                        Else
                            e.Graphics.DrawString("(" & 幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 269, Y1 + 102 + h * k, fStr2)
                            e.Graphics.DrawString("(" & 右幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 514, Y1 + 102 + h * k, fStr2)
                        End If
                    Else
                        ' Rows after the carried-over one show all seven design figures at the
                        ' page-1 x positions, plain or bracketed according to 測点2.
                        e.Graphics.DrawString(NO, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 2, Y1 + 97 + h * k)
                        If 測点2 = "2" Then
                            e.Graphics.DrawString(単距離, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 190, Y1 + 102 + h * k, fStr2)
                            e.Graphics.DrawString(幅員, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 265, Y1 + 102 + h * k, fStr2)
                            e.Graphics.DrawString(平均幅員, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 340, Y1 + 102 + h * k, fStr2)
                            e.Graphics.DrawString(面積, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 435, Y1 + 102 + h * k, fStr2)
                            e.Graphics.DrawString(右幅員, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 510, Y1 + 102 + h * k, fStr2)
                            e.Graphics.DrawString(右平均幅員, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 585, Y1 + 102 + h * k, fStr2)
                            e.Graphics.DrawString(右面積, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 680, Y1 + 102 + h * k, fStr2)
                        Else
                            e.Graphics.DrawString("(" & 単距離 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 194, Y1 + 102 + h * k, fStr2)
                            e.Graphics.DrawString("(" & 幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 269, Y1 + 102 + h * k, fStr2)
                            e.Graphics.DrawString("(" & 平均幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 344, Y1 + 102 + h * k, fStr2)
                            e.Graphics.DrawString("(" & 面積 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 439, Y1 + 102 + h * k, fStr2)
                            e.Graphics.DrawString("(" & 右幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 514, Y1 + 102 + h * k, fStr2)
                            e.Graphics.DrawString("(" & 右平均幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 589, Y1 + 102 + h * k, fStr2)
                            e.Graphics.DrawString("(" & 右面積 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 684, Y1 + 102 + h * k, fStr2)
                        End If
                    End If

                    ' 番号追加  2009/12/07
                    If fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2" Then
                    Else
                        ' Measured columns 13 to 19 are read only when measured figures are shown,
                        ' as on page 1.
                        J単距離 = fＨデータ.ListView3.Items(k).SubItems(13).Text
                        J幅員 = fＨデータ.ListView3.Items(k).SubItems(14).Text
                        J右幅員 = fＨデータ.ListView3.Items(k).SubItems(15).Text
                        J平均幅員 = fＨデータ.ListView3.Items(k).SubItems(16).Text
                        J右平均幅員 = fＨデータ.ListView3.Items(k).SubItems(17).Text
                        J面積 = fＨデータ.ListView3.Items(k).SubItems(18).Text
                        J右面積 = fＨデータ.ListView3.Items(k).SubItems(19).Text

                        If m = "2" Then
                            ' Here the colour is tested before the row kind, the reverse of the
                            ' page-1 nesting. The figures drawn and their positions are the same.
                            If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                ' The carried-over row gets only its two measured widths, matching
                                ' the two design widths drawn for it above.
                                If k = 30 * (頁1 - 1) Then
                                    e.Graphics.DrawString(J幅員, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 265, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J右幅員, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 510, Y1 + 90 + h * k, fStr2)
                                Else
                                    e.Graphics.DrawString(J単距離, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 190, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J幅員, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 265, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J平均幅員, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 340, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J面積, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 435, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J右幅員, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 510, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J右平均幅員, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 585, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J右面積, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 680, Y1 + 90 + h * k, fStr2)
                                End If
                            ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                If k = 30 * (頁1 - 1) Then
                                    e.Graphics.DrawString(J幅員, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 265, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J右幅員, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 510, Y1 + 90 + h * k, fStr2)
                                Else
                                    e.Graphics.DrawString(J単距離, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 190, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J幅員, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 265, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J平均幅員, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 340, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J面積, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 435, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J右幅員, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 510, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J右平均幅員, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 585, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J右面積, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 680, Y1 + 90 + h * k, fStr2)
                                End If
                            Else
                                If k = 30 * (頁1 - 1) Then
                                    e.Graphics.DrawString(J幅員, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 265, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J右幅員, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 510, Y1 + 90 + h * k, fStr2)
                                Else
                                    e.Graphics.DrawString(J単距離, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 190, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J幅員, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 265, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J平均幅員, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 340, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J面積, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 435, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J右幅員, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 510, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J右平均幅員, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 585, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString(J右面積, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 680, Y1 + 90 + h * k, fStr2)
                                End If
                            End If
                        Else
                            If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                If k = 30 * (頁1 - 1) Then
                                    e.Graphics.DrawString("(" & J幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 269, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J右幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 514, Y1 + 90 + h * k, fStr2)
                                Else
                                    e.Graphics.DrawString("(" & J単距離 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 194, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 269, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J平均幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 344, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J面積 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 439, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J右幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 514, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J右平均幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 589, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J右面積 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 684, Y1 + 90 + h * k, fStr2)
                                End If
                            ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                If k = 30 * (頁1 - 1) Then
                                    e.Graphics.DrawString("(" & J幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 269, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J右幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 514, Y1 + 90 + h * k, fStr2)
                                Else
                                    e.Graphics.DrawString("(" & J単距離 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 194, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 269, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J平均幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 344, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J面積 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 439, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J右幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 514, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J右平均幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 589, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J右面積 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 684, Y1 + 90 + h * k, fStr2)
                                End If
                            Else
                                If k = 30 * (頁1 - 1) Then
                                    e.Graphics.DrawString("(" & J幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 269, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J右幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 514, Y1 + 90 + h * k, fStr2)
                                Else
                                    e.Graphics.DrawString("(" & J単距離 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 194, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 269, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J平均幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 344, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J面積 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 439, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J右幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 514, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J右平均幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 589, Y1 + 90 + h * k, fStr2)
                                    e.Graphics.DrawString("(" & J右面積 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 684, Y1 + 90 + h * k, fStr2)
                                End If
                            End If
                        End If
                    End If

                    ' The page subtotal starts at 0 on the repeated row, so the carried-over
                    ' station, counted on the page before, is not counted twice.
                    If k = 30 * (頁1 - 1) Then
                        ' The sums are set to the number 0 rather than to the carried row's text,
                        ' so CDbl on the next row starts from zero. Page 2 with rows 30 to 60
                        ' therefore sums rows 31 to 60.
                        L = 0
                        JL = 0
                        SS = 0
                        JSS = 0
                        SSR = 0
                        JSSR = 0
                    Else
                        L = CDbl(L) + CDbl(fＨデータ.ListView3.Items(k).SubItems(6).Text)
                        JL = CDbl(JL) + CDbl(fＨデータ.ListView3.Items(k).SubItems(13).Text)
                        SS = CDbl(SS) + CDbl(fＨデータ.ListView3.Items(k).SubItems(11).Text)
                        JSS = CDbl(JSS) + CDbl(fＨデータ.ListView3.Items(k).SubItems(18).Text)
                        SSR = CDbl(SSR) + CDbl(fＨデータ.ListView3.Items(k).SubItems(12).Text)
                        JSSR = CDbl(JSSR) + CDbl(fＨデータ.ListView3.Items(k).SubItems(19).Text)
                    End If
                Next

                ' The running total is rebuilt on every paint from row 1 to the last row of
                ' this page. It therefore covers all earlier pages without keeping anything
                ' between paints. Row 0 is not included.
                For k = 1 To n - 1
                    ' Row 1 seeds the running totals with its cell text, and rows 2 onward are
                    ' parsed and added. For page 2 with n = 61, this adds rows 1 to 60: page 1's
                    ' rows 1 to 30 and this page's rows 31 to 60.
                    If k = 1 Then
                        L累計 = fＨデータ.ListView3.Items(k).SubItems(6).Text
                        JL累計 = fＨデータ.ListView3.Items(k).SubItems(13).Text
                        SS累計 = fＨデータ.ListView3.Items(k).SubItems(11).Text
                        JSS累計 = fＨデータ.ListView3.Items(k).SubItems(18).Text
                        SSR累計 = fＨデータ.ListView3.Items(k).SubItems(12).Text
                        JSSR累計 = fＨデータ.ListView3.Items(k).SubItems(19).Text
                    Else
                        L累計 = CDbl(L累計) + CDbl(fＨデータ.ListView3.Items(k).SubItems(6).Text)
                        JL累計 = CDbl(JL累計) + CDbl(fＨデータ.ListView3.Items(k).SubItems(13).Text)
                        SS累計 = CDbl(SS累計) + CDbl(fＨデータ.ListView3.Items(k).SubItems(11).Text)
                        JSS累計 = CDbl(JSS累計) + CDbl(fＨデータ.ListView3.Items(k).SubItems(18).Text)
                        SSR累計 = CDbl(SSR累計) + CDbl(fＨデータ.ListView3.Items(k).SubItems(12).Text)
                        JSSR累計 = CDbl(JSSR累計) + CDbl(fＨデータ.ListView3.Items(k).SubItems(19).Text)
                    End If
                Next

                左右累計 = CDbl(SS累計) + CDbl(SSR累計)
                ' Both combined running totals are added from the unrounded left and right running
                ' totals, before any formatting, as on page 1.
                J左右累計 = CDbl(JSS累計) + CDbl(JSSR累計)

                T = fＨデータ.LVＨ基本.Items(5).SubItems(15).Text

                If T = 0 Then
                    MK = CDbl(L)
                    L = Format(MK, "0")
                    JMK = CDbl(JL)
                    JL = Format(JMK, "0")
                    ' MK and JMK are reused for the running distance totals straight after the
                    ' page totals, since L and JL already hold their formatted text.
                    MK = CDbl(L累計)
                    L累計 = Format(MK, "0")
                    JMK = CDbl(JL累計)
                    JL累計 = Format(JMK, "0")
                ElseIf T = 1 Then
                    MK = CDbl(L)
                    L = Format(MK, "0.0")
                    JMK = CDbl(JL)
                    JL = Format(JMK, "0.0")
                    MK = CDbl(L累計)
                    L累計 = Format(MK, "0.0")
                    JMK = CDbl(JL累計)
                    JL累計 = Format(JMK, "0.0")
                ElseIf T = 2 Then
                    MK = CDbl(L)
                    L = Format(MK, "0.00")
                    JMK = CDbl(JL)
                    JL = Format(JMK, "0.00")
                    MK = CDbl(L累計)
                    L累計 = Format(MK, "0.00")
                    JMK = CDbl(JL累計)
                    JL累計 = Format(JMK, "0.00")
                ElseIf T = 3 Then
                    MK = CDbl(L)
                    L = Format(MK, "0.000")
                    JMK = CDbl(JL)
                    JL = Format(JMK, "0.000")
                    MK = CDbl(L累計)
                    L累計 = Format(MK, "0.000")
                    JMK = CDbl(JL累計)
                    JL累計 = Format(JMK, "0.000")
                End If

                単位 = fＨデータ.LVＨ基本.Items(5).SubItems(16).Text

                If 単位 = 0 Then
                    MKL = CDbl(SS)
                    SS = Format(MKL, "0")
                    JMKL = CDbl(JSS)
                    JSS = Format(JMKL, "0")
                    MKR = CDbl(SSR)
                    SSR = Format(MKR, "0")
                    JMKR = CDbl(JSSR)
                    JSSR = Format(JMKR, "0")
                    ' The running area totals get their own holders, MKL累計, JMKL累計, MKR累計 and
                    ' JMKR累計, but the same decimal count as the page totals.
                    MKL累計 = CDbl(SS累計)
                    SS累計 = Format(MKL累計, "0")
                    JMKL累計 = CDbl(JSS累計)
                    JSS累計 = Format(JMKL累計, "0")
                    MKR累計 = CDbl(SSR累計)
                    SSR累計 = Format(MKR累計, "0")
                    JMKR累計 = CDbl(JSSR累計)
                    JSSR累計 = Format(JMKR累計, "0")
                    MK = CDbl(左右累計)
                    左右累計 = Format(MK, "0")
                    JMK = CDbl(J左右累計)
                    J左右累計 = Format(JMK, "0")
                ElseIf 単位 = 1 Then
                    MKL = CDbl(SS)
                    SS = Format(MKL, "0.0")
                    JMKL = CDbl(JSS)
                    JSS = Format(JMKL, "0.0")
                    MKR = CDbl(SSR)
                    SSR = Format(MKR, "0.0")
                    JMKR = CDbl(JSSR)
                    JSSR = Format(JMKR, "0.0")
                    MKL累計 = CDbl(SS累計)
                    SS累計 = Format(MKL累計, "0.0")
                    JMKL累計 = CDbl(JSS累計)
                    JSS累計 = Format(JMKL累計, "0.0")
                    MKR累計 = CDbl(SSR累計)
                    SSR累計 = Format(MKR累計, "0.0")
                    JMKR累計 = CDbl(JSSR累計)
                    JSSR累計 = Format(JMKR累計, "0.0")
                    MK = CDbl(左右累計)
                    左右累計 = Format(MK, "0.0")
                    JMK = CDbl(J左右累計)
                    J左右累計 = Format(JMK, "0.0")
                ElseIf 単位 = 2 Then
                    MKL = CDbl(SS)
                    SS = Format(MKL, "0.00")
                    JMKL = CDbl(JSS)
                    JSS = Format(JMKL, "0.00")
                    MKR = CDbl(SSR)
                    SSR = Format(MKR, "0.00")
                    JMKR = CDbl(JSSR)
                    JSSR = Format(JMKR, "0.00")
                    MKL累計 = CDbl(SS累計)
                    SS累計 = Format(MKL累計, "0.00")
                    JMKL累計 = CDbl(JSS累計)
                    JSS累計 = Format(JMKL累計, "0.00")
                    MKR累計 = CDbl(SSR累計)
                    SSR累計 = Format(MKR累計, "0.00")
                    JMKR累計 = CDbl(JSSR累計)
                    JSSR累計 = Format(JMKR累計, "0.00")
                    MK = CDbl(左右累計)
                    左右累計 = Format(MK, "0.00")
                    JMK = CDbl(J左右累計)
                    J左右累計 = Format(JMK, "0.00")
                ElseIf 単位 = 3 Then
                    MKL = CDbl(SS)
                    SS = Format(MKL, "0.000")
                    JMKL = CDbl(JSS)
                    JSS = Format(JMKL, "0.000")
                    MKR = CDbl(SSR)
                    SSR = Format(MKR, "0.000")
                    JMKR = CDbl(JSSR)
                    JSSR = Format(JMKR, "0.000")
                    MKL累計 = CDbl(SS累計)
                    SS累計 = Format(MKL累計, "0.000")
                    JMKL累計 = CDbl(JSS累計)
                    JSS累計 = Format(JMKL累計, "0.000")
                    MKR累計 = CDbl(SSR累計)
                    SSR累計 = Format(MKR累計, "0.000")
                    JMKR累計 = CDbl(JSSR累計)
                    JSSR累計 = Format(JMKR累計, "0.000")
                    MK = CDbl(左右累計)
                    左右累計 = Format(MK, "0.000")
                    JMK = CDbl(J左右累計)
                    J左右累計 = Format(JMK, "0.000")
                End If

                ' Far alignment is set again before the footer, so the totals below right-align at
                ' the same column x positions as the rows.
                fStr2.Alignment = StringAlignment.Far
                With e.Graphics
                    ' On later pages the footer rows become the page total, the running total
                    ' from row 1, and the left and right running total.
                    .DrawString("計", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 15, Y2 - 71)
                    ' These labels start at X1+15 and sit one unit higher than on page 1, at
                    ' Y2-71, Y2-43 and Y2-15. They take no StringFormat.
                    .DrawString("累　計", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 15, Y2 - 43)
                    .DrawString("合　計", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 15, Y2 - 15)

                    If 測点2 = "2" Then
                        ' The design totals here are at Y2-71, Y2-43 and Y2-15, one unit higher
                        ' than the page-1 footer. The measured totals below keep page 1's Y2-82,
                        ' Y2-54 and Y2-26.
                        .DrawString(L, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 190, Y2 - 71, fStr2)
                        .DrawString(SS, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 435, Y2 - 71, fStr2)
                        .DrawString(SSR, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 680, Y2 - 71, fStr2)
                        .DrawString(L累計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 190, Y2 - 43, fStr2)
                        .DrawString(SS累計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 435, Y2 - 43, fStr2)
                        .DrawString(SSR累計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 680, Y2 - 43, fStr2)
                        .DrawString(左右累計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 435, Y2 - 15, fStr2)
                    Else
                        .DrawString("(" & L & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 194, Y2 - 71, fStr2)
                        .DrawString("(" & SS & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 439, Y2 - 71, fStr2)
                        .DrawString("(" & SSR & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 684, Y2 - 71, fStr2)
                        .DrawString("(" & L累計 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 194, Y2 - 43, fStr2)
                        .DrawString("(" & SS累計 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 439, Y2 - 43, fStr2)
                        .DrawString("(" & SSR累計 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 684, Y2 - 43, fStr2)
                        .DrawString("(" & 左右累計 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 439, Y2 - 15, fStr2)
                    End If

                    ' As on page 1, a row 5 column 8 value of "2" skips every measured total, even
                    ' though all of them were summed and formatted above.
                    If fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2" Then
                    ElseIf m = "2" Then
                        If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                            ' JL, JSS and JSSR here are this page's sums from the carried row
                            ' onward. The 累計 values in the second row run from row 1.
                            .DrawString(JL, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 190, Y2 - 82, fStr2)
                            .DrawString(JSS, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 435, Y2 - 82, fStr2)
                            .DrawString(JSSR, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 680, Y2 - 82, fStr2)
                            .DrawString(JL累計, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 190, Y2 - 54, fStr2)
                            .DrawString(JSS累計, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 435, Y2 - 54, fStr2)
                            .DrawString(JSSR累計, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 680, Y2 - 54, fStr2)
                            .DrawString(J左右累計, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 435, Y2 - 26, fStr2)
                        ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                            .DrawString(JL, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 190, Y2 - 82, fStr2)
                            .DrawString(JSS, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 435, Y2 - 82, fStr2)
                            .DrawString(JSSR, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 680, Y2 - 82, fStr2)
                            .DrawString(JL累計, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 190, Y2 - 54, fStr2)
                            .DrawString(JSS累計, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 435, Y2 - 54, fStr2)
                            .DrawString(JSSR累計, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 680, Y2 - 54, fStr2)
                            .DrawString(J左右累計, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 435, Y2 - 26, fStr2)
                        Else
                            .DrawString(JL, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 190, Y2 - 82, fStr2)
                            .DrawString(JSS, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 435, Y2 - 82, fStr2)
                            .DrawString(JSSR, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 680, Y2 - 82, fStr2)
                            .DrawString(JL累計, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 190, Y2 - 54, fStr2)
                            .DrawString(JSS累計, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 435, Y2 - 54, fStr2)
                            .DrawString(JSSR累計, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 680, Y2 - 54, fStr2)
                            .DrawString(J左右累計, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 435, Y2 - 26, fStr2)
                        End If
                    Else
                        If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                            .DrawString("(" & JL & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 194, Y2 - 82, fStr2)
                            .DrawString("(" & JSS & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 439, Y2 - 82, fStr2)
                            .DrawString("(" & JSSR & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 684, Y2 - 82, fStr2)
                            .DrawString("(" & JL累計 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 194, Y2 - 54, fStr2)
                            .DrawString("(" & JSS累計 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 439, Y2 - 54, fStr2)
                            .DrawString("(" & JSSR累計 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 684, Y2 - 54, fStr2)
                            .DrawString("(" & J左右累計 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 439, Y2 - 26, fStr2)
                        ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                            .DrawString("(" & JL & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 194, Y2 - 82, fStr2)
                            .DrawString("(" & JSS & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 439, Y2 - 82, fStr2)
                            .DrawString("(" & JSSR & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 684, Y2 - 82, fStr2)
                            .DrawString("(" & JL累計 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 194, Y2 - 54, fStr2)
                            .DrawString("(" & JSS累計 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 439, Y2 - 54, fStr2)
                            .DrawString("(" & JSSR累計 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 684, Y2 - 54, fStr2)
                            .DrawString("(" & J左右累計 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 439, Y2 - 26, fStr2)
                        Else
                            .DrawString("(" & JL & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 194, Y2 - 82, fStr2)
                            .DrawString("(" & JSS & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 439, Y2 - 82, fStr2)
                            .DrawString("(" & JSSR & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 684, Y2 - 82, fStr2)
                            .DrawString("(" & JL累計 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 194, Y2 - 54, fStr2)
                            .DrawString("(" & JSS累計 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 439, Y2 - 54, fStr2)
                            .DrawString("(" & JSSR累計 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 684, Y2 - 54, fStr2)
                            .DrawString("(" & J左右累計 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 439, Y2 - 26, fStr2)
                        End If
                    End If
                End With

            End If

        ElseIf fＨデータ.LVＨ基本.Items(7).SubItems(6).Text = "2" Then

            ' Layout 2 sets the corners exactly as layout 1 does, giving the same 685 by 1042
            ' frame and the same row grid.
            X1 = 80
            Y1 = 60
            X2 = 765
            Y2 = 1102

            With e.Graphics
                ' Measured from X1, the layout-2 columns are station 0–150, distance 150–240, full
                ' width 240–330, average width 330–420, area 420–530 and remarks 530–685. No
                ' figure is ever drawn in the remarks column.
                .DrawRectangle(黒線2, X1, Y1, 685, 1042)           '罫線外枠
                .DrawLine(SL1, X1, Y1 + 65, X2, Y1 + 65)           '作業項目
                .DrawLine(SL1, X1, Y1 + 90, X2, Y1 + 90)           '作業項目
                ' The lines at X1+150 and X1+240 run to Y2, while those at 330, 420 and 530
                ' stop at Y2-28. The bottom row therefore has a single cell from X1+240 to the
                ' right edge.
                .DrawLine(黒線1, X1 + 150, Y1 + 65, X1 + 150, Y2)
                .DrawLine(SL1, X1 + 240, Y1 + 65, X1 + 240, Y2)
                .DrawLine(黒線1, X1 + 330, Y1 + 65, X1 + 330, Y2 - 28)
                .DrawLine(黒線1, X1 + 420, Y1 + 65, X1 + 420, Y2 - 28)
                ' The heavier rule at X1+530 sets the remarks column off from the figures. It
                ' stops at Y2-28, like the lines at X1+330 and X1+420.
                .DrawLine(SL1, X1 + 530, Y1 + 65, X1 + 530, Y2 - 28)
            End With

            h = 28
            For k = 0 To 29
                ' The ruled rows, footer lines and row spacing repeat layout 1's, so the same
                ' 31-row page and the same Y1 shift work here.
                e.Graphics.DrawLine(黒線1, X1, Y1 + 115 + h * k, X2, Y1 + 115 + h * k)
            Next k

            e.Graphics.DrawLine(SL1, X1, Y2 - 84, X2, Y2 - 84)
            e.Graphics.DrawLine(黒線1, X1, Y2 - 56, X2, Y2 - 56)
            e.Graphics.DrawLine(黒線1, X1, Y2 - 28, X2, Y2 - 28)

            With e.Graphics
                ' The headings use ﾌｫﾝﾄ10M rather than layout 1's ﾌｫﾝﾄ10G, and they include units.
                ' They are left-aligned at their x, so each starts near the left of its column;
                ' for example, X1+165 is in the distance column that begins at X1+150.
                .DrawString("測　　    　　点", ﾌｫﾝﾄ10M, Brushes.Black, X1 + 28, Y1 + 72)
                .DrawString("単距離(m)", ﾌｫﾝﾄ10M, Brushes.Black, X1 + 165, Y1 + 72)
                .DrawString("幅　員(m)", ﾌｫﾝﾄ10M, Brushes.Black, X1 + 255, Y1 + 72)
                .DrawString("平均幅員(m)", ﾌｫﾝﾄ10M, Brushes.Black, X1 + 335, Y1 + 72)
                .DrawString("面    積(m2)", ﾌｫﾝﾄ10M, Brushes.Black, X1 + 440, Y1 + 72)
                .DrawString("摘　　　　　　要", ﾌｫﾝﾄ10M, Brushes.Black, X1 + 560, Y1 + 72)
            End With

            ' 頁2 equal to 1 draws rows from station 0. Any other value uses the later-page branch,
            ' which needs 頁2 to be 2 or more.
            If 頁2 = 1 Then

                ' Row figures stay as text and are printed unchanged. Only the distance and area
                ' totals are parsed and formatted.
                Dim 実測全幅員, 平均幅員, 実測平均幅員, 面積, 実測面積 As String
                Dim 単位 As Integer
                Dim SS1, JSS1 As String

                ' The title sits at Y1+25, ten units lower than in layout 1. This layout has no
                ' rule at Y1+40, so the whole band above Y1+65 is one cell.
                e.Graphics.DrawString("面　積　計　算　書  ( " & 頁2 & " )", ﾌｫﾝﾄ14G, Brushes.Black, X1 + 240, Y1 + 25)

                ' This uses the same 31-row capacity as layout 1.
                If n > 31 Then
                    ' With this clamp the last row drawn is k = 30, whose label lands at 997, as
                    ' in layout 1.
                    n = 31
                End If

                ' Full-width figures come from columns 42 to 47, each design column followed
                ' by its measured one. Distance comes from columns 6 and 13, as in layout 1.
                For k = 0 To n - 1
                    延長 = fＨデータ.ListView3.Items(k).SubItems(6).Text
                    実測延長 = fＨデータ.ListView3.Items(k).SubItems(13).Text
                    全幅員 = fＨデータ.ListView3.Items(k).SubItems(42).Text
                    実測全幅員 = fＨデータ.ListView3.Items(k).SubItems(43).Text
                    平均幅員 = fＨデータ.ListView3.Items(k).SubItems(44).Text
                    実測平均幅員 = fＨデータ.ListView3.Items(k).SubItems(45).Text
                    面積 = fＨデータ.ListView3.Items(k).SubItems(46).Text
                    実測面積 = fＨデータ.ListView3.Items(k).SubItems(47).Text
                    sokuten = fＨデータ.ListView3.Items(k).SubItems(1).Text & "" & fＨデータ.ListView3.Items(k).SubItems(3).Text
                    sokuten2 = fＨデータ.ListView3.Items(k).SubItems(4).Text & "" & fＨデータ.ListView3.Items(k).SubItems(5).Text

                    h = 28
                    If fＨデータ.ListView3.Items(k).SubItems(5).Text = "0" Then
                        NO = sokuten
                    Else
                        NO = sokuten & sokuten2
                    End If

                    fStr2.Alignment = StringAlignment.Far
                    With e.Graphics
                        ' The label starts at X1+3, one unit further right than in layout 1. It is
                        ' left-aligned because no StringFormat is passed.
                        .DrawString(NO, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 3, Y1 + 97 + h * k)
                        If 測点2 = "2" Then
                            If k = 0 Then
                                ' Each Far x is 6 units left of its column line: 234 for 240, 324
                                ' for 330, 414 for 420 and 524 for 530. Row 0 shows only its full
                                ' width.
                                .DrawString(全幅員, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 324, Y1 + 102 + h * k, fStr2)
                            Else
                                .DrawString(延長, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 234, Y1 + 102 + h * k, fStr2)
                                .DrawString(全幅員, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 324, Y1 + 102 + h * k, fStr2)
                                .DrawString(平均幅員, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 414, Y1 + 102 + h * k, fStr2)
                                .DrawString(面積, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 524, Y1 + 102 + h * k, fStr2)
                            End If
                        Else
                            If k = 0 Then
                                ' Bracketed forms move 4 units right, to 238, 328, 418 and 528,
                                ' which leaves 2 units before each column line.
                                .DrawString("(" & 全幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 328, Y1 + 102 + h * k, fStr2)
                            Else
                                .DrawString("(" & 延長 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 238, Y1 + 102 + h * k, fStr2)
                                .DrawString("(" & 全幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 328, Y1 + 102 + h * k, fStr2)
                                .DrawString("(" & 平均幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 418, Y1 + 102 + h * k, fStr2)
                                .DrawString("(" & 面積 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 528, Y1 + 102 + h * k, fStr2)
                            End If
                        End If
                    End With

                    ' 番号追加  2009/12/07
                    If fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2" Then
                    ElseIf m = "2" Then
                        ' The measured cells were already read with the design cells above. Here
                        ' only the drawing depends on row 5 column 8 and on m.
                        If k = 0 Then
                            ' Measured figures sit at Y1+90, 12 units above the design figures in
                            ' the same column, coloured red, blue or green by row 5 column 9.
                            If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                e.Graphics.DrawString(実測全幅員, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 324, Y1 + 90 + h * k, fStr2)
                            ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                e.Graphics.DrawString(実測全幅員, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 324, Y1 + 90 + h * k, fStr2)
                            Else
                                e.Graphics.DrawString(実測全幅員, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 324, Y1 + 90 + h * k, fStr2)
                            End If
                        Else
                            If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                e.Graphics.DrawString(実測延長, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 234, Y1 + 90 + h * k, fStr2)
                                e.Graphics.DrawString(実測全幅員, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 324, Y1 + 90 + h * k, fStr2)
                                e.Graphics.DrawString(実測平均幅員, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 414, Y1 + 90 + h * k, fStr2)
                                e.Graphics.DrawString(実測面積, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 524, Y1 + 90 + h * k, fStr2)
                            ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                e.Graphics.DrawString(実測延長, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 234, Y1 + 90 + h * k, fStr2)
                                e.Graphics.DrawString(実測全幅員, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 324, Y1 + 90 + h * k, fStr2)
                                e.Graphics.DrawString(実測平均幅員, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 414, Y1 + 90 + h * k, fStr2)
                                e.Graphics.DrawString(実測面積, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 524, Y1 + 90 + h * k, fStr2)
                            Else
                                e.Graphics.DrawString(実測延長, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 234, Y1 + 90 + h * k, fStr2)
                                e.Graphics.DrawString(実測全幅員, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 324, Y1 + 90 + h * k, fStr2)
                                e.Graphics.DrawString(実測平均幅員, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 414, Y1 + 90 + h * k, fStr2)
                                e.Graphics.DrawString(実測面積, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 524, Y1 + 90 + h * k, fStr2)
                            End If
                        End If
                    Else
                        If k = 0 Then
                            If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                e.Graphics.DrawString("(" & 実測全幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 328, Y1 + 90 + h * k, fStr2)
                            ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                e.Graphics.DrawString("(" & 実測全幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 328, Y1 + 90 + h * k, fStr2)
                            Else
                                e.Graphics.DrawString("(" & 実測全幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 328, Y1 + 90 + h * k, fStr2)
                            End If
                        Else
                            If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                e.Graphics.DrawString("(" & 実測延長 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 238, Y1 + 90 + h * k, fStr2)
                                e.Graphics.DrawString("(" & 実測全幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 328, Y1 + 90 + h * k, fStr2)
                                e.Graphics.DrawString("(" & 実測平均幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 418, Y1 + 90 + h * k, fStr2)
                                e.Graphics.DrawString("(" & 実測面積 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 528, Y1 + 90 + h * k, fStr2)
                            ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                e.Graphics.DrawString("(" & 実測延長 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 238, Y1 + 90 + h * k, fStr2)
                                e.Graphics.DrawString("(" & 実測全幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 328, Y1 + 90 + h * k, fStr2)
                                e.Graphics.DrawString("(" & 実測平均幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 418, Y1 + 90 + h * k, fStr2)
                                e.Graphics.DrawString("(" & 実測面積 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 528, Y1 + 90 + h * k, fStr2)
                            Else
                                e.Graphics.DrawString("(" & 実測延長 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 238, Y1 + 90 + h * k, fStr2)
                                e.Graphics.DrawString("(" & 実測全幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 328, Y1 + 90 + h * k, fStr2)
                                e.Graphics.DrawString("(" & 実測平均幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 418, Y1 + 90 + h * k, fStr2)
                                e.Graphics.DrawString("(" & 実測面積 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 528, Y1 + 90 + h * k, fStr2)
                            End If
                        End If
                    End If

                    ' The totals are reset at row 1, so row 0 counts in neither total. At k =
                    ' 0 the Else branch still runs on whatever L, JL, SS and JSS already hold,
                    ' and its result is replaced here at row 1.
                    If k = 1 Then
                        ' Row 1 seeds the totals with its raw text. Distance comes from columns 6
                        ' and 13, and area from the full-width columns 46 and 47 rather than the
                        ' lane area columns 11, 12, 18 and 19.
                        L = fＨデータ.ListView3.Items(k).SubItems(6).Text
                        JL = fＨデータ.ListView3.Items(k).SubItems(13).Text
                        SS = fＨデータ.ListView3.Items(k).SubItems(46).Text
                        JSS = fＨデータ.ListView3.Items(k).SubItems(47).Text
                    Else
                        ' From row 2 onward each sum is parsed and increased. With distances "20"
                        ' and "15" on rows 1 and 2, L is "20" after row 1 and 35 after row 2. At k
                        ' = 0 this line parses whatever L held, so L, JL, SS and JSS must then
                        ' hold text that CDbl accepts.
                        L = CDbl(L) + CDbl(fＨデータ.ListView3.Items(k).SubItems(6).Text)
                        JL = CDbl(JL) + CDbl(fＨデータ.ListView3.Items(k).SubItems(13).Text)
                        SS = CDbl(SS) + CDbl(fＨデータ.ListView3.Items(k).SubItems(46).Text)
                        JSS = CDbl(JSS) + CDbl(fＨデータ.ListView3.Items(k).SubItems(47).Text)
                    End If
                Next

                ' Only the two distance totals are formatted here, since layout 2 has no per-lane
                ' sums.
                T = fＨデータ.LVＨ基本.Items(5).SubItems(15).Text                   '延長・幅員
                If T = 0 Then
                    MK = CDbl(L)
                    L = Format(MK, "0")
                    JMK = CDbl(JL)
                    JL = Format(JMK, "0")
                ElseIf T = 1 Then
                    MK = CDbl(L)
                    L = Format(MK, "0.0")
                    JMK = CDbl(JL)
                    JL = Format(JMK, "0.0")
                ElseIf T = 2 Then
                    MK = CDbl(L)
                    L = Format(MK, "0.00")
                    JMK = CDbl(JL)
                    JL = Format(JMK, "0.00")
                ElseIf T = 3 Then
                    MK = CDbl(L)
                    L = Format(MK, "0.000")
                    JMK = CDbl(JL)
                    JL = Format(JMK, "0.000")
                End If

                単位 = fＨデータ.LVＨ基本.Items(5).SubItems(16).Text                  ' 面積

                ' The copies are rounded for printing, while SS and JSS keep the raw sums.
                SS1 = SS
                ' SS1 and JSS1 start as the raw sums. Each is replaced by its formatted text in
                ' the branch below.
                JSS1 = JSS

                ' This uses the same 0 to 3 decimal scheme as layout 1. For 単位 = 1, an area sum of
                ' 245.27 prints as "245.3". Any other value leaves the copies in their default
                ' text form.
                If 単位 = 0 Then
                    MK = CDbl(SS1)
                    SS1 = Format(MK, "0")
                    JMK = CDbl(JSS1)
                    JSS1 = Format(JMK, "0")
                ElseIf 単位 = 1 Then
                    MK = CDbl(SS1)
                    SS1 = Format(MK, "0.0")
                    JMK = CDbl(JSS1)
                    JSS1 = Format(JMK, "0.0")
                ElseIf 単位 = 2 Then
                    MK = CDbl(SS1)
                    SS1 = Format(MK, "0.00")
                    JMK = CDbl(JSS1)
                    JSS1 = Format(JMK, "0.00")
                ElseIf 単位 = 3 Then
                    MK = CDbl(SS1)
                    SS1 = Format(MK, "0.000")
                    JMK = CDbl(JSS1)
                    JSS1 = Format(JMK, "0.000")
                End If

                fStr2.Alignment = StringAlignment.Far
                With e.Graphics
                    ' Layout 2 uses only the lower two footer rows. Design figures sit at
                    ' Y2-43 and Y2-15, and measured figures 11 units higher at Y2-54 and
                    ' Y2-26. The band from Y2-84 to Y2-56 stays empty.
                    .DrawString("計", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 15, Y2 - 43)
                    .DrawString("合　計", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 15, Y2 - 15)
                    If 測点2 = "2" Then
                        ' On page 1 the page total and the grand total are the same sums, so L and
                        ' SS1 are each printed in both rows.
                        .DrawString(L, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 234, Y2 - 43, fStr2)
                        .DrawString(SS1, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 524, Y2 - 43, fStr2)
                        .DrawString(L, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 234, Y2 - 15, fStr2)
                        ' The grand-total area is right-aligned at X1+424, inside the merged
                        ' bottom cell, instead of in the area column at X1+524.
                        .DrawString(SS1, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 424, Y2 - 15, fStr2)
                    Else
                        ' The bracketed totals move 4 units right, to X1+238, X1+528 and X1+428.
                        .DrawString("(" & L & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 238, Y2 - 43, fStr2)
                        .DrawString("(" & SS1 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 528, Y2 - 43, fStr2)
                        .DrawString("(" & L & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 238, Y2 - 15, fStr2)
                        .DrawString("(" & SS1 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 428, Y2 - 15, fStr2)
                    End If

                    ' A row 5 column 8 value of "2" skips the measured totals. They are still
                    ' summed and formatted above.
                    If fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2" Then
                    ElseIf m = "2" Then
                        If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                            ' Like the design totals, JL is printed in both rows. JSS1 goes in the
                            ' area column and again in the merged bottom cell.
                            .DrawString(JL, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 234, Y2 - 54, fStr2)
                            .DrawString(JL, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 234, Y2 - 26, fStr2)
                            .DrawString(JSS1, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 524, Y2 - 54, fStr2)
                            .DrawString(JSS1, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 424, Y2 - 26, fStr2)
                        ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                            .DrawString(JL, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 234, Y2 - 54, fStr2)
                            .DrawString(JL, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 234, Y2 - 26, fStr2)
                            .DrawString(JSS1, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 524, Y2 - 54, fStr2)
                            .DrawString(JSS1, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 424, Y2 - 26, fStr2)
                        Else
                            .DrawString(JL, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 234, Y2 - 54, fStr2)
                            .DrawString(JL, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 234, Y2 - 26, fStr2)
                            .DrawString(JSS1, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 524, Y2 - 54, fStr2)
                            .DrawString(JSS1, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 424, Y2 - 26, fStr2)
                        End If
                    Else
                        If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                            .DrawString("(" & JL & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 238, Y2 - 54, fStr2)
                            .DrawString("(" & JL & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 238, Y2 - 26, fStr2)
                            .DrawString("(" & JSS1 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 528, Y2 - 54, fStr2)
                            .DrawString("(" & JSS1 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 428, Y2 - 26, fStr2)
                        ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                            .DrawString("(" & JL & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 238, Y2 - 54, fStr2)
                            .DrawString("(" & JL & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 238, Y2 - 26, fStr2)
                            .DrawString("(" & JSS1 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 528, Y2 - 54, fStr2)
                            .DrawString("(" & JSS1 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 428, Y2 - 26, fStr2)
                        Else
                            .DrawString("(" & JL & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 238, Y2 - 54, fStr2)
                            .DrawString("(" & JL & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 238, Y2 - 26, fStr2)
                            .DrawString("(" & JSS1 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 528, Y2 - 54, fStr2)
                            .DrawString("(" & JSS1 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 428, Y2 - 26, fStr2)
                        End If
                    End If
                End With

            Else                                                      '2頁目以降

                ' The page-1 locals are scoped to that If block, so this later-page branch
                ' declares its own set.
                Dim 実測全幅員, 平均幅員, 実測平均幅員, 面積, 実測面積 As String
                Dim 単位 As Integer
                Dim SS11, JSS11 As String

                ' The title is drawn before Y1 is shifted below, while Y1 still places it at the
                ' top of the sheet.
                e.Graphics.DrawString("面　積　計　算　書  ( " & 頁2 & " )", ﾌｫﾝﾄ14G, Brushes.Black, X1 + 240, Y1 + 25)

                ' Later pages again show 31 rows, the first repeating the previous page's last
                ' station.
                If n > (30 * 頁2) Then
                    ' For example, page 3 with 100 stations gives n = 91 and draws rows 60 to 90.
                    ' With 75 stations n stays 75, and rows 60 to 74 are drawn.
                    n = 30 * 頁2 + 1
                End If

                ' Same shift as layout 1: Y1 = 60 - 840 * (page - 1).
                Y1 = -780 - 840 * (頁2 - 2)

                ' On page 3, Y1 is -780 - 840 = -1620, so row 60's label lands at -1620 + 97 +
                ' 1680 = 157, the same place as row 0 on page 1.
                For k = 30 * (頁2 - 1) To n - 1
                    延長 = fＨデータ.ListView3.Items(k).SubItems(6).Text
                    実測延長 = fＨデータ.ListView3.Items(k).SubItems(13).Text
                    全幅員 = fＨデータ.ListView3.Items(k).SubItems(42).Text
                    実測全幅員 = fＨデータ.ListView3.Items(k).SubItems(43).Text
                    平均幅員 = fＨデータ.ListView3.Items(k).SubItems(44).Text
                    実測平均幅員 = fＨデータ.ListView3.Items(k).SubItems(45).Text
                    面積 = fＨデータ.ListView3.Items(k).SubItems(46).Text
                    実測面積 = fＨデータ.ListView3.Items(k).SubItems(47).Text

                    sokuten = fＨデータ.ListView3.Items(k).SubItems(1).Text & "" & fＨデータ.ListView3.Items(k).SubItems(3).Text
                    sokuten2 = fＨデータ.ListView3.Items(k).SubItems(4).Text & "" & fＨデータ.ListView3.Items(k).SubItems(5).Text
                    h = 28

                    If fＨデータ.ListView3.Items(k).SubItems(5).Text = "0" Then
                        NO = sokuten
                    Else
                        NO = sokuten & sokuten2
                    End If

                    fStr2.Alignment = StringAlignment.Far
                    ' The carried-over first row shows only its full width. Its distance, average
                    ' width and area belong to the page before.
                    If k = 30 * (頁2 - 1) Then
                        e.Graphics.DrawString(NO, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 3, Y1 + 97 + h * k)
                        If 測点2 = "2" Then
                            e.Graphics.DrawString(全幅員, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 324, Y1 + 102 + h * k, fStr2)
                        Else
                            e.Graphics.DrawString("(" & 全幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 328, Y1 + 102 + h * k, fStr2)
                        End If
                    Else
                        e.Graphics.DrawString(NO, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 3, Y1 + 102 + h * k)
                        If 測点2 = "2" Then
                            ' Later rows show all four design figures at the page-1 x positions.
                            ' Unless 測点2 is "2", they are bracketed and moved 4 units right.
                            e.Graphics.DrawString(延長, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 234, Y1 + 102 + h * k, fStr2)
                            e.Graphics.DrawString(全幅員, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 324, Y1 + 102 + h * k, fStr2)
                            e.Graphics.DrawString(平均幅員, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 414, Y1 + 102 + h * k, fStr2)
                            e.Graphics.DrawString(面積, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 524, Y1 + 102 + h * k, fStr2)
                        Else
                            e.Graphics.DrawString("(" & 延長 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 238, Y1 + 102 + h * k, fStr2)
                            e.Graphics.DrawString("(" & 全幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 328, Y1 + 102 + h * k, fStr2)
                            e.Graphics.DrawString("(" & 平均幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 418, Y1 + 102 + h * k, fStr2)
                            e.Graphics.DrawString("(" & 面積 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 528, Y1 + 102 + h * k, fStr2)
                        End If
                    End If

                    ' 番号追加  2009/12/07
                    If fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2" Then
                    ElseIf m = "2" Then
                        ' As on layout 1's later pages, the colour is tested before the row kind.
                        ' The carried row gets only its measured full width.
                        If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                            If k = 30 * (頁2 - 1) Then
                                e.Graphics.DrawString(実測全幅員, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 324, Y1 + 90 + h * k, fStr2)
                            Else
                                e.Graphics.DrawString(実測延長, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 234, Y1 + 90 + h * k, fStr2)
                                e.Graphics.DrawString(実測全幅員, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 324, Y1 + 90 + h * k, fStr2)
                                e.Graphics.DrawString(実測平均幅員, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 414, Y1 + 90 + h * k, fStr2)
                                e.Graphics.DrawString(実測面積, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 524, Y1 + 90 + h * k, fStr2)
                            End If
                        ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                            If k = 30 * (頁2 - 1) Then
                                e.Graphics.DrawString(実測全幅員, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 324, Y1 + 90 + h * k, fStr2)
                            Else
                                e.Graphics.DrawString(実測延長, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 234, Y1 + 90 + h * k, fStr2)
                                e.Graphics.DrawString(実測全幅員, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 324, Y1 + 90 + h * k, fStr2)
                                e.Graphics.DrawString(実測平均幅員, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 414, Y1 + 90 + h * k, fStr2)
                                e.Graphics.DrawString(実測面積, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 524, Y1 + 90 + h * k, fStr2)
                            End If
                        Else
                            If k = 30 * (頁2 - 1) Then
                                e.Graphics.DrawString(実測全幅員, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 324, Y1 + 90 + h * k, fStr2)
                            Else
                                e.Graphics.DrawString(実測延長, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 234, Y1 + 90 + h * k, fStr2)
                                e.Graphics.DrawString(実測全幅員, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 324, Y1 + 90 + h * k, fStr2)
                                e.Graphics.DrawString(実測平均幅員, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 414, Y1 + 90 + h * k, fStr2)
                                e.Graphics.DrawString(実測面積, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 524, Y1 + 90 + h * k, fStr2)
                            End If
                        End If
                    Else
                        If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                            If k = 30 * (頁2 - 1) Then
                                e.Graphics.DrawString("(" & 実測全幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 328, Y1 + 90 + h * k, fStr2)
                            Else
                                e.Graphics.DrawString("(" & 実測延長 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 238, Y1 + 90 + h * k, fStr2)
                                e.Graphics.DrawString("(" & 実測全幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 328, Y1 + 90 + h * k, fStr2)
                                e.Graphics.DrawString("(" & 実測平均幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 418, Y1 + 90 + h * k, fStr2)
                                e.Graphics.DrawString("(" & 実測面積 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 528, Y1 + 90 + h * k, fStr2)
                            End If
                        ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                            If k = 30 * (頁2 - 1) Then
                                e.Graphics.DrawString("(" & 実測全幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 328, Y1 + 90 + h * k, fStr2)
                            Else
                                e.Graphics.DrawString("(" & 実測延長 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 238, Y1 + 90 + h * k, fStr2)
                                e.Graphics.DrawString("(" & 実測全幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 328, Y1 + 90 + h * k, fStr2)
                                e.Graphics.DrawString("(" & 実測平均幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 418, Y1 + 90 + h * k, fStr2)
                                e.Graphics.DrawString("(" & 実測面積 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 528, Y1 + 90 + h * k, fStr2)
                            End If
                        Else
                            If k = 30 * (頁2 - 1) Then
                                e.Graphics.DrawString("(" & 実測全幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 328, Y1 + 90 + h * k, fStr2)
                            Else
                                e.Graphics.DrawString("(" & 実測延長 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 238, Y1 + 90 + h * k, fStr2)
                                e.Graphics.DrawString("(" & 実測全幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 328, Y1 + 90 + h * k, fStr2)
                                e.Graphics.DrawString("(" & 実測平均幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 418, Y1 + 90 + h * k, fStr2)
                                e.Graphics.DrawString("(" & 実測面積 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 528, Y1 + 90 + h * k, fStr2)
                            End If
                        End If
                    End If

                    ' The subtotal starts at 0 on the repeated first row, so that station is
                    ' counted only on the page before.
                    If k = 30 * (頁2 - 1) Then
                        ' For page 2, with rows 30 to 60, the page subtotal therefore covers rows
                        ' 31 to 60.
                        L = 0
                        JL = 0
                        SS = 0
                        JSS = 0
                    Else
                        L = CDbl(L) + CDbl(fＨデータ.ListView3.Items(k).SubItems(6).Text)
                        JL = CDbl(JL) + CDbl(fＨデータ.ListView3.Items(k).SubItems(13).Text)
                        SS = CDbl(SS) + CDbl(fＨデータ.ListView3.Items(k).SubItems(46).Text)
                        JSS = CDbl(JSS) + CDbl(fＨデータ.ListView3.Items(k).SubItems(47).Text)
                    End If
                Next

                単位 = fＨデータ.LVＨ基本.Items(5).SubItems(16).Text            ' 面積

                ' The page sums are copied before the running-total loop, so they can be
                ' rounded without touching SS and JSS.
                SS11 = SS
                JSS11 = JSS

                ' The running total covers rows 1 through the last row of this page, across
                ' all earlier pages.
                For k = 1 To n - 1
                    ' Row 1 seeds the running totals, so the station at row 0 is outside them. For
                    ' page 2 with n = 61, they cover rows 1 to 60.
                    If k = 1 Then
                        L累計 = fＨデータ.ListView3.Items(k).SubItems(6).Text
                        JL累計 = fＨデータ.ListView3.Items(k).SubItems(13).Text
                        SS累計 = fＨデータ.ListView3.Items(k).SubItems(46).Text
                        JSS累計 = fＨデータ.ListView3.Items(k).SubItems(47).Text
                    Else
                        L累計 = CDbl(L累計) + CDbl(fＨデータ.ListView3.Items(k).SubItems(6).Text)
                        JL累計 = CDbl(JL累計) + CDbl(fＨデータ.ListView3.Items(k).SubItems(13).Text)
                        SS累計 = CDbl(SS累計) + CDbl(fＨデータ.ListView3.Items(k).SubItems(46).Text)
                        JSS累計 = CDbl(JSS累計) + CDbl(fＨデータ.ListView3.Items(k).SubItems(47).Text)
                    End If
                Next

                ' The distance page totals and running totals share the decimal count from row 5
                ' column 15.
                T = fＨデータ.LVＨ基本.Items(5).SubItems(15).Text                   '延長・幅員
                If T = 0 Then
                    MK = CDbl(L)
                    L = Format(MK, "0")
                    JMK = CDbl(JL)
                    JL = Format(JMK, "0")
                    MK = CDbl(L累計)
                    L累計 = Format(MK, "0")
                    JMK = CDbl(JL累計)
                    JL累計 = Format(JMK, "0")
                ElseIf T = 1 Then
                    MK = CDbl(L)
                    L = Format(MK, "0.0")
                    JMK = CDbl(JL)
                    JL = Format(JMK, "0.0")
                    MK = CDbl(L累計)
                    L累計 = Format(MK, "0.0")
                    JMK = CDbl(JL累計)
                    JL累計 = Format(JMK, "0.0")
                ElseIf T = 2 Then
                    MK = CDbl(L)
                    L = Format(MK, "0.00")
                    JMK = CDbl(JL)
                    JL = Format(JMK, "0.00")
                    MK = CDbl(L累計)
                    L累計 = Format(MK, "0.00")
                    JMK = CDbl(JL累計)
                    JL累計 = Format(JMK, "0.00")
                ElseIf T = 3 Then
                    MK = CDbl(L)
                    L = Format(MK, "0.000")
                    JMK = CDbl(JL)
                    JL = Format(JMK, "0.000")
                    MK = CDbl(L累計)
                    L累計 = Format(MK, "0.000")
                    JMK = CDbl(JL累計)
                    JL累計 = Format(JMK, "0.000")
                End If

                ' The rounded copies SS11 and JSS11 and the running area totals share the decimal
                ' count from row 5 column 16. This layout has no combined left and right total.
                If 単位 = 0 Then
                    MK = CDbl(SS11)
                    SS11 = Format(MK, "0")
                    JMK = CDbl(JSS11)
                    JSS11 = Format(JMK, "0")
                    MK = CDbl(SS累計)
                    SS累計 = Format(MK, "0")
                    JMK = CDbl(JSS累計)
                    JSS累計 = Format(JMK, "0")
                ElseIf 単位 = 1 Then
                    MK = CDbl(SS11)
                    SS11 = Format(MK, "0.0")
                    JMK = CDbl(JSS11)
                    JSS11 = Format(JMK, "0.0")
                    MK = CDbl(SS累計)
                    SS累計 = Format(MK, "0.0")
                    JMK = CDbl(JSS累計)
                    JSS累計 = Format(JMK, "0.0")
                ElseIf 単位 = 2 Then
                    MK = CDbl(SS11)
                    SS11 = Format(MK, "0.00")
                    JMK = CDbl(JSS11)
                    JSS11 = Format(JMK, "0.00")
                    MK = CDbl(SS累計)
                    SS累計 = Format(MK, "0.00")
                    JMK = CDbl(JSS累計)
                    JSS累計 = Format(JMK, "0.00")
                ElseIf 単位 = 3 Then
                    MK = CDbl(SS11)
                    SS11 = Format(MK, "0.000")
                    JMK = CDbl(JSS11)
                    JSS11 = Format(JMK, "0.000")
                    MK = CDbl(SS累計)
                    SS累計 = Format(MK, "0.000")
                    JMK = CDbl(JSS累計)
                    JSS累計 = Format(JMK, "0.000")
                End If

                ' Only the lower two footer rows are used, as on page 1. The bottom row now holds
                ' the running total instead of a repeat of the page total.
                fStr2.Alignment = StringAlignment.Far
                With e.Graphics
                    .DrawString("計", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 15, Y2 - 43)
                    .DrawString("累　計", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 15, Y2 - 15)
                    If 測点2 = "2" Then
                        ' L and SS11 print the page sums in the upper row. L累計 and SS累計 print the
                        ' running totals in the bottom row, with the area again in the merged cell
                        ' at X1+424.
                        .DrawString(L, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 234, Y2 - 43, fStr2)
                        .DrawString(SS11, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 524, Y2 - 43, fStr2)
                        .DrawString(L累計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 234, Y2 - 15, fStr2)
                        .DrawString(SS累計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 424, Y2 - 15, fStr2)
                    Else
                        .DrawString("(" & L & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 238, Y2 - 43, fStr2)
                        .DrawString("(" & SS11 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 528, Y2 - 43, fStr2)
                        .DrawString("(" & L累計 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 238, Y2 - 15, fStr2)
                        .DrawString("(" & SS累計 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 428, Y2 - 15, fStr2)
                    End If

                    ' As elsewhere, the empty Then branch hides the measured totals when row 5
                    ' column 8 is "2".
                    If fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2" Then
                    ElseIf m = "2" Then
                        If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                            ' The measured page sums go 11 units above the design ones, at Y2-54.
                            ' The measured running totals go at Y2-26, above the bottom row.
                            .DrawString(JL, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 234, Y2 - 54, fStr2)
                            .DrawString(JL累計, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 234, Y2 - 26, fStr2)
                            .DrawString(JSS11, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 524, Y2 - 54, fStr2)
                            .DrawString(JSS累計, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 428, Y2 - 26, fStr2)
                        ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                            .DrawString(JL, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 234, Y2 - 54, fStr2)
                            .DrawString(JL累計, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 234, Y2 - 26, fStr2)
                            .DrawString(JSS11, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 524, Y2 - 54, fStr2)
                            .DrawString(JSS累計, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 424, Y2 - 26, fStr2)
                        Else
                            .DrawString(JL, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 234, Y2 - 54, fStr2)
                            .DrawString(JL累計, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 234, Y2 - 26, fStr2)
                            .DrawString(JSS11, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 524, Y2 - 54, fStr2)
                            .DrawString(JSS累計, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 424, Y2 - 26, fStr2)
                        End If
                    Else
                        If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                            .DrawString("(" & JL & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 238, Y2 - 54, fStr2)
                            .DrawString("(" & JL累計 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 238, Y2 - 26, fStr2)
                            .DrawString("(" & JSS11 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 528, Y2 - 54, fStr2)
                            .DrawString("(" & JSS累計 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 428, Y2 - 26, fStr2)
                        ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                            .DrawString("(" & JL & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 238, Y2 - 54, fStr2)
                            .DrawString("(" & JL累計 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 238, Y2 - 26, fStr2)
                            .DrawString("(" & JSS11 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 528, Y2 - 54, fStr2)
                            .DrawString("(" & JSS累計 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 428, Y2 - 26, fStr2)
                        Else
                            .DrawString("(" & JL & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 238, Y2 - 54, fStr2)
                            .DrawString("(" & JL累計 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 238, Y2 - 26, fStr2)
                            .DrawString("(" & JSS11 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 528, Y2 - 54, fStr2)
                            .DrawString("(" & JSS累計 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 428, Y2 - 26, fStr2)
                        End If
                    End If
                End With

            End If

        ElseIf fＨデータ.LVＨ基本.Items(7).SubItems(6).Text = "3" Then                          '控除

            ' f is the number of deduction rows. With an empty list no rows are drawn.
            f = fＨデータ.LVM控除.Items.Count

            ' Layout 3 uses a narrower frame. X2 = 730 gives a width of 650, while the height and
            ' the top-left corner match the station layouts.
            X1 = 80
            Y1 = 60
            X2 = 730
            Y2 = 1102

            With e.Graphics
                ' Measured from X1, the columns are number 0–60, name 60–300, quantity 300–400,
                ' unit area 400–500 and area 500–650. Only the line at X1+300 runs to Y2, so the
                ' bottom row has two cells, split there.
                .DrawRectangle(黒線2, X1, Y1, 650, 1042)           '罫線外枠
                .DrawLine(SL1, X1, Y1 + 65, X2, Y1 + 65)           '作業項目
                .DrawLine(SL1, X1, Y1 + 90, X2, Y1 + 90)           '作業項目
                .DrawLine(黒線1, X1 + 60, Y1 + 65, X1 + 60, Y2 - 28)
                .DrawLine(黒線1, X1 + 300, Y1 + 65, X1 + 300, Y2)
                .DrawLine(黒線1, X1 + 400, Y1 + 65, X1 + 400, Y2 - 28)
                .DrawLine(黒線1, X1 + 500, Y1 + 65, X1 + 500, Y2 - 28)
            End With

            h = 28
            ' The ruled rows and footer lines match the station layouts, giving the same bands
            ' even though this layout fills one more of them with data.
            For k = 0 To 29
                e.Graphics.DrawLine(黒線1, X1, Y1 + 115 + h * k, X2, Y1 + 115 + h * k)
            Next k

            e.Graphics.DrawLine(SL1, X1, Y2 - 84, X2, Y2 - 84)
            e.Graphics.DrawLine(黒線1, X1, Y2 - 56, X2, Y2 - 56)
            e.Graphics.DrawLine(黒線1, X1, Y2 - 28, X2, Y2 - 28)

            With e.Graphics
                ' Center alignment makes each x the middle of its heading. 30 is the middle of the
                ' number column and 180 of the name column; 350, 450 and 575 are the middles of
                ' the quantity, unit area and area columns.
                fStr2.Alignment = StringAlignment.Center
                .DrawString("Ｎｏ．", ﾌｫﾝﾄ10M, Brushes.Black, X1 + 30, Y1 + 72, fStr2)
                .DrawString("名　　　　　称", ﾌｫﾝﾄ10M, Brushes.Black, X1 + 180, Y1 + 72, fStr2)
                .DrawString("数　　量", ﾌｫﾝﾄ10M, Brushes.Black, X1 + 350, Y1 + 72, fStr2)
                .DrawString("単位面積(m2)", ﾌｫﾝﾄ10M, Brushes.Black, X1 + 450, Y1 + 72, fStr2)
                .DrawString("面    積(m2)", ﾌｫﾝﾄ10M, Brushes.Black, X1 + 575, Y1 + 72, fStr2)
            End With

            ' 頁3 equal to 1 lists deductions from row 0. Any other value uses the later-page
            ' branch, which needs 頁3 to be 2 or more.
            If 頁3 = 1 Then

                ' The deduction cells are kept as text and printed unchanged. Only the area sum is
                ' parsed and formatted.
                Dim 番号, 控除名, 控除面積, 数量, 単位化面積 As String
                Dim 単位 As Integer

                ' The title starts at X1+180, in the undivided band above Y1+65.
                e.Graphics.DrawString("（ 控  除 ） 面　積　計　算　書  ( " & 頁3 & " )", ﾌｫﾝﾄ14G, Brushes.Black, X1 + 180, Y1 + 25)

                ' Deduction pages hold 32 rows: the 31 ruled bands plus the band from Y2-84 to
                ' Y2-56, which the station layouts use for totals. Row 31 is drawn at 60 + 100
                ' + 868 = 1028, inside the band from 1018 to 1046.
                If f > 32 Then
                    ' For example, a list of 40 deductions is cut to rows 0 to 31 on this page,
                    ' and a list of 10 draws rows 0 to 9.
                    f = 32
                End If

                ' Starting SS at 0 makes an empty list total 0. The loop does not run, and the
                ' formatting below turns 0 into "0", "0.0" and so on.
                SS = 0
                For k = 0 To f - 1
                    番号 = fＨデータ.LVM控除.Items(k).SubItems(1).Text
                    控除名 = fＨデータ.LVM控除.Items(k).SubItems(2).Text
                    数量 = fＨデータ.LVM控除.Items(k).SubItems(3).Text
                    単位化面積 = fＨデータ.LVM控除.Items(k).SubItems(4).Text
                    控除面積 = fＨデータ.LVM控除.Items(k).SubItems(5).Text

                    h = 28

                    With e.Graphics
                        fStr2.Alignment = StringAlignment.Center
                        ' Each deduction row has a single line of text at Y1 + 100 + 28k, so row 0
                        ' lands at 160. This layout has no measured figures.
                        .DrawString(番号, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 30, Y1 + 100 + h * k, fStr2)
                        ' The name is drawn without a StringFormat. It starts left-aligned at
                        ' X1+70 and is not clipped to its column.
                        .DrawString(控除名, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 70, Y1 + 100 + h * k)
                        fStr2.Alignment = StringAlignment.Far
                        ' The Far x values are 10 units left of each column line: 390 for 400, 490
                        ' for 500, and 640 for the right frame at 650.
                        .DrawString(数量, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 390, Y1 + 100 + h * k, fStr2)
                        .DrawString(単位化面積, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 490, Y1 + 100 + h * k, fStr2)
                        .DrawString(控除面積, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 640, Y1 + 100 + h * k, fStr2)
                    End With

                    ' Row 0 seeds SS with its area text, and later rows are parsed and added.
                    ' Every area cell in column 5 must therefore be numeric, including row 0's
                    ' once a second row exists.
                    If k = 0 Then
                        SS = fＨデータ.LVM控除.Items(k).SubItems(5).Text
                    Else
                        SS = CDbl(SS) + CDbl(fＨデータ.LVM控除.Items(k).SubItems(5).Text)
                    End If
                Next

                単位 = fＨデータ.LVＨ基本.Items(5).SubItems(16).Text                  ' 面積
                ' Only the area total is formatted. For 単位 = 3, a sum of 8.12345 prints as
                ' "8.123". A value outside 0 to 3 leaves SS unformatted.
                If 単位 = 0 Then
                    MKL = CDbl(SS)
                    SS = Format(MKL, "0")
                ElseIf 単位 = 1 Then
                    MKL = CDbl(SS)
                    SS = Format(MKL, "0.0")
                ElseIf 単位 = 2 Then
                    MKL = CDbl(SS)
                    SS = Format(MKL, "0.00")
                ElseIf 単位 = 3 Then
                    MKL = CDbl(SS)
                    SS = Format(MKL, "0.000")
                End If

                ' Deduction totals use the bottom two rows, with labels in ﾌｫﾝﾄ10M starting at
                ' X1+20. The band above them belongs to row 31.
                e.Graphics.DrawString("計", ﾌｫﾝﾄ10M, Brushes.Black, X1 + 20, Y2 - 43)
                e.Graphics.DrawString("累計", ﾌｫﾝﾄ10M, Brushes.Black, X1 + 20, Y2 - 15)
                ' The totals are right-aligned at X1+640 because fStr2 is still Far from the
                ' row loop. Page 1 is its own running total, so the same value is printed
                ' twice.
                e.Graphics.DrawString(SS, ﾌｫﾝﾄ10M, Brushes.Black, X1 + 640, Y2 - 43, fStr2)
                ' With an empty list the loop never sets Far. fStr2 then still holds the Center
                ' used for the headings, and both totals are centred on X1+640.
                e.Graphics.DrawString(SS, ﾌｫﾝﾄ10M, Brushes.Black, X1 + 640, Y2 - 15, fStr2)

            Else

                Dim 番号, 控除名, 控除面積, 数量, 単位化面積 As String
                Dim 単位 As Integer

                ' The title is drawn before Y1 is shifted below, while Y1 still places it at the
                ' top of the sheet.
                e.Graphics.DrawString("（ 控  除 ） 面　積　計　算　書  ( " & 頁3 & " )", ﾌｫﾝﾄ14G, Brushes.Black, X1 + 180, Y1 + 25)

                ' Deduction pages repeat no row. Page p shows rows 32 * (p - 1) to 32 * p - 1,
                ' cut off at the end of the list.
                If f > 32 * 頁3 Then
                    ' For example, page 2 with 50 deductions keeps f = 50 and draws rows 32 to 49.
                    ' With 80 deductions f becomes 64, and rows 32 to 63 are drawn.
                    f = 32 * 頁3
                End If

                ' Y1 = 60 - 896 * (page - 1), where 896 is 32 rows of 28. On page 2, row 32
                ' lands at -836 + 100 + 896 = 160, the same place as row 0 on page 1.
                Y1 = -836 - 896 * (頁3 - 2)

                ' SS starts at 0, so a page beyond the end of the list prints a subtotal of 0. Its
                ' running total still covers every row.
                SS = 0
                SS累計 = 0
                ' k keeps its absolute list index, and the shifted Y1 maps it onto the page, as in
                ' the station layouts.
                For k = 32 * (頁3 - 1) To f - 1
                    番号 = fＨデータ.LVM控除.Items(k).SubItems(1).Text
                    控除名 = fＨデータ.LVM控除.Items(k).SubItems(2).Text
                    数量 = fＨデータ.LVM控除.Items(k).SubItems(3).Text
                    単位化面積 = fＨデータ.LVM控除.Items(k).SubItems(4).Text
                    控除面積 = fＨデータ.LVM控除.Items(k).SubItems(5).Text

                    h = 28

                    With e.Graphics
                        fStr2.Alignment = StringAlignment.Center
                        .DrawString(番号, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 30, Y1 + 100 + h * k, fStr2)
                        .DrawString(控除名, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 70, Y1 + 100 + h * k)
                        fStr2.Alignment = StringAlignment.Far
                        .DrawString(数量, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 390, Y1 + 100 + h * k, fStr2)
                        .DrawString(単位化面積, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 490, Y1 + 100 + h * k, fStr2)
                        .DrawString(控除面積, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 640, Y1 + 100 + h * k, fStr2)
                    End With

                    ' Since no row is repeated, the page subtotal starts at the page's first
                    ' row.
                    If k = 32 * (頁3 - 1) Then
                        ' For page 2 the subtotal runs from row 32, and for page 3 from row 64.
                        SS = fＨデータ.LVM控除.Items(k).SubItems(5).Text
                    Else
                        SS = CDbl(SS) + CDbl(fＨデータ.LVM控除.Items(k).SubItems(5).Text)
                    End If
                Next

                ' The running total covers every deduction from row 0 to the last row on this
                ' page.
                For k = 0 To f - 1
                    ' For page 2 with 50 deductions, the running total adds rows 0 to 49. It
                    ' therefore includes page 1's rows as well as this page's.
                    If k = 0 Then
                        SS累計 = fＨデータ.LVM控除.Items(k).SubItems(5).Text
                    Else
                        SS累計 = CDbl(SS累計) + CDbl(fＨデータ.LVM控除.Items(k).SubItems(5).Text)
                    End If
                Next

                単位 = fＨデータ.LVＨ基本.Items(5).SubItems(16).Text                  ' 面積

                ' The page subtotal and the running total both take their decimal count from row 5
                ' column 16.
                If 単位 = 0 Then
                    MKL = CDbl(SS)
                    SS = Format(MKL, "0")
                    MK = CDbl(SS累計)
                    SS累計 = Format(MK, "0")
                ElseIf 単位 = 1 Then
                    MKL = CDbl(SS)
                    SS = Format(MKL, "0.0")
                    MK = CDbl(SS累計)
                    SS累計 = Format(MK, "0.0")
                ElseIf 単位 = 2 Then
                    MKL = CDbl(SS)
                    SS = Format(MKL, "0.00")
                    MK = CDbl(SS累計)
                    SS累計 = Format(MK, "0.00")
                ElseIf 単位 = 3 Then
                    MKL = CDbl(SS)
                    SS = Format(MKL, "0.000")
                    MK = CDbl(SS累計)
                    SS累計 = Format(MK, "0.000")
                End If

                ' The labels and totals sit in the bottom two rows, as on page 1. The second total
                ' is now the running total rather than a repeat of the subtotal.
                e.Graphics.DrawString("計", ﾌｫﾝﾄ10M, Brushes.Black, X1 + 20, Y2 - 43)
                e.Graphics.DrawString("累計", ﾌｫﾝﾄ10M, Brushes.Black, X1 + 20, Y2 - 15)
                ' fStr2 is Far only if the row loop ran. On a page with no rows it still holds the
                ' Center set for the headings.
                e.Graphics.DrawString(SS, ﾌｫﾝﾄ10M, Brushes.Black, X1 + 640, Y2 - 43, fStr2)
                e.Graphics.DrawString(SS累計, ﾌｫﾝﾄ10M, Brushes.Black, X1 + 640, Y2 - 15, fStr2)

            End If

        Else
            ' Any other layout code leaves only the sheet frame and paper label, and the scale
            ' is cleared after they are drawn.
            e.Graphics.ResetTransform()
        End If

        ' Every layout branch falls through to this line, so the single StringFormat is disposed
        ' once per paint, after the last call that uses it.
        fStr2.Dispose()
    End Sub

End Class
