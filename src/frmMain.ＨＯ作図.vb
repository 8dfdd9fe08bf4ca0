' Draws one pavement sheet through the hoc drawing interface from three list views: LVＨ基本 holds
' the sheet settings, ListView3 holds one row per station (distances, lane widths, plot
' coordinates, areas) and LVM控除 holds the deductions. First, an end date and a pass number read
' from the current user's registry decide which ListView3 rows this sheet covers. That range is
' 開始行 up to Mn, and 行数 is the row count used by the tables. Plan points come from list values
' divided by 3.875 and flipped against the paper height Mj. The coordinates LINEX, LINEY, LINEX2
' and LINEY2, the colour and the group are scratch locals that every block overwrites. Several
' blocks read what the block before them left there, so their order matters.
Imports Microsoft.Win32

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the whole sheet in one pass, in this order: frame, title block, title and scale,
    ''' the station plan for ListView3 rows 開始行 to Mn - 1, the area table or the 平積 table, and
    ''' the deduction table. Every setting is read from fixed row and column positions of LVＨ基本,
    ''' so moving a column in that list changes what is drawn here. Any text passed to CInt,
    ''' CSng, CShort or CDbl must be numeric. Otherwise an InvalidCastException stops the
    ''' drawing part way, and whatever was already sent stays in the CAD program.
    ''' hoc is the target: HO_CAD V2.70 or pao, or the ＤＸＦ図 of ＤＸＦ保存.
    ''' </summary>
    Private Sub ＨＯ作図(ByVal hoc As HO_CAD.HocApp)

        ' 開始行 and Mn bound the plan loop, with Mn exclusive. 行数 is the station count used by the
        ' tables and by the last-row tests. Mj is the paper height in plan units. m is the loop
        ' counter shared by every loop in the method.
        Dim 開始行, Mj, 行数, m As Integer
        Dim グループ, 属性, 色, 線種, 配置 As Short
        Dim 角度 As Double
        ' The LINE coordinates are reused by every block. The right-edge lines, the table totals
        ' and the deduction total row all read values that an earlier statement or loop left in
        ' them.
        Dim 現在Ｘ度, 現在Ｙ度, LINEX, LINEY, LINEX2, LINEY2 As Double
        Dim 距離X, 累計距離, 左幅, 右幅, 前左幅, 前右幅, 前測点番号, 前追加距離 As Double
        Dim 行間, 平積行間, 控除行間, 標準面積1 As Double
        ' Distances are turned into plan units as value * 2 * 標準線 and widths as value * 2 * 計画線.
        ' For example, 標準線 0.5 turns a distance of 20 into 20 units.
        Dim 標準線, 計画線, 道路線, 表題補正, 枠補正, 文字補正 As Single
        Dim LINEW, LINEH, 字間 As Single
        Dim 数量表文字列, 数量表名称位置 As Single
        ' 表題サイズ and 数量表文字サイズ are size steps that select the adjustment tables below. 横縮尺 is the
        ' horizontal scale denominator, which sets the label size and the tick spacing.
        Dim 表題サイズ, 数量表文字サイズ, 尺度位置X, 尺度位置Y, 横縮尺 As Integer
        Dim 使用期限 As DateTime
        Dim 残日数 As Long
        Dim regkey As RegistryKey
        Dim 仮パス番号, 本パス番号 As String
        Dim フォント名, STR表題, STR測点, CTCK, 測点文字 As String
        Dim 計画値形式, 実測値形式, 表計画値形式, 表実測値形式 As String
        Dim 全幅員値, 実測全幅員値 As String
        Dim 幅員値0, 幅員値1, 幅員値2, 幅員値3 As Single
        Dim 実測幅員値0, 実測幅員値1, 実測幅員値2, 実測幅員値3 As Single
        Dim 左平均幅員, 左面積, 右平均幅員, 右面積 As String
        Dim 実測左平均幅員, 実測左面積, 実測右平均幅員, 実測右面積 As String
        Dim 幅員桁数, 延長桁数, 面積桁数 As String
        Dim 控除面積, 総合計, 実測総合計, 差引合計, 実測差引合計 As String
        Dim 平積実測幅員, 平積平均幅員, 平積実測平均幅員, 平積面積, 平積実測面積 As String
        Dim 平積幅員桁数, 平積延長桁数, 平積面積桁数 As String
        Dim 平積控除面積, 平積合計, 平積実測合計, 平積差引合計, 平積実測差引合計 As String
        Dim 控除番号, 控除名称, 控除数量, 控除単位面積, 控除面積値 As String

        グループ = 100
        ' Group 0 takes the horizontal scale text (Items(8) column 6) and group 1 the vertical one
        ' (column 7). Column 6 is also read as 横縮尺 and shown in the scale caption, so the three
        ' stay in step.
        hoc.SetGroupScale(0, CSng(fＨデータ.LVＨ基本.Items(8).SubItems(6).Text))
        グループ = 100
        hoc.SetGroupScale(1, CSng(fＨデータ.LVＨ基本.Items(8).SubItems(7).Text))
        ' The drawing calls below pass these numbers as グループ: 0 for the frame and title block, 2
        ' for plan lines and ticks, 3 for text, 4 for table rules and 5 for measured values.
        ' Renumbering a group means changing every call that uses it.
        hoc.SetGroupName(0, "図面枠")
        hoc.SetGroupName(1, "ヘロン線")
        hoc.SetGroupName(2, "平積線")
        hoc.SetGroupName(3, "文字")
        hoc.SetGroupName(4, "数量表")
        hoc.SetGroupName(5, "実測値")

        ' The EndDay value must convert with CDate. 残日数 below counts days from today to this date,
        ' so a date ten days ahead gives 10 and yesterday gives -1.
        regkey = Registry.CurrentUser
        regkey = regkey.OpenSubKey("Software\snd\ten2")
        使用期限 = CDate(regkey.GetValue("EndDay"))

        regkey = Registry.CurrentUser
        regkey = regkey.OpenSubKey("Software\OBTARIX Office\tenkaizu2")
        仮パス番号 = CStr(regkey.GetValue("仮PassNO"))

        regkey = Registry.CurrentUser
        regkey = regkey.OpenSubKey("Software\OBTARIX Office\tenkaizu2")
        本パス番号 = CStr(regkey.GetValue("本PassNO"))
        regkey.Close()
        残日数 = DateDiff("d", DateString, 使用期限, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        ' And binds tighter than Or, so the test is: pass number missing, or (no days left and
        ' pass number above 48000000). When it holds, the sheet starts at row 0 and Mn and 行数 both
        ' take the row count capped at 5. For example "12" gives 5 and "3" gives 3, so the plan
        ' and the area tables cover at most five stations.
        If 本パス番号 Is Nothing Or 残日数 <= 0 And CDbl(本パス番号) > 48000000 Then
            開始行 = 0
            If CDbl(fＨデータ.LVＨ基本.Items(8).SubItems(1).Text) < 5 Then
                Mn = CInt(fＨデータ.LVＨ基本.Items(8).SubItems(1).Text)
                行数 = CInt(fＨデータ.LVＨ基本.Items(8).SubItems(1).Text)
            Else
                Mn = 5
                行数 = 5
            End If
        ElseIf 残日数 >= 1 Then
            '単線の数値代入
            行数 = CInt(fＨデータ.LVＨ基本.Items(8).SubItems(1).Text)
            ' With days remaining, 行数 is the full row count, and the sheet code in Items(2) column
            ' 10 ("1A" to "9I") picks a slice of rows. Sheet k starts at the end row stored for
            ' sheet k-1 (column k-1) and ends at the row stored in column k, while sheet 1 starts
            ' at 0.
            If fＨデータ.LVＨ基本.Items(2).SubItems(10).Text = "1A" Then
                開始行 = 0
                ' Mn is an exclusive loop bound. When the stored end equals 行数 it is used as is,
                ' otherwise one is added so the end row itself is visited. For example, "1A" with
                ' end 10 and 行数 30 covers rows 0 to 10, and "2B" then starts at 10, so station 10
                ' appears on both sheets.
                If CDbl(fＨデータ.LVＨ基本.Items(2).SubItems(1).Text) = 行数 Then
                    Mn = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(1).Text)
                Else
                    Mn = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(1).Text) + 1
                End If
            ElseIf fＨデータ.LVＨ基本.Items(2).SubItems(10).Text = "2B" Then
                開始行 = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(1).Text)
                ' Second sheet, same rule. With 行数 30 and column 2 = "30", Mn becomes 30 and the
                ' loop stops at row 29, the last data row. With column 2 = "20", Mn is 21 and row
                ' 20 is shared with the third sheet.
                If CDbl(fＨデータ.LVＨ基本.Items(2).SubItems(2).Text) = 行数 Then
                    Mn = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(2).Text)
                Else
                    Mn = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(2).Text) + 1
                End If
            ElseIf fＨデータ.LVＨ基本.Items(2).SubItems(10).Text = "3C" Then
                開始行 = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(2).Text)
                If CDbl(fＨデータ.LVＨ基本.Items(2).SubItems(3).Text) = 行数 Then
                    Mn = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(3).Text)
                Else
                    Mn = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(3).Text) + 1
                End If
            ElseIf fＨデータ.LVＨ基本.Items(2).SubItems(10).Text = "4D" Then
                開始行 = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(3).Text)
                If CDbl(fＨデータ.LVＨ基本.Items(2).SubItems(4).Text) = 行数 Then
                    Mn = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(4).Text)
                Else
                    Mn = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(4).Text) + 1
                End If
            ElseIf fＨデータ.LVＨ基本.Items(2).SubItems(10).Text = "5E" Then
                開始行 = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(4).Text)
                If CDbl(fＨデータ.LVＨ基本.Items(2).SubItems(5).Text) = 行数 Then
                    Mn = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(5).Text)
                Else
                    Mn = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(5).Text) + 1
                End If
            ElseIf fＨデータ.LVＨ基本.Items(2).SubItems(10).Text = "6F" Then
                開始行 = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(5).Text)
                If CDbl(fＨデータ.LVＨ基本.Items(2).SubItems(6).Text) = 行数 Then
                    Mn = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(6).Text)
                Else
                    Mn = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(6).Text) + 1
                End If
            ElseIf fＨデータ.LVＨ基本.Items(2).SubItems(10).Text = "7G" Then
                開始行 = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(6).Text)
                If CDbl(fＨデータ.LVＨ基本.Items(2).SubItems(7).Text) = 行数 Then
                    Mn = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(7).Text)
                Else
                    Mn = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(7).Text) + 1
                End If
            ElseIf fＨデータ.LVＨ基本.Items(2).SubItems(10).Text = "8H" Then
                開始行 = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(7).Text)
                If CDbl(fＨデータ.LVＨ基本.Items(2).SubItems(8).Text) = 行数 Then
                    Mn = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(8).Text)
                Else
                    Mn = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(8).Text) + 1
                End If
            ElseIf fＨデータ.LVＨ基本.Items(2).SubItems(10).Text = "9I" Then
                開始行 = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(8).Text)
                ' The ninth sheet repeats the pattern. A sheet code outside "1A" to "9I" sets
                ' neither 開始行 nor Mn here, so 開始行 stays 0.
                If CDbl(fＨデータ.LVＨ基本.Items(2).SubItems(9).Text) = 行数 Then
                    Mn = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(9).Text)
                Else
                    Mn = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(9).Text) + 1
                End If
            End If
        End If

        表題サイズ = CInt(fMain.TSB表題サイズ.Text)
        表題サイズ = CInt(fＨデータ.LVＨ基本.Items(6).SubItems(11).Text)
        ' Title-size step from Items(6) column 11. Each step below 0 adds 0.05 to 枠補正 and takes
        ' 0.2 from 文字補正, and each step above 0 uses -0.2 and +0.6. The title block is 100 - 100 *
        ' 枠補正 wide and its text is resized by 文字補正. So -4 gives a block 80 wide with text 0.8
        ' smaller, and 2 gives 140 wide and 1.2 larger. Steps outside -9 to 3 act as 0.
        If 表題サイズ = -9 Then
            枠補正 = 0.45 : 文字補正 = -1.8
        ElseIf 表題サイズ = -8 Then
            枠補正 = 0.4 : 文字補正 = -1.6
        ElseIf 表題サイズ = -7 Then
            枠補正 = 0.35 : 文字補正 = -1.4
        ElseIf 表題サイズ = -6 Then
            枠補正 = 0.3 : 文字補正 = -1.2
        ElseIf 表題サイズ = -5 Then
            枠補正 = 0.25 : 文字補正 = -1.0
        ElseIf 表題サイズ = -4 Then
            枠補正 = 0.2 : 文字補正 = -0.8
        ElseIf 表題サイズ = -3 Then
            枠補正 = 0.15 : 文字補正 = -0.6
        ElseIf 表題サイズ = -2 Then
            枠補正 = 0.1 : 文字補正 = -0.4
        ElseIf 表題サイズ = -1 Then
            枠補正 = 0.05 : 文字補正 = -0.2
        ElseIf 表題サイズ = 0 Then
            枠補正 = 0 : 文字補正 = 0
        ElseIf 表題サイズ = 1 Then
            枠補正 = -0.2 : 文字補正 = 0.6
        ElseIf 表題サイズ = 2 Then
            枠補正 = -0.4 : 文字補正 = 1.2
        ElseIf 表題サイズ = 3 Then
            枠補正 = -0.6 : 文字補正 = 1.8
        Else
            枠補正 = 0 : 文字補正 = 0
        End If

        '図面枠の作成
        If fＨデータ.LVＨ基本.Items(5).SubItems(2).Text = "2" Then
        Else
            グループ = 0 : 属性 = 0
            色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(9).Text)
            線種 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(10).Text)
            ' The frame is skipped when Items(5) column 2 is "2". Otherwise the paper code in
            ' Items(1) column 11 sets the offsets: LINEX pulls the left and bottom edges in, and
            ' LINEX2 and LINEY2 pull the right and top edges back. A1 gives (20,20)-(820,575) and
            ' A3 gives (10,10)-(410,288). Any other code leaves the offsets at 0, which gives the
            ' A1 frame.
            If fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A1" Then
                LINEX = 0
                LINEX2 = 0
                LINEY2 = 0
            ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A2" Then
                LINEX = 5
                LINEX2 = 245
                LINEY2 = 165
            ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A3" Then
                LINEX = 10
                LINEX2 = 410
                LINEY2 = 287
            ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A4" Then
                LINEX = 15
                LINEX2 = 532
                LINEY2 = 370
            End If
            '★LINE起点終点
            hoc.DrawLine(20 - LINEX, 20 - LINEX, 20 - LINEX, 575 - LINEY2, グループ, 属性, 色, 線種) '左縦
            ' The four sides form a closed loop, each starting where the previous one ended. A
            ' corner value that changes must be changed in both lines that share it.
            hoc.DrawLine(20 - LINEX, 575 - LINEY2, 820 - LINEX2, 575 - LINEY2, グループ, 属性, 色, 線種) '上横
            hoc.DrawLine(820 - LINEX2, 575 - LINEY2, 820 - LINEX2, 20 - LINEX, グループ, 属性, 色, 線種) '右縦
            hoc.DrawLine(820 - LINEX2, 20 - LINEX, 20 - LINEX, 20 - LINEX, グループ, 属性, 色, 線種) '下横
        End If

        ' The title block is skipped when Items(5) column 3 is "2". LINEY lifts it from the bottom
        ' and LINEX2 moves it in from x 810. For example, A3 with 枠補正 0 spans x 308 to 408 and y
        ' 12 to 82.
        If fＨデータ.LVＨ基本.Items(5).SubItems(3).Text = "2" Then
        Else
            グループ = 0 : 属性 = 0
            色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(9).Text)
            線種 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(10).Text)
            If fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A1" Then
                LINEY = 0
                LINEX2 = 0
            ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A2" Then
                LINEY = 10
                LINEX2 = 240
            ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A3" Then
                LINEY = 18
                LINEX2 = 402
            ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A4" Then
                LINEY = 23
                LINEX2 = 524
            End If
            '★LINE起点終点
            hoc.DrawLine(710 - LINEX2 + 100 * 枠補正, 100 - LINEY - 70 * 枠補正, 810 - LINEX2, 100 - LINEY - 70 * 枠補正, グループ, 属性, 色, 線種) '名称横線
            hoc.DrawLine(810 - LINEX2, 100 - LINEY - 70 * 枠補正, 810 - LINEX2, 30 - LINEY, グループ, 属性, 色, 線種)                     '名称右縦
            hoc.DrawLine(810 - LINEX2, 30 - LINEY, 710 - LINEX2 + 100 * 枠補正, 30 - LINEY, グループ, 属性, 色, 線種)                    '名称下横
            hoc.DrawLine(710 - LINEX2 + 100 * 枠補正, 30 - LINEY, 710 - LINEX2 + 100 * 枠補正, 100 - LINEY - 70 * 枠補正, グループ, 属性, 色, 線種) '名称左縦
            ' The inner rules scale their height above the bottom by the same factor. The rule at
            ' 80 moves by 50 * 枠補正, so its height above the bottom is 50 * (1 - 枠補正), matching the
            ' box height 70 * (1 - 枠補正). Each row keeps its share of the box.
            hoc.DrawLine(710 - LINEX2 + 100 * 枠補正, 80 - LINEY - 50 * 枠補正, 810 - LINEX2, 80 - LINEY - 50 * 枠補正, グループ, 属性, 色, 線種)  '施工箇所名横
            hoc.DrawLine(710 - LINEX2 + 100 * 枠補正, 65 - LINEY - 35 * 枠補正, 810 - LINEX2, 65 - LINEY - 35 * 枠補正, グループ, 属性, 色, 線種)  '図面種類横
            hoc.DrawLine(710 - LINEX2 + 100 * 枠補正, 55 - LINEY - 25 * 枠補正, 810 - LINEX2, 55 - LINEY - 25 * 枠補正, グループ, 属性, 色, 線種)  '縮尺横
            hoc.DrawLine(710 - LINEX2 + 100 * 枠補正, 45 - LINEY - 15 * 枠補正, 810 - LINEX2, 45 - LINEY - 15 * 枠補正, グループ, 属性, 色, 線種)  '事務所名横
            ' The label/value divider sits at 740 - LINEX2 + 70 * 枠補正, which is 30 * (1 - 枠補正)
            ' from the left edge. It stops at the scale row, and that row gets its own divider at
            ' 758 - LINEX2 + 52 * 枠補正.
            hoc.DrawLine(740 - LINEX2 + 70 * 枠補正, 100 - LINEY - 70 * 枠補正, 740 - LINEX2 + 70 * 枠補正, 55 - LINEY - 25 * 枠補正, グループ, 属性, 色, 線種) '図面種類縦
            hoc.DrawLine(740 - LINEX2 + 70 * 枠補正, 45 - LINEY - 15 * 枠補正, 740 - LINEX2 + 70 * 枠補正, 30 - LINEY, グループ, 属性, 色, 線種)  '縮尺縦
            hoc.DrawLine(758 - LINEX2 + 52 * 枠補正, 55 - LINEY - 25 * 枠補正, 758 - LINEX2 + 52 * 枠補正, 45 - LINEY - 15 * 枠補正, グループ, 属性, 色, 線種)  '事務所名縦
            '文字
            属性 = 1 : 色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(15).Text) : 配置 = 8
            LINEW = CSng(fＨデータ.LVＨ基本.Items(10).SubItems(24).Text) + 文字補正
            LINEH = CSng(fＨデータ.LVＨ基本.Items(10).SubItems(25).Text) + 文字補正
            字間 = 0.2 : フォント名 = "ＭＳ 明朝"
            STR表題 = "工　事　名"
            ' Labels start at 713 and values at 743, 3 units right of the left edge and of the
            ' divider when 枠補正 is 0. The 95 and 65 factors keep that gap at 3 - 5 * 枠補正.
            hoc.DrawTextEx(STR表題, 713 - LINEX2 + 95 * 枠補正, 90 - LINEY - 60 * 枠補正, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
            ' Items(1) columns 2, 3 and 4 give three value lines for 工事名, stacked 5 units apart (y
            ' 95, 90 and 85 before the offsets) in the top cell.
            STR表題 = fＨデータ.LVＨ基本.Items(1).SubItems(2).Text
            hoc.DrawTextEx(STR表題, 743 - LINEX2 + 65 * 枠補正, 95 - LINEY - 65 * 枠補正, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
            STR表題 = fＨデータ.LVＨ基本.Items(1).SubItems(3).Text
            hoc.DrawTextEx(STR表題, 743 - LINEX2 + 65 * 枠補正, 90 - LINEY - 60 * 枠補正, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
            STR表題 = fＨデータ.LVＨ基本.Items(1).SubItems(4).Text
            hoc.DrawTextEx(STR表題, 743 - LINEX2 + 65 * 枠補正, 85 - LINEY - 55 * 枠補正, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
            STR表題 = "施工箇所名"
            hoc.DrawTextEx(STR表題, 713 - LINEX2 + 95 * 枠補正, 72 - LINEY - 42 * 枠補正, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
            STR表題 = fＨデータ.LVＨ基本.Items(1).SubItems(5).Text
            hoc.DrawTextEx(STR表題, 743 - LINEX2 + 65 * 枠補正, 72 - LINEY - 42 * 枠補正, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
            STR表題 = "図 面 種 類"
            hoc.DrawTextEx(STR表題, 713 - LINEX2 + 95 * 枠補正, 60 - LINEY - 30 * 枠補正, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
            STR表題 = fＨデータ.LVＨ基本.Items(1).SubItems(6).Text
            hoc.DrawTextEx(STR表題, 743 - LINEX2 + 65 * 枠補正, 60 - LINEY - 30 * 枠補正, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
            STR表題 = "縮　尺 　 図　示"
            hoc.DrawTextEx(STR表題, 713 - LINEX2 + 95 * 枠補正, 50 - LINEY - 20 * 枠補正, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
            ' The drawing number joins Items(2) column 11 and Items(7) column 7. For example, "3"
            ' and "12" give "図面番号 3 ／ 12".
            STR表題 = "図面番号 " & fＨデータ.LVＨ基本.Items(2).SubItems(11).Text & " ／ " & fＨデータ.LVＨ基本.Items(7).SubItems(7).Text
            hoc.DrawTextEx(STR表題, 761 - LINEX2 + 48 * 枠補正, 50 - LINEY - 20 * 枠補正, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
            STR表題 = "事 務 所 名"
            hoc.DrawTextEx(STR表題, 713 - LINEX2 + 95 * 枠補正, 37 - LINEY - 7 * 枠補正, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
            STR表題 = fＨデータ.LVＨ基本.Items(1).SubItems(9).Text
            hoc.DrawTextEx(STR表題, 743 - LINEX2 + 65 * 枠補正, 37 - LINEY - 7 * 枠補正, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
        End If

        ' The title and scale caption are skipped when Items(5) column 4 is "2". Larger paper
        ' places the title further right and higher. 表題補正 (0 for A1 up to 3 for A4) is subtracted
        ' from the title size, so A4 text is 3 smaller than A1 text.
        If fＨデータ.LVＨ基本.Items(5).SubItems(4).Text = "2" Then
        Else
            '標題名（工事名）
            If fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A1" Then
                LINEX = 420
                LINEY = 550
                表題補正 = 0
            ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A2" Then
                LINEX = 280
                LINEY = 385
                表題補正 = 1
            ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A3" Then
                LINEX = 210
                LINEY = 270
                表題補正 = 2
            ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A4" Then
                LINEX = 150
                LINEY = 190
                表題補正 = 3
            End If
            グループ = 3 : 属性 = 0 : 色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(14).Text) : 配置 = 2
            ' The title size comes from Items(10) columns 22 and 23, and its colour from column
            ' 14.
            LINEW = CSng(fＨデータ.LVＨ基本.Items(10).SubItems(22).Text) - 表題補正
            LINEH = CSng(fＨデータ.LVＨ基本.Items(10).SubItems(23).Text) - 表題補正
            字間 = 0.2 : フォント名 = "ＭＳ ｺﾞｼｯｸ"
            STR表題 = fＨデータ.LVＨ基本.Items(1).SubItems(1).Text
            ' The title is Items(1) column 1, drawn at the per-paper point, from (420, 550) on A1
            ' down to (150, 190) on A4.
            hoc.DrawTextEx(STR表題, LINEX, LINEY, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
            尺度位置X = CInt(fＨデータ.LVＨ基本.Items(8).SubItems(4).Text)
            尺度位置Y = CInt(fＨデータ.LVＨ基本.Items(8).SubItems(5).Text)
            '尺度を図上に
            色 = CShort(fＨデータ.LVＨ基本.Items(9).SubItems(12).Text) : 配置 = 1
            ' Caption size = title size - 2 - 表題補正. For example, column 22 = 7 on A3 gives 7 - 2 -
            ' 2 = 3.
            LINEW = CSng(CDbl(fＨデータ.LVＨ基本.Items(10).SubItems(22).Text) - 2 - 表題補正) : LINEH = CSng(CDbl(fＨデータ.LVＨ基本.Items(10).SubItems(23).Text) - 2 - 表題補正)
            STR表題 = "横 Ｓ ＝ 1" & " / " & fＨデータ.LVＨ基本.Items(8).SubItems(6).Text & "　　縦 Ｓ ＝ 1" & " / " & fＨデータ.LVＨ基本.Items(8).SubItems(7).Text
            ' Items(5) column 10 = "3" hides this caption and also the whole plan below. The value
            ' "2" in the same column hides every table instead.
            If fＨデータ.LVＨ基本.Items(5).SubItems(10).Text = "3" Then
            Else
                ' The caption is anchored 10 below the title and moved by 尺度位置X and 尺度位置Y from
                ' Items(8) columns 4 and 5; a positive Y moves it down. It is then raised by 2 *
                ' 表題補正, which is 6 on A4.
                hoc.DrawTextEx(STR表題, LINEX + 尺度位置X, LINEY - 10 - 尺度位置Y + 表題補正 * 2, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
            End If
        End If

        標準線 = CSng(fＨデータ.LVＨ基本.Items(8).SubItems(8).Text)
        計画線 = CSng(fＨデータ.LVＨ基本.Items(8).SubItems(9).Text)
        道路線 = CSng(fＨデータ.LVＨ基本.Items(8).SubItems(3).Text)
        ' The plan needs Mn >= 1. 標準線 (Items(8) column 8) scales distances and 計画線 (column 9)
        ' scales widths for every plan line below.
        If Mn >= 1 Then
            If fＨデータ.LVＨ基本.Items(5).SubItems(10).Text = "3" Then
            Else
                ' Mj is the paper height in plan units: 585, 420, 298 and 215 for A1 to A4. List y
                ' values grow downward, so each becomes Mj - value / 3.875. For example, A1 with
                ' column 29 = 387.5 gives y 485.
                If fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A1" Then
                    Mj = 585
                ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A2" Then
                    Mj = 420
                ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A3" Then
                    Mj = 298
                ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A4" Then
                    Mj = 215
                End If

                ' Rows with a value in column 28 start a new strip at their own point. Rows with a
                ' blank column 28 keep the previous point and continue the same strip. Columns 36,
                ' 33 and 35 already hold each row's x and the y of its left and right outer edges
                ' in drawing units, and most lines below are built from them.
                For m = 開始行 To Mn - 1
                    '始終点座標(単線用)
                    If m = 開始行 Then
                        現在Ｘ度 = CSng(CDbl(fＨデータ.ListView3.Items(開始行).SubItems(28).Text) / 3.875)
                        現在Ｙ度 = CSng(Mj - CDbl(fＨデータ.ListView3.Items(開始行).SubItems(29).Text) / 3.875)
                    End If
                    ' A blank column 28 leaves 現在Ｘ度 and 現在Ｙ度 as an earlier row set them. The
                    ' range's first row was converted just above, so its columns 28 and 29 must
                    ' hold numbers, because CDbl of "" throws.
                    If fＨデータ.ListView3.Items(m).SubItems(28).Text = "" Then
                        現在Ｘ度 = 現在Ｘ度
                        現在Ｙ度 = 現在Ｙ度
                    Else
                        現在Ｘ度 = CSng(CDbl(fＨデータ.ListView3.Items(m).SubItems(28).Text) / 3.875)
                        現在Ｙ度 = CSng(Mj - CDbl(fＨデータ.ListView3.Items(m).SubItems(29).Text) / 3.875)
                    End If

                    ' 距離X is column 6 * 2 * 標準線, and widths are columns 7 and 8 * 2 * 計画線. For
                    ' example, 計画線 1 turns a width of 3.5 into 7. 前左幅, 前右幅, 中分左A and 中分右A hold the
                    ' previous row's values. On the first row of the range they are not refreshed,
                    ' and the blocks below mostly skip that row.
                    If m = 開始行 Then
                        累計距離 = 0 : 距離X = 0
                    Else
                        前測点番号 = CSng(fＨデータ.ListView3.Items(m - 1).SubItems(3).Text) : 前追加距離 = CSng(fＨデータ.ListView3.Items(m - 1).SubItems(5).Text)
                        距離X = CSng(fＨデータ.ListView3.Items(m).SubItems(6).Text) * 2 * 標準線
                        累計距離 = (前測点番号 * 道路線 + 前追加距離 - (CSng(fＨデータ.ListView3.Items(開始行).SubItems(3).Text) * 道路線 + CSng(fＨデータ.ListView3.Items(開始行).SubItems(5).Text))) * 2 * 標準線
                        前左幅 = CSng(fＨデータ.ListView3.Items(m - 1).SubItems(7).Text) * 2 * 計画線
                        前右幅 = CSng(fＨデータ.ListView3.Items(m - 1).SubItems(8).Text) * 2 * 計画線
                        中分左A = CSng(fＨデータ.ListView3.Items(m - 1).SubItems(48).Text) * 2 * 計画線
                        中分右A = CSng(fＨデータ.ListView3.Items(m - 1).SubItems(49).Text) * 2 * 計画線
                    End If
                    左幅 = CSng(fＨデータ.ListView3.Items(m).SubItems(7).Text) * 2 * 計画線
                    右幅 = CSng(fＨデータ.ListView3.Items(m).SubItems(8).Text) * 2 * 計画線
                    中分左 = CSng(fＨデータ.ListView3.Items(m).SubItems(48).Text) * 2 * 計画線
                    中分右 = CSng(fＨデータ.ListView3.Items(m).SubItems(49).Text) * 2 * 計画線

                    '単線の中心線作図
                    グループ = 2 : 属性 = 0
                    ' Items(5) column 1 = "2" suppresses the centre line. Its segment is still
                    ' computed, and a line is drawn on it only where one side is zero on this row
                    ' and the previous row while the other side is positive on both. Rows with any
                    ' median offset are left out.
                    If fＨデータ.LVＨ基本.Items(5).SubItems(1).Text = "2" Then
                        If m >= 1 Then
                            ' On a same-strip row the segment runs from the previous row's x to
                            ' this row's x at the strip's y. On a new-strip row it runs 距離X onward
                            ' from the previous row's x at column 33 minus 前左幅 of that row, the
                            ' old centre. The old strip ends there, and the new strip begins at
                            ' this row's own point.
                            If fＨデータ.ListView3.Items(m).SubItems(28).Text = "" Then
                                LINEX = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(36).Text)
                                LINEX2 = CDbl(fＨデータ.ListView3.Items(m).SubItems(36).Text)
                                LINEY = 現在Ｙ度
                                LINEY2 = 現在Ｙ度
                            Else
                                LINEX = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(36).Text)
                                LINEX2 = LINEX + 距離X
                                LINEY = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(33).Text) - 前左幅
                                LINEY2 = LINEY
                            End If
                        End If
                        ' The start row, and any row where a median offset is non-zero on either
                        ' side of this row or the previous one, gets no line here.
                        If m = 開始行 Or 中分左 > 0 Or 中分左A > 0 Or 中分右 > 0 Or 中分右A > 0 Then
                        Else
                            色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(5).Text) : 線種 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(6).Text)
                            ' The tests in order: both sides zero on both rows draws nothing, and
                            ' both sides positive on both rows draws nothing. Otherwise only the
                            ' two one-sided patterns draw. For example, left 0 and 0 with right 7
                            ' and 7 draws, but left 0 and 3 does not.
                            If 左幅 = 0 And 前左幅 = 0 And 右幅 = 0 And 前右幅 = 0 Then
                            Else
                                If 左幅 > 0 And 前左幅 > 0 And 右幅 > 0 And 前右幅 > 0 Then
                                Else
                                    If 左幅 = 0 And 前左幅 = 0 And 右幅 > 0 And 前右幅 > 0 Then
                                        hoc.DrawLine(LINEX, LINEY, LINEX2, LINEY2, グループ, 属性, 色, 線種)
                                    ElseIf 左幅 > 0 And 前左幅 > 0 And 右幅 = 0 And 前右幅 = 0 Then
                                        hoc.DrawLine(LINEX, LINEY, LINEX2, LINEY2, グループ, 属性, 色, 線種)
                                    End If
                                End If
                            End If
                        End If
                    Else
                        ' In normal mode the centre line is drawn from the second list row on,
                        ' with Items(10) columns 1 and 2 and the same segment rule. The m >= 1
                        ' test checks the list index, not 開始行.
                        If m >= 1 Then
                            If fＨデータ.ListView3.Items(m).SubItems(28).Text = "" Then
                                LINEX = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(36).Text)
                                LINEX2 = CDbl(fＨデータ.ListView3.Items(m).SubItems(36).Text)
                                LINEY = 現在Ｙ度
                                LINEY2 = 現在Ｙ度
                            Else
                                LINEX = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(36).Text)
                                LINEX2 = LINEX + 距離X
                                LINEY = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(33).Text) - 前左幅
                                LINEY2 = LINEY
                            End If
                            色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(1).Text) : 線種 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(2).Text)
                            hoc.DrawLine(LINEX, LINEY, LINEX2, LINEY2, グループ, 属性, 色, 線種) '中心線
                        End If

                        ' The one-sided edge rule from the suppressed branch is repeated here on
                        ' top of the centre line, in planned-line colour (Items(10) columns 5 and
                        ' 6).
                        If m = 開始行 Or 中分左 > 0 Or 中分左A > 0 Or 中分右 > 0 Or 中分右A > 0 Then
                        Else
                            色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(5).Text) : 線種 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(6).Text)
                            If 左幅 = 0 And 前左幅 = 0 And 右幅 = 0 And 前右幅 = 0 Then
                            Else
                                If 左幅 > 0 And 前左幅 > 0 And 右幅 > 0 And 前右幅 > 0 Then
                                Else
                                    If 左幅 = 0 And 前左幅 = 0 And 右幅 > 0 And 前右幅 > 0 Then
                                        hoc.DrawLine(LINEX, LINEY, LINEX2, LINEY2, グループ, 属性, 色, 線種)
                                    ElseIf 左幅 > 0 And 前左幅 > 0 And 右幅 = 0 And 前右幅 = 0 Then
                                        hoc.DrawLine(LINEX, LINEY, LINEX2, LINEY2, グループ, 属性, 色, 線種)
                                    End If
                                End If
                            End If
                        End If

                        ' A small circle (DrawArc with 1, 1 and 0 to 360) marks each row's centre
                        ' at its column 36 x, including the first row of the range.
                        LINEX = CDbl(fＨデータ.ListView3.Items(m).SubItems(36).Text)
                        LINEY = 現在Ｙ度
                        色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(1).Text) : 線種 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(2).Text)
                        hoc.DrawArc(LINEX, LINEY, 1, 1, 0, 360, 0, グループ, 属性, 色, 線種)
                        ' A new-strip row gets a second circle where the old strip ends, 距離X past
                        ' the previous row, so both ends of the jump are marked.
                        If m = 開始行 Or fＨデータ.ListView3.Items(m).SubItems(28).Text = "" Then
                        Else
                            LINEX = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(36).Text)
                            LINEX2 = LINEX + 距離X
                            LINEY = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(33).Text) - 前左幅
                            hoc.DrawArc(LINEX2, LINEY, 1, 1, 0, 360, 0, グループ, 属性, 色, 線種)
                        End If
                    End If

                    '計画線の作図
                    色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(5).Text) : 線種 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(6).Text)
                    ' Left median line on a same-strip row, from 現在Ｙ度 + 中分左A at the previous x to
                    ' 現在Ｙ度 + 中分左 at this x. It is skipped when the left side is zero on both rows,
                    ' or when column 2 sorts after "0" in string comparison, so "1" to "4" skip it
                    ' and "" does not.
                    If m >= 1 And 中分左 > 0 Then
                        If (左幅 = 0 And 前左幅 = 0) Or fＨデータ.ListView3.Items(m).SubItems(2).Text > "0" Then
                        Else
                            If fＨデータ.ListView3.Items(m).SubItems(28).Text = "" Then
                                LINEX = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(36).Text)
                                LINEX2 = CDbl(fＨデータ.ListView3.Items(m).SubItems(36).Text)
                                LINEY = 現在Ｙ度 + 中分左A
                                LINEY2 = 現在Ｙ度 + 中分左
                                hoc.DrawLine(LINEX, LINEY, LINEX2, LINEY2, グループ, 属性, 色, 線種)
                            End If
                        End If
                    End If

                    ' On a same-strip row where the median ends (中分左 0 after 中分左A > 0), the
                    ' closing line is drawn unless the left side is zero on both rows. On a
                    ' new-strip row the median line follows the old strip, offset by 中分左A at its
                    ' start and 中分左 at its end, whenever either is non-zero.
                    If m = 開始行 Then
                    Else
                        If fＨデータ.ListView3.Items(m).SubItems(28).Text = "" Then
                            If 左幅 = 0 And 前左幅 = 0 Then
                            Else
                                LINEX = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(36).Text)
                                LINEX2 = CDbl(fＨデータ.ListView3.Items(m).SubItems(36).Text)
                                LINEY = 現在Ｙ度 + 中分左A
                                LINEY2 = 現在Ｙ度 + 中分左
                                If 中分左 = 0 And 中分左A > 0 Then
                                    hoc.DrawLine(LINEX, LINEY, LINEX2, LINEY2, グループ, 属性, 色, 線種)
                                End If
                            End If
                        Else
                            If 中分左 = 0 And 中分左A = 0 Then
                            Else
                                LINEX = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(36).Text)
                                LINEX2 = LINEX + 距離X
                                LINEY = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(33).Text) - 前左幅 + 中分左A
                                LINEY2 = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(33).Text) - 前左幅 + 中分左
                                hoc.DrawLine(LINEX, LINEY, LINEX2, LINEY2, グループ, 属性, 色, 線種)
                            End If
                        End If
                    End If

                    ' The right median mirrors the left one: the offsets are subtracted from the
                    ' centre, and the skip tests use 右幅, 前右幅 and column 2.
                    If m >= 1 And 中分右 > 0 Then
                        If (右幅 = 0 And 前右幅 = 0) Or fＨデータ.ListView3.Items(m).SubItems(2).Text > "0" Then
                        Else
                            If fＨデータ.ListView3.Items(m).SubItems(28).Text = "" Then
                                LINEX = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(36).Text)
                                LINEX2 = CDbl(fＨデータ.ListView3.Items(m).SubItems(36).Text)
                                LINEY = 現在Ｙ度 - 中分右A
                                LINEY2 = 現在Ｙ度 - 中分右
                                hoc.DrawLine(LINEX, LINEY, LINEX2, LINEY2, グループ, 属性, 色, 線種)
                            End If
                        End If
                    End If

                    ' This mirrors the closing and new-strip median lines on the right side. The
                    ' new-strip case still measures from column 33 minus 前左幅 (the old centre),
                    ' then subtracts the right median offsets.
                    If m = 開始行 Then
                    Else
                        If fＨデータ.ListView3.Items(m).SubItems(28).Text = "" Then
                            If 右幅 = 0 And 前右幅 = 0 Then
                            Else
                                LINEX = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(36).Text)
                                LINEX2 = CDbl(fＨデータ.ListView3.Items(m).SubItems(36).Text)
                                LINEY = 現在Ｙ度 - 中分右A
                                LINEY2 = 現在Ｙ度 - 中分右
                                If 中分右 = 0 And 中分右A > 0 Then
                                    hoc.DrawLine(LINEX, LINEY, LINEX2, LINEY2, グループ, 属性, 色, 線種)
                                End If
                            End If
                        Else
                            If 中分右 = 0 And 中分右A = 0 Then
                            Else
                                LINEX = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(36).Text)
                                LINEX2 = LINEX + 距離X
                                LINEY = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(33).Text) - 前左幅 - 中分右A
                                LINEY2 = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(33).Text) - 前左幅 - 中分右
                                hoc.DrawLine(LINEX, LINEY, LINEX2, LINEY2, グループ, 属性, 色, 線種)
                            End If
                        End If
                    End If

                    ' Cross line at this row, from centre + 中分左 out to the left edge, column 33 +
                    ' 中分左.
                    LINEX = CDbl(fＨデータ.ListView3.Items(m).SubItems(36).Text)
                    LINEY = 現在Ｙ度 + 中分左
                    LINEX2 = LINEX
                    LINEY2 = CDbl(fＨデータ.ListView3.Items(m).SubItems(33).Text) + 中分左

                    ' On a sheet ending before the last data row, row Mn - 1 is the next sheet's
                    ' first station. Its lead-in segment is drawn here, but its cross lines, tick
                    ' and station label are not. Otherwise the first row, the last row and
                    ' new-strip rows use planned-line colour (columns 5 and 6), and inner rows use
                    ' columns 3 and 4.
                    If m = Mn - 1 And Mn <> 行数 Then
                    Else
                        If m = 開始行 Or m = Mn - 1 Or fＨデータ.ListView3.Items(m).SubItems(28).Text <> "" Then
                            色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(5).Text) : 線種 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(6).Text)
                        Else
                            色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(3).Text) : 線種 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(4).Text)
                        End If
                        hoc.DrawLine(LINEX, LINEY, LINEX2, LINEY2, グループ, 属性, 色, 線種)
                    End If

                    ' On a new-strip row past the second row of the range, an extra left cross
                    ' line closes the old strip at previous x + 距離X. It runs from the old centre
                    ' (plus 中分左 when present) outward by this row's 左幅.
                    If m > 開始行 + 1 And fＨデータ.ListView3.Items(m).SubItems(28).Text <> "" Then
                        LINEX = CSng(fＨデータ.ListView3.Items(m - 1).SubItems(36).Text) + 距離X
                        LINEX2 = LINEX
                        If 中分左 = 0 Then
                            LINEY = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(33).Text) - 前左幅
                        Else
                            LINEY = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(33).Text) - 前左幅 + 中分左
                        End If
                        LINEY2 = LINEY + 左幅
                        色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(5).Text) : 線種 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(6).Text)
                        hoc.DrawLine(LINEX, LINEY, LINEX2, LINEY2, グループ, 属性, 色, 線種)
                    End If

                    ' Right cross line, from centre - 中分右 to column 35 - 中分右, with the same skip
                    ' and colour rules as the left one.
                    LINEX = CDbl(fＨデータ.ListView3.Items(m).SubItems(36).Text)
                    LINEY = 現在Ｙ度 - 中分右
                    LINEX2 = LINEX
                    LINEY2 = CDbl(fＨデータ.ListView3.Items(m).SubItems(35).Text) - 中分右

                    If m = Mn - 1 And Mn <> 行数 Then
                    Else
                        If m = 開始行 Or m = Mn - 1 Or fＨデータ.ListView3.Items(m).SubItems(28).Text <> "" Then
                            色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(5).Text) : 線種 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(6).Text)
                        Else
                            色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(3).Text) : 線種 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(4).Text)
                        End If
                        hoc.DrawLine(LINEX, LINEY, LINEX2, LINEY2, グループ, 属性, 色, 線種)
                    End If

                    ' Right closing cross line for a new-strip row: from the old centre (minus 中分右
                    ' when present) down by 右幅.
                    If m > 開始行 + 1 And fＨデータ.ListView3.Items(m).SubItems(28).Text <> "" Then
                        LINEX = CSng(fＨデータ.ListView3.Items(m - 1).SubItems(36).Text) + 距離X
                        LINEX2 = LINEX
                        If 中分右 = 0 Then
                            LINEY = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(33).Text) - 前左幅
                        Else
                            LINEY = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(33).Text) - 前左幅 - 中分右
                        End If
                        LINEY2 = LINEY - 右幅
                        色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(5).Text) : 線種 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(6).Text)
                        hoc.DrawLine(LINEX, LINEY, LINEX2, LINEY2, グループ, 属性, 色, 線種)
                    End If

                    '工事範囲（始点）
                    If m = 開始行 Then
                        累計距離 = 0 : 距離X = 0
                    Else
                        色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(5).Text) : 線種 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(6).Text)
                        ' Left outer edge between the previous row and this one. On a same-strip
                        ' row, column 2 = "1" draws a diagonal from the previous x at this row's
                        ' width to this x at the previous width, plus a straight line at this
                        ' row's width. Code "2" draws the same diagonal plus a straight line at
                        ' the previous width. Other codes join the two column 33 points, unless
                        ' both widths are 0.
                        If m >= 開始行 + 1 Then
                            If fＨデータ.ListView3.Items(m).SubItems(28).Text = "" Then
                                LINEX = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(36).Text)
                                LINEX2 = CDbl(fＨデータ.ListView3.Items(m).SubItems(36).Text)
                                If fＨデータ.ListView3.Items(m).SubItems(2).Text = "1" Then
                                    LINEY = 現在Ｙ度 + 左幅 + 中分左
                                    LINEY2 = 現在Ｙ度 + 前左幅 + 中分左A
                                    hoc.DrawLine(LINEX, LINEY, LINEX2, LINEY2, グループ, 属性, 色, 線種)
                                    LINEY = 現在Ｙ度 + 左幅 + 中分左
                                    LINEY2 = LINEY
                                    hoc.DrawLine(LINEX, LINEY, LINEX2, LINEY2, グループ, 属性, 色, 線種)
                                ElseIf fＨデータ.ListView3.Items(m).SubItems(2).Text = "2" Then
                                    LINEY = 現在Ｙ度 + 左幅 + 中分左
                                    LINEY2 = 現在Ｙ度 + 前左幅 + 中分左A
                                    hoc.DrawLine(LINEX, LINEY, LINEX2, LINEY2, グループ, 属性, 色, 線種)
                                    LINEY = 現在Ｙ度 + 前左幅 + 中分左A
                                    LINEY2 = LINEY
                                    hoc.DrawLine(LINEX, LINEY, LINEX2, LINEY2, グループ, 属性, 色, 線種)
                                ElseIf 左幅 = 0 And 前左幅 = 0 Then
                                Else
                                    LINEY = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(33).Text) + 中分左A
                                    LINEY2 = CDbl(fＨデータ.ListView3.Items(m).SubItems(33).Text) + 中分左
                                    hoc.DrawLine(LINEX, LINEY, LINEX2, LINEY2, グループ, 属性, 色, 線種)
                                End If
                            Else
                                ' On a new-strip row the edge runs 距離X from the previous row's
                                ' edge (plus 中分左A) to the old centre plus this row's 左幅 (and 中分左).
                                ' For example, 前左幅 6, 左幅 8 and column 33 = 206 give a taper from
                                ' 206 to 208.
                                LINEX = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(36).Text)
                                LINEX2 = LINEX + 距離X
                                LINEY = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(33).Text) + 中分左A
                                If 中分左 = 0 Then
                                    LINEY2 = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(33).Text) - 前左幅 + 左幅
                                Else
                                    LINEY2 = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(33).Text) - 前左幅 + 左幅 + 中分左
                                End If
                                If 左幅 = 0 And 前左幅 = 0 Then
                                Else
                                    hoc.DrawLine(LINEX, LINEY, LINEX2, LINEY2, グループ, 属性, 色, 線種)
                                End If
                            End If
                        End If

                        ' Right outer edge. On a same-strip row it reuses the LINEX and LINEX2 set
                        ' by the left-edge block, so that block must run first. Codes "3" and "4"
                        ' add a straight line at the previous width and at this row's width, each
                        ' after a diagonal. Other codes join the column 35 points unless both
                        ' widths are 0.
                        If m >= 開始行 + 1 Then
                            If fＨデータ.ListView3.Items(m).SubItems(28).Text = "" Then
                                If fＨデータ.ListView3.Items(m).SubItems(2).Text = "3" Then
                                    LINEY = 現在Ｙ度 - 右幅 - 中分右
                                    LINEY2 = 現在Ｙ度 - 前右幅 - 中分右A
                                    hoc.DrawLine(LINEX, LINEY, LINEX2, LINEY2, グループ, 属性, 色, 線種)
                                    LINEY = 現在Ｙ度 - 前右幅 - 中分右A
                                    LINEY2 = LINEY
                                    hoc.DrawLine(LINEX, LINEY, LINEX2, LINEY2, グループ, 属性, 色, 線種)
                                ElseIf fＨデータ.ListView3.Items(m).SubItems(2).Text = "4" Then
                                    LINEY = 現在Ｙ度 - 右幅 - 中分右
                                    LINEY2 = 現在Ｙ度 - 前右幅 - 中分右A
                                    hoc.DrawLine(LINEX, LINEY, LINEX2, LINEY2, グループ, 属性, 色, 線種)
                                    LINEY = 現在Ｙ度 - 右幅 - 中分右
                                    LINEY2 = LINEY
                                    hoc.DrawLine(LINEX, LINEY, LINEX2, LINEY2, グループ, 属性, 色, 線種)
                                ElseIf 右幅 = 0 And 前右幅 = 0 Then
                                Else
                                    LINEY = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(35).Text) - 中分右A
                                    LINEY2 = CDbl(fＨデータ.ListView3.Items(m).SubItems(35).Text) - 中分右
                                    hoc.DrawLine(LINEX, LINEY, LINEX2, LINEY2, グループ, 属性, 色, 線種)
                                End If
                            Else
                                ' The new-strip right edge runs from column 35 of the previous row
                                ' (minus 中分右A) to that y plus 前右幅 - 右幅. For example, 前右幅 6, 右幅 8
                                ' and y 194 give an end at 192, 2 further below the centre.
                                LINEX = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(36).Text)
                                LINEX2 = LINEX + 距離X
                                LINEY = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(35).Text) - 中分右A
                                If 中分右 = 0 Then
                                    LINEY2 = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(35).Text) + 前右幅 - 右幅
                                Else
                                    LINEY2 = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(35).Text) + 前右幅 - 右幅 - 中分右
                                End If
                                If 右幅 = 0 And 前右幅 = 0 Then
                                Else
                                    hoc.DrawLine(LINEX, LINEY, LINEX2, LINEY2, グループ, 属性, 色, 線種)
                                End If
                            End If
                        End If
                    End If

                    延長 = fＨデータ.ListView3.Items(m).SubItems(6).Text
                    左幅員 = fＨデータ.ListView3.Items(m).SubItems(7).Text
                    右幅員 = fＨデータ.ListView3.Items(m).SubItems(8).Text
                    実測延長 = fＨデータ.ListView3.Items(m).SubItems(13).Text
                    実測左幅員 = fＨデータ.ListView3.Items(m).SubItems(14).Text
                    実測右幅員 = fＨデータ.ListView3.Items(m).SubItems(15).Text
                    横縮尺 = CInt(fＨデータ.LVＨ基本.Items(8).SubItems(6).Text)
                    計画値形式 = fＨデータ.LVＨ基本.Items(3).SubItems(10).Text
                    実測値形式 = fＨデータ.LVＨ基本.Items(3).SubItems(11).Text

                    ' Label size comes from Items(10) columns 16 and 17 plus an amount that falls
                    ' as 横縮尺 rises. It is +1.5 up to 50 and +1.25 up to 100, then 0.25 less per
                    ' band of 100, ending at -1.25 beyond 1000. For example, 250 adds 0.75, 600
                    ' adds nothing and 800 takes 0.5.
                    If 横縮尺 <= 50 Then
                        LINEW = CSng(CDbl(fＨデータ.LVＨ基本.Items(10).SubItems(16).Text) + 1.5) : LINEH = CSng(CDbl(fＨデータ.LVＨ基本.Items(10).SubItems(17).Text) + 1.5)
                    ElseIf 横縮尺 <= 100 Then
                        LINEW = CSng(CDbl(fＨデータ.LVＨ基本.Items(10).SubItems(16).Text) + 1.25) : LINEH = CSng(CDbl(fＨデータ.LVＨ基本.Items(10).SubItems(17).Text) + 1.25)
                    ElseIf 横縮尺 <= 200 Then
                        LINEW = CSng(CDbl(fＨデータ.LVＨ基本.Items(10).SubItems(16).Text) + 1.0) : LINEH = CSng(CDbl(fＨデータ.LVＨ基本.Items(10).SubItems(17).Text) + 1.0)
                    ElseIf 横縮尺 <= 300 Then
                        LINEW = CSng(CDbl(fＨデータ.LVＨ基本.Items(10).SubItems(16).Text) + 0.75) : LINEH = CSng(CDbl(fＨデータ.LVＨ基本.Items(10).SubItems(17).Text) + 0.75)
                    ElseIf 横縮尺 <= 400 Then
                        LINEW = CSng(CDbl(fＨデータ.LVＨ基本.Items(10).SubItems(16).Text) + 0.5) : LINEH = CSng(CDbl(fＨデータ.LVＨ基本.Items(10).SubItems(17).Text) + 0.5)
                    ElseIf 横縮尺 <= 500 Then
                        LINEW = CSng(CDbl(fＨデータ.LVＨ基本.Items(10).SubItems(16).Text) + 0.25) : LINEH = CSng(CDbl(fＨデータ.LVＨ基本.Items(10).SubItems(17).Text) + 0.25)
                    ElseIf 横縮尺 <= 600 Then
                        LINEW = CSng(CDbl(fＨデータ.LVＨ基本.Items(10).SubItems(16).Text)) : LINEH = CSng(CDbl(fＨデータ.LVＨ基本.Items(10).SubItems(17).Text))
                    ElseIf 横縮尺 <= 700 Then
                        LINEW = CSng(CDbl(fＨデータ.LVＨ基本.Items(10).SubItems(16).Text) - 0.25) : LINEH = CSng(CDbl(fＨデータ.LVＨ基本.Items(10).SubItems(17).Text) - 0.25)
                    ElseIf 横縮尺 <= 800 Then
                        LINEW = CSng(CDbl(fＨデータ.LVＨ基本.Items(10).SubItems(16).Text) - 0.5) : LINEH = CSng(CDbl(fＨデータ.LVＨ基本.Items(10).SubItems(17).Text) - 0.5)
                    ElseIf 横縮尺 <= 900 Then
                        LINEW = CSng(CDbl(fＨデータ.LVＨ基本.Items(10).SubItems(16).Text) - 0.75) : LINEH = CSng(CDbl(fＨデータ.LVＨ基本.Items(10).SubItems(17).Text) - 0.75)
                    ElseIf 横縮尺 <= 1000 Then
                        LINEW = CSng(CDbl(fＨデータ.LVＨ基本.Items(10).SubItems(16).Text) - 1.0) : LINEH = CSng(CDbl(fＨデータ.LVＨ基本.Items(10).SubItems(17).Text) - 1.0)
                    Else
                        LINEW = CSng(CDbl(fＨデータ.LVＨ基本.Items(10).SubItems(16).Text) - 1.25) : LINEH = CSng(CDbl(fＨデータ.LVＨ基本.Items(10).SubItems(17).Text) - 1.25)
                    End If

                    属性 = 1 : 色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(11).Text) : 字間 = 0.0 : フォント名 = "ＭＳ ｺﾞｼｯｸ" : 配置 = 6
                    ' The distance label is hidden when Items(5) column 5 is "2" or the row's
                    ' distance text is exactly "0". It sits midway between the two rows' x at the
                    ' strip y, or on a new-strip row midway along the jump segment at the old
                    ' centre. It is drawn from the second row of the range on. Format "2" prints
                    ' the bare value, and anything else wraps it in parentheses.
                    If fＨデータ.LVＨ基本.Items(5).SubItems(5).Text = "2" Then
                    Else
                        If fＨデータ.ListView3.Items(m).SubItems(6).Text = "0" Then
                        Else
                            '単線の距離始点の座標(計画距離)
                            If m >= 1 Then
                                LINEX = (CSng(fＨデータ.ListView3.Items(m - 1).SubItems(36).Text) + CSng(fＨデータ.ListView3.Items(m).SubItems(36).Text)) / 2
                                LINEY = 現在Ｙ度
                            End If
                            If m > 1 And fＨデータ.ListView3.Items(m).SubItems(28).Text <> "" Then
                                LINEX = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(36).Text) + 距離X / 2
                                LINEY = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(33).Text) - 前左幅
                            End If
                            If m >= 開始行 + 1 Then
                                グループ = 3
                                If 計画値形式 = "2" Then
                                    hoc.DrawTextEx(延長, LINEX, LINEY, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                Else
                                    hoc.DrawTextEx("(" & 延長 & ")", LINEX, LINEY, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                End If
                                ' Measured values are added in group 5 unless Items(5) column 8 is
                                ' "2". Their colour comes from column 9: "1" gives 6, "2" gives 1,
                                ' anything else gives 3. They are placed at the same point with 配置
                                ' 2 where the planned text uses 配置 6.
                                If fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2" Then
                                Else
                                    If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                        色 = 6
                                    ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                        色 = 1
                                    Else
                                        色 = 3
                                    End If
                                    配置 = 2
                                    グループ = 5
                                    If 実測値形式 = "2" Then
                                        hoc.DrawTextEx(実測延長, LINEX, LINEY, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                    Else
                                        hoc.DrawTextEx("(" & 実測延長 & ")", LINEX, LINEY, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                    End If
                                End If
                            End If
                        End If
                    End If

                    ' Width labels are hidden when Items(5) column 6 is "2" or the width text is
                    ' exactly "0". The left label is rotated -90 at the row's x, halfway between
                    ' the centre and the left edge plus 中分左. A row after the first list row whose
                    ' distance is "0" is moved 5 units right.
                    If fＨデータ.LVＨ基本.Items(5).SubItems(6).Text = "2" Then
                    Else
                        If 左幅員 = "0" Then
                        Else
                            LINEX = CDbl(fＨデータ.ListView3.Items(m).SubItems(36).Text)
                            LINEY = (現在Ｙ度 + CSng(fＨデータ.ListView3.Items(m).SubItems(33).Text)) / 2 + 中分左
                            If m <> 0 And 延長 = "0" Then
                                LINEX = LINEX + 5
                            End If
                            色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(11).Text) : 配置 = 6 : 角度 = -90 : グループ = 3
                            ' Rows that get width labels: the last data row (行数 - 1) always. Any
                            ' other row except the range's last (Mn - 1) also gets one, except a
                            ' new-strip row whose next row has distance "0". On a sheet that ends
                            ' early, the boundary row's widths therefore do not appear.
                            If m = 行数 - 1 Then
                                '左幅員文字列
                                If 計画値形式 = "2" Then
                                    hoc.DrawTextEx(左幅員, LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                Else
                                    hoc.DrawTextEx("(" & 左幅員 & ")", LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                End If
                            ElseIf m <> Mn - 1 Then
                                If fＨデータ.ListView3.Items(m + 1).SubItems(6).Text = "0" And fＨデータ.ListView3.Items(m).SubItems(28).Text <> "" Then
                                Else
                                    If 計画値形式 = "2" Then
                                        hoc.DrawTextEx(左幅員, LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                    Else
                                        hoc.DrawTextEx("(" & 左幅員 & ")", LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                    End If
                                End If
                            End If

                            ' The measured left width follows the same row rule and position, in
                            ' group 5 with the measured colour.
                            If fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2" Then
                            Else
                                配置 = 2 : 角度 = -90 : グループ = 5
                                If m <> 0 And 延長 = "0" Then
                                    LINEX = LINEX
                                End If
                                If m = 行数 - 1 Then
                                    If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                        色 = 6
                                    ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                        色 = 1
                                    Else
                                        色 = 3
                                    End If
                                    If 実測値形式 = "2" Then
                                        hoc.DrawTextEx(実測左幅員, LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                    Else
                                        hoc.DrawTextEx("(" & 実測左幅員 & ")", LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                    End If
                                ElseIf m <> Mn - 1 Then
                                    If fＨデータ.ListView3.Items(m + 1).SubItems(6).Text = "0" And fＨデータ.ListView3.Items(m).SubItems(28).Text <> "" Then
                                    Else
                                        If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                            色 = 6
                                        ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                            色 = 1
                                        Else
                                            色 = 3
                                        End If
                                        If 実測値形式 = "2" Then
                                            hoc.DrawTextEx(実測左幅員, LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                        Else
                                            hoc.DrawTextEx("(" & 実測左幅員 & ")", LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                        End If
                                    End If
                                End If
                            End If

                            ' On a new-strip row past the second, this row's left width is also
                            ' labelled where the old strip ends (previous x + 距離X), at column 33
                            ' of the previous row minus half of 前左幅, plus 中分左.
                            If m > 開始行 + 1 And fＨデータ.ListView3.Items(m).SubItems(28).Text <> "" Then
                                LINEX = CSng(fＨデータ.ListView3.Items(m - 1).SubItems(36).Text) + 距離X
                                LINEY = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(33).Text) - 前左幅 / 2 + 中分左
                                色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(11).Text) : 配置 = 6 : 角度 = -90 : グループ = 3

                                '左幅員文字列
                                If 計画値形式 = "2" Then
                                    hoc.DrawTextEx(左幅員, LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                Else
                                    hoc.DrawTextEx("(" & 左幅員 & ")", LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                End If

                                If fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2" Then
                                Else
                                    If m <> 0 And 延長 = "0" Then
                                        LINEX = LINEX
                                    End If
                                    If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                        色 = 6
                                    ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                        色 = 1
                                    Else
                                        色 = 3
                                    End If
                                    配置 = 2 : 角度 = -90 : グループ = 5
                                    If 実測値形式 = "2" Then
                                        hoc.DrawTextEx(実測左幅員, LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                    Else
                                        hoc.DrawTextEx("(" & 実測左幅員 & ")", LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                    End If
                                End If
                            End If
                        End If

                        ' The right width label mirrors the left one: halfway between the centre
                        ' and column 35, minus 中分右, with the same row rule and the 5-unit shift.
                        If 右幅員 = "0" Then
                        Else
                            LINEX = CDbl(fＨデータ.ListView3.Items(m).SubItems(36).Text)
                            LINEY = (現在Ｙ度 + CSng(fＨデータ.ListView3.Items(m).SubItems(35).Text)) / 2 - 中分右
                            If m <> 0 And 延長 = "0" Then
                                LINEX = LINEX + 5
                            End If
                            色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(11).Text) : 配置 = 6 : 角度 = -90 : グループ = 3
                            If m = 行数 - 1 Then
                                '右幅員文字列
                                If 計画値形式 = "2" Then
                                    hoc.DrawTextEx(右幅員, LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                Else
                                    hoc.DrawTextEx("(" & 右幅員 & ")", LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                End If
                            ElseIf m <> Mn - 1 Then
                                If fＨデータ.ListView3.Items(m + 1).SubItems(6).Text = "0" And fＨデータ.ListView3.Items(m).SubItems(28).Text <> "" Then
                                Else
                                    If 計画値形式 = "2" Then
                                        hoc.DrawTextEx(右幅員, LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                    Else
                                        hoc.DrawTextEx("(" & 右幅員 & ")", LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                    End If
                                End If
                            End If

                            If fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2" Then
                            Else
                                If m <> 0 And 延長 = "0" Then
                                    LINEX = LINEX
                                End If
                                配置 = 2 : 角度 = -90 : グループ = 5
                                If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                    色 = 6
                                ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                    色 = 1
                                Else
                                    色 = 3
                                End If
                                If m = 行数 - 1 Then
                                    If 実測値形式 = "2" Then
                                        hoc.DrawTextEx(実測右幅員, LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                    Else
                                        hoc.DrawTextEx("(" & 実測右幅員 & ")", LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                    End If
                                ElseIf m <> Mn - 1 Then
                                    If fＨデータ.ListView3.Items(m + 1).SubItems(6).Text = "0" And fＨデータ.ListView3.Items(m).SubItems(28).Text <> "" Then
                                    Else
                                        If 実測値形式 = "2" Then
                                            hoc.DrawTextEx(実測右幅員, LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                        Else
                                            hoc.DrawTextEx("(" & 実測右幅員 & ")", LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                        End If
                                    End If
                                End If
                            End If

                            ' The extra right label at the end of the old strip also needs a
                            ' distance text sorting after "0" (string comparison). Its y is column
                            ' 35 of the previous row plus half of 前右幅, minus 中分右.
                            If m > 開始行 + 1 And fＨデータ.ListView3.Items(m).SubItems(6).Text > "0" And fＨデータ.ListView3.Items(m).SubItems(28).Text <> "" Then
                                LINEX = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(36).Text) + 距離X
                                LINEY = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(35).Text) + 前右幅 / 2 - 中分右
                                色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(11).Text) : 配置 = 6 : 角度 = -90 : グループ = 3
                                '右幅員文字列
                                If 計画値形式 = "2" Then
                                    hoc.DrawTextEx(右幅員, LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                Else
                                    hoc.DrawTextEx("(" & 右幅員 & ")", LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                End If
                                If fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2" Then
                                Else
                                    If m <> 0 And 延長 = "0" Then
                                        LINEX = LINEX
                                    End If
                                    If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                        色 = 6
                                    ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                        色 = 1
                                    Else
                                        色 = 3
                                    End If
                                    配置 = 2 : 角度 = -90 : グループ = 5
                                    If 実測値形式 = "2" Then
                                        hoc.DrawTextEx(実測右幅員, LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                    Else
                                        hoc.DrawTextEx("(" & 実測右幅員 & ")", LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                    End If
                                End If
                            End If
                        End If
                    End If

                    ' Full-width label from column 42 (measured from column 43), hidden when
                    ' Items(5) column 7 is "2" or the value is exactly "0". Both are re-rounded to
                    ' the decimals set in Items(5) column 14 ("0" to "3"), so "7.248" with "2"
                    ' prints "7.25". Any other setting prints the stored text.
                    If fＨデータ.LVＨ基本.Items(5).SubItems(7).Text = "2" Then
                    Else
                        If fＨデータ.ListView3.Items(m).SubItems(42).Text = "0" Then
                        Else
                            全幅員値 = fＨデータ.ListView3.Items(m).SubItems(42).Text
                            If fＨデータ.LVＨ基本.Items(5).SubItems(14).Text = "0" Then
                                幅員値0 = CSng(全幅員値) : 全幅員値 = Format(幅員値0, "0")
                            ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(14).Text = "1" Then
                                幅員値1 = CSng(全幅員値) : 全幅員値 = Format(幅員値1, "0.0")
                            ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(14).Text = "2" Then
                                幅員値2 = CSng(全幅員値) : 全幅員値 = Format(幅員値2, "0.00")
                            ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(14).Text = "3" Then
                                幅員値3 = CSng(全幅員値) : 全幅員値 = Format(幅員値3, "0.000")
                            End If
                            実測全幅員値 = fＨデータ.ListView3.Items(m).SubItems(43).Text
                            If fＨデータ.LVＨ基本.Items(5).SubItems(14).Text = "0" Then
                                実測幅員値0 = CSng(実測全幅員値) : 実測全幅員値 = Format(実測幅員値0, "0")
                            ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(14).Text = "1" Then
                                実測幅員値1 = CSng(実測全幅員値) : 実測全幅員値 = Format(実測幅員値1, "0.0")
                            ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(14).Text = "2" Then
                                実測幅員値2 = CSng(実測全幅員値) : 実測全幅員値 = Format(実測幅員値2, "0.00")
                            ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(14).Text = "3" Then
                                実測幅員値3 = CSng(実測全幅員値) : 実測全幅員値 = Format(実測幅員値3, "0.000")
                            End If

                            ' With both sides present the label sits on the centre. With the left
                            ' width "0" it sits halfway between the centre and the right edge, and
                            ' with the right width "0" halfway to the left edge.
                            LINEX = CDbl(fＨデータ.ListView3.Items(m).SubItems(36).Text)
                            If 左幅員 = "0" Then
                                LINEY = (現在Ｙ度 + CSng(fＨデータ.ListView3.Items(m).SubItems(35).Text)) / 2
                            ElseIf 右幅員 = "0" Then
                                LINEY = (現在Ｙ度 + CSng(fＨデータ.ListView3.Items(m).SubItems(33).Text)) / 2
                            Else
                                LINEY = 現在Ｙ度
                            End If
                            If m <> 0 And 延長 = "0" Then
                                LINEX = LINEX + 5
                            End If

                            色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(11).Text) : 配置 = 6 : 角度 = -90 : グループ = 3
                            ' Same row rule as the side widths: the last data row always, and
                            ' other rows except Mn - 1, skipping a new-strip row followed by a
                            ' zero-distance row.
                            If m = 行数 - 1 Then
                                If 計画値形式 = "2" Then
                                    hoc.DrawTextEx(全幅員値, LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                Else
                                    hoc.DrawTextEx("(" & 全幅員値 & ")", LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                End If
                            ElseIf m <> Mn - 1 Then
                                If fＨデータ.ListView3.Items(m + 1).SubItems(6).Text = "0" And fＨデータ.ListView3.Items(m).SubItems(28).Text <> "" Then
                                Else
                                    If 計画値形式 = "2" Then
                                        hoc.DrawTextEx(全幅員値, LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                    Else
                                        hoc.DrawTextEx("(" & 全幅員値 & ")", LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                    End If
                                End If
                            End If

                            ' The measured full width is drawn at the same point in group 5, using
                            ' the measured colour rule and the format from Items(3) column 11.
                            If fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2" Then
                            Else
                                If m <> 0 And 延長 = "0" Then
                                    LINEX = LINEX
                                End If

                                配置 = 2 : 角度 = -90 : グループ = 5
                                If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                    色 = 6
                                ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                    色 = 1
                                Else
                                    色 = 3
                                End If

                                If m = 行数 - 1 Then
                                    If 実測値形式 = "2" Then
                                        hoc.DrawTextEx(実測全幅員値, LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                    Else
                                        hoc.DrawTextEx("(" & 実測全幅員値 & ")", LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                    End If
                                ElseIf m <> Mn - 1 Then
                                    If fＨデータ.ListView3.Items(m + 1).SubItems(6).Text = "0" And fＨデータ.ListView3.Items(m).SubItems(28).Text <> "" Then
                                    Else
                                        If 実測値形式 = "2" Then
                                            hoc.DrawTextEx(実測全幅員値, LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                        Else
                                            hoc.DrawTextEx("(" & 実測全幅員値 & ")", LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                        End If
                                    End If
                                End If
                            End If

                            ' The end-of-old-strip full-width label always measures from column 33
                            ' of the previous row. With no left side it subtracts half of 前右幅,
                            ' with no right side half of 前左幅, and otherwise the whole 前左幅, which
                            ' lands on the old centre.
                            If m > 開始行 + 1 And fＨデータ.ListView3.Items(m).SubItems(6).Text > "0" And fＨデータ.ListView3.Items(m).SubItems(28).Text <> "" Then
                                LINEX = CSng(fＨデータ.ListView3.Items(m - 1).SubItems(36).Text) + 距離X
                                If 左幅員 = "0" Then
                                    LINEY = CSng(fＨデータ.ListView3.Items(m - 1).SubItems(33).Text) - 前右幅 / 2
                                ElseIf 右幅員 = "0" Then
                                    LINEY = CSng(fＨデータ.ListView3.Items(m - 1).SubItems(33).Text) - 前左幅 / 2
                                Else
                                    LINEY = CSng(fＨデータ.ListView3.Items(m - 1).SubItems(33).Text) - 前左幅
                                End If
                                色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(11).Text) : 配置 = 6 : 角度 = -90 : グループ = 3

                                '全幅員文字列
                                If 計画値形式 = "2" Then
                                    hoc.DrawTextEx(全幅員値, LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                Else
                                    hoc.DrawTextEx("(" & 全幅員値 & ")", LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                End If

                                If fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2" Then
                                Else
                                    If m <> 0 And 延長 = "0" Then
                                        LINEX = LINEX
                                    End If

                                    If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                        色 = 6
                                    ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                        色 = 1
                                    Else
                                        色 = 3
                                    End If
                                    配置 = 2 : 角度 = -90 : グループ = 5
                                    If 実測値形式 = "2" Then
                                        hoc.DrawTextEx(実測全幅員値, LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                    Else
                                        hoc.DrawTextEx("(" & 実測全幅員値 & ")", LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                    End If
                                End If
                            End If
                        End If
                    End If

                    標準面積1 = CDbl(fＨデータ.LVＨ基本.Items(8).SubItems(12).Text) * 2 * 計画線
                    ' Station tick, a vertical line below the right side. It starts 10 * (300 /
                    ' 横縮尺) beyond the right edge, or beyond 標準面積1 (Items(8) column 12 scaled like
                    ' a width) when the right width is 0, and is 20 * (300 / 横縮尺) long. At 300
                    ' that is a gap of 10 and a length of 20, and at 600 a gap of 5 and a length
                    ' of 10. Values are rounded to one decimal.
                    LINEX = CDbl(fＨデータ.ListView3.Items(m).SubItems(36).Text)
                    LINEX2 = LINEX
                    If 右幅 > 0 Then
                        LINEY = CSng(Math.Round(現在Ｙ度 - 右幅 - 中分右 - 10 * (300 / 横縮尺), 1))
                    Else
                        LINEY = CSng(Math.Round(現在Ｙ度 - 標準面積1 - 中分右 - 10 * (300 / 横縮尺), 1))
                    End If
                    LINEY2 = CSng(Math.Round(LINEY - 20 * (300 / 横縮尺), 1))
                    グループ = 2 : 属性 = 0 : 色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(3).Text) : 線種 = 1

                    ' No tick is drawn for a row after the first list row that has distance "0" on
                    ' the same strip, nor for the boundary row of a sheet that ends early.
                    If m <> 0 And fＨデータ.ListView3.Items(m).SubItems(6).Text = "0" And fＨデータ.ListView3.Items(m).SubItems(28).Text = "" Then
                    Else
                        If m = Mn - 1 And Mn <> 行数 Then
                        Else
                            hoc.DrawLine(LINEX, LINEY, LINEX2, LINEY2, グループ, 属性, 色, 線種)
                        End If
                    End If

                    ' A new-strip row gets a second tick at the end of the old strip. Its y is
                    ' column 35 of the previous row adjusted by 前右幅 - 右幅, the same right edge
                    ' where the new-strip edge line ends.
                    If m > 開始行 + 1 And fＨデータ.ListView3.Items(m).SubItems(6).Text > "0" And fＨデータ.ListView3.Items(m).SubItems(28).Text <> "" Then
                        LINEX = CSng(fＨデータ.ListView3.Items(m - 1).SubItems(36).Text) + 距離X
                        LINEX2 = LINEX
                        LINEY = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(35).Text) + 前右幅 - 右幅 - 中分右 - 10 * (300 / 横縮尺)
                        LINEY2 = LINEY - 20 * (300 / 横縮尺)
                        hoc.DrawLine(LINEX, LINEY, LINEX2, LINEY2, グループ, 属性, 色, 線種)
                    End If

                    '測点
                    グループ = 3
                    STR測点 = fＨデータ.ListView3.Items(m).SubItems(1).Text & "　" & fＨデータ.ListView3.Items(m).SubItems(3).Text
                    CTCK = fＨデータ.ListView3.Items(m).SubItems(4).Text & "　" & fＨデータ.ListView3.Items(m).SubItems(5).Text
                    If fＨデータ.ListView3.Items(m).SubItems(5).Text = "0" Then
                        測点文字 = STR測点
                    Else
                        測点文字 = STR測点 & CTCK
                    End If

                    ' The label is rotated -90 and starts 12 * (300 / 横縮尺) past the right edge, 2
                    ' beyond the tick start at scale 300. It follows the tick's skip rules and
                    ' reuses LINEW and LINEH from the label-size bands.
                    If m <> 0 And fＨデータ.ListView3.Items(m).SubItems(6).Text = "0" And fＨデータ.ListView3.Items(m).SubItems(28).Text = "" Then
                    Else
                        LINEX = CDbl(fＨデータ.ListView3.Items(m).SubItems(36).Text)
                        If 右幅 > 0 Then
                            LINEY = CSng(Math.Round(現在Ｙ度 - 右幅 - 中分右 - 12 * (300 / 横縮尺), 1))
                        Else
                            LINEY = CSng(Math.Round(現在Ｙ度 - 標準面積1 - 中分右 - 12 * (300 / 横縮尺), 1))
                        End If
                        属性 = 1 : 色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(11).Text) : 字間 = 0 : フォント名 = "ＭＳ ｺﾞｼｯｸ" : 配置 = 1 : 角度 = -90

                        If m = Mn - 1 And Mn <> 行数 Then
                        Else
                            hoc.DrawTextEx(測点文字, LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                        End If
                    End If

                    ' A second station label goes at the end of the old strip for new-strip rows,
                    ' matching the extra tick.
                    If m > 開始行 + 1 And fＨデータ.ListView3.Items(m).SubItems(6).Text > "0" And fＨデータ.ListView3.Items(m).SubItems(28).Text <> "" Then
                        LINEX = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(36).Text) + 距離X
                        LINEY = CDbl(fＨデータ.ListView3.Items(m - 1).SubItems(35).Text) + 前右幅 - 右幅 - 中分右 - 12 * (300 / 横縮尺)
                        hoc.DrawTextEx(測点文字, LINEX, LINEY, 角度, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    End If

                Next m
            End If
        End If

        数量表文字サイズ = CInt(fMain.TSB数量表サイズ.Text)
        数量表文字サイズ = CInt(fＨデータ.LVＨ基本.Items(6).SubItems(12).Text)
        ' Table size step from Items(6) column 12. 数量表文字列 multiplies table widths, row heights and
        ' text offsets from 0.55 to 1.4 in steps of 0.05, and 数量表名称位置 is added to table text
        ' sizes. For example, step 2 gives 1.1, so the 140-wide area block becomes 154 wide with
        ' text 0.4 larger. Steps outside -9 to 8 act as 0.
        If 数量表文字サイズ = -9 Then
            数量表文字列 = 0.55 : 数量表名称位置 = -1.35
        ElseIf 数量表文字サイズ = -8 Then
            数量表文字列 = 0.6 : 数量表名称位置 = -1.2
        ElseIf 数量表文字サイズ = -7 Then
            数量表文字列 = 0.65 : 数量表名称位置 = -1.05
        ElseIf 数量表文字サイズ = -6 Then
            数量表文字列 = 0.7 : 数量表名称位置 = -0.9
        ElseIf 数量表文字サイズ = -5 Then
            数量表文字列 = 0.75 : 数量表名称位置 = -0.75
        ElseIf 数量表文字サイズ = -4 Then
            数量表文字列 = 0.8 : 数量表名称位置 = -0.6
        ElseIf 数量表文字サイズ = -3 Then
            数量表文字列 = 0.85 : 数量表名称位置 = -0.45
        ElseIf 数量表文字サイズ = -2 Then
            数量表文字列 = 0.9 : 数量表名称位置 = -0.3
        ElseIf 数量表文字サイズ = -1 Then
            数量表文字列 = 0.95 : 数量表名称位置 = -0.15
        ElseIf 数量表文字サイズ = 0 Then
            数量表文字列 = 1 : 数量表名称位置 = 0
        ElseIf 数量表文字サイズ = 1 Then
            数量表文字列 = 1.05 : 数量表名称位置 = 0.2
        ElseIf 数量表文字サイズ = 2 Then
            数量表文字列 = 1.1 : 数量表名称位置 = 0.4
        ElseIf 数量表文字サイズ = 3 Then
            数量表文字列 = 1.15 : 数量表名称位置 = 0.6
        ElseIf 数量表文字サイズ = 4 Then
            数量表文字列 = 1.2 : 数量表名称位置 = 0.8
        ElseIf 数量表文字サイズ = 5 Then
            数量表文字列 = 1.25 : 数量表名称位置 = 1.0
        ElseIf 数量表文字サイズ = 6 Then
            数量表文字列 = 1.3 : 数量表名称位置 = 1.2
        ElseIf 数量表文字サイズ = 7 Then
            数量表文字列 = 1.35 : 数量表名称位置 = 1.4
        ElseIf 数量表文字サイズ = 8 Then
            数量表文字列 = 1.4 : 数量表名称位置 = 1.6
        Else
            数量表文字列 = 1.0 : 数量表名称位置 = 0
        End If

        ' Items(5) column 10 = "2" skips every table, including the deduction table. Mj is set
        ' again here because the plan section, which also sets it, may have been skipped.
        If fＨデータ.LVＨ基本.Items(5).SubItems(10).Text = "2" Then
        Else
            If fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A1" Then
                Mj = 585
            ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A2" Then
                Mj = 420
            ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A3" Then
                Mj = 298
            ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A4" Then
                Mj = 215
            End If

            表計画値形式 = fＨデータ.LVＨ基本.Items(3).SubItems(10).Text
            表実測値形式 = fＨデータ.LVＨ基本.Items(3).SubItems(11).Text

            ' The area table is drawn when Items(5) column 6 is "1", otherwise the flat-area table
            ' when column 7 is "1". The origin is Items(8) columns 10 and 11, converted like plan
            ' points: on A3, 387.5 and 77.5 give (100, 278). 数量表行数 (column 13) is the number of
            ' station rows per block.
            If fＨデータ.LVＨ基本.Items(5).SubItems(6).Text = "1" Then
                '面積計算書
                現在Ｘ度 = CSng(fＨデータ.LVＨ基本.Items(8).SubItems(10).Text) / 3.875 : 現在Ｙ度 = Mj - CSng(fＨデータ.LVＨ基本.Items(8).SubItems(11).Text) / 3.875
                数量表行数 = fＨデータ.LVＨ基本.Items(8).SubItems(13).Text
                ' Headers are drawn once per block by stepping m in blocks of 数量表行数 over rows 0 to
                ' 行数 - 1. Column 27 of the block's first row ("1" to "7") places that block 140 *
                ' 数量表文字列 further right per step, and every header shares the same top y. A column
                ' 27 value outside "1" to "7" keeps the previous position.
                For m = 0 To 行数 - 1 Step CInt(数量表行数)
                    If fＨデータ.ListView3.Items(m).SubItems(27).Text = "1" Then
                        LINEX = 現在Ｘ度 : LINEY = 現在Ｙ度 : LINEX2 = LINEX + 140 * 数量表文字列
                    ElseIf fＨデータ.ListView3.Items(m).SubItems(27).Text = "2" Then
                        LINEX = 現在Ｘ度 + 140 * 数量表文字列 : LINEY = 現在Ｙ度 : LINEX2 = LINEX + 140 * 数量表文字列
                    ElseIf fＨデータ.ListView3.Items(m).SubItems(27).Text = "3" Then
                        LINEX = 現在Ｘ度 + 140 * 数量表文字列 * 2 : LINEY = 現在Ｙ度 : LINEX2 = LINEX + 140 * 数量表文字列
                    ElseIf fＨデータ.ListView3.Items(m).SubItems(27).Text = "4" Then
                        LINEX = 現在Ｘ度 + 140 * 数量表文字列 * 3 : LINEY = 現在Ｙ度 : LINEX2 = LINEX + 140 * 数量表文字列
                    ElseIf fＨデータ.ListView3.Items(m).SubItems(27).Text = "5" Then
                        LINEX = 現在Ｘ度 + 140 * 数量表文字列 * 4 : LINEY = 現在Ｙ度 : LINEX2 = LINEX + 140 * 数量表文字列
                    ElseIf fＨデータ.ListView3.Items(m).SubItems(27).Text = "6" Then
                        LINEX = 現在Ｘ度 + 140 * 数量表文字列 * 5 : LINEY = 現在Ｙ度 : LINEX2 = LINEX + 140 * 数量表文字列
                    ElseIf fＨデータ.ListView3.Items(m).SubItems(27).Text = "7" Then
                        LINEX = 現在Ｘ度 + 140 * 数量表文字列 * 6 : LINEY = 現在Ｙ度 : LINEX2 = LINEX + 140 * 数量表文字列
                    End If

                    グループ = 4 : 属性 = 0 : 色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(7).Text) : 線種 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(8).Text)
                    ' The header is 17 * 数量表文字列 tall: the title row down to 7, the lane row from 7
                    ' to 12 (starting at column 40) and the column-name row from 12 to 17. Borders
                    ' at 25, 40, 55, 70, 90, 105 and 120 give station and distance, then width,
                    ' average and area for the left lane (40 to 90) and the right lane (90 to
                    ' 140).
                    hoc.DrawLine(LINEX, LINEY, LINEX2, LINEY, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX + 40 * 数量表文字列, LINEY - 7 * 数量表文字列, LINEX2, LINEY - 7 * 数量表文字列, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX, LINEY - 12 * 数量表文字列, LINEX2, LINEY - 12 * 数量表文字列, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX, LINEY - 17 * 数量表文字列, LINEX2, LINEY - 17 * 数量表文字列, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX, LINEY, LINEX, LINEY - 17 * 数量表文字列, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX2, LINEY, LINEX2, LINEY - 17 * 数量表文字列, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX + 25 * 数量表文字列, LINEY - 12 * 数量表文字列, LINEX + 25 * 数量表文字列, LINEY - 17 * 数量表文字列, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX + 40 * 数量表文字列, LINEY - 7 * 数量表文字列, LINEX + 40 * 数量表文字列, LINEY - 17 * 数量表文字列, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX + 55 * 数量表文字列, LINEY - 12 * 数量表文字列, LINEX + 55 * 数量表文字列, LINEY - 17 * 数量表文字列, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX + 70 * 数量表文字列, LINEY - 12 * 数量表文字列, LINEX + 70 * 数量表文字列, LINEY - 17 * 数量表文字列, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX + 90 * 数量表文字列, LINEY - 7 * 数量表文字列, LINEX + 90 * 数量表文字列, LINEY - 17 * 数量表文字列, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX + 105 * 数量表文字列, LINEY - 12 * 数量表文字列, LINEX + 105 * 数量表文字列, LINEY - 17 * 数量表文字列, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX + 120 * 数量表文字列, LINEY - 12 * 数量表文字列, LINEX + 120 * 数量表文字列, LINEY - 17 * 数量表文字列, グループ, 属性, 色, 線種)

                    グループ = 3 : 属性 = 1 : 色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(13).Text) : 配置 = 2
                    ' Header text uses Items(10) columns 20 and 21 plus 数量表名称位置, and colour column
                    ' 13. Data and totals use columns 18 and 19 and colour column 12 instead.
                    LINEW = CSng(fＨデータ.LVＨ基本.Items(10).SubItems(20).Text) + 数量表名称位置 : LINEH = CSng(fＨデータ.LVＨ基本.Items(10).SubItems(21).Text) + 数量表名称位置
                    字間 = 0.0 : フォント名 = "ＭＳ ｺﾞｼｯｸ"
                    hoc.DrawTextEx("面　積　計　算　書　(" & fＨデータ.ListView3.Items(m).SubItems(27).Text & ")", LINEX + 70 * 数量表文字列, LINEY - 6 * 数量表文字列, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    hoc.DrawTextEx("左 側 車 線", LINEX + 65 * 数量表文字列, LINEY - 11.5 * 数量表文字列, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    hoc.DrawTextEx("右 側 車 線", LINEX + 115 * 数量表文字列, LINEY - 11.5 * 数量表文字列, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    hoc.DrawTextEx("測　　点", LINEX + 12.5 * 数量表文字列, LINEY - 16.5 * 数量表文字列, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    hoc.DrawTextEx("単距離", LINEX + 32.5 * 数量表文字列, LINEY - 16.5 * 数量表文字列, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    hoc.DrawTextEx("幅　員", LINEX + 47.5 * 数量表文字列, LINEY - 16.5 * 数量表文字列, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    hoc.DrawTextEx("平均幅員", LINEX + 62.5 * 数量表文字列, LINEY - 16.5 * 数量表文字列, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    hoc.DrawTextEx("面 積(m2)", LINEX + 80 * 数量表文字列, LINEY - 16.5 * 数量表文字列, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    hoc.DrawTextEx("幅　員", LINEX + 97.5 * 数量表文字列, LINEY - 16.5 * 数量表文字列, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    hoc.DrawTextEx("平均幅員", LINEX + 112.5 * 数量表文字列, LINEY - 16.5 * 数量表文字列, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    hoc.DrawTextEx("面 積(m2)", LINEX + 130 * 数量表文字列, LINEY - 16.5 * 数量表文字列, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                Next m

                ' Data rows. Each block's LINEY is raised by 行間 * 数量表行数 per block step, so
                ' subtracting 行間 * m starts again at the block top. For example, with 数量表行数 10 and
                ' factor 1, row 12 in block "2" has LINEY = top + 65 and a row top at 65 - 17 - 78
                ' = -30, the same as row 2 of block 1. This works only when column 27 equals m \
                ' 数量表行数 + 1.
                For m = 0 To 行数 - 1
                    行間 = 6.5 * 数量表文字列
                    If fＨデータ.ListView3.Items(m).SubItems(27).Text = "1" Then
                        LINEX = 現在Ｘ度 : LINEY = 現在Ｙ度 : LINEX2 = LINEX + 140 * 数量表文字列
                    ElseIf fＨデータ.ListView3.Items(m).SubItems(27).Text = "2" Then
                        LINEX = 現在Ｘ度 + 140 * 数量表文字列 : LINEY = 現在Ｙ度 + 行間 * CDbl(数量表行数) : LINEX2 = LINEX + 140 * 数量表文字列
                    ElseIf fＨデータ.ListView3.Items(m).SubItems(27).Text = "3" Then
                        LINEX = 現在Ｘ度 + 140 * 数量表文字列 * 2 : LINEY = 現在Ｙ度 + 行間 * CDbl(数量表行数) * 2 : LINEX2 = LINEX + 140 * 数量表文字列
                    ElseIf fＨデータ.ListView3.Items(m).SubItems(27).Text = "4" Then
                        LINEX = 現在Ｘ度 + 140 * 数量表文字列 * 3 : LINEY = 現在Ｙ度 + 行間 * CDbl(数量表行数) * 3 : LINEX2 = LINEX + 140 * 数量表文字列
                    ElseIf fＨデータ.ListView3.Items(m).SubItems(27).Text = "5" Then
                        LINEX = 現在Ｘ度 + 140 * 数量表文字列 * 4 : LINEY = 現在Ｙ度 + 行間 * CDbl(数量表行数) * 4 : LINEX2 = LINEX + 140 * 数量表文字列
                    ElseIf fＨデータ.ListView3.Items(m).SubItems(27).Text = "6" Then
                        LINEX = 現在Ｘ度 + 140 * 数量表文字列 * 5 : LINEY = 現在Ｙ度 + 行間 * CDbl(数量表行数) * 5 : LINEX2 = LINEX + 140 * 数量表文字列
                    ElseIf fＨデータ.ListView3.Items(m).SubItems(27).Text = "7" Then
                        LINEX = 現在Ｘ度 + 140 * 数量表文字列 * 6 : LINEY = 現在Ｙ度 + 行間 * CDbl(数量表行数) * 6 : LINEX2 = LINEX + 140 * 数量表文字列
                    End If

                    色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(7).Text) : 線種 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(8).Text) : 属性 = 1 : グループ = 4
                    ' Each row is 6.5 * 数量表文字列 high and drawn as its vertical borders and bottom
                    ' rule only. The header's bottom rule at 17 is the top of the first row.
                    hoc.DrawLine(LINEX, LINEY - 17 * 数量表文字列 - 行間 * m, LINEX, LINEY - 23.5 * 数量表文字列 - 行間 * m, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX + 25 * 数量表文字列, LINEY - 17 * 数量表文字列 - 行間 * m, LINEX + 25 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * m, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX + 40 * 数量表文字列, LINEY - 17 * 数量表文字列 - 行間 * m, LINEX + 40 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * m, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX + 55 * 数量表文字列, LINEY - 17 * 数量表文字列 - 行間 * m, LINEX + 55 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * m, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX + 70 * 数量表文字列, LINEY - 17 * 数量表文字列 - 行間 * m, LINEX + 70 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * m, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX + 90 * 数量表文字列, LINEY - 17 * 数量表文字列 - 行間 * m, LINEX + 90 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * m, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX + 105 * 数量表文字列, LINEY - 17 * 数量表文字列 - 行間 * m, LINEX + 105 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * m, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX + 120 * 数量表文字列, LINEY - 17 * 数量表文字列 - 行間 * m, LINEX + 120 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * m, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX2, LINEY - 17 * 数量表文字列 - 行間 * m, LINEX2, LINEY - 23.5 * 数量表文字列 - 行間 * m, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX, LINEY - 23.5 * 数量表文字列 - 行間 * m, LINEX2, LINEY - 23.5 * 数量表文字列 - 行間 * m, グループ, 属性, 色, 線種)

                    延長 = fＨデータ.ListView3.Items(m).SubItems(6).Text : 左幅員 = fＨデータ.ListView3.Items(m).SubItems(7).Text
                    右幅員 = fＨデータ.ListView3.Items(m).SubItems(8).Text : 実測延長 = fＨデータ.ListView3.Items(m).SubItems(13).Text
                    実測左幅員 = fＨデータ.ListView3.Items(m).SubItems(14).Text : 実測右幅員 = fＨデータ.ListView3.Items(m).SubItems(15).Text
                    左平均幅員 = fＨデータ.ListView3.Items(m).SubItems(9).Text : 左面積 = fＨデータ.ListView3.Items(m).SubItems(11).Text
                    右平均幅員 = fＨデータ.ListView3.Items(m).SubItems(10).Text : 右面積 = fＨデータ.ListView3.Items(m).SubItems(12).Text

                    ' Station text is built as in the plan and starts 3 units into the first
                    ' column.
                    STR測点 = fＨデータ.ListView3.Items(m).SubItems(1).Text & "　" & fＨデータ.ListView3.Items(m).SubItems(3).Text
                    CTCK = fＨデータ.ListView3.Items(m).SubItems(4).Text & "　" & fＨデータ.ListView3.Items(m).SubItems(5).Text

                    If fＨデータ.ListView3.Items(m).SubItems(5).Text = "0" Then
                        測点文字 = STR測点
                    Else
                        測点文字 = STR測点 & CTCK
                    End If

                    グループ = 3 : 属性 = 2 : 色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(12).Text)
                    LINEW = CSng(fＨデータ.LVＨ基本.Items(10).SubItems(18).Text) + 数量表名称位置 : LINEH = CSng(fＨデータ.LVＨ基本.Items(10).SubItems(19).Text) + 数量表名称位置
                    字間 = 0.0 : フォント名 = "ＭＳ ｺﾞｼｯｸ"
                    配置 = 1 : hoc.DrawTextEx(測点文字, LINEX + 3 * 数量表文字列, LINEY - 23 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    配置 = 3
                    ' Row 0 shows only the two widths, and later rows show distance, widths,
                    ' averages and areas. Bare values sit 1.5 units inside each column's right
                    ' border (53.5 for the border at 55), and parenthesised ones sit on the
                    ' border. Format "2" from Items(3) column 10 chooses bare values.
                    If 表計画値形式 = "2" Then
                        If m = 0 Then
                            hoc.DrawTextEx(左幅員, LINEX + 53.5 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                            hoc.DrawTextEx(右幅員, LINEX + 103.5 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                        Else
                            hoc.DrawTextEx(延長, LINEX + 38.5 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                            hoc.DrawTextEx(左幅員, LINEX + 53.5 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                            hoc.DrawTextEx(左平均幅員, LINEX + 68.5 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                            hoc.DrawTextEx(左面積, LINEX + 88.5 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                            hoc.DrawTextEx(右幅員, LINEX + 103.5 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                            hoc.DrawTextEx(右平均幅員, LINEX + 118.5 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                            hoc.DrawTextEx(右面積, LINEX + 138.5 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                        End If
                    ElseIf m = 0 Then
                        hoc.DrawTextEx("(" & 左幅員 & ")", LINEX + 55 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                        hoc.DrawTextEx("(" & 右幅員 & ")", LINEX + 105 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    Else
                        hoc.DrawTextEx("(" & 延長 & ")", LINEX + 40 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                        hoc.DrawTextEx("(" & 左幅員 & ")", LINEX + 55 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                        hoc.DrawTextEx("(" & 左平均幅員 & ")", LINEX + 70 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                        hoc.DrawTextEx("(" & 左面積 & ")", LINEX + 90 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                        hoc.DrawTextEx("(" & 右幅員 & ")", LINEX + 105 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                        hoc.DrawTextEx("(" & 右平均幅員 & ")", LINEX + 120 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                        hoc.DrawTextEx("(" & 右面積 & ")", LINEX + 140 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    End If

                    ' Measured values share each row, about 3 units higher (20.5 or 20.25 instead
                    ' of 23.5), in group 5 with the measured colour rule and the format from
                    ' Items(3) column 11.
                    If fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2" Then
                    Else
                        実測左幅員 = fＨデータ.ListView3.Items(m).SubItems(14).Text
                        実測右幅員 = fＨデータ.ListView3.Items(m).SubItems(15).Text
                        実測延長 = fＨデータ.ListView3.Items(m).SubItems(13).Text
                        実測左平均幅員 = fＨデータ.ListView3.Items(m).SubItems(16).Text
                        実測右平均幅員 = fＨデータ.ListView3.Items(m).SubItems(17).Text
                        実測左面積 = fＨデータ.ListView3.Items(m).SubItems(18).Text
                        実測右面積 = fＨデータ.ListView3.Items(m).SubItems(19).Text

                        If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                            色 = 6
                        ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                            色 = 1
                        Else
                            色 = 3
                        End If
                        グループ = 5
                        If 表実測値形式 = "2" Then
                            If m = 0 Then
                                hoc.DrawTextEx(実測左幅員, LINEX + 53.5 * 数量表文字列, LINEY - 20.5 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                hoc.DrawTextEx(実測右幅員, LINEX + 103.5 * 数量表文字列, LINEY - 20.25 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                            Else
                                hoc.DrawTextEx(実測延長, LINEX + 38.5 * 数量表文字列, LINEY - 20.25 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                hoc.DrawTextEx(実測左幅員, LINEX + 53.5 * 数量表文字列, LINEY - 20.5 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                hoc.DrawTextEx(実測左平均幅員, LINEX + 68.5 * 数量表文字列, LINEY - 20.25 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                hoc.DrawTextEx(実測左面積, LINEX + 88.5 * 数量表文字列, LINEY - 20.25 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                hoc.DrawTextEx(実測右幅員, LINEX + 103.5 * 数量表文字列, LINEY - 20.25 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                hoc.DrawTextEx(実測右平均幅員, LINEX + 118.5 * 数量表文字列, LINEY - 20.25 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                hoc.DrawTextEx(実測右面積, LINEX + 138.5 * 数量表文字列, LINEY - 20.25 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                            End If
                        ElseIf m = 0 Then
                            hoc.DrawTextEx("(" & 実測左幅員 & ")", LINEX + 55 * 数量表文字列, LINEY - 20.5 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                            hoc.DrawTextEx("(" & 実測右幅員 & ")", LINEX + 105 * 数量表文字列, LINEY - 20.25 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                        Else
                            hoc.DrawTextEx("(" & 実測延長 & ")", LINEX + 40 * 数量表文字列, LINEY - 20.25 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                            hoc.DrawTextEx("(" & 実測左幅員 & ")", LINEX + 55 * 数量表文字列, LINEY - 20.5 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                            hoc.DrawTextEx("(" & 実測左平均幅員 & ")", LINEX + 70 * 数量表文字列, LINEY - 20.25 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                            hoc.DrawTextEx("(" & 実測左面積 & ")", LINEX + 90 * 数量表文字列, LINEY - 20.25 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                            hoc.DrawTextEx("(" & 実測右幅員 & ")", LINEX + 105 * 数量表文字列, LINEY - 20.25 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                            hoc.DrawTextEx("(" & 実測右平均幅員 & ")", LINEX + 120 * 数量表文字列, LINEY - 20.25 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                            hoc.DrawTextEx("(" & 実測右面積 & ")", LINEX + 140 * 数量表文字列, LINEY - 20.25 * 数量表文字列 - 行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                        End If
                    End If

                    ' Running totals over every table row: L計 for distance, SS and SSR for the
                    ' left and right areas, and the J forms for measured values. They are kept as
                    ' text and re-added through CDbl on each row, so every cell must be numeric.
                    ' For example, distances "0", "20" and "15.5" give "35.5".
                    If m = 0 Then
                        L計 = fＨデータ.ListView3.Items(m).SubItems(6).Text : JL計 = fＨデータ.ListView3.Items(m).SubItems(13).Text
                        SS = fＨデータ.ListView3.Items(m).SubItems(11).Text : JSS = fＨデータ.ListView3.Items(m).SubItems(18).Text
                        SSR = fＨデータ.ListView3.Items(m).SubItems(12).Text : JSSR = fＨデータ.ListView3.Items(m).SubItems(19).Text
                    Else
                        L計 = CStr(CDbl(L計) + CDbl(fＨデータ.ListView3.Items(m).SubItems(6).Text))
                        JL計 = CStr(CDbl(JL計) + CDbl(fＨデータ.ListView3.Items(m).SubItems(13).Text))
                        SS = CStr(CDbl(SS) + CDbl(fＨデータ.ListView3.Items(m).SubItems(11).Text))
                        JSS = CStr(CDbl(JSS) + CDbl(fＨデータ.ListView3.Items(m).SubItems(18).Text))
                        SSR = CStr(CDbl(SSR) + CDbl(fＨデータ.ListView3.Items(m).SubItems(12).Text))
                        JSSR = CStr(CDbl(JSSR) + CDbl(fＨデータ.ListView3.Items(m).SubItems(19).Text))
                    End If
                Next m

                幅員桁数 = fＨデータ.LVＨ基本.Items(5).SubItems(14).Text
                延長桁数 = fＨデータ.LVＨ基本.Items(5).SubItems(15).Text
                面積桁数 = fＨデータ.LVＨ基本.Items(5).SubItems(16).Text
                ' Distance totals are rounded to the decimals in Items(5) column 15, and area
                ' totals to column 16 ("0" to "3"). Other settings leave the raw sums.
                If 延長桁数 = "0" Then
                    MK = CSng(L計) : L計 = Format(MK, "0")
                    JMK = CSng(JL計) : JL計 = Format(JMK, "0")
                ElseIf 延長桁数 = "1" Then
                    MK = CSng(L計) : L計 = Format(MK, "0.0")
                    JMK = CSng(JL計) : JL計 = Format(JMK, "0.0")
                ElseIf 延長桁数 = "2" Then
                    MK = CSng(L計) : L計 = Format(MK, "0.00")
                    JMK = CSng(JL計) : JL計 = Format(JMK, "0.00")
                ElseIf 延長桁数 = "3" Then
                    MK = CSng(L計) : L計 = Format(MK, "0.000")
                    JMK = CSng(JL計) : JL計 = Format(JMK, "0.000")
                End If

                ' Rounding goes through CSng, so a sum keeps about seven significant digits before
                ' Format is applied.
                If 面積桁数 = "0" Then
                    MK = CSng(SS) : SS = Format(MK, "0")
                    JMK = CSng(JSS) : JSS = Format(JMK, "0")
                    MKR = CSng(SSR) : SSR = Format(MKR, "0")
                    JMKR = CSng(JSSR) : JSSR = Format(JMKR, "0")
                ElseIf 面積桁数 = "1" Then
                    MK = CSng(SS) : SS = Format(MK, "0.0")
                    JMK = CSng(JSS) : JSS = Format(JMK, "0.0")
                    MKR = CSng(SSR) : SSR = Format(MKR, "0.0")
                    JMKR = CSng(JSSR) : JSSR = Format(JMKR, "0.0")
                ElseIf 面積桁数 = "2" Then
                    MK = CSng(SS) : SS = Format(MK, "0.00")
                    JMK = CSng(JSS) : JSS = Format(JMK, "0.00")
                    MKR = CSng(SSR) : SSR = Format(MKR, "0.00")
                    JMKR = CSng(JSSR) : JSSR = Format(JMKR, "0.00")
                ElseIf 面積桁数 = "3" Then
                    MK = CSng(SS) : SS = Format(MK, "0.000")
                    JMK = CSng(JSS) : JSS = Format(JMK, "0.000")
                    MKR = CSng(SSR) : SSR = Format(MKR, "0.000")
                    JMKR = CSng(JSSR) : JSSR = Format(JMKR, "0.000")
                End If

                控除面積 = fＨデータ.LVＨ基本.Items(6).SubItems(10).Text
                総合計 = CStr(CDbl(SS) + CDbl(SSR))
                実測総合計 = CStr(CDbl(JSS) + CDbl(JSSR))
                差引合計 = CStr(CDbl(総合計) - CDbl(控除面積))
                実測差引合計 = CStr(CDbl(実測総合計) - CDbl(控除面積))

                ' 総合計 adds the already rounded left and right totals, so it equals the sum of the
                ' printed figures. 差引合計 subtracts the deduction area in Items(6) column 10. For
                ' example, with 2 decimals 120.456 and 98.2 print as 120.46 and 98.20, 総合計 is
                ' 218.66, and a deduction of 5 gives 213.66.
                If 面積桁数 = "0" Then
                    MK = CSng(総合計) : 総合計 = Format(MK, "0")
                    JMK = CSng(実測総合計) : 実測総合計 = Format(JMK, "0")
                    MK = CSng(控除面積) : 控除面積 = Format(MK, "0")
                    MK = CSng(差引合計) : 差引合計 = Format(MK, "0")
                    MK = CSng(実測差引合計) : 実測差引合計 = Format(MK, "0")
                ElseIf 面積桁数 = "1" Then
                    MK = CSng(総合計) : 総合計 = Format(MK, "0.0")
                    JMK = CSng(実測総合計) : 実測総合計 = Format(JMK, "0.0")
                    MK = CSng(控除面積) : 控除面積 = Format(MK, "0.0")
                    MK = CSng(差引合計) : 差引合計 = Format(MK, "0.0")
                    MK = CSng(実測差引合計) : 実測差引合計 = Format(MK, "0.0")
                ElseIf 面積桁数 = "2" Then
                    MK = CSng(総合計) : 総合計 = Format(MK, "0.00")
                    JMK = CSng(実測総合計) : 実測総合計 = Format(JMK, "0.00")
                    MK = CSng(控除面積) : 控除面積 = Format(MK, "0.00")
                    MK = CSng(差引合計) : 差引合計 = Format(MK, "0.00")
                    MK = CSng(実測差引合計) : 実測差引合計 = Format(MK, "0.00")
                ElseIf 面積桁数 = "3" Then
                    MK = CSng(総合計) : 総合計 = Format(MK, "0.000")
                    JMK = CSng(実測総合計) : 実測総合計 = Format(JMK, "0.000")
                    MK = CSng(控除面積) : 控除面積 = Format(MK, "0.000")
                    MK = CSng(差引合計) : 差引合計 = Format(MK, "0.000")
                    MK = CSng(実測差引合計) : 実測差引合計 = Format(MK, "0.000")
                End If

                グループ = 4 : 属性 = 1 : 色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(7).Text) : 線種 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(8).Text)
                ' Total rows use the LINEX, LINEY and LINEX2 left by the last data row, at row
                ' index Mn, so they fall under the last block. For example, with 行数 = Mn = 25 and
                ' 数量表行数 10, row 24 is in block 3 with LINEY = top + 130, and 130 - 17 - 6.5 * 25 =
                ' -49.5 is row 5 of block 3. The 合計 row has borders at 0, 25, 40, 90 and the right
                ' edge, and the 総合計 row at 0, 25 and the right edge.
                hoc.DrawLine(LINEX, LINEY - 17 * 数量表文字列 - 行間 * Mn, LINEX, LINEY - 23.5 * 数量表文字列 - 行間 * (Mn + 1), グループ, 属性, 色, 線種)
                hoc.DrawLine(LINEX + 25 * 数量表文字列, LINEY - 17 * 数量表文字列 - 行間 * Mn, LINEX + 25 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * (Mn + 1), グループ, 属性, 色, 線種)
                hoc.DrawLine(LINEX + 40 * 数量表文字列, LINEY - 17 * 数量表文字列 - 行間 * Mn, LINEX + 40 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * Mn, グループ, 属性, 色, 線種)
                hoc.DrawLine(LINEX + 90 * 数量表文字列, LINEY - 17 * 数量表文字列 - 行間 * Mn, LINEX + 90 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * Mn, グループ, 属性, 色, 線種)
                hoc.DrawLine(LINEX2, LINEY - 17 * 数量表文字列 - 行間 * Mn, LINEX2, LINEY - 23.5 * 数量表文字列 - 行間 * (Mn + 1), グループ, 属性, 色, 線種)
                hoc.DrawLine(LINEX, LINEY - 23.5 * 数量表文字列 - 行間 * Mn, LINEX2, LINEY - 23.5 * 数量表文字列 - 行間 * Mn, グループ, 属性, 色, 線種)
                hoc.DrawLine(LINEX, LINEY - 23.5 * 数量表文字列 - 行間 * (Mn + 1), LINEX2, LINEY - 23.5 * 数量表文字列 - 行間 * (Mn + 1), グループ, 属性, 色, 線種)

                ' When Items(6) column 3 is not "0", two more rows, 控除 and 差引合計, are added at Mn +
                ' 2 and Mn + 3.
                If fＨデータ.LVＨ基本.Items(6).SubItems(3).Text = "0" Then
                Else
                    hoc.DrawLine(LINEX, LINEY - 17 * 数量表文字列 - 行間 * (Mn + 1), LINEX, LINEY - 23.5 * 数量表文字列 - 行間 * (Mn + 3), グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX + 25 * 数量表文字列, LINEY - 17 * 数量表文字列 - 行間 * (Mn + 1), LINEX + 25 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * (Mn + 3), グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX2, LINEY - 17 * 数量表文字列 - 行間 * (Mn + 1), LINEX2, LINEY - 23.5 * 数量表文字列 - 行間 * (Mn + 3), グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX, LINEY - 23.5 * 数量表文字列 - 行間 * (Mn + 2), LINEX2, LINEY - 23.5 * 数量表文字列 - 行間 * (Mn + 2), グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX, LINEY - 23.5 * 数量表文字列 - 行間 * (Mn + 3), LINEX2, LINEY - 23.5 * 数量表文字列 - 行間 * (Mn + 3), グループ, 属性, 色, 線種)
                End If

                グループ = 3 : 属性 = 2 : 色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(12).Text)
                LINEW = CSng(fＨデータ.LVＨ基本.Items(10).SubItems(18).Text) + 数量表名称位置 : LINEH = CSng(fＨデータ.LVＨ基本.Items(10).SubItems(19).Text) + 数量表名称位置
                字間 = 0.0 : フォント名 = "ＭＳ ｺﾞｼｯｸ" : 配置 = 2
                ' 合計 shows the distance total and the left and right area sums at 68.5 and 118.5.
                ' 総合計 sits at 88.5 on the next row, on the left/right lane border.
                hoc.DrawTextEx("合   計", LINEX + 12.5 * 数量表文字列, LINEY - 23 * 数量表文字列 - 行間 * Mn, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                hoc.DrawTextEx("総　合  計", LINEX + 12.5 * 数量表文字列, LINEY - 23 * 数量表文字列 - 行間 * (Mn + 1), 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                配置 = 3
                If 表計画値形式 = "2" Then
                    hoc.DrawTextEx(L計, LINEX + 38.5 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * Mn, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    hoc.DrawTextEx(SS, LINEX + 68.5 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * Mn, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    hoc.DrawTextEx(SSR, LINEX + 118.5 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * Mn, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    hoc.DrawTextEx(総合計, LINEX + 88.5 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * (Mn + 1), 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                Else
                    hoc.DrawTextEx("(" & L計 & ")", LINEX + 40 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * Mn, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    hoc.DrawTextEx("(" & SS & ")", LINEX + 70 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * Mn, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    hoc.DrawTextEx("(" & SSR & ")", LINEX + 120 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * Mn, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    hoc.DrawTextEx("(" & 総合計 & ")", LINEX + 90 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * (Mn + 1), 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                End If

                If fＨデータ.LVＨ基本.Items(6).SubItems(3).Text = "0" Then
                Else
                    配置 = 2
                    hoc.DrawTextEx("控　　 　除", LINEX + 12.5 * 数量表文字列, LINEY - 23 * 数量表文字列 - 行間 * (Mn + 2), 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    hoc.DrawTextEx("差 引 合 計", LINEX + 12.5 * 数量表文字列, LINEY - 23 * 数量表文字列 - 行間 * (Mn + 3), 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    配置 = 3
                    If 表計画値形式 = "2" Then
                        hoc.DrawTextEx(控除面積, LINEX + 88.5 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * (Mn + 2), 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                        hoc.DrawTextEx(差引合計, LINEX + 88.5 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * (Mn + 3), 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    Else
                        hoc.DrawTextEx("(" & 控除面積 & ")", LINEX + 90 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * (Mn + 2), 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                        hoc.DrawTextEx("(" & 差引合計 & ")", LINEX + 90 * 数量表文字列, LINEY - 23.5 * 数量表文字列 - 行間 * (Mn + 3), 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    End If
                End If
                グループ = 5

                ' Measured totals sit 3.25 higher in the same rows. The measured 差引合計 subtracts
                ' the same stored deduction area as the planned one, and the 控除 row gets no
                ' measured figure.
                If fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2" Then
                Else
                    If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                        色 = 6
                    ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                        色 = 1
                    Else
                        色 = 3
                    End If
                    If 表実測値形式 = "2" Then
                        hoc.DrawTextEx(JL計, LINEX + 38.5 * 数量表文字列, LINEY - 20.25 * 数量表文字列 - 行間 * Mn, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                        hoc.DrawTextEx(JSS, LINEX + 68.5 * 数量表文字列, LINEY - 20.25 * 数量表文字列 - 行間 * Mn, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                        hoc.DrawTextEx(JSSR, LINEX + 118.5 * 数量表文字列, LINEY - 20.25 * 数量表文字列 - 行間 * Mn, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                        hoc.DrawTextEx(実測総合計, LINEX + 88.5 * 数量表文字列, LINEY - 20.25 * 数量表文字列 - 行間 * (Mn + 1), 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    Else
                        hoc.DrawTextEx("(" & JL計 & ")", LINEX + 40 * 数量表文字列, LINEY - 20.25 * 数量表文字列 - 行間 * Mn, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                        hoc.DrawTextEx("(" & JSS & ")", LINEX + 70 * 数量表文字列, LINEY - 20.25 * 数量表文字列 - 行間 * Mn, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                        hoc.DrawTextEx("(" & JSSR & ")", LINEX + 120 * 数量表文字列, LINEY - 20.25 * 数量表文字列 - 行間 * Mn, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                        hoc.DrawTextEx("(" & 実測総合計 & ")", LINEX + 90 * 数量表文字列, LINEY - 20.25 * 数量表文字列 - 行間 * (Mn + 1), 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    End If

                    If fＨデータ.LVＨ基本.Items(6).SubItems(3).Text = "0" Then
                    ElseIf 表実測値形式 = "2" Then
                        hoc.DrawTextEx(実測差引合計, LINEX + 88.5 * 数量表文字列, LINEY - 20.25 * 数量表文字列 - 行間 * (Mn + 3), 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    Else
                        hoc.DrawTextEx("(" & 実測差引合計 & ")", LINEX + 90 * 数量表文字列, LINEY - 20.25 * 数量表文字列 - 行間 * (Mn + 3), 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    End If
                End If

            ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(7).Text = "1" Then
                '（平積）面積計算書
                現在Ｘ度 = CSng(fＨデータ.LVＨ基本.Items(8).SubItems(10).Text) / 3.875 : 現在Ｙ度 = Mj - CSng(fＨデータ.LVＨ基本.Items(8).SubItems(11).Text) / 3.875
                数量表行数 = fＨデータ.LVＨ基本.Items(8).SubItems(13).Text
                ' Flat-area table: one full width per row instead of two lanes, 100 * 数量表文字列 wide
                ' per block, with a 12-high header. Borders at 25, 43, 61 and 79 divide station,
                ' distance, width, average and area, and block placement by column 27 works as in
                ' the area table.
                For m = 0 To 行数 - 1 Step CInt(数量表行数)
                    If fＨデータ.ListView3.Items(m).SubItems(27).Text = "1" Then
                        LINEX = 現在Ｘ度 : LINEY = 現在Ｙ度 : LINEX2 = LINEX + 100 * 数量表文字列
                    ElseIf fＨデータ.ListView3.Items(m).SubItems(27).Text = "2" Then
                        LINEX = 現在Ｘ度 + 100 * 数量表文字列 : LINEY = 現在Ｙ度 : LINEX2 = LINEX + 100 * 数量表文字列
                    ElseIf fＨデータ.ListView3.Items(m).SubItems(27).Text = "3" Then
                        LINEX = 現在Ｘ度 + 100 * 数量表文字列 * 2 : LINEY = 現在Ｙ度 : LINEX2 = LINEX + 100 * 数量表文字列
                    ElseIf fＨデータ.ListView3.Items(m).SubItems(27).Text = "4" Then
                        LINEX = 現在Ｘ度 + 100 * 数量表文字列 * 3 : LINEY = 現在Ｙ度 : LINEX2 = LINEX + 100 * 数量表文字列
                    ElseIf fＨデータ.ListView3.Items(m).SubItems(27).Text = "5" Then
                        LINEX = 現在Ｘ度 + 100 * 数量表文字列 * 4 : LINEY = 現在Ｙ度 : LINEX2 = LINEX + 100 * 数量表文字列
                    ElseIf fＨデータ.ListView3.Items(m).SubItems(27).Text = "6" Then
                        LINEX = 現在Ｘ度 + 100 * 数量表文字列 * 5 : LINEY = 現在Ｙ度 : LINEX2 = LINEX + 100 * 数量表文字列
                    ElseIf fＨデータ.ListView3.Items(m).SubItems(27).Text = "7" Then
                        LINEX = 現在Ｘ度 + 100 * 数量表文字列 * 6 : LINEY = 現在Ｙ度 : LINEX2 = LINEX + 100 * 数量表文字列
                    End If
                    グループ = 4 : 属性 = 1 : 色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(7).Text) : 線種 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(8).Text)
                    hoc.DrawLine(LINEX, LINEY, LINEX2, LINEY, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX, LINEY - 7 * 数量表文字列, LINEX2, LINEY - 7 * 数量表文字列, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX, LINEY - 12 * 数量表文字列, LINEX2, LINEY - 12 * 数量表文字列, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX, LINEY, LINEX, LINEY - 12 * 数量表文字列, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX2, LINEY, LINEX2, LINEY - 12 * 数量表文字列, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX + 25 * 数量表文字列, LINEY - 7 * 数量表文字列, LINEX + 25 * 数量表文字列, LINEY - 12 * 数量表文字列, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX + 43 * 数量表文字列, LINEY - 7 * 数量表文字列, LINEX + 43 * 数量表文字列, LINEY - 12 * 数量表文字列, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX + 61 * 数量表文字列, LINEY - 7 * 数量表文字列, LINEX + 61 * 数量表文字列, LINEY - 12 * 数量表文字列, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX + 79 * 数量表文字列, LINEY - 7 * 数量表文字列, LINEX + 79 * 数量表文字列, LINEY - 12 * 数量表文字列, グループ, 属性, 色, 線種)

                    グループ = 3 : 属性 = 1 : 色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(13).Text) : 配置 = 2
                    LINEW = CSng(fＨデータ.LVＨ基本.Items(10).SubItems(20).Text) + 数量表名称位置 : LINEH = CSng(fＨデータ.LVＨ基本.Items(10).SubItems(21).Text) + 数量表名称位置
                    字間 = 0.0 : フォント名 = "ＭＳ ｺﾞｼｯｸ"
                    ' The title carries the block number from column 27, as the area table does.
                    hoc.DrawTextEx("（平積）面　積　計　算　書　(" & fＨデータ.ListView3.Items(m).SubItems(27).Text & ")", LINEX + 50 * 数量表文字列, LINEY - 6 * 数量表文字列, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    hoc.DrawTextEx("測　  　点", LINEX + 12.5 * 数量表文字列, LINEY - 11.5 * 数量表文字列, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    hoc.DrawTextEx("単 距 離", LINEX + 34 * 数量表文字列, LINEY - 11.5 * 数量表文字列, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    hoc.DrawTextEx("幅  　員", LINEX + 52 * 数量表文字列, LINEY - 11.5 * 数量表文字列, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    hoc.DrawTextEx("平均幅員", LINEX + 70 * 数量表文字列, LINEY - 11.5 * 数量表文字列, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    hoc.DrawTextEx("面  積(m2)", LINEX + 89.5 * 数量表文字列, LINEY - 11.5 * 数量表文字列, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                Next m

                ' Rows read columns 42 to 47 for width, average and area, with the measured forms
                ' beside them, and row 0 shows only the width. LINEY again rises by 平積行間 * 数量表行数
                ' per block so row positions restart in each block.
                For m = 0 To 行数 - 1
                    平積行間 = 6.5 * 数量表文字列
                    If fＨデータ.ListView3.Items(m).SubItems(27).Text = "1" Then
                        LINEX = 現在Ｘ度 : LINEY = 現在Ｙ度 : LINEX2 = LINEX + 100 * 数量表文字列
                    ElseIf fＨデータ.ListView3.Items(m).SubItems(27).Text = "2" Then
                        LINEX = 現在Ｘ度 + 100 * 数量表文字列 : LINEY = 現在Ｙ度 + 平積行間 * CDbl(数量表行数) : LINEX2 = LINEX + 100 * 数量表文字列
                    ElseIf fＨデータ.ListView3.Items(m).SubItems(27).Text = "3" Then
                        LINEX = 現在Ｘ度 + 100 * 数量表文字列 * 2 : LINEY = 現在Ｙ度 + 平積行間 * CDbl(数量表行数) * 2 : LINEX2 = LINEX + 100 * 数量表文字列
                    ElseIf fＨデータ.ListView3.Items(m).SubItems(27).Text = "4" Then
                        LINEX = 現在Ｘ度 + 100 * 数量表文字列 * 3 : LINEY = 現在Ｙ度 + 平積行間 * CDbl(数量表行数) * 3 : LINEX2 = LINEX + 100 * 数量表文字列
                    ElseIf fＨデータ.ListView3.Items(m).SubItems(27).Text = "5" Then
                        LINEX = 現在Ｘ度 + 100 * 数量表文字列 * 4 : LINEY = 現在Ｙ度 + 平積行間 * CDbl(数量表行数) * 4 : LINEX2 = LINEX + 100 * 数量表文字列
                    ElseIf fＨデータ.ListView3.Items(m).SubItems(27).Text = "6" Then
                        LINEX = 現在Ｘ度 + 100 * 数量表文字列 * 5 : LINEY = 現在Ｙ度 + 平積行間 * CDbl(数量表行数) * 5 : LINEX2 = LINEX + 100 * 数量表文字列
                    ElseIf fＨデータ.ListView3.Items(m).SubItems(27).Text = "7" Then
                        LINEX = 現在Ｘ度 + 100 * 数量表文字列 * 6 : LINEY = 現在Ｙ度 + 平積行間 * CDbl(数量表行数) * 6 : LINEX2 = LINEX + 100 * 数量表文字列
                    End If

                    グループ = 4
                    色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(7).Text)
                    線種 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(8).Text)
                    属性 = 1
                    hoc.DrawLine(LINEX, LINEY - 12 * 数量表文字列 - 平積行間 * m, LINEX, LINEY - 18.5 * 数量表文字列 - 平積行間 * m, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX + 25 * 数量表文字列, LINEY - 12 * 数量表文字列 - 平積行間 * m, LINEX + 25 * 数量表文字列, LINEY - 18.5 * 数量表文字列 - 平積行間 * m, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX + 43 * 数量表文字列, LINEY - 12 * 数量表文字列 - 平積行間 * m, LINEX + 43 * 数量表文字列, LINEY - 18.5 * 数量表文字列 - 平積行間 * m, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX + 61 * 数量表文字列, LINEY - 12 * 数量表文字列 - 平積行間 * m, LINEX + 61 * 数量表文字列, LINEY - 18.5 * 数量表文字列 - 平積行間 * m, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX + 79 * 数量表文字列, LINEY - 12 * 数量表文字列 - 平積行間 * m, LINEX + 79 * 数量表文字列, LINEY - 18.5 * 数量表文字列 - 平積行間 * m, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX2, LINEY - 12 * 数量表文字列 - 平積行間 * m, LINEX2, LINEY - 18.5 * 数量表文字列 - 平積行間 * m, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX, LINEY - 18.5 * 数量表文字列 - 平積行間 * m, LINEX2, LINEY - 18.5 * 数量表文字列 - 平積行間 * m, グループ, 属性, 色, 線種)

                    延長 = fＨデータ.ListView3.Items(m).SubItems(6).Text : 実測延長 = fＨデータ.ListView3.Items(m).SubItems(13).Text
                    全幅員 = fＨデータ.ListView3.Items(m).SubItems(42).Text : 平積実測幅員 = fＨデータ.ListView3.Items(m).SubItems(43).Text
                    平積平均幅員 = fＨデータ.ListView3.Items(m).SubItems(44).Text
                    平積実測平均幅員 = fＨデータ.ListView3.Items(m).SubItems(45).Text
                    平積面積 = fＨデータ.ListView3.Items(m).SubItems(46).Text : 平積実測面積 = fＨデータ.ListView3.Items(m).SubItems(47).Text

                    STR測点 = fＨデータ.ListView3.Items(m).SubItems(1).Text & "　" & fＨデータ.ListView3.Items(m).SubItems(3).Text
                    CTCK = fＨデータ.ListView3.Items(m).SubItems(4).Text & "　" & fＨデータ.ListView3.Items(m).SubItems(5).Text
                    If fＨデータ.ListView3.Items(m).SubItems(5).Text = "0" Then
                        測点文字 = STR測点
                    Else
                        測点文字 = STR測点 & CTCK
                    End If

                    グループ = 3 : 属性 = 2 : 色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(12).Text)
                    LINEW = CSng(fＨデータ.LVＨ基本.Items(10).SubItems(18).Text) + 数量表名称位置 : LINEH = CSng(fＨデータ.LVＨ基本.Items(10).SubItems(19).Text) + 数量表名称位置
                    字間 = 0.0 : フォント名 = "ＭＳ ｺﾞｼｯｸ" : 配置 = 1
                    hoc.DrawTextEx(測点文字, LINEX + 3 * 数量表文字列, LINEY - 18 * 数量表文字列 - 平積行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    配置 = 3
                    If 表計画値形式 = "2" Then
                        If m = 0 Then
                            hoc.DrawTextEx(全幅員, LINEX + 59 * 数量表文字列, LINEY - 18.5 * 数量表文字列 - 平積行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                        Else
                            hoc.DrawTextEx(延長, LINEX + 41 * 数量表文字列, LINEY - 18.5 * 数量表文字列 - 平積行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                            hoc.DrawTextEx(全幅員, LINEX + 59 * 数量表文字列, LINEY - 18.5 * 数量表文字列 - 平積行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                            hoc.DrawTextEx(平積平均幅員, LINEX + 77 * 数量表文字列, LINEY - 18.5 * 数量表文字列 - 平積行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                            hoc.DrawTextEx(平積面積, LINEX + 98 * 数量表文字列, LINEY - 18.5 * 数量表文字列 - 平積行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                        End If
                    ElseIf m = 0 Then
                        hoc.DrawTextEx("(" & 全幅員 & ")", LINEX + 60.5 * 数量表文字列, LINEY - 18.5 * 数量表文字列 - 平積行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    Else
                        hoc.DrawTextEx("(" & 延長 & ")", LINEX + 42.5 * 数量表文字列, LINEY - 18.5 * 数量表文字列 - 平積行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                        hoc.DrawTextEx("(" & 全幅員 & ")", LINEX + 60.5 * 数量表文字列, LINEY - 18.5 * 数量表文字列 - 平積行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                        hoc.DrawTextEx("(" & 平積平均幅員 & ")", LINEX + 78.5 * 数量表文字列, LINEY - 18.5 * 数量表文字列 - 平積行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                        hoc.DrawTextEx("(" & 平積面積 & ")", LINEX + 99.5 * 数量表文字列, LINEY - 18.5 * 数量表文字列 - 平積行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    End If
                    グループ = 5
                    If fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2" Then
                    Else
                        If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                            色 = 6
                        ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                            色 = 1
                        Else
                            色 = 3
                        End If
                        If 表実測値形式 = "2" Then
                            If m = 0 Then
                                hoc.DrawTextEx(平積実測幅員, LINEX + 59 * 数量表文字列, LINEY - 15.25 * 数量表文字列 - 平積行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                            Else
                                hoc.DrawTextEx(実測延長, LINEX + 41 * 数量表文字列, LINEY - 15.25 * 数量表文字列 - 平積行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                hoc.DrawTextEx(平積実測幅員, LINEX + 59 * 数量表文字列, LINEY - 15.25 * 数量表文字列 - 平積行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                hoc.DrawTextEx(平積実測平均幅員, LINEX + 77 * 数量表文字列, LINEY - 15.25 * 数量表文字列 - 平積行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                                hoc.DrawTextEx(平積実測面積, LINEX + 98 * 数量表文字列, LINEY - 15.25 * 数量表文字列 - 平積行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                            End If
                        ElseIf m = 0 Then
                            hoc.DrawTextEx("(" & 平積実測幅員 & ")", LINEX + 60.5 * 数量表文字列, LINEY - 15.25 * 数量表文字列 - 平積行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                        Else
                            hoc.DrawTextEx("(" & 実測延長 & ")", LINEX + 42.5 * 数量表文字列, LINEY - 15.25 * 数量表文字列 - 平積行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                            hoc.DrawTextEx("(" & 平積実測幅員 & ")", LINEX + 60.5 * 数量表文字列, LINEY - 15.25 * 数量表文字列 - 平積行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                            hoc.DrawTextEx("(" & 平積実測平均幅員 & ")", LINEX + 78.5 * 数量表文字列, LINEY - 15.25 * 数量表文字列 - 平積行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                            hoc.DrawTextEx("(" & 平積実測面積 & ")", LINEX + 99.5 * 数量表文字列, LINEY - 15.25 * 数量表文字列 - 平積行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                        End If
                    End If
                    ' L計 and JL計 sum distances as before, and SS and JSS sum the flat areas from
                    ' columns 46 and 47 over every row.
                    If m = 0 Then
                        L計 = fＨデータ.ListView3.Items(m).SubItems(6).Text : JL計 = fＨデータ.ListView3.Items(m).SubItems(13).Text
                        SS = fＨデータ.ListView3.Items(m).SubItems(46).Text
                        JSS = fＨデータ.ListView3.Items(m).SubItems(47).Text
                    Else
                        L計 = CStr(CDbl(L計) + CDbl(fＨデータ.ListView3.Items(m).SubItems(6).Text))
                        JL計 = CStr(CDbl(JL計) + CDbl(fＨデータ.ListView3.Items(m).SubItems(13).Text))
                        SS = CStr(CDbl(SS) + CDbl(fＨデータ.ListView3.Items(m).SubItems(46).Text))
                        JSS = CStr(CDbl(JSS) + CDbl(fＨデータ.ListView3.Items(m).SubItems(47).Text))
                    End If
                Next m

                平積幅員桁数 = fＨデータ.LVＨ基本.Items(5).SubItems(14).Text
                平積延長桁数 = fＨデータ.LVＨ基本.Items(5).SubItems(15).Text
                平積面積桁数 = fＨデータ.LVＨ基本.Items(5).SubItems(16).Text
                If 平積延長桁数 = "0" Then
                    MK = CSng(L計) : L計 = Format(MK, "0")
                    JMK = CSng(JL計) : JL計 = Format(JMK, "0")
                ElseIf 平積延長桁数 = "1" Then
                    MK = CSng(L計) : L計 = Format(MK, "0.0")
                    JMK = CSng(JL計) : JL計 = Format(JMK, "0.0")
                ElseIf 平積延長桁数 = "2" Then
                    MK = CSng(L計) : L計 = Format(MK, "0.00")
                    JMK = CSng(JL計) : JL計 = Format(JMK, "0.00")
                ElseIf 平積延長桁数 = "3" Then
                    MK = CSng(L計) : L計 = Format(MK, "0.000")
                    JMK = CSng(JL計) : JL計 = Format(JMK, "0.000")
                End If

                If 平積面積桁数 = "0" Then
                    MK = CSng(SS) : SS = Format(MK, "0")
                    JMK = CSng(JSS) : JSS = Format(JMK, "0")
                    MKR = CSng(SSR) : SSR = Format(MKR, "0")
                    JMKR = CSng(JSSR) : JSSR = Format(JMKR, "0")
                ElseIf 平積面積桁数 = "1" Then
                    MK = CSng(SS) : SS = Format(MK, "0.0")
                    JMK = CSng(JSS) : JSS = Format(JMK, "0.0")
                    MKR = CSng(SSR) : SSR = Format(MKR, "0.0")
                    JMKR = CSng(JSSR) : JSSR = Format(JMKR, "0.0")
                ElseIf 平積面積桁数 = "2" Then
                    MK = CSng(SS) : SS = Format(MK, "0.00")
                    JMK = CSng(JSS) : JSS = Format(JMK, "0.00")
                    MKR = CSng(SSR) : SSR = Format(MKR, "0.00")
                    JMKR = CSng(JSSR) : JSSR = Format(JMKR, "0.00")
                ElseIf 平積面積桁数 = "3" Then
                    MK = CSng(SS) : SS = Format(MK, "0.000")
                    JMK = CSng(JSS) : JSS = Format(JMK, "0.000")
                    MKR = CSng(SSR) : SSR = Format(MKR, "0.000")
                    JMKR = CSng(JSSR) : JSSR = Format(JMKR, "0.000")
                End If

                平積控除面積 = fＨデータ.LVＨ基本.Items(6).SubItems(10).Text
                平積合計 = SS
                平積実測合計 = JSS
                平積差引合計 = CStr(CDbl(SS) - CDbl(平積控除面積))
                平積実測差引合計 = CStr(CDbl(JSS) - CDbl(平積控除面積))

                ' 平積合計 is the rounded SS. The 差引合計 values subtract the stored deduction area
                ' before rounding again, and the deduction text itself is rounded here as well.
                If 平積面積桁数 = "0" Then
                    MK = CSng(平積合計) : 平積合計 = Format(MK, "0")
                    JMK = CSng(平積実測合計) : 平積実測合計 = Format(JMK, "0")
                    MK = CSng(平積控除面積) : 平積控除面積 = Format(MK, "0")
                    MK = CSng(平積差引合計) : 平積差引合計 = Format(MK, "0")
                    MK = CSng(平積実測差引合計) : 平積実測差引合計 = Format(MK, "0")
                ElseIf 平積面積桁数 = "1" Then
                    MK = CSng(平積合計) : 平積合計 = Format(MK, "0.0")
                    JMK = CSng(平積実測合計) : 平積実測合計 = Format(JMK, "0.0")
                    MK = CSng(平積控除面積) : 平積控除面積 = Format(MK, "0.0")
                    MK = CSng(平積差引合計) : 平積差引合計 = Format(MK, "0.0")
                    MK = CSng(平積実測差引合計) : 平積実測差引合計 = Format(MK, "0.0")
                ElseIf 平積面積桁数 = "2" Then
                    MK = CSng(平積合計) : 平積合計 = Format(MK, "0.00")
                    JMK = CSng(平積実測合計) : 平積実測合計 = Format(JMK, "0.00")
                    MK = CSng(平積控除面積) : 平積控除面積 = Format(MK, "0.00")
                    MK = CSng(平積差引合計) : 平積差引合計 = Format(MK, "0.00")
                    MK = CSng(平積実測差引合計) : 平積実測差引合計 = Format(MK, "0.00")
                ElseIf 平積面積桁数 = "3" Then
                    MK = CSng(平積合計) : 平積合計 = Format(MK, "0.000")
                    JMK = CSng(平積実測合計) : 平積実測合計 = Format(JMK, "0.000")
                    MK = CSng(平積控除面積) : 平積控除面積 = Format(MK, "0.000")
                    MK = CSng(平積差引合計) : 平積差引合計 = Format(MK, "0.000")
                    MK = CSng(平積実測差引合計) : 平積実測差引合計 = Format(MK, "0.000")
                End If

                グループ = 4 : 属性 = 1 : 色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(7).Text) : 線種 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(8).Text)
                ' The total row sits at index Mn under the last block, as in the area table. The
                ' 控除 and 差引合計 rows follow at Mn + 1 and Mn + 2 when Items(6) column 3 is not "0".
                hoc.DrawLine(LINEX, LINEY - 12 * 数量表文字列 - 平積行間 * Mn, LINEX, LINEY - 18.5 * 数量表文字列 - 平積行間 * Mn, グループ, 属性, 色, 線種)
                hoc.DrawLine(LINEX + 25 * 数量表文字列, LINEY - 12 * 数量表文字列 - 平積行間 * Mn, LINEX + 25 * 数量表文字列, LINEY - 18.5 * 数量表文字列 - 平積行間 * Mn, グループ, 属性, 色, 線種)
                hoc.DrawLine(LINEX + 43 * 数量表文字列, LINEY - 12 * 数量表文字列 - 平積行間 * Mn, LINEX + 43 * 数量表文字列, LINEY - 18.5 * 数量表文字列 - 平積行間 * Mn, グループ, 属性, 色, 線種)
                hoc.DrawLine(LINEX2, LINEY - 12 * 数量表文字列 - 平積行間 * Mn, LINEX2, LINEY - 18.5 * 数量表文字列 - 平積行間 * Mn, グループ, 属性, 色, 線種)
                hoc.DrawLine(LINEX, LINEY - 18.5 * 数量表文字列 - 平積行間 * Mn, LINEX2, LINEY - 18.5 * 数量表文字列 - 平積行間 * Mn, グループ, 属性, 色, 線種)
                If fＨデータ.LVＨ基本.Items(6).SubItems(3).Text = "0" Then
                Else
                    hoc.DrawLine(LINEX, LINEY - 12 * 数量表文字列 - 平積行間 * (Mn + 1), LINEX, LINEY - 18.5 * 数量表文字列 - 平積行間 * (Mn + 2), グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX + 25 * 数量表文字列, LINEY - 12 * 数量表文字列 - 平積行間 * (Mn + 1), LINEX + 25 * 数量表文字列, LINEY - 18.5 * 数量表文字列 - 平積行間 * (Mn + 2), グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX2, LINEY - 12 * 数量表文字列 - 平積行間 * Mn, LINEX2, LINEY - 18.5 * 数量表文字列 - 平積行間 * (Mn + 2), グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX, LINEY - 18.5 * 数量表文字列 - 平積行間 * (Mn + 1), LINEX2, LINEY - 18.5 * 数量表文字列 - 平積行間 * (Mn + 1), グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX, LINEY - 18.5 * 数量表文字列 - 平積行間 * (Mn + 2), LINEX2, LINEY - 18.5 * 数量表文字列 - 平積行間 * (Mn + 2), グループ, 属性, 色, 線種)
                End If
                グループ = 3 : 属性 = 2 : 色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(12).Text)
                LINEW = CSng(fＨデータ.LVＨ基本.Items(10).SubItems(18).Text) + 数量表名称位置 : LINEH = CSng(fＨデータ.LVＨ基本.Items(10).SubItems(19).Text) + 数量表名称位置
                字間 = 0.0 : フォント名 = "ＭＳ ｺﾞｼｯｸ" : 配置 = 2
                ' Total figures sit on the distance column (41) and at 73, and measured totals
                ' 3.25 higher use the measured colour rule.
                hoc.DrawTextEx("合   計", LINEX + 12.5 * 数量表文字列, LINEY - 18 * 数量表文字列 - 平積行間 * Mn, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                配置 = 3
                If 表計画値形式 = "2" Then
                    hoc.DrawTextEx(L計, LINEX + 41 * 数量表文字列, LINEY - 18.5 * 数量表文字列 - 平積行間 * Mn, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    hoc.DrawTextEx(平積合計, LINEX + 73 * 数量表文字列, LINEY - 18.5 * 数量表文字列 - 平積行間 * Mn, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                Else
                    hoc.DrawTextEx("(" & L計 & ")", LINEX + 42.5 * 数量表文字列, LINEY - 18.5 * 数量表文字列 - 平積行間 * Mn, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    hoc.DrawTextEx("(" & 平積合計 & ")", LINEX + 74.5 * 数量表文字列, LINEY - 18.5 * 数量表文字列 - 平積行間 * Mn, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                End If
                If fＨデータ.LVＨ基本.Items(6).SubItems(3).Text = "0" Then
                Else
                    配置 = 2
                    hoc.DrawTextEx("控　 除", LINEX + 12.5 * 数量表文字列, LINEY - 18 * 数量表文字列 - 平積行間 * (Mn + 1), 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    hoc.DrawTextEx("差引合計", LINEX + 12.5 * 数量表文字列, LINEY - 18 * 数量表文字列 - 平積行間 * (Mn + 2), 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    配置 = 3
                    If 表計画値形式 = "2" Then
                        hoc.DrawTextEx(平積控除面積, LINEX + 73 * 数量表文字列, LINEY - 18.5 * 数量表文字列 - 平積行間 * (Mn + 1), 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                        hoc.DrawTextEx(平積差引合計, LINEX + 73 * 数量表文字列, LINEY - 18.5 * 数量表文字列 - 平積行間 * (Mn + 2), 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    Else
                        hoc.DrawTextEx("(" & 平積控除面積 & ")", LINEX + 74.5 * 数量表文字列, LINEY - 18.5 * 数量表文字列 - 平積行間 * (Mn + 1), 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                        hoc.DrawTextEx("(" & 平積差引合計 & ")", LINEX + 74.5 * 数量表文字列, LINEY - 18.5 * 数量表文字列 - 平積行間 * (Mn + 2), 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    End If
                End If
                グループ = 5
                If fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2" Then
                Else
                    If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                        色 = 6
                    ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                        色 = 1
                    Else
                        色 = 3
                    End If

                    If 表実測値形式 = "2" Then
                        hoc.DrawTextEx(JL計, LINEX + 41 * 数量表文字列, LINEY - 15.25 * 数量表文字列 - 平積行間 * Mn, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                        hoc.DrawTextEx(平積実測合計, LINEX + 73 * 数量表文字列, LINEY - 15.25 * 数量表文字列 - 平積行間 * Mn, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    Else
                        hoc.DrawTextEx("(" & JL計 & ")", LINEX + 42.5 * 数量表文字列, LINEY - 15.25 * 数量表文字列 - 平積行間 * Mn, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                        hoc.DrawTextEx("(" & 平積実測合計 & ")", LINEX + 74.5 * 数量表文字列, LINEY - 15.25 * 数量表文字列 - 平積行間 * Mn, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    End If

                    If fＨデータ.LVＨ基本.Items(6).SubItems(3).Text = "0" Then
                    Else
                        If 表実測値形式 = "2" Then
                            hoc.DrawTextEx(平積実測差引合計, LINEX + 73 * 数量表文字列, LINEY - 15.25 * 数量表文字列 - 平積行間 * (Mn + 2), 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                        Else
                            hoc.DrawTextEx("(" & 平積実測差引合計 & ")", LINEX + 74.5 * 数量表文字列, LINEY - 15.25 * 数量表文字列 - 平積行間 * (Mn + 2), 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                        End If
                    End If
                End If
            End If

            '控除面積計算書
            If fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A1" Then
                Mj = 585
            ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A2" Then
                Mj = 420
            ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A3" Then
                Mj = 298
            ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A4" Then
                Mj = 215
            End If
            ' Deduction table: Kn is the row count of LVM控除, and the table is placed at Items(6)
            ' columns 8 and 9, converted like plan points, 103 * 数量表文字列 wide. It is drawn whenever
            ' Kn is not 0. Items(6) column 3 only affects the 控除 rows of the area tables.
            Kn = fＨデータ.LVM控除.Items.Count
            LINEX = CSng(fＨデータ.LVＨ基本.Items(6).SubItems(8).Text) / 3.875
            LINEY = Mj - CSng(fＨデータ.LVＨ基本.Items(6).SubItems(9).Text) / 3.875
            LINEX2 = LINEX + 103 * 数量表文字列

            ' The header is 12 high, with borders at 12, 50, 65 and 83 for number, name, quantity,
            ' unit area and area.
            If Kn <> 0 Then
                グループ = 4 : 色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(7).Text) : 線種 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(8).Text)
                hoc.DrawLine(LINEX, LINEY, LINEX2, LINEY, グループ, 属性, 色, 線種)
                hoc.DrawLine(LINEX, LINEY - 7 * 数量表文字列, LINEX2, LINEY - 7 * 数量表文字列, グループ, 属性, 色, 線種)
                hoc.DrawLine(LINEX, LINEY - 12 * 数量表文字列, LINEX2, LINEY - 12 * 数量表文字列, グループ, 属性, 色, 線種)
                hoc.DrawLine(LINEX, LINEY, LINEX, LINEY - 12 * 数量表文字列, グループ, 属性, 色, 線種)
                hoc.DrawLine(LINEX2, LINEY, LINEX2, LINEY - 12 * 数量表文字列, グループ, 属性, 色, 線種)
                hoc.DrawLine(LINEX + 12 * 数量表文字列, LINEY - 7 * 数量表文字列, LINEX + 12 * 数量表文字列, LINEY - 12 * 数量表文字列, グループ, 属性, 色, 線種)
                hoc.DrawLine(LINEX + 50 * 数量表文字列, LINEY - 7 * 数量表文字列, LINEX + 50 * 数量表文字列, LINEY - 12 * 数量表文字列, グループ, 属性, 色, 線種)
                hoc.DrawLine(LINEX + 65 * 数量表文字列, LINEY - 7 * 数量表文字列, LINEX + 65 * 数量表文字列, LINEY - 12 * 数量表文字列, グループ, 属性, 色, 線種)
                hoc.DrawLine(LINEX + 83 * 数量表文字列, LINEY - 7 * 数量表文字列, LINEX + 83 * 数量表文字列, LINEY - 12 * 数量表文字列, グループ, 属性, 色, 線種)
                グループ = 3 : 属性 = 1 : 色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(13).Text) : 配置 = 2
                LINEW = CSng(fＨデータ.LVＨ基本.Items(10).SubItems(20).Text) + 数量表名称位置 : LINEH = CSng(fＨデータ.LVＨ基本.Items(10).SubItems(21).Text) + 数量表名称位置
                字間 = 0.0 : フォント名 = "ＭＳ ｺﾞｼｯｸ"
                hoc.DrawTextEx("控 除 面 積 計 算 書", LINEX + 56 * 数量表文字列, LINEY - 6 * 数量表文字列, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                hoc.DrawTextEx("Ｎｏ．", LINEX + 6 * 数量表文字列, LINEY - 11.5 * 数量表文字列, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                hoc.DrawTextEx("名　   称", LINEX + 31 * 数量表文字列, LINEY - 11.5 * 数量表文字列, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                hoc.DrawTextEx("数　量", LINEX + 57.5 * 数量表文字列, LINEY - 11.5 * 数量表文字列, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                hoc.DrawTextEx("単位面積", LINEX + 74 * 数量表文字列, LINEY - 11.5 * 数量表文字列, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                hoc.DrawTextEx("面 積(m2)", LINEX + 93 * 数量表文字列, LINEY - 11.5 * 数量表文字列, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)

                グループ = 4
                ' One 5 * 数量表文字列 row per deduction, drawn as borders only; the second loop adds
                ' the text.
                For m = 0 To Kn - 1
                    控除行間 = 5 * 数量表文字列
                    色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(7).Text)
                    線種 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(8).Text)

                    hoc.DrawLine(LINEX, LINEY - 12 * 数量表文字列 - 控除行間 * m, LINEX, LINEY - 17 * 数量表文字列 - 控除行間 * m, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX + 12 * 数量表文字列, LINEY - 12 * 数量表文字列 - 控除行間 * m, LINEX + 12 * 数量表文字列, LINEY - 17 * 数量表文字列 - 控除行間 * m, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX + 50 * 数量表文字列, LINEY - 12 * 数量表文字列 - 控除行間 * m, LINEX + 50 * 数量表文字列, LINEY - 17 * 数量表文字列 - 控除行間 * m, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX + 65 * 数量表文字列, LINEY - 12 * 数量表文字列 - 控除行間 * m, LINEX + 65 * 数量表文字列, LINEY - 17 * 数量表文字列 - 控除行間 * m, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX + 83 * 数量表文字列, LINEY - 12 * 数量表文字列 - 控除行間 * m, LINEX + 83 * 数量表文字列, LINEY - 17 * 数量表文字列 - 控除行間 * m, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX2, LINEY - 12 * 数量表文字列 - 控除行間 * m, LINEX2, LINEY - 17 * 数量表文字列 - 控除行間 * m, グループ, 属性, 色, 線種)
                    hoc.DrawLine(LINEX, LINEY - 17 * 数量表文字列 - 控除行間 * m, LINEX2, LINEY - 17 * 数量表文字列 - 控除行間 * m, グループ, 属性, 色, 線種)
                Next m
                色 = CShort(fＨデータ.LVＨ基本.Items(9).SubItems(5).Text)
                線種 = CShort(fＨデータ.LVＨ基本.Items(9).SubItems(6).Text)
                ' After the For loop m equals Kn, so the total row is drawn at index Kn, right
                ' after the last deduction, in Items(9) columns 5 and 6. With Kn 3 and factor 1 it
                ' spans 27 to 32 below the top. Only the borders at 0, 50 and the right edge are
                ' drawn.
                hoc.DrawLine(LINEX, LINEY - 12 * 数量表文字列 - 控除行間 * m, LINEX, LINEY - 17 * 数量表文字列 - 控除行間 * m, グループ, 属性, 色, 線種)
                hoc.DrawLine(LINEX + 50 * 数量表文字列, LINEY - 12 * 数量表文字列 - 控除行間 * m, LINEX + 50 * 数量表文字列, LINEY - 17 * 数量表文字列 - 控除行間 * m, グループ, 属性, 色, 線種)
                hoc.DrawLine(LINEX2, LINEY - 12 * 数量表文字列 - 控除行間 * m, LINEX2, LINEY - 17 * 数量表文字列 - 控除行間 * m, グループ, 属性, 色, 線種)
                hoc.DrawLine(LINEX, LINEY - 17 * 数量表文字列 - 控除行間 * m, LINEX2, LINEY - 17 * 数量表文字列 - 控除行間 * m, グループ, 属性, 色, 線種)

                ' The total shown is Items(6) column 10 as stored, the same figure the area tables
                ' subtract. It is not summed from the deduction rows.
                SS = fＨデータ.LVＨ基本.Items(6).SubItems(10).Text
                色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(12).Text)
                LINEW = CSng(fＨデータ.LVＨ基本.Items(10).SubItems(18).Text) + 数量表名称位置 : LINEH = CSng(fＨデータ.LVＨ基本.Items(10).SubItems(19).Text) + 数量表名称位置
                フォント名 = "ＭＳ ｺﾞｼｯｸ" : 配置 = 1 : グループ = 3
                hoc.DrawTextEx("合   計", LINEX + 6 * 数量表文字列, LINEY - 16.5 * 数量表文字列 - 控除行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                配置 = 3
                hoc.DrawTextEx(SS, LINEX + 82 * 数量表文字列, LINEY - 16.5 * 数量表文字列 - 控除行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)

                ' Each row prints LVM控除 columns 1 to 5. The number goes at 6 with 配置 2 and the
                ' name from 13 with 配置 1. Quantity, unit area and area go at 64, 82 and 102, 1
                ' unit left of the borders at 65, 83 and 103.
                For m = 0 To Kn - 1
                    控除番号 = fＨデータ.LVM控除.Items(m).SubItems(1).Text
                    控除名称 = fＨデータ.LVM控除.Items(m).SubItems(2).Text
                    控除数量 = fＨデータ.LVM控除.Items(m).SubItems(3).Text
                    控除単位面積 = fＨデータ.LVM控除.Items(m).SubItems(4).Text
                    控除面積値 = fＨデータ.LVM控除.Items(m).SubItems(5).Text

                    属性 = 1
                    色 = CShort(fＨデータ.LVＨ基本.Items(10).SubItems(12).Text)
                    LINEW = CSng(fＨデータ.LVＨ基本.Items(10).SubItems(18).Text) + 数量表名称位置 : LINEH = CSng(fＨデータ.LVＨ基本.Items(10).SubItems(19).Text) + 数量表名称位置
                    字間 = 0.0 : フォント名 = "ＭＳ ｺﾞｼｯｸ" : 配置 = 2
                    hoc.DrawTextEx(控除番号, LINEX + 6 * 数量表文字列, LINEY - 16.5 * 数量表文字列 - 控除行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    配置 = 1
                    hoc.DrawTextEx(控除名称, LINEX + 13 * 数量表文字列, LINEY - 16.5 * 数量表文字列 - 控除行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    配置 = 3
                    hoc.DrawTextEx(控除数量, LINEX + 64 * 数量表文字列, LINEY - 16.5 * 数量表文字列 - 控除行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    hoc.DrawTextEx(控除単位面積, LINEX + 82 * 数量表文字列, LINEY - 16.5 * 数量表文字列 - 控除行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                    hoc.DrawTextEx(控除面積値, LINEX + 102 * 数量表文字列, LINEY - 16.5 * 数量表文字列 - 控除行間 * m, 0, グループ, 属性, 色, 0, 配置, LINEW, LINEH, 字間, フォント名, 0, 0, 0, 0, 0)
                Next m
            End If
        End If
        ' BringFront is the last call and runs unconditionally, even when the frame, the plan and
        ' every table were skipped.
        hoc.BringFront()
    End Sub
End Class
