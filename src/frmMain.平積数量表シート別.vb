' Builds an Excel workbook of area calculation sheets from the station rows in fＨデータ.ListView3,
' plus a deductions sheet from fＨデータ.LVM控除. It starts a visible Excel instance with three sheets.
' It reads an end date and a pass number from the current user's registry, and uses them to decide
' how many 38-row pages to lay out and whether only the first five stations are written. Settings
' held in fＨデータ.LVＨ基本 choose a two-lane or a single-width layout, whether a second sheet of
' measured values is added, and the decimal places for distances, widths, averages and areas.
' Every page writes station rows, then average-width and area formulas, then page totals and a
' running total linked to the previous page.
Imports Microsoft.Office.Interop
Imports Microsoft.Win32
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    '平積数量表シート別
    Private Sub 平積数量表シート別()
        ' Exclusive upper index into ListView3 for the page being written. This starting value is
        ' replaced before every row loop, so it never limits a loop on its own.
        Dim ff上限 As Integer = fＨデータ.ListView3.Items.Count
        ' Number of deduction rows to copy. Like ff上限, it is replaced before use, first with the
        ' page-one cap of 33 and later with the page-two cap of 66.
        Dim i控 As Integer = fＨデータ.LVM控除.Items.Count
        Dim i, ii As Integer
        ' End date read from the registry. It is compared with today's date to give i測点上限, the
        ' days remaining.
        Dim eed As Date
        Dim PassNO As String
        Dim kariPassNO As String
        Dim kisu As Integer
        Dim Rkey1 As RegistryKey

        ' mL is the ListView3 index of the first row on the current page (30 * (i - 1)) and is
        ' later reused as the start index for deduction items. mL2 is the width decimal setting.
        ' mL3 is the ROUND digit count for average widths, always one more than mL2 but capped at
        ' 3.
        Dim mL, mL2, mL3 As Integer
        ' kosuu picks the decimal places shown for the distance column. SaigaiK is both the ROUND
        ' digit count in area formulas and the format choice for areas and totals.
        Dim kosuu, SaigaiK As Integer
        Dim kurumi As String
        ' Days from today until the stored end date. It is positive before that date, zero on it
        ' and negative after it.
        Dim i測点上限 As Long

        Dim oExcel As Excel.Application 'エクセル本体作成
        ' CreateObject starts a new Excel process through COM. The result is cast to the typed
        ' interop Application so the calls below are early bound.
        oExcel = CType(CreateObject("Excel.Application"), Excel.Application)
        'ファイル操作
        oExcel.SheetsInNewWorkbook = 3
        ' SheetsInNewWorkbook is set to 3 before Add, so the new workbook surely has Worksheets(1)
        ' to (3) whatever the user's Excel default is. With fewer sheets, the lookup of index 3
        ' just below would fail.
        Dim oBook As Excel.Workbook = oExcel.Workbooks.Add()
        Dim SheetM1, SheetM2, SheetM3 As Excel.Worksheet
        SheetM1 = CType(oBook.Worksheets(1), Excel.Worksheet)
        SheetM2 = CType(oBook.Worksheets(2), Excel.Worksheet)
        SheetM3 = CType(oBook.Worksheets(3), Excel.Worksheet)
        ' Excel is shown before any content is written, so the user watches the sheets fill. The
        ' method never saves, closes or quits Excel, so the workbook is left open in that window.
        SheetM1.Application.Visible = True

        'レジストリ読み込み
        Rkey1 = Registry.CurrentUser
        ' OpenSubKey opens the key read-only and returns Nothing when the key is absent, in which
        ' case the GetValue call throws. The key and its EndDay value must therefore exist, and
        ' the stored value must convert to a Date.
        Rkey1 = Rkey1.OpenSubKey("Software\obrator\ten2")
        eed = CType(Rkey1.GetValue("EndDay"), Date)

        'レジストリ読み込み（許可情報）
        Rkey1 = Registry.CurrentUser
        Rkey1 = Rkey1.OpenSubKey("Software\OBTARIX Office\tenkaizu2")
        kariPassNO = CType(Rkey1.GetValue("仮PassNO"), String)
        Rkey1 = Registry.CurrentUser
        Rkey1 = Rkey1.OpenSubKey("Software\OBTARIX Office\tenkaizu2")
        ' GetValue returns Nothing when the value is missing. That Nothing is the first thing the
        ' mode checks below test.
        PassNO = CType(Rkey1.GetValue("本PassNO"), String)
        Rkey1.Close()

        ' DateDiff with "d" counts whole days from the current date to eed. Example: an end date
        ' ten days ahead gives 10, which selects the full-output branch. The end date itself gives
        ' 0, and a date already passed gives a negative number.
        i測点上限 = DateDiff("d", DateString, eed) '経過期間(day)

        ' All three settings come from row 5 of LVＨ基本. CType to Integer throws when a cell holds
        ' non-numeric text, so these cells must contain numbers. Below, mL2 only picks decimals
        ' for widths, and kosuu only picks decimals for the distance column: 0 gives "0", 1 gives
        ' "0.0", 2 gives "0.00" and any other value gives "0.000".
        mL2 = CType(fＨデータ.LVＨ基本.Items(5).SubItems(14).Text, Integer) '作成管理区分  
        kosuu = CType(fＨデータ.LVＨ基本.Items(5).SubItems(15).Text, Integer) '1:A3、2:A4
        SaigaiK = CType(fＨデータ.LVＨ基本.Items(5).SubItems(16).Text, Integer) 'SaigaiK = 0

        ' The first branch (no PassNO, or the end date reached and PassNO above 48000000) gives a
        ' single page. Otherwise, while at least one day remains, there is one page per 30
        ' stations. If neither branch holds, kisu keeps its default 0, no page loop runs and the
        ' first two sheets keep their default names and stay empty.
        If PassNO Is Nothing Or (i測点上限 <= 0 And CType(PassNO, Double) > 48000000) Then
            kisu = 1
        ElseIf i測点上限 >= 1 Then
            ' Each page adds 30 new stations, because every page after the first repeats the
            ' previous page's last station as its starting row. Example: 65 stations gives 65 / 30
            ' = 2.17, rounded up to 3 pages. The count comes from LVＨ基本 row 8, while the rows come
            ' from ListView3, so each row loop is clipped to ListView3's own count.
            kisu = Math.Ceiling(CType(fＨデータ.LVＨ基本.Items(8).SubItems(1).Text, Integer) / 30)  '測点数
        End If

        ' "1" selects the two-lane layout with left and right columns across B to I. "2" selects
        ' the single-width layout across B to G. Any other value skips both layouts and goes
        ' straight to the deductions sheet.
        If fＨデータ.LVＨ基本.Items(7).SubItems(6).Text = "1" Then


            SheetM1.Select()
            SheetM1.Name = "面積計算書"

            ' Each page i takes the 38 rows starting at 1 + 38 * (i - 1): row 1 spacer, 2 title, 3
            ' lane headings, 4 column headings, 5-35 data, 36 subtotal, 37 cumulative, 38
            ' left-plus-right total. Example: page 2 spans rows 39 to 76.
            For i = 1 To kisu  '測点の個数
                SheetM1.Range("A" & CType(1 + 38 * (i - 1), String)).Select()

                ' The page number goes into the title in column D. The larger font is applied
                ' across C:F of the title row.
                SheetM1.Cells(2 + 38 * (i - 1), 4) = "面　積　計　算　書　（" & CType(i, String) & "）"
                SheetM1.Range("C" & CType(2 + 38 * (i - 1), String) & ":" & "F" & CType(2 + 38 * (i - 1), String)).Font.Size = 14

                SheetM1.Cells(3 + 38 * (i - 1), 5) = "左 側 車 線"  '左側車線
                SheetM1.Cells(3 + 38 * (i - 1), 8) = "右 側 車 線"  '右側車線
                SheetM1.Cells(4 + 38 * (i - 1), 2) = "　　 測　　  点"  'A
                SheetM1.Cells(4 + 38 * (i - 1), 3) = "　単距離"   'B
                SheetM1.Cells(4 + 38 * (i - 1), 4) = "　幅　員"   'C
                SheetM1.Cells(4 + 38 * (i - 1), 5) = "平均幅員"   'D
                SheetM1.Cells(4 + 38 * (i - 1), 6) = " 　  面　　積"   'E
                SheetM1.Cells(4 + 38 * (i - 1), 7) = " 幅　員" 'G
                SheetM1.Cells(4 + 38 * (i - 1), 8) = "平均幅員" 'F
                SheetM1.Cells(4 + 38 * (i - 1), 9) = "  　 面　　積" 'G
                SheetM1.Cells(36 + 38 * (i - 1), 2) = " 小　　計"
                SheetM1.Cells(37 + 38 * (i - 1), 2) = " 累　　計"
                SheetM1.Cells(38 + 38 * (i - 1), 2) = "       累　　計　（左右計）"
                SheetM1.Cells(38 + 38 * (i - 1), 7) = " （ｍ2）"


                '縦線
                SheetM1.Range("B" & CType(2 + 38 * (i - 1), String) & ":" & "I" & CType(3 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = True
                SheetM1.Range("B" & CType(2 + 38 * (i - 1), String) & ":" & "I" & CType(3 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = True
                SheetM1.Range("B" & CType(2 + 38 * (i - 1), String) & ":" & "I" & CType(3 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = True
                SheetM1.Range("D" & CType(3 + 38 * (i - 1), String) & ":" & "F" & CType(3 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = True
                SheetM1.Range("D" & CType(3 + 38 * (i - 1), String) & ":" & "F" & CType(3 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = True
                SheetM1.Range("D" & CType(3 + 38 * (i - 1), String) & ":" & "F" & CType(3 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = True
                SheetM1.Range("G" & CType(3 + 38 * (i - 1), String) & ":" & "I" & CType(3 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = True
                SheetM1.Range("G" & CType(3 + 38 * (i - 1), String) & ":" & "I" & CType(3 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = True
                '全線
                SheetM1.Range("B" & CType(4 + 38 * (i - 1), String) & ":" & "I" & CType(37 + 38 * (i - 1), String)).Borders.LineStyle = True
                SheetM1.Range("B" & CType(38 + 38 * (i - 1), String) & ":" & "C" & CType(38 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = True
                SheetM1.Range("B" & CType(38 + 38 * (i - 1), String) & ":" & "C" & CType(38 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = True
                SheetM1.Range("B" & CType(38 + 38 * (i - 1), String) & ":" & "E" & CType(38 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = True
                SheetM1.Range("F" & CType(38 + 38 * (i - 1), String) & ":" & "I" & CType(38 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = True
                SheetM1.Range("F" & CType(38 + 38 * (i - 1), String) & ":" & "I" & CType(38 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = True
                '行の高さ
                SheetM1.Range("A" & CType(1 + 38 * (i - 1), String) & ":" & "A" & CType(1 + 38 * (i - 1), String)).RowHeight = 10
                ' Row heights are set per page so every 38-row block has the same shape: a
                ' 10-point spacer, a 30-point title and 20-point rows below.
                SheetM1.Range("A" & CType(2 + 38 * (i - 1), String) & ":" & "A" & CType(2 + 38 * (i - 1), String)).RowHeight = 30
                SheetM1.Range("A" & CType(3 + 38 * (i - 1), String) & ":" & "A" & CType(38 + 38 * (i - 1), String)).RowHeight = 20
                '列の幅
                SheetM1.Range("A1:A1").ColumnWidth = 1
                ' ColumnWidth applies to whole columns, so setting it again on every page pass
                ' simply writes the same widths.
                SheetM1.Range("B1:B1").ColumnWidth = 15
                SheetM1.Range("C1:E1").ColumnWidth = 8
                SheetM1.Range("F1:F1").ColumnWidth = 12
                SheetM1.Range("G1:H1").ColumnWidth = 8
                SheetM1.Range("I1:I1").ColumnWidth = 12

                ' Rows map by ii + 5 + 8 * (i - 1), which equals 38 * (i - 1) + 5 + (ii - mL). The
                ' first row of a page (ii = mL) lands on that page's row 5, and ii = mL + 30 lands
                ' on its row 35. Example: on page 2, ii = 30 gives 30 + 5 + 8 = 43, the fifth row
                ' of the block 39-76.
                mL = 30 * (i - 1)
                ' In the restricted branch, ff上限 becomes the smaller of the row count and 5. Only
                ' ListView3 rows 0 to 4 are written, and only on the single page.
                If PassNO Is Nothing Or (i測点上限 <= 0 And CType(PassNO, Double) > 48000000) Then  '測点数

                    If 5 > fＨデータ.ListView3.Items.Count Then
                        ff上限 = fＨデータ.ListView3.Items.Count
                    Else
                        ff上限 = 5
                    End If

                ElseIf i測点上限 >= 1 Then

                    ' In full mode a page takes rows mL to mL + 30 (31 rows), clipped to the list
                    ' count, so its last row becomes the first row of the next page. Example with
                    ' 65 rows, page 3: mL = 60 and 65 <= 91, so ff上限 = 65 and rows 60-64 are
                    ' written.
                    If fＨデータ.ListView3.Items.Count <= mL + 31 Then
                        ff上限 = fＨデータ.ListView3.Items.Count
                    Else
                        ff上限 = mL + 31
                    End If
                End If

                ' When ff上限 is not above mL, the body does not run and the page keeps only its
                ' headings and totals.
                For ii = mL To ff上限 - 1

                    ' The station label joins subitems 1 and 3. If subitem 5 is "0", that label is
                    ' used as is. Otherwise subitems 4 and 5 are appended. The + "" + is plain
                    ' string concatenation.
                    sokuten = CType(fＨデータ.ListView3.Items(ii).SubItems(1).Text, String) + "" + CType(fＨデータ.ListView3.Items(ii).SubItems(3).Text, String)
                    sokuten2 = CType(fＨデータ.ListView3.Items(ii).SubItems(4).Text, String) + "" + CType(fＨデータ.ListView3.Items(ii).SubItems(5).Text, String)
                    If fＨデータ.ListView3.Items(ii).SubItems(5).Text = "0" Then
                        NO = sokuten
                    Else
                        NO = sokuten + sokuten2
                    End If
                    延長 = fＨデータ.ListView3.Items(ii).SubItems(6).Text '延長
                    左幅員 = fＨデータ.ListView3.Items(ii).SubItems(7).Text '左幅員
                    右幅員 = fＨデータ.ListView3.Items(ii).SubItems(8).Text '右幅員

                    ' Column B holds the label, and every formula below tests B for blank before
                    ' it calculates.
                    SheetM1.Cells(ii + 5 + 8 * (i - 1), 2) = NO
                    ' No distance is written on a page's first row. On page 1 that row is the
                    ' starting station, with no interval before it. On later pages it is the
                    ' station carried over from the previous page, whose interval was already
                    ' counted there. This keeps the page sums from counting it twice.
                    If ii <> mL Then
                        SheetM1.Cells(ii + 5 + 8 * (i - 1), 3) = 延長
                    End If
                    ' kosuu picks the distance format and does not change the value written.
                    If kosuu = 0 Then  '測点数の条件
                        SheetM1.Range("C" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0"
                    ElseIf kosuu = 1 Then
                        SheetM1.Range("C" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.0"
                    ElseIf kosuu = 2 Then
                        SheetM1.Range("C" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.00"
                    Else
                        SheetM1.Range("C" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.000"
                    End If
                    ' The left width goes into D on every row, including the carried-over first
                    ' row, so the next row can average against it.
                    SheetM1.Cells(ii + 5 + 8 * (i - 1), 4) = 左幅員
                    If mL2 = 0 Then  '保留の条件
                        SheetM1.Range("D" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0"
                    ElseIf mL2 = 1 Then
                        SheetM1.Range("D" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.0"
                    ElseIf mL2 = 2 Then
                        SheetM1.Range("D" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.00"
                    Else
                        SheetM1.Range("D" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.000"
                    End If

                    ' Average and area formulas need the preceding row's width, so they are
                    ' written only from the second row of a page onward.
                    If ii <> mL Then
                        ' mL3 is the width decimals plus one, capped at 3. Example: mL2 = 1 shows
                        ' widths as "0.0", averages as "0.00" and rounds them with ROUND(..., 2).
                        If mL2 = 0 Then  '保留の条件
                            SheetM1.Range("E" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.0"
                            mL3 = CType(1, Integer)
                        ElseIf mL2 = 1 Then
                            SheetM1.Range("E" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.00"
                            mL3 = CType(2, Integer)
                        ElseIf mL2 = 2 Then
                            SheetM1.Range("E" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.000"
                            mL3 = CType(3, Integer)
                        Else
                            SheetM1.Range("E" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.000"
                            mL3 = CType(3, Integer)
                        End If
                        ' The average width is blank when B is empty. Otherwise it is
                        ' ROUND((previous D + this D) / 2, mL3). Example: D5 = 3.5, D6 = 3.8 and
                        ' mL3 = 2 give E6 = 3.65.
                        SheetM1.Range("E" & CType(5 + ii + 8 * (i - 1), String)).Formula = "=IF(B" & CType(5 + ii + 8 * (i - 1), String) _
                                                       & "="""","""",ROUND((D" & CType(4 + ii + 8 * (i - 1), String) _
                                                       & "+D" & CType(5 + ii + 8 * (i - 1), String) _
                                                       & ")/2," & CType(mL3, String) & "))"
                        '計算式
                        SheetM1.Range("F" & CType(5 + ii + 8 * (i - 1), String)).Formula = "=IF(B" & CType(5 + ii + 8 * (i - 1), String) _
                                                       & "="""","""",ROUND(C" & CType(5 + ii + 8 * (i - 1), String) _
                                                       & "*E" & CType(5 + ii + 8 * (i - 1), String) _
                                                       & "," & CType(SaigaiK, String) & "))"


                        ' The area formula above is ROUND(distance * average width, SaigaiK).
                        ' Example: C = 20, E = 3.65 and SaigaiK = 1 give 73.0. For SaigaiK 0 to 2
                        ' the format shows the same digits. Any larger value shows three decimals
                        ' while ROUND still uses SaigaiK.
                        If SaigaiK = 0 Then  '保留の条件
                            SheetM1.Range("F" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0"
                        ElseIf SaigaiK = 1 Then
                            SheetM1.Range("F" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.0"
                        ElseIf SaigaiK = 2 Then
                            SheetM1.Range("F" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.00"
                        Else
                            SheetM1.Range("F" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.000"
                        End If
                    End If

                    SheetM1.Cells(ii + 5 + 8 * (i - 1), 7) = 右幅員
                    If mL2 = 0 Then  '保留の条件
                        SheetM1.Range("G" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0"
                    ElseIf mL2 = 1 Then
                        SheetM1.Range("G" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.0"
                    ElseIf mL2 = 2 Then
                        SheetM1.Range("G" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.00"
                    Else
                        SheetM1.Range("G" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.000"
                    End If
                    If ii <> mL Then
                        ' This H formula uses the mL3 already set for column E in the same row.
                        ' The block after it sets mL3 again from mL2 to the same value, so the
                        ' order of the two does not change the result.
                        SheetM1.Range("H" & CType(5 + ii + 8 * (i - 1), String)).Formula = "=IF(B" & CType(5 + ii + 8 * (i - 1), String) _
                                                       & "="""","""",ROUND((G" & CType(4 + ii + 8 * (i - 1), String) _
                                                       & "+G" & CType(5 + ii + 8 * (i - 1), String) _
                                                       & ")/2," & CType(mL3, String) & "))"

                        If mL2 = 0 Then  '保留の条件
                            SheetM1.Range("H" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.0"
                            mL3 = CType(1, Integer)
                        ElseIf mL2 = 1 Then
                            SheetM1.Range("H" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.00"
                            mL3 = CType(2, Integer)
                        ElseIf mL2 = 2 Then
                            SheetM1.Range("H" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.000"
                            mL3 = CType(3, Integer)
                        Else
                            SheetM1.Range("H" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.000"
                            mL3 = CType(3, Integer)
                        End If


                        '計算式
                        SheetM1.Range("I" & CType(5 + ii + 8 * (i - 1), String)).Formula = "=IF(B" & CType(5 + ii + 8 * (i - 1), String) _
                                                       & "="""","""",ROUND(C" & CType(5 + ii + 8 * (i - 1), String) _
                                                       & "*H" & CType(5 + ii + 8 * (i - 1), String) _
                                                       & "," & CType(SaigaiK, String) & "))"

                        ' Right-lane area formatting follows the same SaigaiK choice as column F.
                        If SaigaiK = 0 Then  '保留の条件
                            SheetM1.Range("I" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0"
                        ElseIf SaigaiK = 1 Then
                            SheetM1.Range("I" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.0"
                        ElseIf SaigaiK = 2 Then
                            SheetM1.Range("I" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.00"
                        Else
                            SheetM1.Range("I" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.000"
                        End If
                    End If
                Next

                ' Row 36 of the page sums data rows 5-35. SUM ignores the "" that blank-label rows
                ' return. Example: page 2 gives C74 = SUM(C43:C73).
                SheetM1.Range("C" & CType(36 + 38 * (i - 1), String)).Formula = "=Sum(C" & CType(5 + 38 * (i - 1), String) _
                                                & ":C" & CType(35 + 38 * (i - 1), String) _
                                                & ")" '合計計算式設定　SNo1-57
                SheetM1.Range("F" & CType(36 + 38 * (i - 1), String)).Formula = "=Sum(F" & CType(5 + 38 * (i - 1), String) _
                                                & ":F" & CType(35 + 38 * (i - 1), String) _
                                                & ")" '合計計算式設定　SNo1-57
                SheetM1.Range("I" & CType(36 + 38 * (i - 1), String)).Formula = "=Sum(I" & CType(5 + 38 * (i - 1), String) _
                                                & ":I" & CType(35 + 38 * (i - 1), String) _
                                                & ")" '合計計算式設定　SNo1-57

                ' Page 1's cumulative row equals its subtotal. Each later page adds the previous
                ' page's row 37, so totals chain page to page. Example: page 3 gives C113 =
                ' SUM(C81:C111) + C75.
                If i = 1 Then
                    SheetM1.Range("C" & CType(37 + 38 * (i - 1), String)).Formula = "=Sum(C" & CType(5 + 38 * (i - 1), String) _
                                                & ":C" & CType(35 + 38 * (i - 1), String) _
                                                & ")" '合計計算式設定　SNo1-57
                    SheetM1.Range("F" & CType(37 + 38 * (i - 1), String)).Formula = "=Sum(F" & CType(5 + 38 * (i - 1), String) _
                                                & ":F" & CType(35 + 38 * (i - 1), String) _
                                                & ")" '合計計算式設定　SNo1-57
                    SheetM1.Range("I" & CType(37 + 38 * (i - 1), String)).Formula = "=Sum(I" & CType(5 + 38 * (i - 1), String) _
                                                & ":I" & CType(35 + 38 * (i - 1), String) _
                                                & ")" '合計計算式設定　SNo1-57
                Else
                    SheetM1.Range("C" & CType(37 + 38 * (i - 1), String)).Formula = "=Sum(C" & CType(5 + 38 * (i - 1), String) _
                                                & ":C" & CType(35 + 38 * (i - 1), String) _
                                                & ")" _
                                                & "+C" & CType(37 + 38 * (i - 2), String) '合計計算式設定　SNo1-57
                    SheetM1.Range("F" & CType(37 + 38 * (i - 1), String)).Formula = "=Sum(F" & CType(5 + 38 * (i - 1), String) _
                                                & ":F" & CType(35 + 38 * (i - 1), String) _
                                                & ")" _
                                                & "+F" & CType(37 + 38 * (i - 2), String) '合計計算式設定　SNo1-57
                    SheetM1.Range("I" & CType(37 + 38 * (i - 1), String)).Formula = "=Sum(I" & CType(5 + 38 * (i - 1), String) _
                                                & ":I" & CType(35 + 38 * (i - 1), String) _
                                                & ")" _
                                                & "+I" & CType(37 + 38 * (i - 2), String) '合計計算式設定　SNo1-57
                End If
                ' Row 38 adds the left cumulative area (F37) and the right cumulative area (I37)
                ' of the same page. Only column F gets this combined total.
                SheetM1.Range("F" & CType(38 + 38 * (i - 1), String)).Formula = "=F" & CType(37 + 38 * (i - 1), String) _
                                                                            & "+I" & CType(37 + 38 * (i - 1), String) '合計計算式設定　SNo1-57

                If SaigaiK = 0 Then  '保留の条件
                    SheetM1.Range("F" & CType(36 + 38 * (i - 1), String) & ":" & "F" & CType(38 + 38 * (i - 1), String)).NumberFormat = "0"
                    SheetM1.Range("I" & CType(36 + 38 * (i - 1), String) & ":" & "I" & CType(37 + 38 * (i - 1), String)).NumberFormat = "0"
                ElseIf SaigaiK = 1 Then
                    SheetM1.Range("F" & CType(36 + 38 * (i - 1), String) & ":" & "F" & CType(38 + 38 * (i - 1), String)).NumberFormat = "0.0"
                    SheetM1.Range("I" & CType(36 + 38 * (i - 1), String) & ":" & "I" & CType(37 + 38 * (i - 1), String)).NumberFormat = "0.0"
                ElseIf SaigaiK = 2 Then
                    SheetM1.Range("F" & CType(36 + 38 * (i - 1), String) & ":" & "F" & CType(38 + 38 * (i - 1), String)).NumberFormat = "0.00"
                    SheetM1.Range("I" & CType(36 + 38 * (i - 1), String) & ":" & "I" & CType(37 + 38 * (i - 1), String)).NumberFormat = "0.00"
                Else
                    SheetM1.Range("F" & CType(36 + 38 * (i - 1), String) & ":" & "F" & CType(38 + 38 * (i - 1), String)).NumberFormat = "0.000"
                    SheetM1.Range("I" & CType(36 + 38 * (i - 1), String) & ":" & "I" & CType(37 + 38 * (i - 1), String)).NumberFormat = "0.000"
                End If

            Next

            ' "2" in this setting skips the measured-values sheet, and that sheet then keeps its
            ' default name and stays empty. Any other value builds it with the same page layout as
            ' the design sheet.
            If fＨデータ.LVＨ基本.Items(5).SubItems(8).Text <> "2" Then

                SheetM2.Select()
                SheetM2.Name = "面積計算書【実測値】"

                For i = 1 To kisu  '測点の個数
                    SheetM2.Range("A" & CType(1 + 38 * (i - 1), String)).Select()

                    ' The layout, borders, heights and widths repeat the design sheet exactly.
                    ' Only the title text marks the sheet as measured values.
                    SheetM2.Cells(2 + 38 * (i - 1), 4) = "面　積　計　算　書【実測値】（" & CType(i, String) & "）"
                    SheetM2.Range("C" & CType(2 + 38 * (i - 1), String) & ":" & "F" & CType(2 + 38 * (i - 1), String)).Font.Size = 14

                    SheetM2.Cells(3 + 38 * (i - 1), 5) = "左 側 車 線"  '左側車線
                    SheetM2.Cells(3 + 38 * (i - 1), 8) = "右 側 車 線"  '右側車線
                    SheetM2.Cells(4 + 38 * (i - 1), 2) = "　　 測　　  点"  'A
                    SheetM2.Cells(4 + 38 * (i - 1), 3) = "　単距離"   'B
                    SheetM2.Cells(4 + 38 * (i - 1), 4) = "　幅　員"   'C
                    SheetM2.Cells(4 + 38 * (i - 1), 5) = "平均幅員"   'D
                    SheetM2.Cells(4 + 38 * (i - 1), 6) = " 　  面　　積"   'E
                    SheetM2.Cells(4 + 38 * (i - 1), 7) = " 幅　員" 'G
                    SheetM2.Cells(4 + 38 * (i - 1), 8) = "平均幅員" 'F
                    SheetM2.Cells(4 + 38 * (i - 1), 9) = "  　 面　　積" 'G
                    SheetM2.Cells(36 + 38 * (i - 1), 2) = " 小　　計"
                    SheetM2.Cells(37 + 38 * (i - 1), 2) = " 累　　計"
                    SheetM2.Cells(38 + 38 * (i - 1), 2) = "       累　　計　（左右計）"
                    SheetM2.Cells(38 + 38 * (i - 1), 7) = " （ｍ2）"


                    '縦線
                    SheetM2.Range("B" & CType(2 + 38 * (i - 1), String) & ":" & "I" & CType(3 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = True
                    SheetM2.Range("B" & CType(2 + 38 * (i - 1), String) & ":" & "I" & CType(3 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = True
                    SheetM2.Range("B" & CType(2 + 38 * (i - 1), String) & ":" & "I" & CType(3 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = True
                    SheetM2.Range("D" & CType(3 + 38 * (i - 1), String) & ":" & "F" & CType(3 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = True
                    SheetM2.Range("D" & CType(3 + 38 * (i - 1), String) & ":" & "F" & CType(3 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = True
                    SheetM2.Range("D" & CType(3 + 38 * (i - 1), String) & ":" & "F" & CType(3 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = True
                    SheetM2.Range("G" & CType(3 + 38 * (i - 1), String) & ":" & "I" & CType(3 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = True
                    SheetM2.Range("G" & CType(3 + 38 * (i - 1), String) & ":" & "I" & CType(3 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = True
                    '全線
                    SheetM2.Range("B" & CType(4 + 38 * (i - 1), String) & ":" & "I" & CType(37 + 38 * (i - 1), String)).Borders.LineStyle = True
                    SheetM2.Range("B" & CType(38 + 38 * (i - 1), String) & ":" & "C" & CType(38 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = True
                    SheetM2.Range("B" & CType(38 + 38 * (i - 1), String) & ":" & "C" & CType(38 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = True
                    SheetM2.Range("B" & CType(38 + 38 * (i - 1), String) & ":" & "E" & CType(38 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = True
                    SheetM2.Range("F" & CType(38 + 38 * (i - 1), String) & ":" & "I" & CType(38 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = True
                    SheetM2.Range("F" & CType(38 + 38 * (i - 1), String) & ":" & "I" & CType(38 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = True
                    '行の高さ
                    SheetM2.Range("A" & CType(1 + 38 * (i - 1), String) & ":" & "A" & CType(1 + 38 * (i - 1), String)).RowHeight = 10
                    SheetM2.Range("A" & CType(2 + 38 * (i - 1), String) & ":" & "A" & CType(2 + 38 * (i - 1), String)).RowHeight = 30
                    SheetM2.Range("A" & CType(3 + 38 * (i - 1), String) & ":" & "A" & CType(38 + 38 * (i - 1), String)).RowHeight = 20
                    '列の幅
                    SheetM2.Range("A1:A1").ColumnWidth = 1
                    SheetM2.Range("B1:B1").ColumnWidth = 15
                    SheetM2.Range("C1:E1").ColumnWidth = 8
                    SheetM2.Range("F1:F1").ColumnWidth = 12
                    SheetM2.Range("G1:H1").ColumnWidth = 8
                    SheetM2.Range("I1:I1").ColumnWidth = 12

                    If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                        SheetM2.Range("D" & CType(5 + 38 * (i - 1), String) & ":" & "I" & CType(38 + 38 * (i - 1), String)).Font.ColorIndex = 3
                    Else
                        SheetM2.Range("D" & CType(5 + 38 * (i - 1), String) & ":" & "I" & CType(38 + 38 * (i - 1), String)).Font.ColorIndex = 5
                    End If


                    ' Page ranges and the restricted five-row cap are computed exactly as for the
                    ' design sheet, so both sheets show the same stations on the same rows.
                    mL = 30 * (i - 1)
                    If PassNO Is Nothing Or (i測点上限 <= 0 And CType(PassNO, Double) > 48000000) Then '測点数

                        If 5 > fＨデータ.ListView3.Items.Count Then
                            ff上限 = fＨデータ.ListView3.Items.Count
                        Else
                            ff上限 = 5
                        End If

                    ElseIf i測点上限 >= 1 Then

                        If fＨデータ.ListView3.Items.Count <= mL + 31 Then
                            ff上限 = fＨデータ.ListView3.Items.Count
                        Else
                            ff上限 = mL + 31
                        End If
                    End If

                    For ii = mL To ff上限 - 1
                        sokuten = CType(fＨデータ.ListView3.Items(ii).SubItems(1).Text, String) + "" + CType(fＨデータ.ListView3.Items(ii).SubItems(3).Text, String)
                        sokuten2 = CType(fＨデータ.ListView3.Items(ii).SubItems(4).Text, String) + "" + CType(fＨデータ.ListView3.Items(ii).SubItems(5).Text, String)
                        If fＨデータ.ListView3.Items(ii).SubItems(5).Text = "0" Then
                            NO = sokuten
                        Else
                            NO = sokuten + sokuten2
                        End If
                        実測延長 = fＨデータ.ListView3.Items(ii).SubItems(13).Text '延長
                        実測左幅員 = fＨデータ.ListView3.Items(ii).SubItems(14).Text '左幅員
                        実測右幅員 = fＨデータ.ListView3.Items(ii).SubItems(15).Text '右幅員

                        ' The label is built the same way as on the design sheet, but distance and
                        ' widths come from subitems 13, 14 and 15 instead of 6, 7 and 8.
                        SheetM2.Cells(ii + 5 + 8 * (i - 1), 2) = NO
                        If ii <> mL Then
                            SheetM2.Cells(ii + 5 + 8 * (i - 1), 3) = 実測延長
                        End If
                        If kosuu = 0 Then  '測点数の条件
                            SheetM2.Range("C" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0"
                        ElseIf kosuu = 1 Then
                            SheetM2.Range("C" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.0"
                        ElseIf kosuu = 2 Then
                            SheetM2.Range("C" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.00"
                        Else
                            SheetM2.Range("C" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.000"
                        End If
                        SheetM2.Cells(ii + 5 + 8 * (i - 1), 4) = 実測左幅員
                        If mL2 = 0 Then  '保留の条件
                            SheetM2.Range("D" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0"
                        ElseIf mL2 = 1 Then
                            SheetM2.Range("D" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.0"
                        ElseIf mL2 = 2 Then
                            SheetM2.Range("D" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.00"
                        Else
                            SheetM2.Range("D" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.000"
                        End If

                        ' Measured averages and areas use the same formulas, digit rules and
                        ' first-row skip as the design sheet.
                        If ii <> mL Then
                            If mL2 = 0 Then  '保留の条件
                                SheetM2.Range("E" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.0"
                                mL3 = CType(1, Integer)
                            ElseIf mL2 = 1 Then
                                SheetM2.Range("E" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.00"
                                mL3 = CType(2, Integer)
                            ElseIf mL2 = 2 Then
                                SheetM2.Range("E" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.000"
                                mL3 = CType(3, Integer)
                            Else
                                SheetM2.Range("E" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.000"
                                mL3 = CType(3, Integer)
                            End If
                            SheetM2.Range("E" & CType(5 + ii + 8 * (i - 1), String)).Formula = "=IF(B" & CType(5 + ii + 8 * (i - 1), String) _
                                                           & "="""","""",ROUND((D" & CType(4 + ii + 8 * (i - 1), String) _
                                                           & "+D" & CType(5 + ii + 8 * (i - 1), String) _
                                                           & ")/2," & CType(mL3, String) & "))"
                            '計算式
                            SheetM2.Range("F" & CType(5 + ii + 8 * (i - 1), String)).Formula = "=IF(B" & CType(5 + ii + 8 * (i - 1), String) _
                                                           & "="""","""",ROUND(C" & CType(5 + ii + 8 * (i - 1), String) _
                                                           & "*E" & CType(5 + ii + 8 * (i - 1), String) _
                                                           & "," & CType(SaigaiK, String) & "))"


                            If SaigaiK = 0 Then  '保留の条件
                                SheetM2.Range("F" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0"
                            ElseIf SaigaiK = 1 Then
                                SheetM2.Range("F" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.0"
                            ElseIf SaigaiK = 2 Then
                                SheetM2.Range("F" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.00"
                            Else
                                SheetM2.Range("F" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.000"
                            End If
                        End If

                        SheetM2.Cells(ii + 5 + 8 * (i - 1), 7) = 実測右幅員
                        If mL2 = 0 Then  '保留の条件
                            SheetM2.Range("G" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0"
                        ElseIf mL2 = 1 Then
                            SheetM2.Range("G" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.0"
                        ElseIf mL2 = 2 Then
                            SheetM2.Range("G" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.00"
                        Else
                            SheetM2.Range("G" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.000"
                        End If
                        If ii <> mL Then
                            ' The right-lane average uses the mL3 set for column E earlier in the
                            ' same row. The format block below changes only the display.
                            SheetM2.Range("H" & CType(5 + ii + 8 * (i - 1), String)).Formula = "=IF(B" & CType(5 + ii + 8 * (i - 1), String) _
                                                           & "="""","""",ROUND((G" & CType(4 + ii + 8 * (i - 1), String) _
                                                           & "+G" & CType(5 + ii + 8 * (i - 1), String) _
                                                           & ")/2," & CType(mL3, String) & "))"

                            If mL2 = 0 Then  '保留の条件
                                SheetM2.Range("H" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.0"
                            ElseIf mL2 = 1 Then
                                SheetM2.Range("H" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.00"
                            ElseIf mL2 = 2 Then
                                SheetM2.Range("H" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.000"
                            Else
                                SheetM2.Range("H" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.000"
                            End If

                            SheetM2.Range("H" & CType(5 + ii + 8 * (i - 1), String)).Formula = "=IF(B" & CType(5 + ii + 8 * (i - 1), String) _
                                                            & "="""","""",ROUND((G" & CType(4 + ii + 8 * (i - 1), String) _
                                                            & "+G" & CType(5 + ii + 8 * (i - 1), String) _
                                                            & ")/2," & CType(mL3, String) & "))"


                            '計算式
                            SheetM2.Range("I" & CType(5 + ii + 8 * (i - 1), String)).Formula = "=IF(B" & CType(5 + ii + 8 * (i - 1), String) _
                                                           & "="""","""",ROUND(C" & CType(5 + ii + 8 * (i - 1), String) _
                                                           & "*H" & CType(5 + ii + 8 * (i - 1), String) _
                                                           & "," & CType(SaigaiK, String) & "))"

                            If SaigaiK = 0 Then  '保留の条件
                                SheetM2.Range("I" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0"
                            ElseIf SaigaiK = 1 Then
                                SheetM2.Range("I" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.0"
                            ElseIf SaigaiK = 2 Then
                                SheetM2.Range("I" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.00"
                            Else
                                SheetM2.Range("I" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.000"
                            End If
                        End If
                    Next

                    ' Subtotals and cumulative totals chain across pages exactly as on the design
                    ' sheet, but over the measured values.
                    SheetM2.Range("C" & CType(36 + 38 * (i - 1), String)).Formula = "=Sum(C" & CType(5 + 38 * (i - 1), String) _
                                                    & ":C" & CType(35 + 38 * (i - 1), String) _
                                                    & ")" '合計計算式設定　SNo1-57
                    SheetM2.Range("F" & CType(36 + 38 * (i - 1), String)).Formula = "=Sum(F" & CType(5 + 38 * (i - 1), String) _
                                                    & ":F" & CType(35 + 38 * (i - 1), String) _
                                                    & ")" '合計計算式設定　SNo1-57
                    SheetM2.Range("I" & CType(36 + 38 * (i - 1), String)).Formula = "=Sum(I" & CType(5 + 38 * (i - 1), String) _
                                                    & ":I" & CType(35 + 38 * (i - 1), String) _
                                                    & ")" '合計計算式設定　SNo1-57

                    If i = 1 Then
                        SheetM2.Range("C" & CType(37 + 38 * (i - 1), String)).Formula = "=Sum(C" & CType(5 + 38 * (i - 1), String) _
                                                    & ":C" & CType(35 + 38 * (i - 1), String) _
                                                    & ")" '合計計算式設定　SNo1-57
                        SheetM2.Range("F" & CType(37 + 38 * (i - 1), String)).Formula = "=Sum(F" & CType(5 + 38 * (i - 1), String) _
                                                    & ":F" & CType(35 + 38 * (i - 1), String) _
                                                    & ")" '合計計算式設定　SNo1-57
                        SheetM2.Range("I" & CType(37 + 38 * (i - 1), String)).Formula = "=Sum(I" & CType(5 + 38 * (i - 1), String) _
                                                    & ":I" & CType(35 + 38 * (i - 1), String) _
                                                    & ")" '合計計算式設定　SNo1-57
                    Else
                        SheetM2.Range("C" & CType(37 + 38 * (i - 1), String)).Formula = "=Sum(C" & CType(5 + 38 * (i - 1), String) _
                                                    & ":C" & CType(35 + 38 * (i - 1), String) _
                                                    & ")" _
                                                    & "+C" & CType(37 + 38 * (i - 2), String) '合計計算式設定　SNo1-57
                        SheetM2.Range("F" & CType(37 + 38 * (i - 1), String)).Formula = "=Sum(F" & CType(5 + 38 * (i - 1), String) _
                                                    & ":F" & CType(35 + 38 * (i - 1), String) _
                                                    & ")" _
                                                    & "+F" & CType(37 + 38 * (i - 2), String) '合計計算式設定　SNo1-57
                        SheetM2.Range("I" & CType(37 + 38 * (i - 1), String)).Formula = "=Sum(I" & CType(5 + 38 * (i - 1), String) _
                                                    & ":I" & CType(35 + 38 * (i - 1), String) _
                                                    & ")" _
                                                    & "+I" & CType(37 + 38 * (i - 2), String) '合計計算式設定　SNo1-57
                    End If
                    ' The combined left-plus-right cumulative total for the measured values, again
                    ' only in column F.
                    SheetM2.Range("F" & CType(38 + 38 * (i - 1), String)).Formula = "=F" & CType(37 + 38 * (i - 1), String) _
                                                                                & "+I" & CType(37 + 38 * (i - 1), String) '合計計算式設定　SNo1-57

                    If SaigaiK = 0 Then  '保留の条件
                        SheetM2.Range("F" & CType(36 + 38 * (i - 1), String) & ":" & "F" & CType(38 + 38 * (i - 1), String)).NumberFormat = "0"
                        SheetM2.Range("I" & CType(36 + 38 * (i - 1), String) & ":" & "I" & CType(37 + 38 * (i - 1), String)).NumberFormat = "0"

                    ElseIf SaigaiK = 1 Then
                        SheetM2.Range("F" & CType(36 + 38 * (i - 1), String) & ":" & "F" & CType(38 + 38 * (i - 1), String)).NumberFormat = "0.0"
                        SheetM2.Range("I" & CType(36 + 38 * (i - 1), String) & ":" & "I" & CType(37 + 38 * (i - 1), String)).NumberFormat = "0.0"

                    ElseIf SaigaiK = 2 Then
                        SheetM2.Range("F" & CType(36 + 38 * (i - 1), String) & ":" & "F" & CType(38 + 38 * (i - 1), String)).NumberFormat = "0.00"
                        SheetM2.Range("I" & CType(36 + 38 * (i - 1), String) & ":" & "I" & CType(37 + 38 * (i - 1), String)).NumberFormat = "0.00"
                    Else
                        SheetM2.Range("F" & CType(36 + 38 * (i - 1), String) & ":" & "F" & CType(38 + 38 * (i - 1), String)).NumberFormat = "0.000"
                        SheetM2.Range("I" & CType(36 + 38 * (i - 1), String) & ":" & "I" & CType(37 + 38 * (i - 1), String)).NumberFormat = "0.000"
                    End If
                Next
            End If

        ElseIf fＨデータ.LVＨ基本.Items(7).SubItems(6).Text = "2" Then


            ' The single-width layout uses six columns, B to G. G is headed as a remarks column
            ' and this code writes no values into it.
            SheetM1.Select()
            SheetM1.Name = "面積計算書"

            For i = 1 To kisu  '測点の個数
                SheetM1.Range("A" & CType(1 + 38 * (i - 1), String)).Select()

                SheetM1.Cells(2 + 38 * (i - 1), 4) = "面　積　計　算　書　（" & CType(i, String) & "）"
                SheetM1.Range("C" & CType(2 + 38 * (i - 1), String) & ":" & "F" & CType(2 + 38 * (i - 1), String)).Font.Size = 14

                ' This layout has no lane heading row and no subtotal label in row 36. Row 37
                ' holds the page total and row 38 the running total.
                SheetM1.Cells(4 + 38 * (i - 1), 2) = "　　 　測　　  点"  'A 
                SheetM1.Cells(4 + 38 * (i - 1), 3) = " 　単 距 離"   'B
                SheetM1.Cells(4 + 38 * (i - 1), 4) = " 　幅　　員"   'C 
                SheetM1.Cells(4 + 38 * (i - 1), 5) = "　 平均幅員"   'D
                SheetM1.Cells(4 + 38 * (i - 1), 6) = "  　   面　　積"   'E
                SheetM1.Cells(4 + 38 * (i - 1), 7) = "      摘　   　要"   'F
                SheetM1.Cells(37 + 38 * (i - 1), 2) = " 　　  　計"
                SheetM1.Cells(38 + 38 * (i - 1), 2) = "         累　　計"

                '縦線
                SheetM1.Range("B" & CType(2 + 38 * (i - 1), String) & ":" & "G" & CType(3 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = True
                ' Only the title block in rows 2-3 gets an outer box, because no lane heading
                ' boxes are needed.
                SheetM1.Range("B" & CType(2 + 38 * (i - 1), String) & ":" & "G" & CType(3 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = True
                SheetM1.Range("B" & CType(2 + 38 * (i - 1), String) & ":" & "G" & CType(3 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = True
                '全線
                SheetM1.Range("B" & CType(4 + 38 * (i - 1), String) & ":" & "G" & CType(37 + 38 * (i - 1), String)).Borders.LineStyle = True
                ' In row 38, B:C boxes the label and D:G boxes the running totals.
                SheetM1.Range("B" & CType(38 + 38 * (i - 1), String) & ":" & "C" & CType(38 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = True
                SheetM1.Range("B" & CType(38 + 38 * (i - 1), String) & ":" & "C" & CType(38 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = True
                SheetM1.Range("B" & CType(38 + 38 * (i - 1), String) & ":" & "C" & CType(38 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = True
                SheetM1.Range("D" & CType(38 + 38 * (i - 1), String) & ":" & "G" & CType(38 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = True
                SheetM1.Range("D" & CType(38 + 38 * (i - 1), String) & ":" & "G" & CType(38 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = True
                '行の高さ
                SheetM1.Range("A" & CType(1 + 38 * (i - 1), String) & ":" & "A" & CType(1 + 38 * (i - 1), String)).RowHeight = 10
                ' The title row is taller (45) and row 3 shrinks to a 5-point gap, since nothing
                ' is written there in this layout.
                SheetM1.Range("A" & CType(2 + 38 * (i - 1), String) & ":" & "A" & CType(2 + 38 * (i - 1), String)).RowHeight = 45
                SheetM1.Range("A" & CType(3 + 38 * (i - 1), String) & ":" & "A" & CType(3 + 38 * (i - 1), String)).RowHeight = 5
                SheetM1.Range("A" & CType(4 + 38 * (i - 1), String) & ":" & "A" & CType(38 + 38 * (i - 1), String)).RowHeight = 20
                '列の幅
                SheetM1.Range("A1:A1").ColumnWidth = 1
                ' The wider columns suit the smaller column count. These whole-column widths are
                ' simply rewritten on each page.
                SheetM1.Range("B1:B1").ColumnWidth = 17
                SheetM1.Range("C1:E1").ColumnWidth = 11
                SheetM1.Range("F1:F1").ColumnWidth = 14
                SheetM1.Range("G1:G1").ColumnWidth = 17

                ' Page ranges follow the same rule as the two-lane layout: 31 rows per page with
                ' the last row repeated, or five rows in restricted mode.
                mL = 30 * (i - 1)
                If PassNO Is Nothing Or (i測点上限 <= 0 And CType(PassNO, Double) > 48000000) Then '測点数

                    If 5 > fＨデータ.ListView3.Items.Count Then
                        ff上限 = fＨデータ.ListView3.Items.Count
                    Else
                        ff上限 = 5
                    End If

                ElseIf i測点上限 >= 1 Then

                    If fＨデータ.ListView3.Items.Count <= mL + 31 Then
                        ff上限 = fＨデータ.ListView3.Items.Count
                    Else
                        ff上限 = mL + 31
                    End If
                End If

                For ii = mL To ff上限 - 1
                    sokuten = CType(fＨデータ.ListView3.Items(ii).SubItems(1).Text, String) + "" + CType(fＨデータ.ListView3.Items(ii).SubItems(3).Text, String)
                    sokuten2 = CType(fＨデータ.ListView3.Items(ii).SubItems(4).Text, String) + "" + CType(fＨデータ.ListView3.Items(ii).SubItems(5).Text, String)
                    If fＨデータ.ListView3.Items(ii).SubItems(5).Text = "0" Then
                        NO = sokuten
                    Else
                        NO = sokuten + sokuten2
                    End If
                    延長 = fＨデータ.ListView3.Items(ii).SubItems(6).Text '延長
                    全幅員 = fＨデータ.ListView3.Items(ii).SubItems(42).Text '全幅員

                    ' The full width comes from subitem 42 and goes into D, where the average
                    ' formula reads it.
                    SheetM1.Cells(ii + 5 + 8 * (i - 1), 2) = NO
                    If ii <> mL Then
                        SheetM1.Cells(ii + 5 + 8 * (i - 1), 3) = 延長
                    End If
                    If kosuu = 0 Then  '測点数の条件
                        SheetM1.Range("C" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0"
                    ElseIf kosuu = 1 Then
                        SheetM1.Range("C" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.0"
                    ElseIf kosuu = 2 Then
                        SheetM1.Range("C" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.00"
                    Else
                        SheetM1.Range("C" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.000"
                    End If
                    SheetM1.Cells(ii + 5 + 8 * (i - 1), 4) = 全幅員
                    If mL2 = 0 Then  '保留の条件
                        SheetM1.Range("D" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0"
                    ElseIf mL2 = 1 Then
                        SheetM1.Range("D" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.0"
                    ElseIf mL2 = 2 Then
                        SheetM1.Range("D" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.00"
                    Else
                        SheetM1.Range("D" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.000"
                    End If

                    ' The average and area formulas match the left lane of the two-lane layout: E
                    ' averages D with the previous row, and F multiplies by the distance in C.
                    If ii <> mL Then
                        If mL2 = 0 Then  '保留の条件
                            SheetM1.Range("E" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.0"
                            mL3 = CType(1, Integer)
                        ElseIf mL2 = 1 Then
                            SheetM1.Range("E" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.00"
                            mL3 = CType(2, Integer)
                        ElseIf mL2 = 2 Then
                            SheetM1.Range("E" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.000"
                            mL3 = CType(3, Integer)
                        Else
                            SheetM1.Range("E" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.000"
                            mL3 = CType(3, Integer)
                        End If
                        SheetM1.Range("E" & CType(5 + ii + 8 * (i - 1), String)).Formula = "=IF(B" & CType(5 + ii + 8 * (i - 1), String) _
                                                       & "="""","""",ROUND((D" & CType(4 + ii + 8 * (i - 1), String) _
                                                       & "+D" & CType(5 + ii + 8 * (i - 1), String) _
                                                       & ")/2," & CType(mL3, String) & "))"
                        '計算式
                        SheetM1.Range("F" & CType(5 + ii + 8 * (i - 1), String)).Formula = "=IF(B" & CType(5 + ii + 8 * (i - 1), String) _
                                                       & "="""","""",ROUND(C" & CType(5 + ii + 8 * (i - 1), String) _
                                                       & "*E" & CType(5 + ii + 8 * (i - 1), String) _
                                                       & "," & CType(SaigaiK, String) & "))"


                        If SaigaiK = 0 Then  '保留の条件
                            SheetM1.Range("F" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0"
                        ElseIf SaigaiK = 1 Then
                            SheetM1.Range("F" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.0"
                        ElseIf SaigaiK = 2 Then
                            SheetM1.Range("F" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.00"
                        Else
                            SheetM1.Range("F" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.000"
                        End If
                    End If

                    ' These total formulas sit inside the row loop, so the same text is rewritten
                    ' on every row and the final content matches a single write. A page with no
                    ' data rows gets no totals. Row 37 sums rows 5-35 of the page. Example: page 2
                    ' gives F75 = SUM(F43:F73).
                    SheetM1.Range("C" & CType(37 + 38 * (i - 1), String)).Formula = "=Sum(C" & CType(5 + 38 * (i - 1), String) _
                                                    & ":C" & CType(35 + 38 * (i - 1), String) _
                                                    & ")" '合計計算式設定　SNo1-57
                    SheetM1.Range("F" & CType(37 + 38 * (i - 1), String)).Formula = "=Sum(F" & CType(5 + 38 * (i - 1), String) _
                                                    & ":F" & CType(35 + 38 * (i - 1), String) _
                                                    & ")" '合計計算式設定　SNo1-57


                    ' Row 38 is the running total. Page 1 repeats its own sum, and later pages add
                    ' the previous page's row 38. Example: page 2 gives F76 = SUM(F43:F73) + F38.
                    If i = 1 Then
                        SheetM1.Range("C" & CType(38 + 38 * (i - 1), String)).Formula = "=Sum(C" & CType(5 + 38 * (i - 1), String) _
                                                    & ":C" & CType(35 + 38 * (i - 1), String) _
                                                    & ")" '合計計算式設定　SNo1-57
                        SheetM1.Range("F" & CType(38 + 38 * (i - 1), String)).Formula = "=Sum(F" & CType(5 + 38 * (i - 1), String) _
                                                    & ":F" & CType(35 + 38 * (i - 1), String) _
                                                    & ")" '合計計算式設定　SNo1-57
                    Else
                        SheetM1.Range("C" & CType(38 + 38 * (i - 1), String)).Formula = "=Sum(C" & CType(5 + 38 * (i - 1), String) _
                                                    & ":C" & CType(35 + 38 * (i - 1), String) _
                                                    & ")" _
                                                    & "+C" & CType(38 + 38 * (i - 2), String) '合計計算式設定　SNo1-57
                        SheetM1.Range("F" & CType(38 + 38 * (i - 1), String)).Formula = "=Sum(F" & CType(5 + 38 * (i - 1), String) _
                                                    & ":F" & CType(35 + 38 * (i - 1), String) _
                                                    & ")" _
                                                    & "+F" & CType(38 + 38 * (i - 2), String) '合計計算式設定　SNo1-57
                    End If

                    ' The format covers F36 to F38. Row 36 is empty in this layout, so only rows
                    ' 37-38 show values.
                    If SaigaiK = 0 Then  '保留の条件
                        SheetM1.Range("F" & CType(36 + 38 * (i - 1), String) & ":" & "F" & CType(38 + 38 * (i - 1), String)).NumberFormat = "0"
                    ElseIf SaigaiK = 1 Then
                        SheetM1.Range("F" & CType(36 + 38 * (i - 1), String) & ":" & "F" & CType(38 + 38 * (i - 1), String)).NumberFormat = "0.0"
                    ElseIf SaigaiK = 2 Then
                        SheetM1.Range("F" & CType(36 + 38 * (i - 1), String) & ":" & "F" & CType(38 + 38 * (i - 1), String)).NumberFormat = "0.00"
                    Else
                        SheetM1.Range("F" & CType(36 + 38 * (i - 1), String) & ":" & "F" & CType(38 + 38 * (i - 1), String)).NumberFormat = "0.000"
                    End If
                Next

            Next

            ' The measured sheet for the single-width layout. As before, "2" in this setting
            ' leaves the second sheet unbuilt and unnamed.
            If fＨデータ.LVＨ基本.Items(5).SubItems(8).Text <> "2" Then

                SheetM2.Select()
                SheetM2.Name = "面積計算書【実測値】"

                For i = 1 To kisu  '測点の個数
                    SheetM2.Range("A" & CType(1 + 38 * (i - 1), String)).Select()

                    ' In this title the page number comes before the measured-values tag, unlike
                    ' the two-lane measured title.
                    SheetM2.Cells(2 + 38 * (i - 1), 4) = "面　積　計　算　書　（" & CType(i, String) & "） " & "【実測値】"
                    SheetM2.Range("C" & CType(2 + 38 * (i - 1), String) & ":" & "F" & CType(2 + 38 * (i - 1), String)).Font.Size = 14

                    SheetM2.Cells(4 + 38 * (i - 1), 2) = "　　 　測　　  点"  'A 
                    SheetM2.Cells(4 + 38 * (i - 1), 3) = " 　単 距 離"   'B
                    SheetM2.Cells(4 + 38 * (i - 1), 4) = " 　幅　　員"   'C 
                    SheetM2.Cells(4 + 38 * (i - 1), 5) = "　 平均幅員"   'D
                    SheetM2.Cells(4 + 38 * (i - 1), 6) = "  　   面　　積"   'E
                    SheetM2.Cells(4 + 38 * (i - 1), 7) = "      摘　   　要"   'F
                    SheetM2.Cells(37 + 38 * (i - 1), 2) = " 　　  　計"
                    SheetM2.Cells(38 + 38 * (i - 1), 2) = "         累　　計"

                    '縦線
                    SheetM2.Range("B" & CType(2 + 38 * (i - 1), String) & ":" & "G" & CType(3 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = True
                    SheetM2.Range("B" & CType(2 + 38 * (i - 1), String) & ":" & "G" & CType(3 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = True
                    SheetM2.Range("B" & CType(2 + 38 * (i - 1), String) & ":" & "G" & CType(3 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = True
                    '全線
                    SheetM2.Range("B" & CType(4 + 38 * (i - 1), String) & ":" & "G" & CType(37 + 38 * (i - 1), String)).Borders.LineStyle = True
                    SheetM2.Range("B" & CType(38 + 38 * (i - 1), String) & ":" & "C" & CType(38 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = True
                    SheetM2.Range("B" & CType(38 + 38 * (i - 1), String) & ":" & "C" & CType(38 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = True
                    SheetM2.Range("B" & CType(38 + 38 * (i - 1), String) & ":" & "C" & CType(38 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = True
                    SheetM2.Range("D" & CType(38 + 38 * (i - 1), String) & ":" & "G" & CType(38 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = True
                    SheetM2.Range("D" & CType(38 + 38 * (i - 1), String) & ":" & "G" & CType(38 + 38 * (i - 1), String)).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = True
                    '行の高さ
                    SheetM2.Range("A" & CType(1 + 38 * (i - 1), String) & ":" & "A" & CType(1 + 38 * (i - 1), String)).RowHeight = 10
                    SheetM2.Range("A" & CType(2 + 38 * (i - 1), String) & ":" & "A" & CType(2 + 38 * (i - 1), String)).RowHeight = 45
                    SheetM2.Range("A" & CType(3 + 38 * (i - 1), String) & ":" & "A" & CType(3 + 38 * (i - 1), String)).RowHeight = 5
                    SheetM2.Range("A" & CType(4 + 38 * (i - 1), String) & ":" & "A" & CType(38 + 38 * (i - 1), String)).RowHeight = 20
                    '列の幅
                    SheetM2.Range("A1:A1").ColumnWidth = 1
                    SheetM2.Range("B1:B1").ColumnWidth = 17
                    SheetM2.Range("C1:E1").ColumnWidth = 11
                    SheetM2.Range("F1:F1").ColumnWidth = 14
                    SheetM2.Range("G1:G1").ColumnWidth = 17

                    '数量表記　【実測値】
                    SheetM2.Range("C" & CType(5 + 38 * (i - 1), String) & ":" & "F" & CType(37 + 38 * (i - 1), String)).NumberFormat = "0.000"

                    ' Colouring here covers C:F, including the distance column, whereas the
                    ' two-lane measured sheet colours D:I.
                    If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                        SheetM2.Range("C" & CType(5 + 38 * (i - 1), String) & ":" & "F" & CType(38 + 38 * (i - 1), String)).Font.ColorIndex = 3
                    Else
                        SheetM2.Range("C" & CType(5 + 38 * (i - 1), String) & ":" & "F" & CType(38 + 38 * (i - 1), String)).Font.ColorIndex = 5
                    End If

                    mL = 30 * (i - 1)
                    If PassNO Is Nothing Or (i測点上限 <= 0 And CType(PassNO, Double) > 48000000) Then '測点数

                        If 5 > fＨデータ.ListView3.Items.Count Then
                            ff上限 = fＨデータ.ListView3.Items.Count
                        Else
                            ff上限 = 5
                        End If

                    ElseIf i測点上限 >= 1 Then

                        If fＨデータ.ListView3.Items.Count <= mL + 31 Then
                            ff上限 = fＨデータ.ListView3.Items.Count
                        Else
                            ff上限 = mL + 31
                        End If
                    End If

                    For ii = mL To ff上限 - 1
                        sokuten = CType(fＨデータ.ListView3.Items(ii).SubItems(1).Text, String) + "" + CType(fＨデータ.ListView3.Items(ii).SubItems(3).Text, String)
                        sokuten2 = CType(fＨデータ.ListView3.Items(ii).SubItems(4).Text, String) + "" + CType(fＨデータ.ListView3.Items(ii).SubItems(5).Text, String)
                        If fＨデータ.ListView3.Items(ii).SubItems(5).Text = "0" Then
                            NO = sokuten
                        Else
                            NO = sokuten + sokuten2
                        End If
                        実測延長 = fＨデータ.ListView3.Items(ii).SubItems(13).Text '延長
                        ' The measured full width comes from subitem 43 and the measured distance
                        ' from subitem 13. The width is copied into D as text.
                        kurumi = CType(fＨデータ.ListView3.Items(ii).SubItems(43).Text, String) '全幅員

                        SheetM2.Cells(ii + 5 + 8 * (i - 1), 2) = NO
                        If ii <> mL Then
                            SheetM2.Cells(ii + 5 + 8 * (i - 1), 3) = 実測延長
                        End If
                        If kosuu = 0 Then  '測点数の条件
                            SheetM2.Range("C" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0"
                        ElseIf kosuu = 1 Then
                            SheetM2.Range("C" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.0"
                        ElseIf kosuu = 2 Then
                            SheetM2.Range("C" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.00"
                        Else
                            SheetM2.Range("C" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.000"
                        End If
                        SheetM2.Cells(ii + 5 + 8 * (i - 1), 4) = kurumi
                        If mL2 = 0 Then  '保留の条件
                            SheetM2.Range("D" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0"
                        ElseIf mL2 = 1 Then
                            SheetM2.Range("D" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.0"
                        ElseIf mL2 = 2 Then
                            SheetM2.Range("D" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.00"
                        Else
                            SheetM2.Range("D" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.000"
                        End If

                        If ii <> mL Then
                            If mL2 = 0 Then  '保留の条件
                                SheetM2.Range("E" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.0"
                                mL3 = CType(1, Integer)
                            ElseIf mL2 = 1 Then
                                SheetM2.Range("E" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.00"
                                mL3 = CType(2, Integer)
                            ElseIf mL2 = 2 Then
                                SheetM2.Range("E" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.000"
                                mL3 = CType(3, Integer)
                            Else
                                SheetM2.Range("E" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.000"
                                mL3 = CType(3, Integer)
                            End If
                            SheetM2.Range("E" & CType(5 + ii + 8 * (i - 1), String)).Formula = "=IF(B" & CType(5 + ii + 8 * (i - 1), String) _
                                                           & "="""","""",ROUND((D" & CType(4 + ii + 8 * (i - 1), String) _
                                                           & "+D" & CType(5 + ii + 8 * (i - 1), String) _
                                                           & ")/2," & CType(mL3, String) & "))"
                            '計算式
                            SheetM2.Range("F" & CType(5 + ii + 8 * (i - 1), String)).Formula = "=IF(B" & CType(5 + ii + 8 * (i - 1), String) _
                                                           & "="""","""",ROUND(C" & CType(5 + ii + 8 * (i - 1), String) _
                                                           & "*E" & CType(5 + ii + 8 * (i - 1), String) _
                                                           & "," & CType(SaigaiK, String) & "))"


                            If SaigaiK = 0 Then  '保留の条件
                                SheetM2.Range("F" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0"
                            ElseIf SaigaiK = 1 Then
                                SheetM2.Range("F" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.0"
                            ElseIf SaigaiK = 2 Then
                                SheetM2.Range("F" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.00"
                            Else
                                SheetM2.Range("F" & CType(5 + ii + 8 * (i - 1), String)).NumberFormat = "0.000"
                            End If
                        End If

                        ' As on the design sheet, the page total in row 37 and the running total
                        ' in row 38 are rewritten on each row, with identical results.
                        SheetM2.Range("C" & CType(37 + 38 * (i - 1), String)).Formula = "=Sum(C" & CType(5 + 38 * (i - 1), String) _
                                                        & ":C" & CType(35 + 38 * (i - 1), String) _
                                                        & ")" '合計計算式設定　SNo1-57
                        SheetM2.Range("F" & CType(37 + 38 * (i - 1), String)).Formula = "=Sum(F" & CType(5 + 38 * (i - 1), String) _
                                                        & ":F" & CType(35 + 38 * (i - 1), String) _
                                                        & ")" '合計計算式設定　SNo1-57

                        If i = 1 Then
                            SheetM2.Range("C" & CType(38 + 38 * (i - 1), String)).Formula = "=Sum(C" & CType(5 + 38 * (i - 1), String) _
                                                        & ":C" & CType(35 + 38 * (i - 1), String) _
                                                        & ")" '合計計算式設定　SNo1-57
                            SheetM2.Range("F" & CType(38 + 38 * (i - 1), String)).Formula = "=Sum(F" & CType(5 + 38 * (i - 1), String) _
                                                        & ":F" & CType(35 + 38 * (i - 1), String) _
                                                        & ")" '合計計算式設定　SNo1-57
                        Else
                            SheetM2.Range("C" & CType(38 + 38 * (i - 1), String)).Formula = "=Sum(C" & CType(5 + 38 * (i - 1), String) _
                                                        & ":C" & CType(35 + 38 * (i - 1), String) _
                                                        & ")" _
                                                        & "+C" & CType(38 + 38 * (i - 2), String) '合計計算式設定　SNo1-57
                            SheetM2.Range("F" & CType(38 + 38 * (i - 1), String)).Formula = "=Sum(F" & CType(5 + 38 * (i - 1), String) _
                                                        & ":F" & CType(35 + 38 * (i - 1), String) _
                                                        & ")" _
                                                        & "+F" & CType(38 + 38 * (i - 2), String) '合計計算式設定　SNo1-57
                        End If

                        ' Column F of rows 36-38 uses the SaigaiK format, replacing the
                        ' three-decimal setting applied to the page earlier.
                        If SaigaiK = 0 Then  '保留の条件
                            SheetM2.Range("F" & CType(36 + 38 * (i - 1), String) & ":" & "F" & CType(38 + 38 * (i - 1), String)).NumberFormat = "0"
                        ElseIf SaigaiK = 1 Then
                            SheetM2.Range("F" & CType(36 + 38 * (i - 1), String) & ":" & "F" & CType(38 + 38 * (i - 1), String)).NumberFormat = "0.0"
                        ElseIf SaigaiK = 2 Then
                            SheetM2.Range("F" & CType(36 + 38 * (i - 1), String) & ":" & "F" & CType(38 + 38 * (i - 1), String)).NumberFormat = "0.00"
                        Else
                            SheetM2.Range("F" & CType(36 + 38 * (i - 1), String) & ":" & "F" & CType(38 + 38 * (i - 1), String)).NumberFormat = "0.000"
                        End If
                    Next
                Next
            End If

        End If


        ' With no deduction items the method ends here. The third sheet is then left empty and is
        ' not renamed, because the naming happens further down.
        If fＨデータ.LVM控除.Items.Count = 0 Then Exit Sub

        ' Deduction page 1 layout: title in row 2, headings in row 3, 33 item rows from 4 to 36,
        ' the total in row 37 and the running total in row 38.
        SheetM3.Cells(2, 3) = "　　（控　除）　面　積　計　算　書（１）"
        SheetM3.Range("C2:F2").Font.Size = 14


        SheetM3.Cells(3, 2) = " Ｎｏ．"
        SheetM3.Cells(3, 3) = "　 　　名　　　　　称"
        SheetM3.Cells(3, 4) = "　 数　量"
        SheetM3.Cells(3, 5) = "　 単位面積"
        SheetM3.Cells(3, 6) = "  　面　 積"


        SheetM3.Cells(37, 2) = "  　　計"
        SheetM3.Cells(38, 2) = " 　累　　計"

        '縦線
        SheetM3.Range("B2:F3").Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = True
        ' Rows 2-3 are boxed on the left, right and top. Row 3 also falls inside the full grid set
        ' next.
        SheetM3.Range("B2:F3").Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = True
        SheetM3.Range("B2:F3").Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = True
        '全線
        SheetM3.Range("B3:F36").Borders.LineStyle = True
        ' Rows 37-38 sit outside the grid and get only left, right and bottom lines, so each forms
        ' a closed strip.
        SheetM3.Range("B37:B38").Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = True
        SheetM3.Range("F37:F38").Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = True
        SheetM3.Range("B37:F37").Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = True
        SheetM3.Range("B38:F38").Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = True

        '行の高さ
        SheetM3.Range("A1:A1").RowHeight = 15
        ' A 15-point spacer, a 40-point title row, then 20-point rows through the running total.
        SheetM3.Range("A2:A2").RowHeight = 40
        SheetM3.Range("A3:A38").RowHeight = 20
        '列の幅
        SheetM3.Range("A1:A1").ColumnWidth = 1
        ' The wide C column holds item names. ColumnWidth applies to whole columns, so these
        ' widths also govern page 2.
        SheetM3.Range("B1:B1").ColumnWidth = 6
        SheetM3.Range("C1:C1").ColumnWidth = 25
        SheetM3.Range("D1:E1").ColumnWidth = 10
        SheetM3.Range("F1:F1").ColumnWidth = 15

        ' Unit area and area use three decimals on every item and total row of page 1.
        SheetM3.Range("E4:F38").NumberFormat = "0.000"

        ' Page 1 takes at most 33 items, which fills rows 4 to 36 exactly.
        If fＨデータ.LVM控除.Items.Count <= 33 Then
            i控 = fＨデータ.LVM控除.Items.Count
        Else
            i控 = 33
        End If

        mL = 0
        ' Item ii goes to row ii + 4, so item 0 lands on row 4 and item 32 on row 36. Subitems 1
        ' to 5 fill B to F in order.
        For ii = mL To i控 - 1
            SheetM3.Cells(ii + 4, 2) = fＨデータ.LVM控除.Items(ii).SubItems(1).Text
            SheetM3.Cells(ii + 4, 3) = fＨデータ.LVM控除.Items(ii).SubItems(2).Text
            SheetM3.Cells(ii + 4, 4) = fＨデータ.LVM控除.Items(ii).SubItems(3).Text
            SheetM3.Cells(ii + 4, 5) = fＨデータ.LVM控除.Items(ii).SubItems(4).Text
            SheetM3.Cells(ii + 4, 6) = fＨデータ.LVM控除.Items(ii).SubItems(5).Text
        Next


        ' F37 sums the page's areas. F38 equals F37 because page 1 has no earlier total to add.
        SheetM3.Range("F37").Formula = "=Sum(F4:F36)"
        SheetM3.Range("F38").Formula = "=F37"
        ' The sheet is named only after page 1 is filled.
        SheetM3.Select()
        SheetM3.Name = "（控除分）計算書"

        ' i控 was capped at 33 above, so it is reset to the full count for the second-page test.
        i控 = fＨデータ.LVM控除.Items.Count

        ' The second page is drawn only when there are more than 33 items.
        If i控 <= 33 Then Exit Sub

        ' Deduction page 2 mirrors page 1 shifted down 40 rows: title in 42, headings in 43, items
        ' in 44-76, the total in 77 and the running total in 78.
        SheetM3.Cells(42, 3) = "　　（控　除）　面　積　計　算　書（２）"
        SheetM3.Range("C42:F42").Font.Size = 14


        SheetM3.Cells(43, 2) = " Ｎｏ．"
        SheetM3.Cells(43, 3) = "　 　　名　　　　　称"
        SheetM3.Cells(43, 4) = "　 数　量"
        SheetM3.Cells(43, 5) = "　 単位面積"
        SheetM3.Cells(43, 6) = "  　面　 積"

        SheetM3.Cells(77, 2) = "  　　計"
        SheetM3.Cells(78, 2) = " 　累　　計"

        '縦線
        SheetM3.Range("B42:F43").Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = True
        ' The title block of page 2 gets the same outer box as page 1's.
        SheetM3.Range("B42:F43").Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = True
        SheetM3.Range("B42:F43").Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = True
        '全線
        SheetM3.Range("B43:F76").Borders.LineStyle = True
        ' Rows 77-78 get the same edge-only boxing as rows 37-38 on page 1.
        SheetM3.Range("B77:B78").Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = True
        SheetM3.Range("F77:F78").Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = True
        SheetM3.Range("B77:F77").Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = True
        SheetM3.Range("B78:F78").Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = True


        '行の高さ
        SheetM3.Range("A39:A40").RowHeight = 6
        SheetM3.Range("A41:A41").RowHeight = 15
        SheetM3.Range("A42:A42").RowHeight = 40
        SheetM3.Range("A43:A78").RowHeight = 20
        '列の幅
        SheetM3.Range("A41:A41").ColumnWidth = 1
        ' These are again whole-column settings, so they write the same widths already set for
        ' page 1.
        SheetM3.Range("B41:B41").ColumnWidth = 6
        SheetM3.Range("C41:C41").ColumnWidth = 25
        SheetM3.Range("D41:E41").ColumnWidth = 10
        SheetM3.Range("F41:F41").ColumnWidth = 15


        ' Three decimals for unit area and area on page 2's item and total rows.
        SheetM3.Range("E44:F78").NumberFormat = "0.000"

        ' Page 2 ends at 66 items in all. Items from index 66 onward are not written.
        If fＨデータ.LVM控除.Items.Count <= 66 Then
            i控 = fＨデータ.LVM控除.Items.Count
        Else
            i控 = 66
        End If

        ' Starting at item 33, row ii + 11 places item 33 on row 44 and item 65 on row 76,
        ' matching the grid of rows 44-76.
        mL = 33
        For ii = mL To i控 - 1
            SheetM3.Cells(ii + 11, 2) = fＨデータ.LVM控除.Items(ii).SubItems(1).Text
            SheetM3.Cells(ii + 11, 3) = fＨデータ.LVM控除.Items(ii).SubItems(2).Text
            SheetM3.Cells(ii + 11, 4) = fＨデータ.LVM控除.Items(ii).SubItems(3).Text
            SheetM3.Cells(ii + 11, 5) = fＨデータ.LVM控除.Items(ii).SubItems(4).Text
            SheetM3.Cells(ii + 11, 6) = fＨデータ.LVM控除.Items(ii).SubItems(5).Text
        Next


        ' F77 totals page 2. F78 adds page 1's total, giving the running total. Example: 12.5 on
        ' page 1 and 3.25 on page 2 give F78 = 15.75.
        SheetM3.Range("F77").Formula = "=Sum(F44:F76)"
        SheetM3.Range("F78").Formula = "=F37+F77"


    End Sub

End Class
