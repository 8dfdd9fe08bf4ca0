' Recalculates the station table in ListView3 and publishes the results in several places. The
' entry settings go into the ledger rows of fＨデータ.LVＨ基本. Derived columns of ListView3 are filled,
' and fＨデータ.ListView3 is built with scaled outline coordinates and slope angles for two drawing
' layouts. ListView2 is then rebuilt from those new rows. The passes must run in this order: the
' first fills columns 9 to 16, the second reads them with the past columns 19 to 21 and fills 22
' to 30, and the build copies everything by position.
Partial Public Class frmデータ入力
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Before the rebuild at the end, the first two passes write into ListView2.Items by the same
    ''' index as ListView3. ListView2 must therefore already hold at least as many rows as
    ''' ListView3, each with at least 14 subitems. Every ListView3 row must have subitems up to
    ''' index 30, and fＨデータ.LVＨ基本 must have rows 1, 5 and 8 with the subitems used here.
    ''' </summary>
    Private Sub 面積再計算()
        Dim m基点X, m基点Y As Double
        Dim s端部X1, s端部X2 As Double
        Dim lst0, lst1 As ListViewItem
        ' Every loop below runs over this count. With zero or one row, only the ledger values are
        ' written, and fＨデータ.ListView3 is emptied.
        Dim ln全行数 As Integer = ListView3.Items.Count
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        '台帳情報
        fＨデータ.LVＨ基本.Items(8).SubItems(1).Text = ln全行数
        fＨデータ.LVＨ基本.Items(8).SubItems(2).Text = ComboBox1M.Text
        fＨデータ.LVＨ基本.Items(8).SubItems(3).Text = TB測点間距離.Text
        ' The text is converted to Double for the division, so it must be numeric. For example, a
        ' scale text of "250" stores 500 / 250 = 2, and "1000" stores 0.5. These stored ratios are
        ' read back later as lm10 and lm11.
        fＨデータ.LVＨ基本.Items(8).SubItems(8).Text = Math.Round(500 / TB縮尺横.Text, 3)
        fＨデータ.LVＨ基本.Items(8).SubItems(9).Text = Math.Round(500 / TB縮尺縦.Text, 3)
        fＨデータ.LVＨ基本.Items(8).SubItems(10).Text = TB数量表Ｘ.Text
        fＨデータ.LVＨ基本.Items(8).SubItems(11).Text = TB数量表Ｙ.Text
        fＨデータ.LVＨ基本.Items(8).SubItems(13).Text = TB数量表行数.Text
        ' Ledger row 5 keeps the three decimal settings used throughout this method. ComboM5
        ' controls heights and height sums, ComboM6 controls distances, and ComboM7 controls
        ' areas.
        fＨデータ.LVＨ基本.Items(5).SubItems(14).Text = ComboM5.Text
        fＨデータ.LVＨ基本.Items(5).SubItems(15).Text = ComboM6.Text
        fＨデータ.LVＨ基本.Items(5).SubItems(16).Text = ComboM7.Text


        '起工測量 [ListView3のデータを集計する]

        Dim s距離, s距離1, s距離2 As String
        Dim s距離過去, s高さ, s高さ1, s高さ2 As String
        Dim s高低差 As String
        Dim s高低差1 As String

        Dim s基線上, s基線下 As String
        Dim ls測点間距離 As Double
        Dim ls高低差1, ls高低差2 As Double
        Dim ls次高低差1, ls次高低差2 As Double
        Dim ln測点数 As Integer
        Dim ln番号 As Integer
        Dim ln測点名 As Integer
        Dim s左上角度, s右上角度 As Double
        Dim s左上X, s左上Y, s右上X, s右上Y As Double
        Dim s左下角度, s右下角度 As Double
        Dim s左下X, s左下Y, s右下X, s右下Y As Double
        Dim s距離A2, s距離A3 As String
        Dim 展開図仮A3固定 As Integer

        ' A single row has no neighbour to form a segment with, so no derived values or drawing
        ' rows can be produced for it.
        If ln全行数 <= 1 Then
            fＨデータ.ListView3.Items.Clear()
        Else
            '第1回目
            For ln測点数 = 0 To ln全行数 - 1
                ' A row after the first with no X coordinate is allowed and is placed later by
                ' its distance. A first row with no X, or a row with X but no Y, stops the
                ' whole recalculation. Rows before it have already been rewritten by this loop
                ' when the message appears.
                If ln測点数 = 0 And ListView3.Items(ln測点数).SubItems(2).Text = "" Then
                    MessageBox.Show("測点行【 " & ln測点数 + 1 & " 】の座標値が未入力です。", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                ElseIf ListView3.Items(ln測点数).SubItems(2).Text = "" Then
                ElseIf ListView3.Items(ln測点数).SubItems(2).Text > "0" And ListView3.Items(ln測点数).SubItems(3).Text = "" Then
                    MessageBox.Show("測点行【 " & ln測点数 + 1 & " 】の座標値が未入力です。", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                ' ls高低差1 and ls高低差2 are borrowed here to hold the previous row's columns 6 and 8.
                ' At the end of each iteration they are overwritten with columns 10 and 11, so
                ' they must be reloaded here for every row after the first.
                If ln測点数 > 0 Then
                    ls高低差1 = ListView3.Items(ln測点数 - 1).SubItems(6).Text
                    ls高低差2 = ListView3.Items(ln測点数 - 1).SubItems(8).Text
                End If
                If ln測点数 = 0 Then
                    s距離 = "0"
                Else
                    ' Columns 6 and 8 form a chainage of count × interval + offset, and the
                    ' segment length is this row's chainage minus the previous row's. For example,
                    ' with an interval of 20, a previous row (3, 5.0) is at 65 and a current row
                    ' (4, 2.5) is at 82.5, giving 17.5.
                    s距離 = ListView3.Items(ln測点数).SubItems(6).Text * TB測点間距離.Text + ListView3.Items(ln測点数).SubItems(8).Text - (ls高低差1 * TB測点間距離.Text + ls高低差2)
                End If
                ' The test compares strings, not numbers. Row 0's "0" is not greater than "0", so
                ' it stays unformatted. The value is rounded through Single to 0 to 3 decimals,
                ' chosen by ComboM6; any other ComboM6 text leaves the raw Double text.
                If s距離 > "0" Then
                    If ComboM6.Text = "0" Then
                        Dim ss距離 As Single
                        ss距離 = s距離
                        s距離 = Format(ss距離, "0")
                    ElseIf ComboM6.Text = "1" Then
                        Dim ss距離 As Single
                        ss距離 = s距離
                        s距離 = Format(ss距離, "0.0")
                    ElseIf ComboM6.Text = "2" Then
                        Dim ss距離 As Single
                        ss距離 = s距離
                        s距離 = Format(ss距離, "0.00")
                    ElseIf ComboM6.Text = "3" Then
                        Dim ss距離 As Single
                        ss距離 = s距離
                        s距離 = Format(ss距離, "0.000")
                    End If
                End If
                ' The segment length is kept in ListView2 column 2 and ListView3 column 9. The
                ' second pass and the build loop read column 9 back, so it must be written before
                ' them.
                ListView2.Items(ln測点数).SubItems(2).Text = s距離
                ListView3.Items(ln測点数).SubItems(9).Text = s距離
                If ln測点数 > 0 Then
                    ' This is the mean of the previous and current column 10. Note that ComboM5
                    ' "0" to "3" gives 1, 2, 3 and 3 decimals here, unlike the height sum further
                    ' down, where the same settings give 0 to 3.
                    s高さ = (CDbl(ListView3.Items(ln測点数 - 1).SubItems(10).Text) + CDbl(ListView3.Items(ln測点数).SubItems(10).Text)) / 2
                    If s高さ > "0" Then
                        If ComboM5.Text = "0" Then
                            Dim ss高さ As Single
                            ss高さ = s高さ
                            s高さ = Format(ss高さ, "0.0")
                        ElseIf ComboM5.Text = "1" Then
                            Dim ss高さ As Single
                            ss高さ = s高さ
                            s高さ = Format(ss高さ, "0.00")
                        ElseIf ComboM5.Text = "2" Then
                            Dim ss高さ As Single
                            ss高さ = s高さ
                            s高さ = Format(ss高さ, "0.000")
                        ElseIf ComboM5.Text = "3" Then
                            Dim ss高さ As Single
                            ss高さ = s高さ
                            s高さ = Format(ss高さ, "0.000")
                        End If
                    End If
                    ListView3.Items(ln測点数).SubItems(12).Text = s高さ
                    ' The area is segment length × mean height. For example, 17.5 × 2.5 = 43.75,
                    ' which becomes "43.8" when ComboM7 is "1". Multiplying the two strings
                    ' converts both to Double first.
                    s基線上 = s距離 * s高さ
                    If s基線上 > "0" Then
                        If ComboM7.Text = "0" Then
                            Dim ss基線上 As Single
                            ss基線上 = s基線上
                            s基線上 = Format(ss基線上, "0")
                        ElseIf ComboM7.Text = "1" Then
                            Dim ss基線上 As Single
                            ss基線上 = s基線上
                            s基線上 = Format(ss基線上, "0.0")
                        ElseIf ComboM7.Text = "2" Then
                            Dim ss基線上 As Single
                            ss基線上 = s基線上
                            s基線上 = Format(ss基線上, "0.00")
                        ElseIf ComboM7.Text = "3" Then
                            Dim ss基線上 As Single
                            ss基線上 = s基線上
                            s基線上 = Format(ss基線上, "0.000")
                        End If
                    End If
                    ListView3.Items(ln測点数).SubItems(14).Text = s基線上
                    '基線下左
                    s高さ = (CDbl(ListView3.Items(ln測点数 - 1).SubItems(11).Text) + CDbl(ListView3.Items(ln測点数).SubItems(11).Text)) / 2
                    If s高さ > "0" Then
                        If ComboM5.Text = "0" Then
                            Dim ss高さ As Single
                            ss高さ = s高さ
                            s高さ = Format(ss高さ, "0.0")
                        ElseIf ComboM5.Text = "1" Then
                            Dim ss高さ As Single
                            ss高さ = s高さ
                            s高さ = Format(ss高さ, "0.00")
                        ElseIf ComboM5.Text = "2" Then
                            Dim ss高さ As Single
                            ss高さ = s高さ
                            s高さ = Format(ss高さ, "0.000")
                        ElseIf ComboM5.Text = "3" Then
                            Dim ss高さ As Single
                            ss高さ = s高さ
                            s高さ = Format(ss高さ, "0.000")
                        End If
                    End If
                    ListView3.Items(ln測点数).SubItems(13).Text = s高さ
                    s基線下 = s距離 * s高さ
                    If s基線下 > "0" Then
                        If ComboM7.Text = "0" Then
                            Dim ss基線下 As Single
                            ss基線下 = s基線下
                            s基線下 = Format(ss基線下, "0")
                        ElseIf ComboM7.Text = "1" Then
                            Dim ss基線下 As Single
                            ss基線下 = s基線下
                            s基線下 = Format(ss基線下, "0.0")
                        ElseIf ComboM7.Text = "2" Then
                            Dim ss基線下 As Single
                            ss基線下 = s基線下
                            s基線下 = Format(ss基線下, "0.00")
                        ElseIf ComboM7.Text = "3" Then
                            Dim ss基線下 As Single
                            ss基線下 = s基線下
                            s基線下 = Format(ss基線下, "0.000")
                        End If
                    End If
                    ListView3.Items(ln測点数).SubItems(15).Text = s基線下
                End If
                ' This is a text comparison. Empty text and text starting below "0" clear column
                ' 7, while "0" and positive offsets set "+". The ListView2 label later joins
                ' column 7 between the count in column 6 and the offset in column 8.
                If ListView3.Items(ln測点数).SubItems(8).Text < "0" Then
                    ListView3.Items(ln測点数).SubItems(7).Text = ""
                Else
                    ListView3.Items(ln測点数).SubItems(7).Text = "+"
                End If
                ls高低差1 = ListView3.Items(ln測点数).SubItems(10).Text
                ls高低差2 = ListView3.Items(ln測点数).SubItems(11).Text
                ' Columns 10 and 11 are added as numbers, so the sum is a Double converted to
                ' text. For example, 1.2 + 0.8 gives "2", which ComboM5 "1" turns into "2.0".
                s高低差 = ls高低差1 + ls高低差2

                ' A zero sum is kept as plain "0" whatever the ComboM5 setting. Any other sum is
                ' formatted to 0 to 3 decimals.
                If s高低差 = "0" Then
                    s高低差 = "0"
                ElseIf ComboM5.Text = "0" Then
                    Dim dd高さ As Single
                    dd高さ = s高低差
                    s高低差 = Format(dd高さ, "0")
                ElseIf ComboM5.Text = "1" Then
                    Dim dd高さ As Single
                    dd高さ = s高低差
                    s高低差 = Format(dd高さ, "0.0")
                ElseIf ComboM5.Text = "2" Then
                    Dim dd高さ As Single
                    dd高さ = s高低差
                    s高低差 = Format(dd高さ, "0.00")
                ElseIf ComboM5.Text = "3" Then
                    Dim dd高さ As Single
                    dd高さ = s高低差
                    s高低差 = Format(dd高さ, "0.000")
                End If
                ' The total is stored in ListView2 column 11 and ListView3 column 16. The build
                ' loop averages column 16 over neighbouring rows for its own area value.
                ListView2.Items(ln測点数).SubItems(11).Text = s高低差
                ListView3.Items(ln測点数).SubItems(16).Text = s高低差
            Next
            '第2回目
            For ln測点数 = 0 To ln全行数 - 1
                ' Columns 9 and 16 were written in the first pass. Columns 19 to 21 are the past
                ' entries, which play the same roles as the current columns 9 to 11.
                s距離 = ListView3.Items(ln測点数).SubItems(9).Text
                ls高低差1 = ListView3.Items(ln測点数).SubItems(10).Text
                ls高低差2 = ListView3.Items(ln測点数).SubItems(11).Text
                s高低差 = ListView3.Items(ln測点数).SubItems(16).Text
                s高さ1 = ListView3.Items(ln測点数).SubItems(19).Text
                s高さ2 = ListView3.Items(ln測点数).SubItems(20).Text
                s高低差1 = ListView3.Items(ln測点数).SubItems(21).Text

                ' The past length at column 19 is a distance, so it is formatted with ComboM6, the
                ' same setting as column 9.
                If s高さ1 > "0" Then
                    If ComboM6.Text = "0" Then
                        Dim ds高さ1 As Single
                        ds高さ1 = s高さ1
                        s高さ1 = Format(ds高さ1, "0")
                    ElseIf ComboM6.Text = "1" Then
                        Dim ds高さ1 As Single
                        ds高さ1 = s高さ1
                        s高さ1 = Format(ds高さ1, "0.0")
                    ElseIf ComboM6.Text = "2" Then
                        Dim ds高さ1 As Single
                        ds高さ1 = s高さ1
                        s高さ1 = Format(ds高さ1, "0.00")
                    ElseIf ComboM6.Text = "3" Then
                        Dim ds高さ1 As Single
                        ds高さ1 = s高さ1
                        s高さ1 = Format(ds高さ1, "0.000")
                    End If
                End If
                ListView2.Items(ln測点数).SubItems(3).Text = s高さ1
                ListView3.Items(ln測点数).SubItems(19).Text = s高さ1
                If ln測点数 > 0 Then
                    ' This is the mean of the previous and current column 20 multiplied by the
                    ' past length, stored in columns 22 and 24. It follows the same rule as
                    ' columns 12 and 14 in the first pass.
                    s高さ = (CDbl(ListView3.Items(ln測点数 - 1).SubItems(20).Text) + CDbl(ListView3.Items(ln測点数).SubItems(20).Text)) / 2
                    If s高さ > "0" Then
                        If ComboM5.Text = "0" Then
                            Dim dd高さ As Single
                            dd高さ = s高さ
                            s高さ = Format(dd高さ, "0.0")
                        ElseIf ComboM5.Text = "1" Then
                            Dim dd高さ As Single
                            dd高さ = s高さ
                            s高さ = Format(dd高さ, "0.00")
                        ElseIf ComboM5.Text = "2" Then
                            Dim dd高さ As Single
                            dd高さ = s高さ
                            s高さ = Format(dd高さ, "0.000")
                        ElseIf ComboM5.Text = "3" Then
                            Dim dd高さ As Single
                            dd高さ = s高さ
                            s高さ = Format(dd高さ, "0.000")
                        End If
                    End If
                    ListView3.Items(ln測点数).SubItems(22).Text = s高さ
                    s基線上 = s高さ1 * s高さ
                    If s基線上 > "0" Then
                        If ComboM7.Text = "0" Then
                            Dim ds基線上 As Single
                            ds基線上 = s基線上
                            s基線上 = Format(ds基線上, "0")
                        ElseIf ComboM7.Text = "1" Then
                            Dim ds基線上 As Single
                            ds基線上 = s基線上
                            s基線上 = Format(ds基線上, "0.0")
                        ElseIf ComboM7.Text = "2" Then
                            Dim ds基線上 As Single
                            ds基線上 = s基線上
                            s基線上 = Format(ds基線上, "0.00")
                        ElseIf ComboM7.Text = "3" Then
                            Dim ds基線上 As Single
                            ds基線上 = s基線上
                            s基線上 = Format(ds基線上, "0.000")
                        End If
                    End If
                    ListView3.Items(ln測点数).SubItems(24).Text = s基線上
                    '基線下左
                    s高さ = (CDbl(ListView3.Items(ln測点数 - 1).SubItems(21).Text) + CDbl(ListView3.Items(ln測点数).SubItems(21).Text)) / 2
                    If s高さ > "0" Then
                        If ComboM5.Text = "0" Then
                            Dim dd高さ As Single
                            dd高さ = s高さ
                            s高さ = Format(dd高さ, "0.0")
                        ElseIf ComboM5.Text = "1" Then
                            Dim dd高さ As Single
                            dd高さ = s高さ
                            s高さ = Format(dd高さ, "0.00")
                        ElseIf ComboM5.Text = "2" Then
                            Dim dd高さ As Single
                            dd高さ = s高さ
                            s高さ = Format(dd高さ, "0.000")
                        ElseIf ComboM5.Text = "3" Then
                            Dim dd高さ As Single
                            dd高さ = s高さ
                            s高さ = Format(dd高さ, "0.000")
                        End If
                    End If
                    ListView3.Items(ln測点数).SubItems(23).Text = s高さ
                    s基線下 = s高さ1 * s高さ
                    If s基線下 > "0" Then
                        If ComboM7.Text = "0" Then
                            Dim ds基線下 As Single
                            ds基線下 = s基線下
                            s基線下 = Format(ds基線下, "0")
                        ElseIf ComboM7.Text = "1" Then
                            Dim ds基線下 As Single
                            ds基線下 = s基線下
                            s基線下 = Format(ds基線下, "0.0")
                        ElseIf ComboM7.Text = "2" Then
                            Dim ds基線下 As Single
                            ds基線下 = s基線下
                            s基線下 = Format(ds基線下, "0.00")
                        ElseIf ComboM7.Text = "3" Then
                            Dim ds基線下 As Single
                            ds基線下 = s基線下
                            s基線下 = Format(ds基線下, "0.000")
                        End If
                    End If
                    ListView3.Items(ln測点数).SubItems(25).Text = s基線下
                End If
                ' The past total is column 20 + column 21, parallel to the current total in column
                ' 16. It is stored in column 30, and zero stays "0".
                s距離過去 = CDbl(s高さ2) + CDbl(s高低差1)

                If s距離過去 = "0" Then
                    s距離過去 = "0"
                ElseIf ComboM5.Text = "0" Then
                    Dim dd高さ As Single
                    dd高さ = s距離過去
                    s距離過去 = Format(dd高さ, "0")
                ElseIf ComboM5.Text = "1" Then
                    Dim dd高さ As Single
                    dd高さ = s距離過去
                    s距離過去 = Format(dd高さ, "0.0")
                ElseIf ComboM5.Text = "2" Then
                    Dim dd高さ As Single
                    dd高さ = s距離過去
                    s距離過去 = Format(dd高さ, "0.00")
                ElseIf ComboM5.Text = "3" Then
                    Dim dd高さ As Single
                    dd高さ = s距離過去
                    s距離過去 = Format(dd高さ, "0.000")
                End If

                ListView2.Items(ln測点数).SubItems(12).Text = s距離過去
                ListView3.Items(ln測点数).SubItems(30).Text = s距離過去

                '高さ算出
                ListView2.Items(ln測点数).SubItems(4).Text = Math.Round((s高さ1 - s距離) * 1000, 3)
                ' Each difference is past minus current, scaled by 1000 and rounded to 3 places to
                ' drop floating-point noise. For example, ("17.52" − "17.5") × 1000 gives 20.
                ListView2.Items(ln測点数).SubItems(7).Text = Math.Round((s高さ2 - ls高低差1) * 1000, 3)
                ListView2.Items(ln測点数).SubItems(10).Text = Math.Round((s高低差1 - ls高低差2) * 1000, 3)
                ListView2.Items(ln測点数).SubItems(13).Text = Math.Round((s距離過去 - s高低差) * 1000, 3)
                ' The four differences for length, columns 10 and 11, and total land in ListView3
                ' columns 26 to 29. The build loop copies these to positions 38 to 41 of the new
                ' rows.
                ListView3.Items(ln測点数).SubItems(26).Text = Math.Round((s高さ1 - s距離) * 1000, 3)
                ListView3.Items(ln測点数).SubItems(27).Text = Math.Round((s高さ2 - ls高低差1) * 1000, 3)
                ListView3.Items(ln測点数).SubItems(28).Text = Math.Round((s高低差1 - ls高低差2) * 1000, 3)
                ListView3.Items(ln測点数).SubItems(29).Text = Math.Round((s距離過去 - s高低差) * 1000, 3)
            Next

            'データを取込む
            For ln測点数 = 0 To ln全行数 - 1
                ' This finds the largest column 11 value. Comparing a Double with text converts
                ' the text to a number, so the comparison is numeric. For example, 1.2, 3.5 and
                ' 2.0 yield 3.5.
                If ln測点数 = 0 Then
                    m基点X = ListView3.Items(ln測点数).SubItems(11).Text
                Else
                    If m基点X > ListView3.Items(ln測点数).SubItems(11).Text Then
                    Else
                        m基点X = ListView3.Items(ln測点数).SubItems(11).Text
                    End If
                End If
            Next
            fＨデータ.LVＨ基本.Items(8).SubItems(12).Text = m基点X

            ' The rounded ratios are read back from the ledger rather than recomputed, so both
            ' drawing layouts use exactly the stored values.
            Dim lm10, lm11 As Double
            lm10 = fＨデータ.LVＨ基本.Items(8).SubItems(8).Text
            lm11 = fＨデータ.LVＨ基本.Items(8).SubItems(9).Text

            ' The destination is emptied and rows are appended in source order, so row n of
            ' fＨデータ.ListView3 always corresponds to row n of ListView3. The ListView2 rebuild
            ' relies on this.
            fＨデータ.ListView3.Items.Clear()
            For ln測点数 = 0 To ln全行数 - 1
                If ln測点数 = 0 Then
                    X = ListView3.Items(ln測点数).SubItems(2).Text
                    Y = ListView3.Items(ln測点数).SubItems(3).Text
                    ' Row 0 reads row 1 for the next segment; the ln全行数 check guarantees that row
                    ' 1 exists. The first layout scales lengths by 7.875 × lm10 and heights by
                    ' 7.875 × lm11. For example, with both ratios at 2, a length of 20 becomes 315
                    ' and a height of 1.0 becomes 15.75.
                    ls測点間距離 = Math.Round((ListView3.Items(ln測点数 + 1).SubItems(9).Text) * 7.875 * lm10, 3)
                    ls高低差1 = Math.Round((ListView3.Items(ln測点数).SubItems(10).Text) * 7.875 * lm11, 3)
                    ls高低差2 = Math.Round((ListView3.Items(ln測点数).SubItems(11).Text) * 7.875 * lm11, 3)
                    ls次高低差1 = Math.Round((ListView3.Items(ln測点数 + 1).SubItems(10).Text) * 7.875 * lm11, 3)
                    ls次高低差2 = Math.Round((ListView3.Items(ln測点数 + 1).SubItems(11).Text) * 7.875 * lm11, 3)
                    s端部X1 = X
                    s左上X = Math.Round(s端部X1, 3)
                    ' The upper-left point lies column 10's scaled height below Y, and the
                    ' upper-right point lies column 11's scaled height above it, both at the same
                    ' X.
                    s左上Y = Math.Round(Y - ls高低差1, 3)
                    s右上X = Math.Round(s端部X1, 3)
                    s右上Y = Math.Round(Y + ls高低差2, 3)
                    ' The angle is the arctangent of the height change to the next row over the
                    ' scaled length, in degrees. For example, heights 15.75 and 31.5 over 315 give
                    ' atan(0.05) = 2.862.
                    s右上角度 = Math.Round(Math.Atan(-(ls高低差1 - ls次高低差1) / ls測点間距離) * 180 / Math.PI, 3)
                    s左上角度 = Math.Round(Math.Atan((ls高低差2 - ls次高低差2) / ls測点間距離) * 180 / Math.PI, 3)
                    ' The text in column 1 goes through an Integer, so it is written back in
                    ' integer form.
                    ln番号 = ListView3.Items(ln測点数).SubItems(1).Text
                    ListView3.Items(ln測点数).SubItems(1).Text = ln番号
                Else
                    s距離 = Math.Round((ListView3.Items(ln測点数).SubItems(9).Text) * 7.875 * lm10, 3)
                    ' A row without its own X is placed the scaled segment length past the
                    ' previous end. Y keeps the last row that had one.
                    If ListView3.Items(ln測点数).SubItems(2).Text = "" Then
                        s端部X1 = s端部X1 + s距離
                    Else
                        X = ListView3.Items(ln測点数).SubItems(2).Text
                        Y = ListView3.Items(ln測点数).SubItems(3).Text
                        s端部X1 = X
                    End If
                    ' The last row has no next row, so its angle variables keep the values
                    ' computed for the row before it.
                    If ln測点数 = ln全行数 - 1 Then
                        ls高低差1 = Math.Round((ListView3.Items(ln測点数).SubItems(10).Text) * 7.875 * lm11, 3)
                        ls高低差2 = Math.Round((ListView3.Items(ln測点数).SubItems(11).Text) * 7.875 * lm11, 3)
                        s左上X = Math.Round(s端部X1, 3)
                        s左上Y = Math.Round(Y - ls高低差1, 3)
                        s右上X = Math.Round(s端部X1, 3)
                        s右上Y = Math.Round(Y + ls高低差2, 3)
                    Else
                        ls測点間距離 = Math.Round((ListView3.Items(ln測点数 + 1).SubItems(9).Text) * 7.875 * lm10, 3)
                        ls高低差1 = Math.Round((ListView3.Items(ln測点数).SubItems(10).Text) * 7.875 * lm11, 3)
                        ls高低差2 = Math.Round((ListView3.Items(ln測点数).SubItems(11).Text) * 7.875 * lm11, 3)
                        ls次高低差1 = Math.Round((ListView3.Items(ln測点数 + 1).SubItems(10).Text) * 7.875 * lm11, 3)
                        ls次高低差2 = Math.Round((ListView3.Items(ln測点数 + 1).SubItems(11).Text) * 7.875 * lm11, 3)
                        s左上X = Math.Round(s端部X1, 3)
                        s左上Y = Math.Round(Y - ls高低差1, 3)
                        s右上X = Math.Round(s端部X1, 3)
                        s右上Y = Math.Round(Y + ls高低差2, 3)
                        s右上角度 = Math.Round(Math.Atan(-(ls高低差1 - ls次高低差1) / ls測点間距離) * 180 / Math.PI, 3)
                        s左上角度 = Math.Round(Math.Atan((ls高低差2 - ls次高低差2) / ls測点間距離) * 180 / Math.PI, 3)
                    End If
                    Dim la As Integer
                    Dim lb As Integer
                    ' la has already been rewritten for the previous row, so column 1 becomes a
                    ' running maximum down the list. For example, 1, 3, 2, 5 becomes 1, 3, 3, 5.
                    la = ListView3.Items(ln測点数 - 1).SubItems(1).Text
                    lb = ListView3.Items(ln測点数).SubItems(1).Text
                    If la <= lb Then
                        ln番号 = ListView3.Items(ln測点数).SubItems(1).Text
                    Else
                        ln番号 = ListView3.Items(ln測点数 - 1).SubItems(1).Text
                    End If
                    ListView3.Items(ln測点数).SubItems(1).Text = ln番号
                End If
                ' The fixed value depends on the text in ledger row 1, column 11. If none of the
                ' four texts matches, the variable keeps its earlier value, which is 0 for the
                ' first row.
                If fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A1" Then
                    展開図仮A3固定 = 585
                ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A2" Then
                    展開図仮A3固定 = 420
                ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A3" Then
                    展開図仮A3固定 = 298
                ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A4" Then
                    展開図仮A3固定 = 215
                End If

                If ln測点数 = 0 Then
                    ' The second layout divides the entered coordinates by 3.875 and measures Y
                    ' downward from the fixed value. It scales lengths and heights by 2 × lm10 and
                    ' 2 × lm11. When lm10 equals lm11, both layouts share one factor per layout,
                    ' so the angles match the first layout apart from rounding.
                    m基点X = ListView3.Items(ln測点数).SubItems(2).Text / 3.875
                    m基点Y = 展開図仮A3固定 - ListView3.Items(ln測点数).SubItems(3).Text / 3.875
                    ls測点間距離 = Math.Round((ListView3.Items(ln測点数 + 1).SubItems(9).Text * 2) * lm10, 3)
                    ls高低差1 = Math.Round((ListView3.Items(ln測点数).SubItems(10).Text * 2) * lm11, 3)
                    ls高低差2 = Math.Round((ListView3.Items(ln測点数).SubItems(11).Text * 2) * lm11, 3)
                    ls次高低差1 = Math.Round((ListView3.Items(ln測点数 + 1).SubItems(10).Text * 2) * lm11, 3)
                    ls次高低差2 = Math.Round((ListView3.Items(ln測点数 + 1).SubItems(11).Text * 2) * lm11, 3)
                    s端部X2 = Math.Round(m基点X, 3)
                    s左下X = Math.Round(s端部X2, 3)
                    ' The signs are the reverse of the upper layout. This is because Y is inverted
                    ' here, so column 10's height is added and column 11's is subtracted.
                    s左下Y = Math.Round(m基点Y + ls高低差1, 3)
                    s右下X = Math.Round(s端部X2, 3)
                    s右下Y = Math.Round(m基点Y - ls高低差2, 3)

                    s右下角度 = Math.Round(Math.Atan(-(ls高低差1 - ls次高低差1) / ls測点間距離) * 180 / Math.PI, 3)
                    s左下角度 = Math.Round(Math.Atan((ls高低差2 - ls次高低差2) / ls測点間距離) * 180 / Math.PI, 3)
                Else
                    s距離 = Math.Round((ListView3.Items(ln測点数).SubItems(9).Text * 2) * lm10, 3)
                    ' Chaining for rows without X works as in the first layout, but uses the 2 ×
                    ' lm10 length. m基点Y is kept from the last row that had coordinates.
                    If ListView3.Items(ln測点数).SubItems(2).Text = "" Then
                        s端部X2 = Math.Round(s端部X2 + s距離, 3)
                    Else
                        m基点X = ListView3.Items(ln測点数).SubItems(2).Text / 3.875
                        m基点Y = 展開図仮A3固定 - ListView3.Items(ln測点数).SubItems(3).Text / 3.875
                        s端部X2 = Math.Round(m基点X, 3)
                    End If
                    ' As in the first layout, the last row keeps the previous row's angles.
                    If ln測点数 = ln全行数 - 1 Then
                        ls高低差1 = Math.Round((ListView3.Items(ln測点数).SubItems(10).Text * 2) * lm11, 3)
                        ls高低差2 = Math.Round((ListView3.Items(ln測点数).SubItems(11).Text * 2) * lm11, 3)
                        s左下X = Math.Round(s端部X2, 3)
                        s左下Y = Math.Round(m基点Y + ls高低差1, 3)
                        s右下X = Math.Round(s端部X2, 3)
                        s右下Y = Math.Round(m基点Y - ls高低差2, 3)
                    Else
                        ls測点間距離 = Math.Round((ListView3.Items(ln測点数 + 1).SubItems(9).Text * 2) * lm10, 3)
                        ls高低差1 = Math.Round((ListView3.Items(ln測点数).SubItems(10).Text * 2) * lm11, 3)
                        ls高低差2 = Math.Round((ListView3.Items(ln測点数).SubItems(11).Text * 2) * lm11, 3)
                        ls次高低差1 = Math.Round((ListView3.Items(ln測点数 + 1).SubItems(10).Text * 2) * lm11, 3)
                        ls次高低差2 = Math.Round((ListView3.Items(ln測点数 + 1).SubItems(11).Text * 2) * lm11, 3)
                        s左下X = Math.Round(s端部X2, 3)
                        s左下Y = Math.Round(m基点Y + ls高低差1, 3)
                        s右下X = Math.Round(s端部X2, 3)
                        s右下Y = Math.Round(m基点Y - ls高低差2, 3)

                        s右下角度 = Math.Round(Math.Atan(-(ls高低差1 - ls次高低差1) / ls測点間距離) * 180 / Math.PI, 3)
                        s左下角度 = Math.Round(Math.Atan((ls高低差2 - ls次高低差2) / ls測点間距離) * 180 / Math.PI, 3)
                    End If
                End If

                Dim ln数量表行数 As Integer
                Dim ln測点 As Integer
                ' The station number in the row's first column is sorted into consecutive groups
                ' of TB数量表行数 rows, numbered 1 to 7. The later tests overwrite the earlier ones.
                ln数量表行数 = TB数量表行数.Text
                ln測点 = ListView3.Items(ln測点数).Text

                ' For example, with 10 rows per group, stations 1 to 10 give 1, 11 to 20 give 2,
                ' 23 gives 3, and 61 or more give 7. With 0 rows per group, any positive station
                ' gives 7.
                If ln測点 <= ln数量表行数 Then
                    ln測点名 = 1
                End If
                If ln測点 >= ln数量表行数 + 1 Then
                    ln測点名 = 2
                End If
                If ln測点 >= ln数量表行数 * 2 + 1 Then
                    ln測点名 = 3
                End If
                If ln測点 >= ln数量表行数 * 3 + 1 Then
                    ln測点名 = 4
                End If
                If ln測点 >= ln数量表行数 * 4 + 1 Then
                    ln測点名 = 5
                End If
                If ln測点 >= ln数量表行数 * 5 + 1 Then
                    ln測点名 = 6
                End If
                If ln測点 >= ln数量表行数 * 6 + 1 Then
                    ln測点名 = 7
                End If


                If ln測点数 = 0 Then
                    s距離1 = "0"
                    s距離2 = "0"
                Else
                    ' These are the means of the current totals (column 16) and the past totals
                    ' (column 30) of the previous and current rows. Row 0 has no previous row and
                    ' uses "0".
                    s距離1 = (CDbl(ListView3.Items(ln測点数 - 1).SubItems(16).Text) + CDbl(ListView3.Items(ln測点数).SubItems(16).Text)) / 2
                    s距離2 = (CDbl(ListView3.Items(ln測点数 - 1).SubItems(30).Text) + CDbl(ListView3.Items(ln測点数).SubItems(30).Text)) / 2
                End If
                If s距離1 = "0" Then
                    s距離1 = "0"
                ElseIf ComboM5.Text = "0" Then
                    Dim s距離11 As Single
                    s距離11 = s距離1
                    s距離1 = Format(s距離11, "0")
                ElseIf ComboM5.Text = "1" Then
                    Dim s距離11 As Single
                    s距離11 = s距離1
                    s距離1 = Format(s距離11, "0.0")
                ElseIf ComboM5.Text = "2" Then
                    Dim s距離11 As Single
                    s距離11 = s距離1
                    s距離1 = Format(s距離11, "0.00")
                ElseIf ComboM5.Text = "3" Then
                    Dim s距離11 As Single
                    s距離11 = s距離1
                    s距離1 = Format(s距離11, "0.000")
                End If
                If ln測点数 = 0 Then
                    s距離A2 = "0"
                Else
                    ' The current area is the segment length (column 9) × the mean total. For
                    ' example, 17.5 × 2.5 = 43.75 before ComboM7 formatting.
                    s距離A2 = ListView3.Items(ln測点数).SubItems(9).Text * s距離1
                End If
                If s距離A2 = "0" Then
                    s距離A2 = "0"
                ElseIf ComboM7.Text = "0" Then
                    Dim s距離A22 As Single
                    s距離A22 = s距離A2
                    s距離A2 = Format(s距離A22, "0")
                ElseIf ComboM7.Text = "1" Then
                    Dim s距離A22 As Single
                    s距離A22 = s距離A2
                    s距離A2 = Format(s距離A22, "0.0")
                ElseIf ComboM7.Text = "2" Then
                    Dim s距離A22 As Single
                    s距離A22 = s距離A2
                    s距離A2 = Format(s距離A22, "0.00")
                ElseIf ComboM7.Text = "3" Then
                    Dim s距離A22 As Single
                    s距離A22 = s距離A2
                    s距離A2 = Format(s距離A22, "0.000")
                End If
                If s距離2 = "0" Then
                    s距離2 = "0"
                ElseIf ComboM5.Text = "0" Then
                    Dim s距離22 As Single
                    s距離22 = s距離2
                    s距離2 = Format(s距離22, "0")
                ElseIf ComboM5.Text = "1" Then
                    Dim s距離22 As Single
                    s距離22 = s距離2
                    s距離2 = Format(s距離22, "0.0")
                ElseIf ComboM5.Text = "2" Then
                    Dim s距離22 As Single
                    s距離22 = s距離2
                    s距離2 = Format(s距離22, "0.00")
                ElseIf ComboM5.Text = "3" Then
                    Dim s距離22 As Single
                    s距離22 = s距離2
                    s距離2 = Format(s距離22, "0.000")
                End If
                If ln測点数 = 0 Then
                    s距離A3 = "0"
                Else
                    ' The past area is the past length (column 19) × the mean past total,
                    ' formatted the same way as s距離A2.
                    s距離A3 = ListView3.Items(ln測点数).SubItems(19).Text * s距離2
                End If
                If s距離A3 = "0" Then
                    s距離A3 = "0"
                ElseIf ComboM7.Text = "0" Then
                    Dim s距離A32 As Single
                    s距離A32 = s距離A3
                    s距離A3 = Format(s距離A32, "0")
                ElseIf ComboM7.Text = "1" Then
                    Dim s距離A32 As Single
                    s距離A32 = s距離A3
                    s距離A3 = Format(s距離A32, "0.0")
                ElseIf ComboM7.Text = "2" Then
                    Dim s距離A32 As Single
                    s距離A32 = s距離A3
                    s距離A3 = Format(s距離A32, "0.00")
                ElseIf ComboM7.Text = "3" Then
                    Dim s距離A32 As Single
                    s距離A32 = s距離A3
                    s距離A3 = Format(s距離A32, "0.000")
                End If

                ' Each new row's subitem order is a fixed layout that later code reads by index.
                ' Positions 1 to 12 hold source columns 4 to 15, and positions 13 to 19 hold past
                ' columns 19 to 25.
                lst0 = fＨデータ.ListView3.Items.Add(ListView3.Items(ln測点数).Text)
                lst0.SubItems.Add(ListView3.Items(ln測点数).SubItems(4).Text)
                lst0.SubItems.Add(ListView3.Items(ln測点数).SubItems(5).Text)
                lst0.SubItems.Add(ListView3.Items(ln測点数).SubItems(6).Text)
                lst0.SubItems.Add(ListView3.Items(ln測点数).SubItems(7).Text)
                lst0.SubItems.Add(ListView3.Items(ln測点数).SubItems(8).Text)
                lst0.SubItems.Add(ListView3.Items(ln測点数).SubItems(9).Text)
                lst0.SubItems.Add(ListView3.Items(ln測点数).SubItems(10).Text)
                lst0.SubItems.Add(ListView3.Items(ln測点数).SubItems(11).Text)
                lst0.SubItems.Add(ListView3.Items(ln測点数).SubItems(12).Text)
                lst0.SubItems.Add(ListView3.Items(ln測点数).SubItems(13).Text)
                lst0.SubItems.Add(ListView3.Items(ln測点数).SubItems(14).Text)
                lst0.SubItems.Add(ListView3.Items(ln測点数).SubItems(15).Text)

                '過去データ
                lst0.SubItems.Add(ListView3.Items(ln測点数).SubItems(19).Text)
                lst0.SubItems.Add(ListView3.Items(ln測点数).SubItems(20).Text)
                lst0.SubItems.Add(ListView3.Items(ln測点数).SubItems(21).Text)
                lst0.SubItems.Add(ListView3.Items(ln測点数).SubItems(22).Text)
                lst0.SubItems.Add(ListView3.Items(ln測点数).SubItems(23).Text)
                lst0.SubItems.Add(ListView3.Items(ln測点数).SubItems(24).Text)
                lst0.SubItems.Add(ListView3.Items(ln測点数).SubItems(25).Text)

                ' Positions 20 to 27 hold the upper angles, the upper corner points, the running
                ' end X and the group number.
                lst0.SubItems.Add(s右上角度)
                lst0.SubItems.Add(s左上角度)
                lst0.SubItems.Add(s左上X)
                lst0.SubItems.Add(s左上Y)
                lst0.SubItems.Add(s右上X)
                lst0.SubItems.Add(s右上Y)
                lst0.SubItems.Add(s端部X1)
                lst0.SubItems.Add(ln測点名)

                ' Positions 28 and 29 keep the entered coordinates unchanged, including empty text
                ' for chained rows.
                lst0.SubItems.Add(ListView3.Items(ln測点数).SubItems(2).Text)
                lst0.SubItems.Add(ListView3.Items(ln測点数).SubItems(3).Text)

                ' Positions 30 to 36 hold the lower angles, the lower corner points and the lower
                ' running end X.
                lst0.SubItems.Add(s右下角度)
                lst0.SubItems.Add(s左下角度)
                lst0.SubItems.Add(s左下X)
                lst0.SubItems.Add(s左下Y)
                lst0.SubItems.Add(s右下X)
                lst0.SubItems.Add(s右下Y)
                lst0.SubItems.Add(s端部X2)


                ' Positions 37 to 43 hold the running-maximum number, the four differences and the
                ' two totals. Positions 44 to 47 hold the mean totals and the two areas.
                lst0.SubItems.Add(ln番号)
                lst0.SubItems.Add(ListView3.Items(ln測点数).SubItems(26).Text)
                lst0.SubItems.Add(ListView3.Items(ln測点数).SubItems(27).Text)
                lst0.SubItems.Add(ListView3.Items(ln測点数).SubItems(28).Text)
                lst0.SubItems.Add(ListView3.Items(ln測点数).SubItems(29).Text)

                lst0.SubItems.Add(ListView3.Items(ln測点数).SubItems(16).Text)
                lst0.SubItems.Add(ListView3.Items(ln測点数).SubItems(30).Text)
                lst0.SubItems.Add(s距離1)
                lst0.SubItems.Add(s距離2)
                lst0.SubItems.Add(s距離A2)
                lst0.SubItems.Add(s距離A3)

                '照査のための項目
                lst0.SubItems.Add(ListView3.Items(ln測点数).SubItems(17).Text)
                lst0.SubItems.Add(ListView3.Items(ln測点数).SubItems(18).Text)

                ' Positions 50 to 54 are filled with "0" for each row.
                lst0.SubItems.Add("0")
                lst0.SubItems.Add("0")
                lst0.SubItems.Add("0")
                lst0.SubItems.Add("0")
                lst0.SubItems.Add("0")
            Next '取り込みデータallのループ

            'ListView2
            ListView2.Items.Clear()
            ' ListView2 is rebuilt from the new rows. Its columns are ordered so that indexes 2,
            ' 3, 4, 7, 10, 11, 12 and 13 hold the same values the first two passes wrote there
            ' directly.
            For ln測点数 = 0 To ln全行数 - 1
                lst1 = ListView2.Items.Add(fＨデータ.ListView3.Items(ln測点数).Text)
                ' The label joins source columns 4, 6, 7 and 8. For example, a count of 4, "+" and
                ' an offset of 2.5 end the label with "4+2.5".
                lst1.SubItems.Add(fＨデータ.ListView3.Items(ln測点数).SubItems(1).Text & fＨデータ.ListView3.Items(ln測点数).SubItems(3).Text & fＨデータ.ListView3.Items(ln測点数).SubItems(4).Text & fＨデータ.ListView3.Items(ln測点数).SubItems(5).Text)
                lst1.SubItems.Add(fＨデータ.ListView3.Items(ln測点数).SubItems(6).Text)
                lst1.SubItems.Add(fＨデータ.ListView3.Items(ln測点数).SubItems(13).Text)
                lst1.SubItems.Add(fＨデータ.ListView3.Items(ln測点数).SubItems(38).Text)
                lst1.SubItems.Add(fＨデータ.ListView3.Items(ln測点数).SubItems(7).Text)
                lst1.SubItems.Add(fＨデータ.ListView3.Items(ln測点数).SubItems(14).Text)
                lst1.SubItems.Add(fＨデータ.ListView3.Items(ln測点数).SubItems(39).Text)
                lst1.SubItems.Add(fＨデータ.ListView3.Items(ln測点数).SubItems(8).Text)
                lst1.SubItems.Add(fＨデータ.ListView3.Items(ln測点数).SubItems(15).Text)
                lst1.SubItems.Add(fＨデータ.ListView3.Items(ln測点数).SubItems(40).Text)
                lst1.SubItems.Add(fＨデータ.ListView3.Items(ln測点数).SubItems(42).Text)
                lst1.SubItems.Add(fＨデータ.ListView3.Items(ln測点数).SubItems(43).Text)
                lst1.SubItems.Add(fＨデータ.ListView3.Items(ln測点数).SubItems(41).Text)
            Next '取り込みデータallのループ

            ' Position 26 holds the upper layout's running end X. The largest value across all
            ' rows, compared as Single, is stored in ledger row 8, column 14.
            For ln測点数 = 0 To ln全行数 - 1
                If ln測点数 = 0 Then
                    m基点X = CSng(fＨデータ.ListView3.Items(ln測点数).SubItems(26).Text)
                Else
                    If m基点X > CSng(fＨデータ.ListView3.Items(ln測点数).SubItems(26).Text) Then
                    Else
                        m基点X = CSng(fＨデータ.ListView3.Items(ln測点数).SubItems(26).Text)
                    End If
                End If
            Next
            fＨデータ.LVＨ基本.Items(8).SubItems(14).Text = m基点X
        End If

        ' This resets the cursor after a completed run. The early exits on missing coordinates
        ' return before reaching this line.
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

End Class
