' Builds an area calculation report (面積計算書) in a new Excel workbook through COM interop, taking
' station rows from fＨデータ.ListView3, settings from fＨデータ.LVＨ基本 and deduction rows from
' fＨデータ.LVM控除. The single method 平積数量表 draws 38-row page blocks on the first worksheet. First
' comes a design-value block, then a measured-value block to its right unless a setting skips it,
' then a deduction table placed after whichever blocks were drawn. Two layouts exist: separate
' left and right lanes, or one overall width with a remarks column. Registry values under the
' current user decide whether the page count follows the data or is fixed at one page of at most
' five stations. Subtotals, running totals, averages and areas are written as live Excel formulas,
' so the sheet recalculates when a cell is edited.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the whole report in one pass and leaves Excel open and visible for the user, with no
    ''' save or close in this method. Control flows top to bottom through the layout chosen by LVＨ基本
    ''' row 7, column 6 ("1" = left/right lanes, "2" = single width). GoTo label1 jumps past the
    ''' measured-value block when LVＨ基本 row 5, column 8 is "2". GoTo label2 skips the second
    ''' deduction page when there are 33 or fewer deduction rows. A layout value other than "1" or
    ''' "2" draws no area block at all and goes straight to the deduction section.
    ''' </summary>
    Private Sub 平積数量表()

        'Excelオブジェクトの生成

        Dim sokuten As String
        Dim sokuten2 As String
        Dim NO As String
        Dim 延長 As String
        Dim 全幅員 As String
        Dim 左幅員 As String
        Dim 右幅員 As String
        Dim 実測延長 As String
        Dim 実測左幅員 As String
        Dim 実測右幅員 As String
        Dim w As Integer
        Dim x As Integer
        Dim y As Integer
        Dim z As String
        Dim Myreg As Microsoft.Win32.RegistryKey
        Dim 仮PassNO As String
        Dim 本PassNO As String
        Dim stopday As Date
        Dim 日付差 As Long
        Dim ページ As Integer
        Dim i As Integer
        Dim j As Integer
        Dim a As Integer
        Dim 点数 As Integer
        Dim 控除点数 As Integer
        Dim 小数点 As Integer
        Dim 実測左幅員小数点 As Integer
        Dim 実測右幅員小数点 As Integer
        ' Creating the Application object starts a separate Excel instance that belongs to this
        ' method. Every range, cell and formula below is written through that instance.
        Dim Xl As New Microsoft.Office.Interop.Excel.Application
        点数 = fＨデータ.ListView3.Items.Count
        控除点数 = fＨデータ.LVM控除.Items.Count
        ' Set before Workbooks.Add, because the setting only affects workbooks created after it,
        ' so the new book is made with three worksheets.
        Xl.SheetsInNewWorkbook = 3
        Dim book As Microsoft.Office.Interop.Excel.Workbook = Xl.Workbooks.Add
        Dim sheet1 As Microsoft.Office.Interop.Excel.Worksheet = book.Worksheets(1)
        Dim sheet2 As Microsoft.Office.Interop.Excel.Worksheet = book.Worksheets(2)
        Dim sheet3 As Microsoft.Office.Interop.Excel.Worksheet = book.Worksheets(3)

        Dim Usd As Microsoft.Office.Interop.Excel.PageSetup

        ' Page margins for printing, set only on the first sheet. Excel takes these values in
        ' points, so 56 is about 2 cm and 70 about 2.5 cm.
        Usd = sheet1.PageSetup
        '      ページ設定
        Usd.LeftMargin = 56    '左マージン
        Usd.RightMargin = 56   '右マージン
        Usd.TopMargin = 70     '上マージン
        Usd.BottomMargin = 70  '下マージン
        Usd.HeaderMargin = 36  'ヘッダーマージン
        Usd.FooterMargin = 36  'フッターマージン
        ' Drops the local reference once the margins are set.
        Usd = Nothing
        ' Makes the Excel window visible before filling starts, so the user watches the sheet
        ' being built.
        sheet1.Application.Visible = True
        ' Reads the stop date and two pass numbers from HKEY_CURRENT_USER, re-opening from the
        ' root for each value. These values drive the page count and row caps below.
        Myreg = Microsoft.Win32.Registry.CurrentUser
        Myreg = Myreg.OpenSubKey("Software\obrator\ten2")
        stopday = Myreg.GetValue("EndDay")   'ソフト停止日
        Myreg = Microsoft.Win32.Registry.CurrentUser
        Myreg = Myreg.OpenSubKey("Software\OBTARIX Office\tenkaizu2")
        仮PassNO = Myreg.GetValue("仮PassNO")
        Myreg = Microsoft.Win32.Registry.CurrentUser
        Myreg = Myreg.OpenSubKey("Software\OBTARIX Office\tenkaizu2")
        本PassNO = Myreg.GetValue("本PassNO")
        Myreg.Close()

        日付差 = DateDiff("d", DateString, stopday)
        実測左幅員小数点 = fＨデータ.LVＨ基本.Items(5).SubItems(14).Text
        小数点 = fＨデータ.LVＨ基本.Items(5).SubItems(15).Text
        実測右幅員小数点 = fＨデータ.LVＨ基本.Items(5).SubItems(16).Text


        ' In VB, And binds tighter than Or, so the test reads: no 本PassNO, or (days left <= 0 and
        ' 本PassNO above 48000000). When it is true the report is one page. Otherwise, while days
        ' remain, the page count is computed. If neither branch runs, ページ stays 0 and no page loop
        ' executes.
        If 本PassNO Is Nothing Or 日付差 <= 0 And 本PassNO > 48000000 Then
            ページ = 1
        ElseIf 日付差 >= 1 Then
            ページ = System.Math.Ceiling((fＨデータ.LVＨ基本.Items(8).SubItems(1).Text) / 30)


        End If
        ' Layout "1": separate left-lane and right-lane columns with their own widths, averages
        ' and areas.
        If fＨデータ.LVＨ基本.Items(7).SubItems(6).Text = "1" Then
            sheet1.Select()
            sheet1.Name = "面積計算書"
            '            リスト（面積計算書）B列C列D列Width

            For j = 1 To ページ

                ' Every page block is 38 rows tall, so page j starts at row 1 + 38*(j-1): page 1
                ' at row 1, page 2 at row 39.
                sheet1.Range("A" & (1 + 38 * (j - 1))).Select()
                ' Title in column D with the page number, on the second row of the block.
                sheet1.Cells((2 + 38 * (j - 1)), 4) = "　　　面　積　計　算　書　（" & j & "）"

                sheet1.Range("C" & (2 + 38 * (j - 1)) & ":" & "F" & (2 + 38 * (j - 1))).Font.Size = 14


                ' Row 3 of the block carries the lane captions and row 4 the column headings. Rows
                ' 36, 37 and 38 are labelled page subtotal, running total, and running total of
                ' both lanes combined.
                sheet1.Cells((3 + 38 * (j - 1)), 5) = "左 側 車 線"
                sheet1.Cells((3 + 38 * (j - 1)), 8) = "右 側 車 線"
                sheet1.Cells((4 + 38 * (j - 1)), 2) = "　　 測　　  点"
                sheet1.Cells((4 + 38 * (j - 1)), 3) = "　単距離"
                sheet1.Cells((4 + 38 * (j - 1)), 4) = "　幅　員"
                sheet1.Cells((4 + 38 * (j - 1)), 5) = "平均幅員"
                sheet1.Cells((4 + 38 * (j - 1)), 6) = " 　  面　　積"
                sheet1.Cells((4 + 38 * (j - 1)), 7) = " 幅　員"
                sheet1.Cells((4 + 38 * (j - 1)), 8) = "平均幅員"
                sheet1.Cells((4 + 38 * (j - 1)), 9) = "  　 面　　積"
                sheet1.Cells((36 + 38 * (j - 1)), 2) = " 小　　計"
                sheet1.Cells((37 + 38 * (j - 1)), 2) = " 累　　計"
                sheet1.Cells((38 + 38 * (j - 1)), 2) = "       累　　計　（左右計）"

                sheet1.Cells((38 + 38 * (j - 1)), 7) = " （ｍ2）"

                sheet1.Range("B" & (2 + 38 * (j - 1)) & ":" & "I" & (3 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeLeft).LineStyle = True  '罫線の描画

                sheet1.Range("B" & (2 + 38 * (j - 1)) & ":" & "I" & (3 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight).LineStyle = True  '罫線の描画
                sheet1.Range("B" & (2 + 38 * (j - 1)) & ":" & "I" & (3 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeTop).LineStyle = True  '罫線の描画
                sheet1.Range("D" & (3 + 38 * (j - 1)) & ":" & "F" & (3 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeLeft).LineStyle = True  '罫線の描画
                sheet1.Range("D" & (3 + 38 * (j - 1)) & ":" & "F" & (3 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight).LineStyle = True  '罫線の描画
                sheet1.Range("D" & (3 + 38 * (j - 1)) & ":" & "F" & (3 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeTop).LineStyle = True  '罫線の描画
                sheet1.Range("G" & (3 + 38 * (j - 1)) & ":" & "I" & (3 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight).LineStyle = True  '罫線の描画
                sheet1.Range("G" & (3 + 38 * (j - 1)) & ":" & "I" & (3 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeTop).LineStyle = True  '罫線の描画

                ' Full grid for the heading row, the 31 data rows and the two total rows, rows 4
                ' to 37 of the block.
                sheet1.Range("B" & (4 + 38 * (j - 1)) & ":" & "I" & (37 + 38 * (j - 1))).Borders.LineStyle = True  '罫線の描画

                ' Row 38 gets only outer edges: its label spans B:C and its combined total sits in
                ' F, so no inner grid lines are drawn there.
                sheet1.Range("B" & (38 + 38 * (j - 1)) & ":" & "C" & (38 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeLeft).LineStyle = True  '罫線の描画
                sheet1.Range("B" & (38 + 38 * (j - 1)) & ":" & "C" & (38 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight).LineStyle = True  '罫線の描画
                sheet1.Range("B" & (38 + 38 * (j - 1)) & ":" & "E" & (38 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeBottom).LineStyle = True  '罫線の描画
                sheet1.Range("F" & (38 + 38 * (j - 1)) & ":" & "I" & (38 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight).LineStyle = True  '罫線の描画
                sheet1.Range("F" & (38 + 38 * (j - 1)) & ":" & "I" & (38 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeBottom).LineStyle = True  '罫線の描画

                ' Row heights per block: 10 points for the spacer row, 30 for the title and 20 for
                ' rows 3 to 38. The A-column range only names the rows; RowHeight applies to the
                ' whole row.
                sheet1.Range("A" & (1 + 38 * (j - 1)) & ":" & "A" & (1 + 38 * (j - 1))).RowHeight = 10   '行の高さの設定

                sheet1.Range("A" & (2 + 38 * (j - 1)) & ":" & "A" & (2 + 38 * (j - 1))).RowHeight = 30   '行の高さの設定

                sheet1.Range("A" & (3 + 38 * (j - 1)) & ":" & "A" & (38 + 38 * (j - 1))).RowHeight = 20   '行の高さの設定

                ' Column widths apply to entire columns, so each pass of the page loop sets the
                ' same widths again. Column J is almost zero wide, which ends the printed block.
                sheet1.Range("A1:A1").ColumnWidth = 1 '幅の設定
                sheet1.Range("B1:B1").ColumnWidth = 15 '幅の設定
                sheet1.Range("C1:E1").ColumnWidth = 8 '幅の設定
                sheet1.Range("F1:F1").ColumnWidth = 12 '幅の設定
                sheet1.Range("G1:H1").ColumnWidth = 8 '幅の設定
                sheet1.Range("I1:I1").ColumnWidth = 12 '幅の設定
                sheet1.Range("J1:J1").ColumnWidth = 0.2 '幅の設定

                ' Index of the first ListView3 item shown on page j. It is 30*(j-1), so each page
                ' after the first starts on the item that ended the previous page.
                a = 30 * (j - 1)
                ' Exclusive upper bound for the item loop. In the restricted case it is at most 5,
                ' and since a is 0 on the one page this shows at most five stations. Otherwise it
                ' is capped at a + 31, so a page shows items a to a+30 (31 rows), or stops at the
                ' end of the list.
                If 本PassNO Is Nothing Or 日付差 <= 0 And 本PassNO > 48000000 Then
                    If 5 > fＨデータ.ListView3.Items.Count Then
                        点数 = fＨデータ.ListView3.Items.Count
                    Else
                        点数 = 5
                    End If
                ElseIf 日付差 >= 1 Then
                    If fＨデータ.ListView3.Items.Count <= a + 31 Then
                        点数 = fＨデータ.ListView3.Items.Count
                    Else
                        点数 = a + 31
                    End If

                End If

                ' One worksheet row per station item; the page's last item is shared with the next
                ' page's first row.
                For i = a To 点数 - 1

                    sokuten = fＨデータ.ListView3.Items(i).SubItems(1).Text & "　" & fＨデータ.ListView3.Items(i).SubItems(3).Text
                    sokuten2 = fＨデータ.ListView3.Items(i).SubItems(4).Text & "　" & fＨデータ.ListView3.Items(i).SubItems(5).Text
                    If fＨデータ.ListView3.Items(i).SubItems(5).Text = "0" Then
                        NO = sokuten

                    Else
                        NO = sokuten & sokuten2
                    End If

                    延長 = fＨデータ.ListView3.Items(i).SubItems(6).Text
                    左幅員 = fＨデータ.ListView3.Items(i).SubItems(7).Text
                    右幅員 = fＨデータ.ListView3.Items(i).SubItems(8).Text

                    ' Row for item i is i + 5 + 8*(j-1), which equals 38*(j-1) + 5 + (i - a). On
                    ' page 2, item 30 lands on row 30 + 5 + 8 = 43, the first data row of that
                    ' block, and item 60 on row 73, the last.
                    sheet1.Cells((i + 5 + (8 * (j - 1))), 2) = NO

                    ' The first row of each page gets no segment distance, average or area, only
                    ' the station and widths. That row's widths feed the next row's averages, and
                    ' because the repeated station leaves no distance the page sums never count a
                    ' segment twice.
                    If i <> a Then
                        sheet1.Cells((i + 5 + (8 * (j - 1))), 3) = 延長
                    End If

                    ' Distance cells use the 小数点 setting: 0 gives "0", 1 gives "0.0", 2 gives
                    ' "0.00", and any other value gives "0.000".
                    If 小数点 = 0 Then
                        sheet1.Range("C" & (5 + i + (8 * (j - 1)))).NumberFormat = "0"
                    ElseIf 小数点 = 1 Then
                        sheet1.Range("C" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.0"
                    ElseIf 小数点 = 2 Then
                        sheet1.Range("C" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.00"
                    Else
                        sheet1.Range("C" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.000"
                    End If

                    ' Left-lane width goes to column D, formatted by the 実測左幅員小数点 setting with the
                    ' same 0/1/2/other mapping.
                    sheet1.Cells((i + 5 + (8 * (j - 1))), 4) = 左幅員

                    If 実測左幅員小数点 = 0 Then
                        sheet1.Range("D" & (5 + i + (8 * (j - 1)))).NumberFormat = "0"
                    ElseIf 実測左幅員小数点 = 1 Then
                        sheet1.Range("D" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.0"
                    ElseIf 実測左幅員小数点 = 2 Then
                        sheet1.Range("D" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.00"
                    Else
                        sheet1.Range("D" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.000"
                    End If

                    ' Average-width and area formulas start from the second row of the page, since
                    ' they need the width on the row above.
                    If i <> a Then


                        ' w is the ROUND digit count for the average width: one more than the
                        ' width setting, capped at 3 (0 gives 1, 1 gives 2, 2 or more gives 3).
                        ' The E format matches that digit count.
                        If 実測左幅員小数点 = 0 Then

                            sheet1.Range("E" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.0"
                            w = 1
                        ElseIf 実測左幅員小数点 = 1 Then

                            sheet1.Range("E" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.00"
                            w = 2
                        ElseIf 実測左幅員小数点 = 2 Then

                            sheet1.Range("E" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.000"
                            w = 3
                        Else

                            sheet1.Range("E" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.000"
                            w = 3


                        End If
                        ' E is blank when the station cell B is blank; otherwise it is the mean of
                        ' this row's and the previous row's left widths, rounded to w digits. For
                        ' example, on row 6, D5 = 3.50 and D6 = 3.70 with w = 3 give E6 =
                        ' ROUND((D5+D6)/2,3) = 3.600.
                        sheet1.Range("E" & (5 + i + (8 * (j - 1)))).Formula = "=IF(B" & 5 + i + (8 * (j - 1)) & "=""""," & """" & "" & """" & ",ROUND((D" & (4 + i + (8 * (j - 1))) & "+" & "D" & (5 + i + (8 * (j - 1))) & ")/2," & w & "))"

                        ' Left-lane area is distance times average width, rounded to the 実測左幅員小数点
                        ' digits. Continuing the example, C6 = 20 and E6 = 3.600 with 2 digits
                        ' give F6 = 72.00.
                        sheet1.Range("F" & (5 + i + (8 * (j - 1)))).Formula = "=IF(B" & 5 + i + (8 * (j - 1)) & "=""""," & """" & "" & """" & ",ROUND(C" & 5 + i + (8 * (j - 1)) & "*" & "E" & 5 + i + (8 * (j - 1)) & "," & 実測左幅員小数点 & "))"

                        If 実測左幅員小数点 = 0 Then
                            sheet1.Range("F" & (5 + i + (8 * (j - 1)))).NumberFormat = "0"
                        ElseIf 実測左幅員小数点 = 1 Then
                            sheet1.Range("F" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.0"
                        ElseIf 実測左幅員小数点 = 2 Then
                            sheet1.Range("F" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.00"
                        Else
                            sheet1.Range("F" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.000"
                        End If
                    End If

                    ' Right-lane width goes to column G, formatted by the 実測右幅員小数点 setting.
                    sheet1.Cells((i + 5 + (8 * (j - 1))), 7) = 右幅員

                    If 実測右幅員小数点 = 0 Then
                        sheet1.Range("G" & (5 + i + (8 * (j - 1)))).NumberFormat = "0"
                    ElseIf 実測右幅員小数点 = 1 Then
                        sheet1.Range("G" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.0"
                    ElseIf 実測右幅員小数点 = 2 Then
                        sheet1.Range("G" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.00"
                    Else
                        sheet1.Range("G" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.000"
                    End If

                    If i <> a Then
                        ' Right-lane average in H: blank when B is blank, otherwise the mean of
                        ' the G values on this row and the row above, rounded to w digits.
                        sheet1.Range("H" & (5 + i + (8 * (j - 1)))).Formula = "=IF(B" & 5 + i + (8 * (j - 1)) & "=""""," & """" & "" & """" & ",ROUND((G" & (4 + i + (8 * (j - 1))) & "+" & "G" & (5 + i + (8 * (j - 1))) & ")/2," & w & "))"
                        ' Sets the H number format from the right-lane width setting and assigns w
                        ' from that same setting.
                        If 実測右幅員小数点 = 0 Then
                            sheet1.Range("H" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.0"
                            w = 1
                        ElseIf 実測右幅員小数点 = 1 Then
                            sheet1.Range("H" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.00"
                            w = 2
                        ElseIf 実測右幅員小数点 = 2 Then
                            sheet1.Range("H" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.000"
                            w = 3
                        Else
                            sheet1.Range("H" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.000"
                            w = 3
                        End If

                        sheet1.Range("I" & (5 + i + (8 * (j - 1)))).Formula = "=IF(B" & 5 + i + (8 * (j - 1)) & "=""""," & """" & "" & """" & ",ROUND(C" & 5 + i + (8 * (j - 1)) & "*" & "H" & 5 + i + (8 * (j - 1)) & "," & 実測左幅員小数点 & "))"

                        If 実測左幅員小数点 = 0 Then
                            sheet1.Range("I" & (5 + i + (8 * (j - 1)))).NumberFormat = "0"
                        ElseIf 実測左幅員小数点 = 1 Then
                            sheet1.Range("I" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.0"
                        ElseIf 実測左幅員小数点 = 2 Then
                            sheet1.Range("I" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.00"
                        Else
                            sheet1.Range("I" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.000"
                        End If


                    End If

                Next
                ' Page subtotals on row 36 of the block, summing the 31 data rows 5 to 35 for
                ' distance, left area and right area.
                sheet1.Range("C" & (36 + (38 * (j - 1)))).Formula = "=Sum(C" & (5 + (38 * (j - 1))) & ":" & "C" & (35 + (38 * (j - 1))) & ")"

                sheet1.Range("F" & (36 + (38 * (j - 1)))).Formula = "=Sum(F" & (5 + (38 * (j - 1))) & ":" & "F" & (35 + (38 * (j - 1))) & ")"
                sheet1.Range("I" & (36 + (38 * (j - 1)))).Formula = "=Sum(I" & (5 + (38 * (j - 1))) & ":" & "I" & (35 + (38 * (j - 1))) & ")"

                ' Running totals on row 37. The first page's running total equals its subtotal.
                ' Each later page adds its own rows to row 37 of the page before, so the running
                ' total carries across all pages.
                If j = 1 Then
                    sheet1.Range("C" & (37 + (38 * (j - 1)))).Formula = "=Sum(C" & (5 + (38 * (j - 1))) & ":" & "C" & (35 + (38 * (j - 1))) & ")"

                    sheet1.Range("F" & (37 + (38 * (j - 1)))).Formula = "=Sum(F" & (5 + (38 * (j - 1))) & ":" & "F" & (35 + (38 * (j - 1))) & ")"
                    sheet1.Range("I" & (37 + (38 * (j - 1)))).Formula = "=Sum(I" & (5 + (38 * (j - 1))) & ":" & "I" & (35 + (38 * (j - 1))) & ")"


                Else
                    ' For page 2, C74 becomes SUM(C43:C73)+C37, and page 3 then refers to C74 in
                    ' turn.
                    sheet1.Range("C" & (37 + (38 * (j - 1)))).Formula = "=Sum(C" & (5 + (38 * (j - 1))) & ":" & "C" & (35 + (38 * (j - 1))) & ")+C" & (37 + (38 * (j - 2)))
                    sheet1.Range("F" & (37 + (38 * (j - 1)))).Formula = "=Sum(F" & (5 + (38 * (j - 1))) & ":" & "F" & (35 + (38 * (j - 1))) & ")+F" &
                            (37 + (38 * (j - 2)))
                    sheet1.Range("I" & (37 + (38 * (j - 1)))).Formula = "=Sum(I" & (5 + (38 * (j - 1))) & ":" & "I" & (35 + (38 * (j - 1))) & ")+I" &
                                   (37 + (38 * (j - 2))) & ""


                End If
                ' Combined running area of both lanes on row 38: the left running total plus the
                ' right running total of the same page.
                sheet1.Range("F" & (38 + (38 * (j - 1)))).Formula = "=F" & (37 + (38 * (j - 1))) & "+I" & (37 + (38 * (j - 1))) & ""

                If 小数点 = 0 Then
                    sheet1.Range("F" & (36 + (38 * (j - 1))) & ":" & "F" & (38 + (38 * (j - 1)))).NumberFormat = "0"
                    sheet1.Range("I" & (36 + (38 * (j - 1))) & ":" & "I" & (37 + (38 * (j - 1)))).NumberFormat = "0"

                ElseIf 小数点 = 1 Then
                    sheet1.Range("F" & (36 + (38 * (j - 1))) & ":" & "F" & (38 + (38 * (j - 1)))).NumberFormat = "0.0"
                    sheet1.Range("I" & (36 + (38 * (j - 1))) & ":" & "I" & (37 + (38 * (j - 1)))).NumberFormat = "0.0"
                ElseIf 小数点 = 2 Then
                    sheet1.Range("F" & (36 + (38 * (j - 1))) & ":" & "F" & (38 + (38 * (j - 1)))).NumberFormat = "0.00"
                    sheet1.Range("I" & (36 + (38 * (j - 1))) & ":" & "I" & (37 + (38 * (j - 1)))).NumberFormat = "0.00"
                Else
                    sheet1.Range("F" & (36 + (38 * (j - 1))) & ":" & "F" & (38 + (38 * (j - 1)))).NumberFormat = "0.000"
                    sheet1.Range("I" & (36 + (38 * (j - 1))) & ":" & "I" & (37 + (38 * (j - 1)))).NumberFormat = "0.000"
                End If


            Next

            ' A value of "2" in LVＨ基本 row 5, column 8 skips the measured-value block and jumps to
            ' the deduction section, which then moves left into the freed columns.
            If fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2" Then
                GoTo label1

            End If



            ' Measured-value block for layout "1", drawn in columns K to T on the same 38-row
            ' pages. It uses the same station labels with measured distance and widths from item
            ' columns 13, 14 and 15.
            For j = 1 To ページ
                sheet1.Range("K" & (1 + 38 * (j - 1))).Select()
                sheet1.Cells((2 + 38 * (j - 1)), 14) = "　面　積　計　算　書【実測値】" & "（" & j & "）"

                sheet1.Range("M" & (2 + 38 * (j - 1)) & ":" & "O" & (2 + 38 * (j - 1))).Font.Size = 14

                sheet1.Cells((3 + 38 * (j - 1)), 15) = "左 側 車 線"
                sheet1.Cells((3 + 38 * (j - 1)), 18) = "右 側 車 線"
                sheet1.Cells((4 + 38 * (j - 1)), 12) = "　　 測　　  点"
                sheet1.Cells((4 + 38 * (j - 1)), 13) = "　単距離"
                sheet1.Cells((4 + 38 * (j - 1)), 14) = "　幅　員"
                sheet1.Cells((4 + 38 * (j - 1)), 15) = "平均幅員"
                sheet1.Cells((4 + 38 * (j - 1)), 16) = " 　  面　　積"
                sheet1.Cells((4 + 38 * (j - 1)), 17) = " 幅　員"
                sheet1.Cells((4 + 38 * (j - 1)), 18) = "平均幅員"
                sheet1.Cells((4 + 38 * (j - 1)), 19) = "  　 面　　積"
                sheet1.Cells((36 + 38 * (j - 1)), 12) = " 小　　計"
                sheet1.Cells((37 + 38 * (j - 1)), 12) = " 累　　計"
                sheet1.Cells((38 + 38 * (j - 1)), 12) = "       累　　計　（左右計）"

                sheet1.Cells((38 + 38 * (j - 1)), 17) = " （ｍ2）"

                sheet1.Range("L" & (2 + 38 * (j - 1)) & ":" & "S" & (3 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeLeft).LineStyle = True  '罫線の描画
                sheet1.Range("L" & (2 + 38 * (j - 1)) & ":" & "S" & (3 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight).LineStyle = True  '罫線の描画
                sheet1.Range("L" & (2 + 38 * (j - 1)) & ":" & "S" & (3 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeTop).LineStyle = True  '罫線の描画
                sheet1.Range("N" & (3 + 38 * (j - 1)) & ":" & "P" & (3 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeLeft).LineStyle = True  '罫線の描画
                sheet1.Range("N" & (3 + 38 * (j - 1)) & ":" & "P" & (3 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight).LineStyle = True  '罫線の描画
                sheet1.Range("N" & (3 + 38 * (j - 1)) & ":" & "P" & (3 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeTop).LineStyle = True  '罫線の描画
                sheet1.Range("Q" & (3 + 38 * (j - 1)) & ":" & "S" & (3 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight).LineStyle = True  '罫線の描画
                sheet1.Range("Q" & (3 + 38 * (j - 1)) & ":" & "S" & (3 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeTop).LineStyle = True  '罫線の描画

                sheet1.Range("L" & (4 + 38 * (j - 1)) & ":" & "S" & (37 + 38 * (j - 1))).Borders.LineStyle = True  '罫線の描画

                sheet1.Range("L" & (38 + 38 * (j - 1)) & ":" & "M" & (38 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeLeft).LineStyle = True  '罫線の描画
                sheet1.Range("L" & (38 + 38 * (j - 1)) & ":" & "M" & (38 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight).LineStyle = True  '罫線の描画
                sheet1.Range("L" & (38 + 38 * (j - 1)) & ":" & "O" & (38 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeBottom).LineStyle = True  '罫線の描画
                sheet1.Range("P" & (38 + 38 * (j - 1)) & ":" & "S" & (38 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight).LineStyle = True  '罫線の描画
                sheet1.Range("P" & (38 + 38 * (j - 1)) & ":" & "S" & (38 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeBottom).LineStyle = True  '罫線の描画
                ' Measured block column widths, mirroring A to J of the design block so both print
                ' alike.
                sheet1.Range("K1:K1").ColumnWidth = 1 '幅の設定
                sheet1.Range("L1:L1").ColumnWidth = 15 '幅の設定
                sheet1.Range("M1:O1").ColumnWidth = 8 '幅の設定
                sheet1.Range("P1:P1").ColumnWidth = 12 '幅の設定
                sheet1.Range("Q1:Q1").ColumnWidth = 8 '幅の設定
                sheet1.Range("S1:S1").ColumnWidth = 12 '幅の設定
                sheet1.Range("T1:T1").ColumnWidth = 0.2 '幅の設定

                ' Text colour of the measured figures and totals (N to S, rows 5–38) follows LVＨ基本
                ' row 5, column 9: "1" gives red, "2" gives blue, and anything else gives green.
                If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                    sheet1.Range("N" & (5 + (38 * (j - 1))) & ":" & "S" & (38 + (38 * (j - 1)))).Font.Color = RGB(255, 0, 0)

                ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                    sheet1.Range("N" & (5 + (38 * (j - 1))) & ":" & "S" & (38 + (38 * (j - 1)))).Font.Color = RGB(0, 0, 255)

                Else
                    sheet1.Range("N" & (5 + (38 * (j - 1))) & ":" & "S" & (38 + (38 * (j - 1)))).Font.Color = RGB(0, 128, 0)

                End If

                ' Same page slicing and row caps as the design block, so each measured row lines
                ' up with its design row.
                a = 30 * (j - 1)
                If 本PassNO Is Nothing Or 日付差 <= 0 And 本PassNO > 48000000 Then
                    If 5 > fＨデータ.ListView3.Items.Count Then
                        点数 = fＨデータ.ListView3.Items.Count
                    Else
                        点数 = 5
                    End If
                ElseIf 日付差 >= 1 Then
                    If fＨデータ.ListView3.Items.Count <= a + 31 Then
                        点数 = fＨデータ.ListView3.Items.Count
                    Else
                        点数 = a + 31
                    End If

                End If

                For i = a To 点数 - 1

                    sokuten = fＨデータ.ListView3.Items(i).SubItems(1).Text & "　" & fＨデータ.ListView3.Items(i).SubItems(3).Text
                    sokuten2 = fＨデータ.ListView3.Items(i).SubItems(4).Text & "　" & fＨデータ.ListView3.Items(i).SubItems(5).Text
                    If fＨデータ.ListView3.Items(i).SubItems(5).Text = "0" Then
                        NO = sokuten

                    Else
                        NO = sokuten & sokuten2
                    End If
                    実測延長 = fＨデータ.ListView3.Items(i).SubItems(13).Text
                    実測左幅員 = fＨデータ.ListView3.Items(i).SubItems(14).Text
                    実測右幅員 = fＨデータ.ListView3.Items(i).SubItems(15).Text

                    ' The station label goes to column L. Rows are computed exactly as in the
                    ' design block, only shifted ten columns right.
                    sheet1.Cells((i + 5 + (8 * (j - 1))), 12) = NO
                    If i <> a Then
                        sheet1.Cells((i + 5 + (8 * (j - 1))), 13) = 実測延長
                    End If

                    If 小数点 = 0 Then
                        sheet1.Range("M" & (5 + i + (8 * (j - 1)))).NumberFormat = "0"
                    ElseIf 小数点 = 1 Then
                        sheet1.Range("M" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.0"
                    ElseIf 小数点 = 2 Then
                        sheet1.Range("M" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.00"
                    Else
                        sheet1.Range("M" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.000"
                    End If
                    sheet1.Cells((i + 5 + (8 * (j - 1))), 14) = 実測左幅員

                    If 実測左幅員小数点 = 0 Then
                        sheet1.Range("N" & (5 + i + (8 * (j - 1)))).NumberFormat = "0"
                    ElseIf 実測左幅員小数点 = 1 Then
                        sheet1.Range("N" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.0"
                    ElseIf 実測左幅員小数点 = 2 Then
                        sheet1.Range("N" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.00"
                    Else
                        sheet1.Range("N" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.000"
                    End If
                    ' Measured average width in O uses w from the left-width setting, as in the
                    ' design block; the skipped first row of each page again leaves its widths
                    ' only as input for the next row.
                    If i <> a Then


                        If 実測左幅員小数点 = 0 Then

                            sheet1.Range("O" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.0"
                            w = 1
                        ElseIf 実測左幅員小数点 = 1 Then

                            sheet1.Range("O" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.00"
                            w = 2
                        ElseIf 実測左幅員小数点 = 2 Then

                            sheet1.Range("O" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.000"
                            w = 3
                        Else

                            sheet1.Range("O" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.000"
                            w = 3


                        End If

                        ' O is the rounded mean of this row's and the previous row's N; P is
                        ' distance M times O, rounded to the 実測左幅員小数点 digits. Both show blank when
                        ' the station cell L is blank.
                        sheet1.Range("O" & (5 + i + (8 * (j - 1)))).Formula = "=IF(L" & 5 + i + (8 * (j - 1)) & "=""""," & """" & "" & """" & ",ROUND((N" & (4 + i + (8 * (j - 1))) & "+" & "N" & (5 + i + (8 * (j - 1))) & ")/2," & w & "))"
                        sheet1.Range("P" & (5 + i + (8 * (j - 1)))).Formula = "=IF(L" & 5 + i + (8 * (j - 1)) & "=""""," & """" & "" & """" & ",ROUND(M" & (5 + i + (8 * (j - 1))) & "*O" & (5 + i + (8 * (j - 1))) & "," & 実測左幅員小数点 & "))"
                        If 実測左幅員小数点 = 0 Then
                            sheet1.Range("P" & (5 + i + (8 * (j - 1)))).NumberFormat = "0"
                        ElseIf 実測左幅員小数点 = 1 Then
                            sheet1.Range("P" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.0"
                        ElseIf 実測左幅員小数点 = 2 Then
                            sheet1.Range("P" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.00"
                        Else
                            sheet1.Range("P" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.000"
                        End If
                    End If

                    sheet1.Cells((i + 5 + (8 * (j - 1))), 17) = 実測右幅員

                    If 実測左幅員小数点 = 0 Then
                        sheet1.Range("Q" & (5 + i + (8 * (j - 1)))).NumberFormat = "0"
                    ElseIf 実測左幅員小数点 = 1 Then
                        sheet1.Range("Q" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.0"
                    ElseIf 実測左幅員小数点 = 2 Then
                        sheet1.Range("Q" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.00"
                    Else
                        sheet1.Range("Q" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.000"
                    End If
                    ' Measured right-lane average in R and area in S (M times R), on the same
                    ' pattern as the left lane.
                    If i <> a Then
                        sheet1.Range("R" & (5 + i + (8 * (j - 1)))).Formula = "=IF(L" & (5 + i + (8 * (j - 1))) & "=""""," & """" & "" & """" & ",ROUND((Q" & (4 + i + (8 * (j - 1))) & "+" & "Q" & (5 + i + (8 * (j - 1))) & ")/2," & w & "))"
                        If 実測右幅員小数点 = 0 Then
                            sheet1.Range("R" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.0"
                            w = 1
                        ElseIf 実測右幅員小数点 = 1 Then
                            sheet1.Range("R" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.00"
                            w = 2
                        ElseIf 実測右幅員小数点 = 2 Then
                            sheet1.Range("R" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.000"
                            w = 3
                        Else
                            sheet1.Range("R" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.000"
                            w = 3
                        End If

                        sheet1.Range("R" & (5 + i + (8 * (j - 1)))).Formula = "=IF(L" & (5 + i + (8 * (j - 1))) & "=""""," & """" & "" & """" & ",ROUND((Q" & (4 + i + (8 * (j - 1))) & "+" & "Q" & (5 + i + (8 * (j - 1))) & ")/2," & w & "))"
                        sheet1.Range("S" & (5 + i + (8 * (j - 1)))).Formula = "=IF(L" & (5 + i + (8 * (j - 1))) & "=""""," & """" & "" & """" & ",ROUND(M" & (5 + i + (8 * (j - 1))) & "*R" & (5 + i + (8 * (j - 1))) & "," & 実測左幅員小数点 & "))"
                        If 実測左幅員小数点 = 0 Then
                            sheet1.Range("S" & (5 + i + (8 * (j - 1)))).NumberFormat = "0"
                        ElseIf 実測左幅員小数点 = 1 Then
                            sheet1.Range("S" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.0"
                        ElseIf 実測左幅員小数点 = 2 Then
                            sheet1.Range("S" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.00"
                        Else
                            sheet1.Range("S" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.000"
                        End If
                    End If

                Next
                ' Measured page subtotals on row 36 and running totals on row 37, chaining to the
                ' previous page's row 37 just as the design block does.
                sheet1.Range("M" & (36 + (38 * (j - 1)))).Formula = "=Sum(M" & (5 + (38 * (j - 1))) & ":" & "M" & (35 + (38 * (j - 1))) & ")"

                sheet1.Range("P" & (36 + (38 * (j - 1)))).Formula = "=Sum(P" & (5 + (38 * (j - 1))) & ":" & "P" & (35 + (38 * (j - 1))) & ")"
                sheet1.Range("S" & (36 + (38 * (j - 1)))).Formula = "=Sum(S" & (5 + (38 * (j - 1))) & ":" & "S" & (35 + (38 * (j - 1))) & ")"

                If j = 1 Then
                    sheet1.Range("M" & (37 + (38 * (j - 1)))).Formula = "=Sum(M" & (5 + (38 * (j - 1))) & ":" & "M" & (35 + (38 * (j - 1))) & ")"

                    sheet1.Range("P" & (37 + (38 * (j - 1)))).Formula = "=Sum(P" & (5 + (38 * (j - 1))) & ":" & "P" & (35 + (38 * (j - 1))) & ")"
                    sheet1.Range("S" & (37 + (38 * (j - 1)))).Formula = "=Sum(S" & (5 + (38 * (j - 1))) & ":" & "S" & (35 + (38 * (j - 1))) & ")"


                Else
                    sheet1.Range("M" & (37 + (38 * (j - 1)))).Formula = "=Sum(M" & (5 + (38 * (j - 1))) & ":" & "M" & (35 + (38 * (j - 1))) & ")+M" & (37 + (38 * (j - 2)))
                    sheet1.Range("P" & (37 + (38 * (j - 1)))).Formula = "=Sum(P" & (5 + (38 * (j - 1))) & ":" & "P" & (35 + (38 * (j - 1))) & ")+P" &
                            (37 + (38 * (j - 2)))
                    sheet1.Range("S" & (37 + (38 * (j - 1)))).Formula = "=Sum(S" & (5 + (38 * (j - 1))) & ":" & "S" & (35 + (38 * (j - 1))) & ")+S" &
                                   (37 + (38 * (j - 2))) & ""


                End If
                ' Combined measured running area of both lanes, P37 + S37 of the same page, on row
                ' 38.
                sheet1.Range("P" & (38 + (38 * (j - 1)))).Formula = "=P" & (37 + (38 * (j - 1))) & "+S" & (37 + (38 * (j - 1))) & ""

                ' Measured totals use the distance setting 小数点 for their format, matching the
                ' design totals.
                If 小数点 = 0 Then
                    sheet1.Range("P" & (36 + (38 * (j - 1))) & ":" & "P" & (38 + (38 * (j - 1)))).NumberFormat = "0"
                    sheet1.Range("S" & (36 + (38 * (j - 1))) & ":" & "S" & (37 + (38 * (j - 1)))).NumberFormat = "0"

                ElseIf 小数点 = 1 Then
                    sheet1.Range("P" & (36 + (38 * (j - 1))) & ":" & "P" & (38 + (38 * (j - 1)))).NumberFormat = "0.0"
                    sheet1.Range("S" & (36 + (38 * (j - 1))) & ":" & "S" & (37 + (38 * (j - 1)))).NumberFormat = "0.0"
                ElseIf 小数点 = 2 Then
                    sheet1.Range("P" & (36 + (38 * (j - 1))) & ":" & "P" & (38 + (38 * (j - 1)))).NumberFormat = "0.00"
                    sheet1.Range("S" & (36 + (38 * (j - 1))) & ":" & "S" & (37 + (38 * (j - 1)))).NumberFormat = "0.00"
                Else
                    sheet1.Range("P" & (36 + (38 * (j - 1))) & ":" & "P" & (38 + (38 * (j - 1)))).NumberFormat = "0.000"
                    sheet1.Range("S" & (36 + (38 * (j - 1))) & ":" & "S" & (37 + (38 * (j - 1)))).NumberFormat = "0.000"
                End If


            Next
        ElseIf fＨデータ.LVＨ基本.Items(7).SubItems(6).Text = "2" Then
            ' Layout "2": a single overall width per station instead of two lanes, with a remarks
            ' (摘要) column G that receives headings but no data.
            sheet1.Select()
            sheet1.Name = "面積計算書"
            '            リスト（面積計算書）B列C列D列Width

            For j = 1 To ページ

                sheet1.Range("A" & (1 + 38 * (j - 1))).Select()
                sheet1.Cells((2 + 38 * (j - 1)), 4) = "　面　積　計　算　書　（" & j & "）"

                sheet1.Range("C" & (2 + 38 * (j - 1)) & ":" & "F" & (2 + 38 * (j - 1))).Font.Size = 14


                ' Only the heading row is labelled. In this layout the page total sits on row 37
                ' and the running total on row 38; row 36 stays an empty grid row.
                sheet1.Cells((4 + 38 * (j - 1)), 2) = "　　 　測　　  点"
                sheet1.Cells((4 + 38 * (j - 1)), 3) = " 　単 距 離"
                sheet1.Cells((4 + 38 * (j - 1)), 4) = " 　幅　　員"
                sheet1.Cells((4 + 38 * (j - 1)), 5) = "　 平均幅員"
                sheet1.Cells((4 + 38 * (j - 1)), 6) = "  　   面　　積"
                sheet1.Cells((4 + 38 * (j - 1)), 7) = "      摘　   　要"
                sheet1.Cells((37 + 38 * (j - 1)), 2) = " 　　  　計"
                sheet1.Cells((38 + 38 * (j - 1)), 2) = "         累　　計"

                ' Borders: outer edges on the title rows, a full grid on rows 4–37, and outer
                ' edges only on the running-total row 38, split at the label cells B:C.
                sheet1.Range("B" & (2 + 38 * (j - 1)) & ":" & "G" & (3 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeLeft).LineStyle = True  '罫線の描画
                sheet1.Range("B" & (2 + 38 * (j - 1)) & ":" & "G" & (3 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight).LineStyle = True  '罫線の描画
                sheet1.Range("B" & (2 + 38 * (j - 1)) & ":" & "G" & (3 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeTop).LineStyle = True  '罫線の描画

                sheet1.Range("B" & (4 + 38 * (j - 1)) & ":" & "G" & (37 + 38 * (j - 1))).Borders.LineStyle = True  '罫線の描画

                sheet1.Range("B" & (38 + 38 * (j - 1)) & ":" & "C" & (38 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeLeft).LineStyle = True  '罫線の描画
                sheet1.Range("B" & (38 + 38 * (j - 1)) & ":" & "C" & (38 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight).LineStyle = True  '罫線の描画
                sheet1.Range("B" & (38 + 38 * (j - 1)) & ":" & "C" & (38 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeBottom).LineStyle = True  '罫線の描画
                sheet1.Range("D" & (38 + 38 * (j - 1)) & ":" & "G" & (38 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight).LineStyle = True  '罫線の描画
                sheet1.Range("D" & (38 + 38 * (j - 1)) & ":" & "G" & (38 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeBottom).LineStyle = True  '罫線の描画

                sheet1.Range("A" & (1 + 38 * (j - 1)) & ":" & "A" & (1 + 38 * (j - 1))).RowHeight = 10   '行の高さの設定

                sheet1.Range("A" & (2 + 38 * (j - 1)) & ":" & "A" & (2 + 38 * (j - 1))).RowHeight = 30   '行の高さの設定

                sheet1.Range("A" & (3 + 38 * (j - 1)) & ":" & "A" & (38 + 38 * (j - 1))).RowHeight = 20   '行の高さの設定

                ' Wider columns than layout "1", since there are fewer of them. Column H is nearly
                ' zero wide and closes the block.
                sheet1.Range("A1:A1").ColumnWidth = 1 '幅の設定
                sheet1.Range("B1:B1").ColumnWidth = 17 '幅の設定

                sheet1.Range("C1:E1").ColumnWidth = 11 '幅の設定
                sheet1.Range("F1:F1").ColumnWidth = 14 '幅の設定
                sheet1.Range("G1:G1").ColumnWidth = 17 '幅の設定
                sheet1.Range("H1:H1").ColumnWidth = 0.2 '幅の設定

                ' Same page slicing and caps as layout "1": page j starts at item 30*(j-1) and
                ' shows up to 31 items, or up to 5 in the restricted case.
                a = 30 * (j - 1)
                If 本PassNO Is Nothing Or 日付差 <= 0 And 本PassNO > 48000000 Then
                    If 5 > fＨデータ.ListView3.Items.Count Then
                        点数 = fＨデータ.ListView3.Items.Count
                    Else
                        点数 = 5
                    End If
                ElseIf 日付差 >= 1 Then
                    If fＨデータ.ListView3.Items.Count <= a + 31 Then
                        点数 = fＨデータ.ListView3.Items.Count
                    Else
                        点数 = a + 31
                    End If

                End If

                For i = a To 点数 - 1

                    sokuten = fＨデータ.ListView3.Items(i).SubItems(1).Text & "　" & fＨデータ.ListView3.Items(i).SubItems(3).Text
                    sokuten2 = fＨデータ.ListView3.Items(i).SubItems(4).Text & "　" & fＨデータ.ListView3.Items(i).SubItems(5).Text
                    If fＨデータ.ListView3.Items(i).SubItems(5).Text = "0" Then
                        NO = sokuten

                    Else
                        NO = sokuten & sokuten2
                    End If

                    延長 = fＨデータ.ListView3.Items(i).SubItems(6).Text
                    全幅員 = fＨデータ.ListView3.Items(i).SubItems(42).Text

                    sheet1.Cells((i + 5 + (8 * (j - 1))), 2) = NO

                    If i <> a Then
                        sheet1.Cells((i + 5 + (8 * (j - 1))), 3) = 延長
                    End If

                    If 小数点 = 0 Then
                        sheet1.Range("C" & (5 + i + (8 * (j - 1)))).NumberFormat = "0"
                    ElseIf 小数点 = 1 Then
                        sheet1.Range("C" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.0"
                    ElseIf 小数点 = 2 Then
                        sheet1.Range("C" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.00"
                    Else
                        sheet1.Range("C" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.000"
                    End If

                    sheet1.Cells((i + 5 + (8 * (j - 1))), 4) = 全幅員

                    If 実測左幅員小数点 = 0 Then
                        sheet1.Range("D" & (5 + i + (8 * (j - 1)))).NumberFormat = "0"
                    ElseIf 実測左幅員小数点 = 1 Then
                        sheet1.Range("D" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.0"
                    ElseIf 実測左幅員小数点 = 2 Then
                        sheet1.Range("D" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.00"
                    Else
                        sheet1.Range("D" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.000"
                    End If

                    ' Average and area formulas from the second row of each page. x plays the role
                    ' w plays in layout "1": one more than the width setting, capped at 3.
                    If i <> a Then


                        If 実測左幅員小数点 = 0 Then

                            sheet1.Range("E" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.0"
                            x = 1
                        ElseIf 実測左幅員小数点 = 1 Then

                            sheet1.Range("E" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.00"
                            x = 2
                        ElseIf 実測左幅員小数点 = 2 Then

                            sheet1.Range("E" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.000"
                            x = 3
                        Else

                            sheet1.Range("E" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.000"
                            x = 3


                        End If
                        ' E is blank when B is blank; otherwise it is the mean of this row's and
                        ' the previous row's D, rounded to x digits. F is C times E, rounded to
                        ' the width-setting digits.
                        sheet1.Range("E" & (5 + i + (8 * (j - 1)))).Formula = "=IF(B" & 5 + i + (8 * (j - 1)) & "=""""," & """" & "" & """" & ",ROUND((D" & (4 + i + (8 * (j - 1))) & "+" & "D" & (5 + i + (8 * (j - 1))) & ")/2," & x & "))"

                        sheet1.Range("F" & (5 + i + (8 * (j - 1)))).Formula = "=IF(B" & 5 + i + (8 * (j - 1)) & "=""""," & """" & "" & """" & ",ROUND(C" & 5 + i + (8 * (j - 1)) & "*" & "E" & 5 + i + (8 * (j - 1)) & "," & 実測左幅員小数点 & "))"

                        If 実測左幅員小数点 = 0 Then
                            sheet1.Range("F" & (5 + i + (8 * (j - 1)))).NumberFormat = "0"
                        ElseIf 実測左幅員小数点 = 1 Then
                            sheet1.Range("F" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.0"
                        ElseIf 実測左幅員小数点 = 2 Then
                            sheet1.Range("F" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.00"
                        Else
                            sheet1.Range("F" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.000"
                        End If
                    End If

                Next
                ' Page total on row 37 sums data rows 5 to 35 of the block.
                sheet1.Range("C" & (37 + (38 * (j - 1)))).Formula = "=Sum(C" & (5 + (38 * (j - 1))) & ":" & "C" & (35 + (38 * (j - 1))) & ")"

                sheet1.Range("F" & (37 + (38 * (j - 1)))).Formula = "=Sum(F" & (5 + (38 * (j - 1))) & ":" & "F" & (35 + (38 * (j - 1))) & ")"


                ' Running total on row 38: the page sum for page 1, and the page sum plus the
                ' previous page's row 38 afterwards. For page 2, C76 = SUM(C43:C73)+C38.
                If j = 1 Then
                    sheet1.Range("C" & (38 + (38 * (j - 1)))).Formula = "=Sum(C" & (5 + (38 * (j - 1))) & ":" & "C" & (35 + (38 * (j - 1))) & ")"

                    sheet1.Range("F" & (38 + (38 * (j - 1)))).Formula = "=Sum(F" & (5 + (38 * (j - 1))) & ":" & "F" & (35 + (38 * (j - 1))) & ")"

                Else
                    sheet1.Range("C" & (38 + (38 * (j - 1)))).Formula = "=Sum(C" & (5 + (38 * (j - 1))) & ":" & "C" & (35 + (38 * (j - 1))) & ")+C" & (38 + (38 * (j - 2)))
                    sheet1.Range("F" & (38 + (38 * (j - 1)))).Formula = "=Sum(F" & (5 + (38 * (j - 1))) & ":" & "F" & (35 + (38 * (j - 1))) & ")+F" &
                            (38 + (38 * (j - 2)))
                End If

                ' Formats F36 to F38 with the distance setting 小数点. The C totals keep Excel's
                ' default format.
                If 小数点 = 0 Then
                    sheet1.Range("F" & (36 + (38 * (j - 1))) & ":" & "F" & (38 + (38 * (j - 1)))).NumberFormat = "0"

                ElseIf 小数点 = 1 Then
                    sheet1.Range("F" & (36 + (38 * (j - 1))) & ":" & "F" & (38 + (38 * (j - 1)))).NumberFormat = "0.0"
                ElseIf 小数点 = 2 Then
                    sheet1.Range("F" & (36 + (38 * (j - 1))) & ":" & "F" & (38 + (38 * (j - 1)))).NumberFormat = "0.00"
                Else
                    sheet1.Range("F" & (36 + (38 * (j - 1))) & ":" & "F" & (38 + (38 * (j - 1)))).NumberFormat = "0.000"

                End If


            Next

            ' As in layout "1", a value of "2" in LVＨ基本 row 5, column 8 skips the measured block.
            If fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2" Then
                GoTo label1

            End If
            ' Measured block for layout "2" in columns J to O, headed 【実測値】, with the same row
            ' layout and totals as the design block.
            For j = 1 To ページ
                sheet1.Range("I" & (1 + 38 * (j - 1))).Select()

                sheet1.Cells((2 + 38 * (j - 1)), 11) = "　　　　面　積　計　算　書　（" & j & "） 【実測値】"

                sheet1.Range("K" & (2 + 38 * (j - 1)) & ":" & "O" & (2 + 38 * (j - 1))).Font.Size = 14

                sheet1.Cells((4 + 38 * (j - 1)), 10) = "　　 　測　　  点"
                sheet1.Cells((4 + 38 * (j - 1)), 11) = " 　単 距 離"
                sheet1.Cells((4 + 38 * (j - 1)), 12) = " 　幅　　員"
                sheet1.Cells((4 + 38 * (j - 1)), 13) = "　 平均幅員"
                sheet1.Cells((4 + 38 * (j - 1)), 14) = "  　   面　　積"
                sheet1.Cells((4 + 38 * (j - 1)), 15) = "      摘　   　要"
                sheet1.Cells((37 + 38 * (j - 1)), 10) = " 　　  　計"
                sheet1.Cells((38 + 38 * (j - 1)), 10) = "         累　　計"

                sheet1.Range("J" & (2 + 38 * (j - 1)) & ":" & "O" & (3 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeLeft).LineStyle = True  '罫線の描画
                sheet1.Range("J" & (2 + 38 * (j - 1)) & ":" & "O" & (3 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight).LineStyle = True  '罫線の描画
                sheet1.Range("J" & (2 + 38 * (j - 1)) & ":" & "O" & (3 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeTop).LineStyle = True  '罫線の描画

                sheet1.Range("J" & (4 + 38 * (j - 1)) & ":" & "O" & (37 + 38 * (j - 1))).Borders.LineStyle = True  '罫線の描画

                sheet1.Range("J" & (38 + 38 * (j - 1)) & ":" & "K" & (38 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeLeft).LineStyle = True  '罫線の描画
                sheet1.Range("J" & (38 + 38 * (j - 1)) & ":" & "K" & (38 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight).LineStyle = True  '罫線の描画
                sheet1.Range("J" & (38 + 38 * (j - 1)) & ":" & "K" & (38 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeBottom).LineStyle = True  '罫線の描画
                sheet1.Range("L" & (38 + 38 * (j - 1)) & ":" & "O" & (38 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight).LineStyle = True  '罫線の描画
                sheet1.Range("L" & (38 + 38 * (j - 1)) & ":" & "O" & (38 + 38 * (j - 1))).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeBottom).LineStyle = True  '罫線の描画

                sheet1.Range("I1:I1").ColumnWidth = 1 '幅の設定
                sheet1.Range("J1:J1").ColumnWidth = 17 '幅の設定
                sheet1.Range("K1:M1").ColumnWidth = 11 '幅の設定
                sheet1.Range("N1:N1").ColumnWidth = 14 '幅の設定
                sheet1.Range("O1:O1").ColumnWidth = 17 '幅の設定
                sheet1.Range("P1:P1").ColumnWidth = 0.2 '幅の設定

                ' Pre-formats measured figures to three decimals. The per-row formats set in the
                ' loop below then override this for the data rows.
                sheet1.Range("K" & (5 + (38 * (j - 1))) & ":" & "N" & (37 + (38 * (j - 1)))).NumberFormat = "0.000"


                If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                    sheet1.Range("K" & (5 + (38 * (j - 1))) & ":" & "N" & (38 + (38 * (j - 1)))).Font.Color = RGB(255, 0, 0)

                ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                    sheet1.Range("K" & (5 + (38 * (j - 1))) & ":" & "N" & (38 + (38 * (j - 1)))).Font.Color = RGB(0, 0, 255)

                Else
                    sheet1.Range("K" & (5 + (38 * (j - 1))) & ":" & "N" & (38 + (38 * (j - 1)))).Font.Color = RGB(0, 128, 0)

                End If

                a = 30 * (j - 1)
                If 本PassNO Is Nothing Or 日付差 <= 0 And 本PassNO > 48000000 Then
                    If 5 > fＨデータ.ListView3.Items.Count Then
                        点数 = fＨデータ.ListView3.Items.Count
                    Else
                        点数 = 5
                    End If
                ElseIf 日付差 >= 1 Then
                    If fＨデータ.ListView3.Items.Count <= a + 31 Then
                        点数 = fＨデータ.ListView3.Items.Count
                    Else
                        点数 = a + 31
                    End If

                End If

                For i = a To 点数 - 1

                    sokuten = fＨデータ.ListView3.Items(i).SubItems(1).Text & "　" & fＨデータ.ListView3.Items(i).SubItems(3).Text
                    sokuten2 = fＨデータ.ListView3.Items(i).SubItems(4).Text & "　" & fＨデータ.ListView3.Items(i).SubItems(5).Text
                    If fＨデータ.ListView3.Items(i).SubItems(5).Text = "0" Then
                        NO = sokuten

                    Else
                        NO = sokuten & sokuten2
                    End If
                    実測延長 = fＨデータ.ListView3.Items(i).SubItems(13).Text
                    ' Measured overall width comes from item column 43; the measured distance
                    ' comes from column 13.
                    z = fＨデータ.ListView3.Items(i).SubItems(43).Text


                    sheet1.Cells((i + 5 + (8 * (j - 1))), 10) = NO

                    If i <> a Then
                        sheet1.Cells((i + 5 + (8 * (j - 1))), 11) = 実測延長

                    End If

                    If 小数点 = 0 Then
                        sheet1.Range("K" & (5 + i + (8 * (j - 1)))).NumberFormat = "0"
                    ElseIf 小数点 = 1 Then
                        sheet1.Range("K" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.0"
                    ElseIf 小数点 = 2 Then
                        sheet1.Range("K" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.00"
                    Else
                        sheet1.Range("K" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.000"
                    End If

                    sheet1.Cells((i + 5 + (8 * (j - 1))), 12) = z

                    If 実測左幅員小数点 = 0 Then
                        sheet1.Range("L" & (5 + i + (8 * (j - 1)))).NumberFormat = "0"
                    ElseIf 実測左幅員小数点 = 1 Then
                        sheet1.Range("L" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.0"
                    ElseIf 実測左幅員小数点 = 2 Then
                        sheet1.Range("L" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.00"
                    Else
                        sheet1.Range("L" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.000"
                    End If

                    ' Measured average in M and area in N from the second row of each page, with y
                    ' as the ROUND digit count (width setting + 1, capped at 3).
                    If i <> a Then


                        If 実測左幅員小数点 = 0 Then

                            sheet1.Range("M" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.0"
                            y = 1
                        ElseIf 実測左幅員小数点 = 1 Then

                            sheet1.Range("M" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.00"
                            y = 2
                        ElseIf 実測左幅員小数点 = 2 Then

                            sheet1.Range("M" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.000"
                            y = 3
                        Else

                            sheet1.Range("M" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.000"
                            y = 3


                        End If

                        ' M is the rounded mean of this row's and the previous row's L; N is
                        ' distance K times M, rounded to the width-setting digits. Both show blank
                        ' when the station cell J is blank.
                        sheet1.Range("M" & (5 + i + (8 * (j - 1)))).Formula = "=IF(J" & 5 + i + (8 * (j - 1)) & "=""""," & """" & "" & """" & ",ROUND((L" & (4 + i + (8 * (j - 1))) & "+" & "L" & (5 + i + (8 * (j - 1))) & ")/2," & y & "))"
                        sheet1.Range("N" & (5 + i + (8 * (j - 1)))).Formula = "=IF(J" & 5 + i + (8 * (j - 1)) & "=""""," & """" & "" & """" & ",ROUND(K" & (5 + i + (8 * (j - 1))) & "*M" & (5 + i + (8 * (j - 1))) & "," & 実測左幅員小数点 & "))"
                        If 実測左幅員小数点 = 0 Then
                            sheet1.Range("N" & (5 + i + (8 * (j - 1)))).NumberFormat = "0"
                        ElseIf 実測左幅員小数点 = 1 Then
                            sheet1.Range("N" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.0"
                        ElseIf 実測左幅員小数点 = 2 Then
                            sheet1.Range("N" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.00"
                        Else
                            sheet1.Range("N" & (5 + i + (8 * (j - 1)))).NumberFormat = "0.000"
                        End If
                    End If

                Next

                ' Measured page total on row 37 and running total on row 38, chained from the
                ' previous page's row 38.
                sheet1.Range("K" & (37 + (38 * (j - 1)))).Formula = "=Sum(K" & (5 + (38 * (j - 1))) & ":" & "K" & (35 + (38 * (j - 1))) & ")"

                sheet1.Range("N" & (37 + (38 * (j - 1)))).Formula = "=Sum(N" & (5 + (38 * (j - 1))) & ":" & "N" & (35 + (38 * (j - 1))) & ")"


                If j = 1 Then
                    sheet1.Range("K" & (38 + (38 * (j - 1)))).Formula = "=Sum(K" & (5 + (38 * (j - 1))) & ":" & "K" & (35 + (38 * (j - 1))) & ")"

                    sheet1.Range("N" & (38 + (38 * (j - 1)))).Formula = "=Sum(N" & (5 + (38 * (j - 1))) & ":" & "N" & (35 + (38 * (j - 1))) & ")"

                Else
                    sheet1.Range("K" & (38 + (38 * (j - 1)))).Formula = "=Sum(K" & (5 + (38 * (j - 1))) & ":" & "K" & (35 + (38 * (j - 1))) & ")+K" & (38 + (38 * (j - 2)))
                    sheet1.Range("N" & (38 + (38 * (j - 1)))).Formula = "=Sum(N" & (5 + (38 * (j - 1))) & ":" & "N" & (35 + (38 * (j - 1))) & ")+N" &
                            (38 + (38 * (j - 2)))
                End If

                If 小数点 = 0 Then
                    sheet1.Range("N" & (36 + (38 * (j - 1))) & ":" & "N" & (38 + (38 * (j - 1)))).NumberFormat = "0"

                ElseIf 小数点 = 1 Then
                    sheet1.Range("N" & (36 + (38 * (j - 1))) & ":" & "N" & (38 + (38 * (j - 1)))).NumberFormat = "0.0"
                ElseIf 小数点 = 2 Then
                    sheet1.Range("N" & (36 + (38 * (j - 1))) & ":" & "N" & (38 + (38 * (j - 1)))).NumberFormat = "0.00"
                Else
                    sheet1.Range("N" & (36 + (38 * (j - 1))) & ":" & "N" & (38 + (38 * (j - 1)))).NumberFormat = "0.000"
                End If


            Next

        End If
' Reached by falling through from either layout or by GoTo when the measured block is skipped.
label1:
        ' With no deduction rows, nothing more is drawn.
        If fＨデータ.LVM控除.Items.Count = 0 Then

        Else

            ' When the measured block was skipped, the deduction table goes in L to P right after
            ' the design block; otherwise it goes in V to Z after the measured block.
            If fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2" Then

                If fＨデータ.LVＨ基本.Items(7).SubItems(6).Text = "1" Then


                Else
                    ' In layout "2", columns H to J are narrowed to almost nothing so the table in
                    ' L to P sits close to the design block, which ends at H.
                    sheet1.Range("H1" & ":" & "J1").ColumnWidth = 0.1 '幅の設定

                End If

                ' First deduction page at the top of the sheet: title on row 2, headings on row 3,
                ' items on rows 4–36, total on row 37 and running total on row 38.
                sheet1.Cells(2, 13) = "　　　　　　　　（控　除）　面　積　計　算　書（１）"
                sheet1.Range("M2" & ":" & "P2").Font.Size = 14
                sheet1.Cells(3, 12) = " Ｎｏ．"
                sheet1.Cells(3, 13) = "　 　　名　　　　　称"
                sheet1.Cells(3, 14) = "　 数　量"
                sheet1.Cells(3, 15) = "　 単位面積"
                sheet1.Cells(3, 16) = "  　面　 積"

                sheet1.Cells(37, 12) = "  　　計"
                sheet1.Cells(38, 12) = " 　累　　計"
                sheet1.Range("L2" & ":" & "P3").Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeLeft).LineStyle = True  '罫線の描画
                sheet1.Range("L2" & ":" & "P3").Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight).LineStyle = True  '罫線の描画
                sheet1.Range("L2" & ":" & "P3").Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeTop).LineStyle = True  '罫線の描画
                ' Full grid from the heading row to the last item row, then outer edges only
                ' around the two total rows.
                sheet1.Range("L3" & ":" & "P36").Borders.LineStyle = True  '罫線の描画
                sheet1.Range("L37" & ":" & "L38").Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeLeft).LineStyle = True  '罫線の描画
                sheet1.Range("P37" & ":" & "P38").Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight).LineStyle = True  '罫線の描画
                sheet1.Range("L37" & ":" & "P37").Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeBottom).LineStyle = True  '罫線の描画
                sheet1.Range("L38" & ":" & "P38").Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeBottom).LineStyle = True  '罫線の描画
                sheet1.Range("K1:K1").ColumnWidth = 1 '幅の設定
                sheet1.Range("L1:L1").ColumnWidth = 8 '幅の設定
                sheet1.Range("M1:M1").ColumnWidth = 30 '幅の設定
                sheet1.Range("N1:O1").ColumnWidth = 12 '幅の設定
                sheet1.Range("P1:P1").ColumnWidth = 19 '幅の設定
                sheet1.Range("Q1:Q1").ColumnWidth = 0.2 '幅の設定
                ' Unit area and area columns (O and P) are shown with three decimals.
                sheet1.Range("O4:P38").NumberFormat = "0.000"
                ' At most 33 deduction items fit on page (1).
                If fＨデータ.LVM控除.Items.Count <= 33 Then
                    控除点数 = fＨデータ.LVM控除.Items.Count
                Else
                    控除点数 = 33
                End If
                a = 0
                ' Item i goes to row i + 4, so items 0 to 32 fill rows 4 to 36. Item columns 1 to
                ' 5 are copied as text into L to P.
                For i = a To 控除点数 - 1


                    sheet1.Cells((i + 4), 12) = fＨデータ.LVM控除.Items(i).SubItems(1).Text
                    sheet1.Cells((i + 4), 13) = fＨデータ.LVM控除.Items(i).SubItems(2).Text
                    sheet1.Cells((i + 4), 14) = fＨデータ.LVM控除.Items(i).SubItems(3).Text
                    sheet1.Cells((i + 4), 15) = fＨデータ.LVM控除.Items(i).SubItems(4).Text
                    sheet1.Cells((i + 4), 16) = fＨデータ.LVM控除.Items(i).SubItems(5).Text

                Next
                ' Page (1) total, and the running total, which on the first page is the same
                ' value.
                sheet1.Range("P37").Formula = "=Sum(P4:P36)"
                sheet1.Range("P38").Formula = "=P37"

                控除点数 = fＨデータ.LVM控除.Items.Count
                ' Page (2) is drawn only for more than 33 items.
                If 控除点数 <= 33 Then
                    GoTo label2
                End If
                ' Second deduction page drawn 40 rows lower, at rows 42–78, rather than on the
                ' 38-row page grid used by the area blocks.
                sheet1.Cells(42, 13) = "　　　　　　　　（控　除）　面　積　計　算　書（２）"
                sheet1.Range("M42" & ":" & "P42").Font.Size = 14

                sheet1.Cells(43, 12) = " Ｎｏ．"
                sheet1.Cells(43, 13) = "　 　　名　　　　　称"
                sheet1.Cells(43, 14) = "　 数　量"
                sheet1.Cells(43, 15) = "　 単位面積"
                sheet1.Cells(43, 16) = "  　面　 積"
                sheet1.Cells(77, 12) = "  　　計"
                sheet1.Cells(78, 12) = " 　累　　計"
                sheet1.Range("L42" & ":" & "P43").Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeLeft).LineStyle = True  '罫線の描画
                sheet1.Range("L42" & ":" & "P43").Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight).LineStyle = True  '罫線の描画
                sheet1.Range("L42" & ":" & "P43").Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeTop).LineStyle = True  '罫線の描画
                sheet1.Range("L43" & ":" & "P76").Borders.LineStyle = True  '罫線の描画
                sheet1.Range("L77" & ":" & "L78").Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeLeft).LineStyle = True  '罫線の描画
                sheet1.Range("P77" & ":" & "P78").Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight).LineStyle = True  '罫線の描画
                sheet1.Range("L77" & ":" & "P77").Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeBottom).LineStyle = True  '罫線の描画
                sheet1.Range("L78" & ":" & "P78").Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeBottom).LineStyle = True  '罫線の描画
                sheet1.Range("O44:P78").NumberFormat = "0.000"
                ' Page (2) takes items 33 to 65; items past the 66th are not written.
                If fＨデータ.LVM控除.Items.Count <= 66 Then
                    控除点数 = fＨデータ.LVM控除.Items.Count
                Else
                    控除点数 = 66
                End If
                ' Item i goes to row i + 11, so items 33 to 65 fill rows 44 to 76.
                a = 33
                For i = a To 控除点数 - 1
                    sheet1.Cells((i + 11), 12) = fＨデータ.LVM控除.Items(i).SubItems(1).Text
                    sheet1.Cells((i + 11), 13) = fＨデータ.LVM控除.Items(i).SubItems(2).Text
                    sheet1.Cells((i + 11), 14) = fＨデータ.LVM控除.Items(i).SubItems(3).Text
                    sheet1.Cells((i + 11), 15) = fＨデータ.LVM控除.Items(i).SubItems(4).Text
                    sheet1.Cells((i + 11), 16) = fＨデータ.LVM控除.Items(i).SubItems(5).Text


                Next
                ' Page (2) total, and a running total that adds the page (1) total from P37.
                sheet1.Range("P77").Formula = "=Sum(P44:P76)"
                sheet1.Range("P78").Formula = "=P37+P77"


            Else


                ' In layout "2" the measured block ends at column O with P nearly zero, so columns
                ' Q to T are set to zero width and hidden, leaving V to Z close to the measured
                ' block.
                If fＨデータ.LVＨ基本.Items(7).SubItems(6).Text = "1" Then


                Else
                    sheet1.Range("Q1:Q1").ColumnWidth = 0 '幅の設定
                    sheet1.Range("R1:R1").ColumnWidth = 0 '幅の設定
                    sheet1.Range("S1:S1").ColumnWidth = 0 '幅の設定
                    sheet1.Range("T1:T1").ColumnWidth = 0 '幅の設定
                End If
                ' Same deduction table as above, moved to columns V to Z (22 to 26), with the same
                ' row positions.
                sheet1.Cells(2, 23) = "　　　　　　　　（控　除）　面　積　計　算　書（１）"
                sheet1.Range("W2" & ":" & "Z2").Font.Size = 14
                sheet1.Cells(3, 22) = " Ｎｏ．"
                sheet1.Cells(3, 23) = "　 　　名　　　　　称"
                sheet1.Cells(3, 24) = "　 数　量"
                sheet1.Cells(3, 25) = "　 単位面積"
                sheet1.Cells(3, 26) = "  　面　 積"
                sheet1.Cells(37, 22) = "  　　計"
                sheet1.Cells(38, 22) = " 　累　　計"
                sheet1.Range("V2" & ":" & "Z3").Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeLeft).LineStyle = True  '罫線の描画
                sheet1.Range("V2" & ":" & "Z3").Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight).LineStyle = True  '罫線の描画
                sheet1.Range("V2" & ":" & "Z3").Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeTop).LineStyle = True  '罫線の描画
                sheet1.Range("V3" & ":" & "Z36").Borders.LineStyle = True  '罫線の描画
                sheet1.Range("V37" & ":" & "V38").Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeLeft).LineStyle = True  '罫線の描画
                sheet1.Range("Z37" & ":" & "Z38").Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight).LineStyle = True  '罫線の描画
                sheet1.Range("V37" & ":" & "Z37").Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeBottom).LineStyle = True  '罫線の描画
                sheet1.Range("V38" & ":" & "Z38").Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeBottom).LineStyle = True  '罫線の描画
                ' Sets the same row heights as the area blocks, 10, 30 and 20 points. These apply
                ' to whole rows, so they match the rows already sized.
                sheet1.Range("U1:U1").RowHeight = 10   '行の高さの設定
                sheet1.Range("U2:U2").RowHeight = 30   '行の高さの設定
                sheet1.Range("U3:U38").RowHeight = 20   '行の高さの設定
                sheet1.Range("U1:U1").ColumnWidth = 1 '幅の設定
                sheet1.Range("V1:V1").ColumnWidth = 8 '幅の設定
                sheet1.Range("W1:W1").ColumnWidth = 30 '幅の設定
                sheet1.Range("X1:Y1").ColumnWidth = 12 '幅の設定
                sheet1.Range("Z1:Z1").ColumnWidth = 19 '幅の設定
                sheet1.Range("AA1:AA1").ColumnWidth = 0.2 '幅の設定
                ' Three-decimal format for unit area and area, rows 4 to 38.
                sheet1.Range("Y4:Z38").NumberFormat = "0.000"

                If fＨデータ.LVM控除.Items.Count <= 33 Then
                    控除点数 = fＨデータ.LVM控除.Items.Count
                Else
                    控除点数 = 33
                End If
                a = 0
                ' Items 0 to 32 go to rows 4 to 36 of columns V to Z.
                For i = a To 控除点数 - 1


                    sheet1.Cells((i + 4), 22) = fＨデータ.LVM控除.Items(i).SubItems(1).Text
                    sheet1.Cells((i + 4), 23) = fＨデータ.LVM控除.Items(i).SubItems(2).Text
                    sheet1.Cells((i + 4), 24) = fＨデータ.LVM控除.Items(i).SubItems(3).Text
                    sheet1.Cells((i + 4), 25) = fＨデータ.LVM控除.Items(i).SubItems(4).Text
                    sheet1.Cells((i + 4), 26) = fＨデータ.LVM控除.Items(i).SubItems(5).Text

                Next

                ' Page (1) total and running total for the right-hand table.
                sheet1.Range("Z37").Formula = "=Sum(Z4:Z36)"
                sheet1.Range("Z38").Formula = "=Z37"

                控除点数 = fＨデータ.LVM控除.Items.Count
                ' As above, page (2) is drawn only for more than 33 items.
                If 控除点数 <= 33 Then
                    GoTo label2
                End If
                sheet1.Cells(42, 23) = "　　　　　　　　（控　除）　面　積　計　算　書（２）"
                sheet1.Range("W42" & ":" & "Z42").Font.Size = 14

                sheet1.Cells(43, 22) = " Ｎｏ．"
                sheet1.Cells(43, 23) = "　 　　名　　　　　称"
                sheet1.Cells(43, 24) = "　 数　量"
                sheet1.Cells(43, 25) = "　 単位面積"
                sheet1.Cells(43, 26) = "  　面　 積"
                sheet1.Cells(77, 22) = "  　　計"
                sheet1.Cells(78, 22) = " 　累　　計"
                sheet1.Range("V42" & ":" & "Z43").Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeLeft).LineStyle = True  '罫線の描画
                sheet1.Range("V42" & ":" & "Z43").Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight).LineStyle = True  '罫線の描画
                sheet1.Range("V42" & ":" & "Z43").Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeTop).LineStyle = True  '罫線の描画
                sheet1.Range("V43" & ":" & "Z76").Borders.LineStyle = True  '罫線の描画
                sheet1.Range("V77" & ":" & "V78").Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeLeft).LineStyle = True  '罫線の描画
                sheet1.Range("Z77" & ":" & "Z78").Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight).LineStyle = True  '罫線の描画
                sheet1.Range("V77" & ":" & "Z77").Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeBottom).LineStyle = True  '罫線の描画
                sheet1.Range("V78" & ":" & "Z78").Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeBottom).LineStyle = True  '罫線の描画

                ' Column widths again, for whole columns, identical to those set for page (1).
                sheet1.Range("U41:U41").ColumnWidth = 1 '幅の設定
                sheet1.Range("V41:V41").ColumnWidth = 8 '幅の設定
                sheet1.Range("W41:W41").ColumnWidth = 30 '幅の設定
                sheet1.Range("X41:Y41").ColumnWidth = 12 '幅の設定
                sheet1.Range("Z41:Z41").ColumnWidth = 19 '幅の設定
                sheet1.Range("AA41:AA41").ColumnWidth = 0.2 '幅の設定
                sheet1.Range("Y44:Z78").NumberFormat = "0.000"

                If fＨデータ.LVM控除.Items.Count <= 66 Then
                    控除点数 = fＨデータ.LVM控除.Items.Count
                Else
                    控除点数 = 66
                End If
                a = 33
                ' Items 33 to 65 go to rows 44 to 76 of columns V to Z.
                For i = a To 控除点数 - 1
                    sheet1.Cells((i + 11), 22) = fＨデータ.LVM控除.Items(i).SubItems(1).Text
                    sheet1.Cells((i + 11), 23) = fＨデータ.LVM控除.Items(i).SubItems(2).Text
                    sheet1.Cells((i + 11), 24) = fＨデータ.LVM控除.Items(i).SubItems(3).Text
                    sheet1.Cells((i + 11), 25) = fＨデータ.LVM控除.Items(i).SubItems(4).Text
                    sheet1.Cells((i + 11), 26) = fＨデータ.LVM控除.Items(i).SubItems(5).Text
                Next
                sheet1.Range("Z77").Formula = "=Sum(Z44:Z76)"
                ' Running total across both deduction pages.
                sheet1.Range("Z78").Formula = "=Z37+Z77"


            End If
' Target of the jump when the second deduction page is not needed; nothing follows it, so the
' method ends here.
label2:

        End If

    End Sub
End Class
