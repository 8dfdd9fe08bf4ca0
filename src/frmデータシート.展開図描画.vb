' Paints one sheet of a plan-style development drawing onto Panel1, using settings from the LVＨ基本
' list on fＨデータ and one row per station from ListView3. The work runs in a fixed order: paper
' outline and grid, coordinate labels, frame, title block, heading, then a station loop that draws
' outlines, cross lines, dimension text and station names for the selected sheet's rows, and
' finally the area tables and the LVM控除 deduction table. Each block resets the Graphics transform
' and reapplies the p, q page scale, divided by FS3 or FS6 where a block is resized. Pens, fonts,
' A, Mn, 縮尺 and the label strings are not locals, and every paint overwrites them.
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices

Partial Public Class frmデータシート
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every repaint of Panel1 and rebuilds the whole sheet from the list views each time,
    ''' so nothing drawn is cached and an edited cell shows on the next paint. Below, a setting
    ''' written as (5,10) means LVＨ基本 item 5, subitem 10, and "column n" means subitem n of a
    ''' ListView3 station row. Most settings are compared as text. Where a cell is compared with a
    ''' number, VB converts the text first, so a non-numeric cell in those places raises
    ''' InvalidCastException.
    ''' </summary>
    Friend Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        ' Row pitch of the tables: 26 units in both area-calculation tables and 20 in the
        ' deduction table.
        Dim Hensenkankaku As Integer
        ' Offset of the title block from its base position. It starts as a per-paper value and is
        ' then scaled by the Z size step, so the block's corner stays in about the same place when
        ' the block grows or shrinks.
        Dim 表題X, 表題Y As Integer
        ' 倍率 turns the user zoom into a paper-dependent factor. X0 and Y0 hold the current
        ' station's centre-line point during the plan loop and the table origin afterwards. X1 to
        ' Y2 are reused scratch coordinates for every line and text position.
        Dim 倍率, X0, X1, X2, Y0, Y1, Y2 As Single
        ' Left and right widths and 平場 offsets of the previous station row, already in sheet
        ' units. They are locals, so they are still 0 on the first pass of the loop, and the "前… >
        ' 0" tests rely on that.
        Dim 前右平場, 前左平場, 前右幅, 前左幅 As Double
        Dim 左幅, 右幅, 左平場, 右平場, jRS As Double
        Dim 前測点, 前追加, 累加距離 As Double
        Dim i, A3 As Integer
        Dim S As String
        ' j操作ヒント shifts the scale line sideways and is set to 0 in every branch. off drops the
        ' scale line below the heading, by less on smaller paper.
        Dim j操作ヒント, off As Integer
        ' Offsets, in the rotated text space, that set a measured value apart from its design
        ' value. 幅補正 applies to widths, totals and station names, and 延長補正 to segment lengths.
        ' Both grow with the size step B1, and both get smaller as the scale denominator rises.
        Dim 幅補正, 延長補正 As Single
        ' Size steps read from the settings: B1 picks the dimension font and also lengthens the
        ' station ticks, Z resizes the title block, and siA resizes the tables.
        Dim B1, Z, siA As Integer
        ' Divisors applied to the page scale. A step below 0 gives a value above 1 and smaller
        ' output, a step above 0 gives a value below 1 and larger output, and 1 leaves the size as
        ' it is.
        Dim FS3, FS6 As Single
        ' W5 stretches lengths along the route and H5 stretches widths across it, both on top of
        ' the 7.875 factor. x5 multiplies the station number when a cumulative distance is formed.
        Dim W5, H5, x5 As Single
        ' Pens chosen for the current block from a colour code from 1 to 11. 線1 and 線2 come from
        ' that colour's …1 and …2 pens, and 線Dot and 線DDot from its dotted and dash-dot pens,
        ' whose dash styles are set just below on every paint.
        Dim 線1, 線2, 線Dot, 線DDot As Pen
        Dim ft, fs, ftmp As Font
        Dim 設計表示, 実測表示 As String
        Dim 全幅, 実測全幅 As String
        ' Hold a total width as a number between reading the cell text and formatting it back with
        ' a fixed number of decimals.
        Dim 数値0, 数値1, 数値2, 数値3 As Single
        Dim 実数値0, 実数値1, 実数値2, 実数値3 As Single

        ' Puts this view's operating hints in the main window's status bar on every paint.
        fMain.StatusLabel1.Text = "操作ヒント"
        fMain.StatusLabel2.Text = "F1 キーでヘルプ表示"
        fMain.StatusLabel3.Text = "マウスの左クリックで縮小再表示　マウスの右クリックでメニュー画面が表示されます"
        ' The window title mirrors a label on fＨデータ.
        Me.Text = fＨデータ.Label60.Text

        '1Dot破線
        黒線1DDot.DashStyle = Drawing2D.DashStyle.DashDot
        赤線1DDot.DashStyle = Drawing2D.DashStyle.DashDot
        青線1DDot.DashStyle = Drawing2D.DashStyle.DashDot
        黄線1DDot.DashStyle = Drawing2D.DashStyle.DashDot
        緑線1DDot.DashStyle = Drawing2D.DashStyle.DashDot
        茶線1DDot.DashStyle = Drawing2D.DashStyle.DashDot
        紫線1DDot.DashStyle = Drawing2D.DashStyle.DashDot
        鼠線1DDot.DashStyle = Drawing2D.DashStyle.DashDot
        金線1DDot.DashStyle = Drawing2D.DashStyle.DashDot
        水線1DDot.DashStyle = Drawing2D.DashStyle.DashDot
        白線1DDot.DashStyle = Drawing2D.DashStyle.DashDot
        '1Dotの破線 ドット
        黒線1Dot.DashStyle = Drawing2D.DashStyle.Dot
        赤線1Dot.DashStyle = Drawing2D.DashStyle.Dot
        青線1Dot.DashStyle = Drawing2D.DashStyle.Dot
        黄線1Dot.DashStyle = Drawing2D.DashStyle.Dot
        緑線1Dot.DashStyle = Drawing2D.DashStyle.Dot
        茶線1Dot.DashStyle = Drawing2D.DashStyle.Dot
        紫線1Dot.DashStyle = Drawing2D.DashStyle.Dot
        鼠線1Dot.DashStyle = Drawing2D.DashStyle.Dot
        金線1Dot.DashStyle = Drawing2D.DashStyle.Dot
        水線1Dot.DashStyle = Drawing2D.DashStyle.Dot
        白線1Dot.DashStyle = Drawing2D.DashStyle.Dot

        ' One StringFormat is shared by all centred and right-aligned text. Its Alignment is set
        ' again before each use, because the table code switches it between Center, Near and Far.
        ' It is disposed at the very end of the handler.
        Dim pag1 As StringFormat '数量集計表のページの中のスペース
        pag1 = New StringFormat
        pag1.Alignment = StringAlignment.Center

        ' p and q are the horizontal and vertical page scales. Every later block reapplies them
        ' after ResetTransform, because ResetTransform also discards them.
        Dim p, q As Single
        ' A zoom cell of exactly 1 gives a factor of 1. Otherwise the factor depends on the paper
        ' size, so smaller paper is drawn larger on screen. Example: zoom 0.5 on A3 gives p = 0.5
        ' × 2.05 = 1.025, and zoom 0.5 on A4 gives 1.45.
        If fＨデータ.LVＨ基本.Items(4).SubItems(1).Text = 1 Then
            倍率 = 1
        ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A1" Then
            倍率 = 1
        ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A2" Then
            倍率 = 1.45
        ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A3" Then
            倍率 = 2.05
        ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A4" Then
            倍率 = 2.9
        End If

        ' Column 1 and column 2 of setting item 4 give separate X and Y zoom, so the sheet can be
        ' stretched unevenly.
        p = CSng(fＨデータ.LVＨ基本.Items(4).SubItems(1).Text) * 倍率
        q = CSng(fＨデータ.LVＨ基本.Items(4).SubItems(2).Text) * 倍率

        ' Background code 1 to 12 picks the panel colour. Any other value leaves the current
        ' colour in place.
        Dim 背景色 As Single = fＨデータ.LVＨ基本.Items(7).SubItems(4).Text
        If 背景色 = 1 Then
            Panel1.BackColor = Color.White
        ElseIf 背景色 = 2 Then
            Panel1.BackColor = Color.Silver
        ElseIf 背景色 = 3 Then
            Panel1.BackColor = Color.Gainsboro
        ElseIf 背景色 = 4 Then
            Panel1.BackColor = Color.SkyBlue
        ElseIf 背景色 = 5 Then
            Panel1.BackColor = Color.LightCyan
        ElseIf 背景色 = 6 Then
            Panel1.BackColor = Color.Azure
        ElseIf 背景色 = 7 Then
            Panel1.BackColor = Color.Green
        ElseIf 背景色 = 8 Then
            Panel1.BackColor = Color.LightGreen
        ElseIf 背景色 = 9 Then
            Panel1.BackColor = Color.RosyBrown
        ElseIf 背景色 = 10 Then
            Panel1.BackColor = Color.PaleGoldenrod
        ElseIf 背景色 = 11 Then
            Panel1.BackColor = Color.LemonChiffon
        ElseIf 背景色 = 12 Then
            Panel1.BackColor = Color.Thistle
        End If

        ' From here on, coordinates are in sheet units and are multiplied by p and q before they
        ' reach the screen.
        e.Graphics.ScaleTransform(p, q)

        '用紙枠
        If fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A1" Then
            ' Dotted outline of the paper: A1 spans 3250 × 2290 sheet units, A2 2260 × 1660, A3
            ' 1640 × 1150 and A4 1130 × 830. An unknown paper code draws no outline.
            e.Graphics.DrawRectangle(鼠線1Dot, 1, 1, 3250, 2290)
        ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A2" Then
            e.Graphics.DrawRectangle(鼠線1Dot, 1, 1, 2260, 1660)
        ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A3" Then
            e.Graphics.DrawRectangle(鼠線1Dot, 1, 1, 1640, 1150)
        ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A4" Then
            e.Graphics.DrawRectangle(鼠線1Dot, 1, 1, 1130, 830)
        End If

        '方眼（Gridをbackcolorとしているため消去)
        Dim Hs1, Hs2 As String
        Hs1 = fＨデータ.LVＨ基本.Items(2).SubItems(11).Text
        Hs2 = fＨデータ.LVＨ基本.Items(1).SubItems(11).Text

        ' Setting (7,3) = "2" turns the grid off. Otherwise the paper code picks one of four grid
        ' layouts. Each layout draws solid major lines every 25 grid steps from step 20, then
        ' dotted minor lines. Each step is 7.875 sheet units from the layout's margin.
        If fＨデータ.LVＨ基本.Items(7).SubItems(3).Text = "2" Then
        ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A1" Then
            'A1スタンダード
            For i = 20 To 277 Step 1 * 25
                X1 = 50
                X2 = 3200
                ' Step i sits at 50 + 7.875·i. The first major line, i = 20, lands at y = 207.5,
                ' and the last, i = 270, at y = 2176.25, giving eleven horizontal major lines.
                Y1 = 50.0 + (1 * i) * 7.875
                Y2 = Y1
                e.Graphics.DrawLine(鼠線1, X1, Y1, X2, Y2)
            Next
            ' Vertical major lines run i = 20, 45, … 395, giving 16 lines; the last one sits at x
            ' = 3160.625.
            For i = 20 To 400 Step 1 * 25
                X1 = 50.0 + (1 * i) * 7.875
                X2 = X1
                Y1 = 50
                Y2 = 2230
                e.Graphics.DrawLine(鼠線1, X1, Y1, X2, Y2)
            Next
            ' Below a zoom of 0.5 only every fifth minor step is drawn. On A1 that means 56
            ' horizontal lines instead of 278 and 81 vertical lines instead of 401.
            If fＨデータ.LVＨ基本.Items(4).SubItems(1).Text < 0.5 Then
                For i = 0 To 277 Step 1 * 5
                    X1 = 50
                    X2 = 3200
                    Y1 = 50.0 + (1 * i) * 7.875
                    Y2 = Y1
                    e.Graphics.DrawLine(鼠線1Dot, X1, Y1, X2, Y2)
                Next
                For i = 0 To 400 Step 1 * 5
                    X1 = 50.0 + (1 * i) * 7.875
                    X2 = X1
                    Y1 = 50
                    Y2 = 2230
                    e.Graphics.DrawLine(鼠線1Dot, X1, Y1, X2, Y2)
                Next
            Else
                For i = 0 To 277 Step 1 * 1
                    X1 = 50
                    X2 = 3200
                    Y1 = 50.0 + (1 * i) * 7.875
                    Y2 = Y1
                    e.Graphics.DrawLine(鼠線1Dot, X1, Y1, X2, Y2)
                Next
                For i = 0 To 400 Step 1 * 1
                    X1 = 50.0 + (1 * i) * 7.875
                    X2 = X1
                    Y1 = 50
                    Y2 = 2230
                    e.Graphics.DrawLine(鼠線1Dot, X1, Y1, X2, Y2)
                Next
            End If
        ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A2" Then
            'A2スタンダード
            For i = 20 To 200 Step 1 * 25
                ' The A2 grid starts at 40 instead of 50. Its major horizontal lines fall at i =
                ' 20 … 195, eight in all, the last at y = 1575.625.
                X1 = 40
                X2 = 2220
                Y1 = 40.0 + (1 * i) * 7.875
                Y2 = Y1
                e.Graphics.DrawLine(鼠線1, X1, Y1, X2, Y2)
            Next
            For i = 20 To 277 Step 1 * 25
                X1 = 40.0 + (1 * i) * 7.875
                X2 = X1
                Y1 = 40
                Y2 = 1620
                e.Graphics.DrawLine(鼠線1, X1, Y1, X2, Y2)
            Next
            ' Same zoom threshold as A1: the coarse minor grid has 41 horizontal and 56 vertical
            ' lines, and the fine one 201 and 278.
            If fＨデータ.LVＨ基本.Items(4).SubItems(1).Text < 0.5 Then
                For i = 0 To 200 Step 1 * 5
                    X1 = 40
                    X2 = 2220
                    Y1 = 40.0 + (1 * i) * 7.875
                    Y2 = Y1
                    e.Graphics.DrawLine(鼠線1Dot, X1, Y1, X2, Y2)
                Next
                For i = 0 To 277 Step 1 * 5
                    X1 = 40.0 + (1 * i) * 7.875
                    X2 = X1
                    Y1 = 40
                    Y2 = 1620
                    e.Graphics.DrawLine(鼠線1Dot, X1, Y1, X2, Y2)
                Next
            Else
                For i = 0 To 200 Step 1 * 1
                    X1 = 40
                    X2 = 2220
                    Y1 = 40.0 + (1 * i) * 7.875
                    Y2 = Y1
                    e.Graphics.DrawLine(鼠線1Dot, X1, Y1, X2, Y2)
                Next
                For i = 0 To 277 Step 1 * 1
                    X1 = 40.0 + (1 * i) * 7.875
                    X2 = X1
                    Y1 = 40
                    Y2 = 1620
                    e.Graphics.DrawLine(鼠線1Dot, X1, Y1, X2, Y2)
                Next
            End If
        ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A3" Then
            'A3スタンダード
            For i = 20 To 138 Step 1 * 25
                ' The A3 grid is offset from 30 and has five major horizontal lines (i = 20 … 120)
                ' and eight vertical ones (i = 20 … 195).
                X1 = 30
                X2 = 1610
                Y1 = 30.0 + (1 * i) * 7.875
                Y2 = Y1
                e.Graphics.DrawLine(鼠線1, X1, Y1, X2, Y2)
            Next
            For i = 20 To 200 Step 1 * 25
                X1 = 30.0 + (1 * i) * 7.875
                X2 = X1
                Y1 = 30
                Y2 = 1120
                e.Graphics.DrawLine(鼠線1, X1, Y1, X2, Y2)
            Next
            If fＨデータ.LVＨ基本.Items(4).SubItems(1).Text < 0.5 Then
                For i = 0 To 138 Step 1 * 5
                    X1 = 30
                    X2 = 1610
                    Y1 = 30.0 + (1 * i) * 7.875
                    Y2 = Y1
                    e.Graphics.DrawLine(鼠線1Dot, X1, Y1, X2, Y2)
                Next
                For i = 0 To 200 Step 1 * 5
                    X1 = 30.0 + (1 * i) * 7.875
                    X2 = X1
                    Y1 = 30
                    Y2 = 1120
                    e.Graphics.DrawLine(鼠線1Dot, X1, Y1, X2, Y2)
                Next
            Else
                ' Fine A3 grid: the 139 horizontal lines end at y = 30 + 138 × 7.875 = 1116.75,
                ' and the 201 vertical lines end at x = 1605. Both stay inside the 1120 and 1610
                ' ends of the lines.
                For i = 0 To 138 Step 1 * 1
                    X1 = 30
                    X2 = 1610
                    Y1 = 30.0 + (1 * i) * 7.875
                    Y2 = Y1
                    e.Graphics.DrawLine(鼠線1Dot, X1, Y1, X2, Y2)
                Next
                For i = 0 To 200 Step 1 * 1
                    X1 = 30.0 + (1 * i) * 7.875
                    X2 = X1
                    Y1 = 30
                    Y2 = 1120
                    e.Graphics.DrawLine(鼠線1Dot, X1, Y1, X2, Y2)
                Next
            End If
        ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A4" Then
            'A4スタンダード
            For i = 20 To 100 Step 1 * 25
                ' The A4 grid starts from 20, with four major horizontal lines (i = 20, 45, 70,
                ' 95) and five vertical ones (i = 20 … 120).
                X1 = 20
                X2 = 1110
                Y1 = 20.0 + (1 * i) * 7.875
                Y2 = Y1
                e.Graphics.DrawLine(鼠線1, X1, Y1, X2, Y2)
            Next
            For i = 20 To 138 Step 1 * 25
                X1 = 20.0 + (1 * i) * 7.875
                X2 = X1
                Y1 = 20
                Y2 = 810
                e.Graphics.DrawLine(鼠線1, X1, Y1, X2, Y2)
            Next
            If fＨデータ.LVＨ基本.Items(4).SubItems(1).Text < 0.5 Then
                For i = 0 To 100 Step 1 * 5
                    X1 = 20
                    X2 = 1110
                    Y1 = 20.0 + (1 * i) * 7.875
                    Y2 = Y1
                    e.Graphics.DrawLine(鼠線1Dot, X1, Y1, X2, Y2)
                Next
                For i = 0 To 138 Step 1 * 5
                    X1 = 20.0 + (1 * i) * 7.875
                    X2 = X1
                    Y1 = 20
                    Y2 = 810
                    e.Graphics.DrawLine(鼠線1Dot, X1, Y1, X2, Y2)
                Next
            Else
                ' Fine A4 grid: the last horizontal line is at 20 + 100 × 7.875 = 807.5 and the
                ' last vertical at 1106.75, inside the 810 and 1110 ends of the lines.
                For i = 0 To 100 Step 1
                    X1 = 20
                    X2 = 1110
                    Y1 = 20.0 + (1 * i) * 7.875
                    Y2 = Y1
                    e.Graphics.DrawLine(鼠線1Dot, X1, Y1, X2, Y2)
                Next
                For i = 0 To 138 Step 1
                    X1 = 20.0 + (1 * i) * 7.875
                    X2 = X1
                    Y1 = 20
                    Y2 = 810
                    e.Graphics.DrawLine(鼠線1Dot, X1, Y1, X2, Y2)
                Next
            End If
        End If

        '方眼座標
        Y1 = 0
        ' Coordinate labels along the top and left edges. Each top label is rotated: the origin
        ' moves to the label point, turns 90 degrees, the text is drawn at the new origin, and
        ' then the transform is reset and the page scale reapplied. Without the reapplied scale
        ' the next label would be drawn unscaled.
        If fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A1" Then
            For i = 0 To 400 Step 1 * 25
                X1 = i * 7.875
                ' The label number is 8·i while its position is 7.875·i, so i = 400 is placed at x
                ' = 3150 and reads "X=3200".
                S = CStr(8 * i)
                ' TranslateTransform prepends by default, so X1 is taken in sheet units and is
                ' itself scaled by p.
                e.Graphics.TranslateTransform(X1, Y1)
                X1 = 0
                Y1 = 0
                e.Graphics.RotateTransform(90)
                e.Graphics.DrawString("X=" & S, ﾌｫﾝﾄ12G, Brushes.Gray, X1, 0)
                e.Graphics.ResetTransform()
                e.Graphics.ScaleTransform(p, q)
            Next
            ' Left-edge labels need no rotation. A1 has twelve of them, i = 0 … 275, the last
            ' reading "Y=2200" at y = 2165.625.
            For i = 0 To 280 Step 1 * 25
                X1 = 0
                Y1 = i * 7.875
                S = CStr(8 * i)
                e.Graphics.DrawString("Y=" & S, ﾌｫﾝﾄ12G, Brushes.Gray, 0, Y1)
            Next
        ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A2" Then
            'A2の時縦
            For i = 0 To 280 Step 1 * 25
                X1 = i * 7.875
                S = CStr(8 * i)
                e.Graphics.TranslateTransform(X1, Y1)
                X1 = 0
                Y1 = 0
                e.Graphics.RotateTransform(90)
                e.Graphics.DrawString("X=" & S, ﾌｫﾝﾄ12G, Brushes.Gray, X1, 0)
                e.Graphics.ResetTransform()
                e.Graphics.ScaleTransform(p, q)
            Next
            For i = 0 To 200 Step 1 * 25
                X1 = 0
                Y1 = i * 7.875
                S = CStr(8 * i)
                e.Graphics.DrawString("Y=" & S, ﾌｫﾝﾄ12G, Brushes.Gray, 0, Y1)
            Next
        ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A3" Then
            'A3の時縦
            For i = 0 To 200 Step 1 * 25
                X1 = i * 7.875
                S = CStr(8 * i)
                e.Graphics.TranslateTransform(X1, Y1)
                X1 = 0
                Y1 = 0
                e.Graphics.RotateTransform(90)
                e.Graphics.DrawString("X=" & S, ﾌｫﾝﾄ12G, Brushes.Gray, X1, 0)
                e.Graphics.ResetTransform()
                e.Graphics.ScaleTransform(p, q)
            Next
            For i = 0 To 140 Step 1 * 25
                X1 = 0
                Y1 = i * 7.875
                S = CStr(8 * i)
                e.Graphics.DrawString("Y=" & S, ﾌｫﾝﾄ12G, Brushes.Gray, 0, Y1)
            Next
        ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A4" Then
            'A4の時縦
            For i = 0 To 140 Step 1 * 25
                X1 = i * 7.875
                S = CStr(8 * i)
                e.Graphics.TranslateTransform(X1, Y1)
                X1 = 0
                Y1 = 0
                e.Graphics.RotateTransform(90)
                e.Graphics.DrawString("X=" & S, ﾌｫﾝﾄ12G, Brushes.Gray, X1, 0)
                e.Graphics.ResetTransform()
                e.Graphics.ScaleTransform(p, q)
            Next
            For i = 0 To 100 Step 1 * 25
                X1 = 0
                Y1 = i * 7.875
                S = CStr(8 * i)
                e.Graphics.DrawString("Y=" & S, ﾌｫﾝﾄ12G, Brushes.Gray, 0, Y1)
            Next
        End If

        '表題及び数量集計表
        図線色 = fＨデータ.LVＨ基本.Items(5).SubItems(11).Text
        表線色 = fＨデータ.LVＨ基本.Items(5).SubItems(12).Text
        枠線色 = fＨデータ.LVＨ基本.Items(5).SubItems(13).Text
        ' Frame colour code 1 to 11 picks the pen pair for the drawing frame, and any other code
        ' falls back to black. These pens are replaced again before the station loop and before
        ' the tables.
        If 枠線色 = 1 Then
            線1 = 黒線1
            線2 = 黒線2
        ElseIf 枠線色 = 2 Then
            線1 = 赤線1
            線2 = 赤線2
        ElseIf 枠線色 = 3 Then
            線1 = 青線1
            線2 = 青線2
        ElseIf 枠線色 = 4 Then
            線1 = 黄線1
            線2 = 黄線2
        ElseIf 枠線色 = 5 Then
            線1 = 緑線1
            線2 = 緑線2
        ElseIf 枠線色 = 6 Then
            線1 = 茶線1
            線2 = 茶線2
        ElseIf 枠線色 = 7 Then
            線1 = 紫線1
            線2 = 紫線2
        ElseIf 枠線色 = 8 Then
            線1 = 鼠線1
            線2 = 鼠線2
        ElseIf 枠線色 = 9 Then
            線1 = 金線1
            線2 = 金線2
        ElseIf 枠線色 = 10 Then
            線1 = 水線1
            線2 = 水線2
        ElseIf 枠線色 = 11 Then
            線1 = 白線1
            線2 = 白線2
        Else
            線1 = 黒線1
            線2 = 黒線2
        End If

        ' B1 is a size step from −5 to 15. 縮尺 here is the vertical scale denominator, the one
        ' printed after "縦 Ｓ ＝ 1 /". The 縮尺 band sets the base font and the slope of the two label
        ' offsets, and B1 then moves one font step per unit. A step outside −5…15 gets the band's
        ' B1 = 0 font, but its value still feeds the offset formula unchanged.
        B1 = fＨデータ.LVＨ基本.Items(6).SubItems(13).Text
        縮尺 = fＨデータ.LVＨ基本.Items(8).SubItems(7).Text
        If 縮尺 <= 50 Then
            幅補正 = CSng(B1 * 2.5) + 19
            延長補正 = CSng(B1 * 2.5) + 6
            ' For 1:50 or larger: B1 = 0 gives 幅補正 = 19, 延長補正 = 6 and ﾌｫﾝﾄ14G; B1 = 4 gives 29, 16
            ' and ﾌｫﾝﾄ22G.
            If B1 = -5 Then
                ftmp = ﾌｫﾝﾄ9G
            ElseIf B1 = -4 Then
                ftmp = ﾌｫﾝﾄ10G
            ElseIf B1 = -3 Then
                ftmp = ﾌｫﾝﾄ11G
            ElseIf B1 = -2 Then
                ftmp = ﾌｫﾝﾄ12G
            ElseIf B1 = -1 Then
                ftmp = ﾌｫﾝﾄ13G
            ElseIf B1 = 0 Then
                ftmp = ﾌｫﾝﾄ14G
            ElseIf B1 = 1 Then
                ftmp = ﾌｫﾝﾄ16G
            ElseIf B1 = 2 Then
                ftmp = ﾌｫﾝﾄ18G
            ElseIf B1 = 3 Then
                ftmp = ﾌｫﾝﾄ20G
            ElseIf B1 = 4 Then
                ftmp = ﾌｫﾝﾄ22G
            ElseIf B1 = 5 Then
                ftmp = ﾌｫﾝﾄ24G
            ElseIf B1 = 6 Then
                ftmp = ﾌｫﾝﾄ26G
            ElseIf B1 = 7 Then
                ftmp = ﾌｫﾝﾄ28G
            ElseIf B1 = 8 Then
                ftmp = ﾌｫﾝﾄ30G
            ElseIf B1 = 9 Then
                ftmp = ﾌｫﾝﾄ32G
            ElseIf B1 = 10 Then
                ftmp = ﾌｫﾝﾄ34G
            ElseIf B1 = 11 Then
                ftmp = ﾌｫﾝﾄ36G
            ElseIf B1 = 12 Then
                ftmp = ﾌｫﾝﾄ37G
            ElseIf B1 = 13 Then
                ftmp = ﾌｫﾝﾄ38G
            ElseIf B1 = 14 Then
                ftmp = ﾌｫﾝﾄ39G
            ElseIf B1 = 15 Then
                ftmp = ﾌｫﾝﾄ40G
            Else
                ftmp = ﾌｫﾝﾄ14G
            End If
        ElseIf 縮尺 <= 100 Then
            幅補正 = CSng(B1 * 1.7) + 18
            延長補正 = CSng(B1 * 1.7) + 4
            ' Up to 1:100 the slope is 1.7: B1 = 3 gives 幅補正 = 5.1 + 18 = 23.1, 延長補正 = 9.1 and
            ' ﾌｫﾝﾄ16G.
            If B1 = -5 Then
                ftmp = ﾌｫﾝﾄ8G
            ElseIf B1 = -4 Then
                ftmp = ﾌｫﾝﾄ9G
            ElseIf B1 = -3 Then
                ftmp = ﾌｫﾝﾄ10G
            ElseIf B1 = -2 Then
                ftmp = ﾌｫﾝﾄ11G
            ElseIf B1 = -1 Then
                ftmp = ﾌｫﾝﾄ12G
            ElseIf B1 = 0 Then
                ftmp = ﾌｫﾝﾄ13G
            ElseIf B1 = 1 Then
                ftmp = ﾌｫﾝﾄ14G
            ElseIf B1 = 2 Then
                ftmp = ﾌｫﾝﾄ15G
            ElseIf B1 = 3 Then
                ftmp = ﾌｫﾝﾄ16G
            ElseIf B1 = 4 Then
                ftmp = ﾌｫﾝﾄ17G
            ElseIf B1 = 5 Then
                ftmp = ﾌｫﾝﾄ18G
            ElseIf B1 = 6 Then
                ftmp = ﾌｫﾝﾄ19G
            ElseIf B1 = 7 Then
                ftmp = ﾌｫﾝﾄ20G
            ElseIf B1 = 8 Then
                ftmp = ﾌｫﾝﾄ22G
            ElseIf B1 = 9 Then
                ftmp = ﾌｫﾝﾄ24G
            ElseIf B1 = 10 Then
                ftmp = ﾌｫﾝﾄ26G
            ElseIf B1 = 11 Then
                ftmp = ﾌｫﾝﾄ28G
            ElseIf B1 = 12 Then
                ftmp = ﾌｫﾝﾄ30G
            ElseIf B1 = 13 Then
                ftmp = ﾌｫﾝﾄ32G
            ElseIf B1 = 14 Then
                ftmp = ﾌｫﾝﾄ36G
            ElseIf B1 = 15 Then
                ftmp = ﾌｫﾝﾄ38G
            Else
                ftmp = ﾌｫﾝﾄ13G
            End If
        ElseIf 縮尺 <= 200 Then
            幅補正 = CSng(B1 * 1.6) + 17
            延長補正 = CSng(B1 * 1.6) + 2
            ' Up to 1:200: B1 = −2 gives 幅補正 = −3.2 + 17 = 13.8, 延長補正 = −1.2 and ﾌｫﾝﾄ10G. A
            ' negative length offset draws the measured length slightly below Y1 instead of above
            ' it, closer to the design value.
            If B1 = -5 Then
                ftmp = ﾌｫﾝﾄ7G
            ElseIf B1 = -4 Then
                ftmp = ﾌｫﾝﾄ8G
            ElseIf B1 = -3 Then
                ftmp = ﾌｫﾝﾄ9G
            ElseIf B1 = -2 Then
                ftmp = ﾌｫﾝﾄ10G
            ElseIf B1 = -1 Then
                ftmp = ﾌｫﾝﾄ11G
            ElseIf B1 = 0 Then
                ftmp = ﾌｫﾝﾄ12G
            ElseIf B1 = 1 Then
                ftmp = ﾌｫﾝﾄ13G
            ElseIf B1 = 2 Then
                ftmp = ﾌｫﾝﾄ14G
            ElseIf B1 = 3 Then
                ftmp = ﾌｫﾝﾄ15G
            ElseIf B1 = 4 Then
                ftmp = ﾌｫﾝﾄ16G
            ElseIf B1 = 5 Then
                ftmp = ﾌｫﾝﾄ17G
            ElseIf B1 = 6 Then
                ftmp = ﾌｫﾝﾄ18G
            ElseIf B1 = 7 Then
                ftmp = ﾌｫﾝﾄ19G
            ElseIf B1 = 8 Then
                ftmp = ﾌｫﾝﾄ20G
            ElseIf B1 = 9 Then
                ftmp = ﾌｫﾝﾄ22G
            ElseIf B1 = 10 Then
                ftmp = ﾌｫﾝﾄ24G
            ElseIf B1 = 11 Then
                ftmp = ﾌｫﾝﾄ26G
            ElseIf B1 = 12 Then
                ftmp = ﾌｫﾝﾄ28G
            ElseIf B1 = 13 Then
                ftmp = ﾌｫﾝﾄ30G
            ElseIf B1 = 14 Then
                ftmp = ﾌｫﾝﾄ32G
            ElseIf B1 = 15 Then
                ftmp = ﾌｫﾝﾄ34G
            Else
                ftmp = ﾌｫﾝﾄ12G
            End If
        ElseIf 縮尺 <= 300 Then
            幅補正 = CSng(B1 * 1.5) + 16
            延長補正 = CSng(B1 * 1.5) + 2
            ' Up to 1:300: B1 = 2 gives 幅補正 = 3 + 16 = 19, 延長補正 = 5 and ﾌｫﾝﾄ13G.
            If B1 = -5 Then
                ftmp = ﾌｫﾝﾄ6G
            ElseIf B1 = -4 Then
                ftmp = ﾌｫﾝﾄ7G
            ElseIf B1 = -3 Then
                ftmp = ﾌｫﾝﾄ8G
            ElseIf B1 = -2 Then
                ftmp = ﾌｫﾝﾄ9G
            ElseIf B1 = -1 Then
                ftmp = ﾌｫﾝﾄ10G
            ElseIf B1 = 0 Then
                ftmp = ﾌｫﾝﾄ11G
            ElseIf B1 = 1 Then
                ftmp = ﾌｫﾝﾄ12G
            ElseIf B1 = 2 Then
                ftmp = ﾌｫﾝﾄ13G
            ElseIf B1 = 3 Then
                ftmp = ﾌｫﾝﾄ14G
            ElseIf B1 = 4 Then
                ftmp = ﾌｫﾝﾄ15G
            ElseIf B1 = 5 Then
                ftmp = ﾌｫﾝﾄ16G
            ElseIf B1 = 6 Then
                ftmp = ﾌｫﾝﾄ17G
            ElseIf B1 = 7 Then
                ftmp = ﾌｫﾝﾄ18G
            ElseIf B1 = 8 Then
                ftmp = ﾌｫﾝﾄ19G
            ElseIf B1 = 9 Then
                ftmp = ﾌｫﾝﾄ20G
            ElseIf B1 = 10 Then
                ftmp = ﾌｫﾝﾄ22G
            ElseIf B1 = 11 Then
                ftmp = ﾌｫﾝﾄ24G
            ElseIf B1 = 12 Then
                ftmp = ﾌｫﾝﾄ26G
            ElseIf B1 = 13 Then
                ftmp = ﾌｫﾝﾄ28G
            ElseIf B1 = 14 Then
                ftmp = ﾌｫﾝﾄ30G
            ElseIf B1 = 15 Then
                ftmp = ﾌｫﾝﾄ32G
            Else
                ftmp = ﾌｫﾝﾄ11G
            End If
        ElseIf 縮尺 <= 400 Then
            幅補正 = CSng(B1 * 1.3) + 15
            延長補正 = CSng(B1 * 1.3) + 2
            ' Up to 1:400: B1 = 10 gives 幅補正 = 13 + 15 = 28, 延長補正 = 15 and ﾌｫﾝﾄ20G.
            If B1 = -5 Then
                ftmp = ﾌｫﾝﾄ5G
            ElseIf B1 = -4 Then
                ftmp = ﾌｫﾝﾄ6G
            ElseIf B1 = -3 Then
                ftmp = ﾌｫﾝﾄ7G
            ElseIf B1 = -2 Then
                ftmp = ﾌｫﾝﾄ8G
            ElseIf B1 = -1 Then
                ftmp = ﾌｫﾝﾄ9G
            ElseIf B1 = 0 Then
                ftmp = ﾌｫﾝﾄ10G
            ElseIf B1 = 1 Then
                ftmp = ﾌｫﾝﾄ11G
            ElseIf B1 = 2 Then
                ftmp = ﾌｫﾝﾄ12G
            ElseIf B1 = 3 Then
                ftmp = ﾌｫﾝﾄ13G
            ElseIf B1 = 4 Then
                ftmp = ﾌｫﾝﾄ14G
            ElseIf B1 = 5 Then
                ftmp = ﾌｫﾝﾄ15G
            ElseIf B1 = 6 Then
                ftmp = ﾌｫﾝﾄ16G
            ElseIf B1 = 7 Then
                ftmp = ﾌｫﾝﾄ17G
            ElseIf B1 = 8 Then
                ftmp = ﾌｫﾝﾄ18G
            ElseIf B1 = 9 Then
                ftmp = ﾌｫﾝﾄ19G
            ElseIf B1 = 10 Then
                ftmp = ﾌｫﾝﾄ20G
            ElseIf B1 = 11 Then
                ftmp = ﾌｫﾝﾄ22G
            ElseIf B1 = 12 Then
                ftmp = ﾌｫﾝﾄ24G
            ElseIf B1 = 13 Then
                ftmp = ﾌｫﾝﾄ26G
            ElseIf B1 = 14 Then
                ftmp = ﾌｫﾝﾄ28G
            ElseIf B1 = 15 Then
                ftmp = ﾌｫﾝﾄ30G
            Else
                ftmp = ﾌｫﾝﾄ10G
            End If
        ElseIf 縮尺 <= 500 Then
            幅補正 = CSng(B1 * 1.1) + 14
            延長補正 = CSng(B1 * 1.1)
            ' Up to 1:500 the length offset has no constant term: B1 = 5 gives 幅補正 = 19.5, 延長補正 =
            ' 5.5 and ﾌｫﾝﾄ14G.
            If B1 = -5 Then
                ftmp = ﾌｫﾝﾄ4G
            ElseIf B1 = -4 Then
                ftmp = ﾌｫﾝﾄ5G
            ElseIf B1 = -3 Then
                ftmp = ﾌｫﾝﾄ6G
            ElseIf B1 = -2 Then
                ftmp = ﾌｫﾝﾄ7G
            ElseIf B1 = -1 Then
                ftmp = ﾌｫﾝﾄ8G
            ElseIf B1 = 0 Then
                ftmp = ﾌｫﾝﾄ9G
            ElseIf B1 = 1 Then
                ftmp = ﾌｫﾝﾄ10G
            ElseIf B1 = 2 Then
                ftmp = ﾌｫﾝﾄ11G
            ElseIf B1 = 3 Then
                ftmp = ﾌｫﾝﾄ12G
            ElseIf B1 = 4 Then
                ftmp = ﾌｫﾝﾄ13G
            ElseIf B1 = 5 Then
                ftmp = ﾌｫﾝﾄ14G
            ElseIf B1 = 6 Then
                ftmp = ﾌｫﾝﾄ15G
            ElseIf B1 = 7 Then
                ftmp = ﾌｫﾝﾄ16G
            ElseIf B1 = 8 Then
                ftmp = ﾌｫﾝﾄ17G
            ElseIf B1 = 9 Then
                ftmp = ﾌｫﾝﾄ18G
            ElseIf B1 = 10 Then
                ftmp = ﾌｫﾝﾄ19G
            ElseIf B1 = 11 Then
                ftmp = ﾌｫﾝﾄ20G
            ElseIf B1 = 12 Then
                ftmp = ﾌｫﾝﾄ21G
            ElseIf B1 = 13 Then
                ftmp = ﾌｫﾝﾄ22G
            ElseIf B1 = 14 Then
                ftmp = ﾌｫﾝﾄ23G
            ElseIf B1 = 15 Then
                ftmp = ﾌｫﾝﾄ24G
            Else
                ftmp = ﾌｫﾝﾄ9G
            End If
        ElseIf 縮尺 <= 600 Then
            幅補正 = CSng(B1 * 1.1) + 12
            延長補正 = CSng(B1 * 1.1) - 2
            ' Up to 1:600: B1 = 4 gives 幅補正 = 4.4 + 12 = 16.4, 延長補正 = 2.4 and ﾌｫﾝﾄ12G.
            If B1 = -5 Then
                ftmp = ﾌｫﾝﾄ3G
            ElseIf B1 = -4 Then
                ftmp = ﾌｫﾝﾄ4G
            ElseIf B1 = -3 Then
                ftmp = ﾌｫﾝﾄ5G
            ElseIf B1 = -2 Then
                ftmp = ﾌｫﾝﾄ6G
            ElseIf B1 = -1 Then
                ftmp = ﾌｫﾝﾄ7G
            ElseIf B1 = 0 Then
                ftmp = ﾌｫﾝﾄ8G
            ElseIf B1 = 1 Then
                ftmp = ﾌｫﾝﾄ9G
            ElseIf B1 = 2 Then
                ftmp = ﾌｫﾝﾄ10G
            ElseIf B1 = 3 Then
                ftmp = ﾌｫﾝﾄ11G
            ElseIf B1 = 4 Then
                ftmp = ﾌｫﾝﾄ12G
            ElseIf B1 = 5 Then
                ftmp = ﾌｫﾝﾄ13G
            ElseIf B1 = 6 Then
                ftmp = ﾌｫﾝﾄ14G
            ElseIf B1 = 7 Then
                ftmp = ﾌｫﾝﾄ15G
            ElseIf B1 = 8 Then
                ftmp = ﾌｫﾝﾄ16G
            ElseIf B1 = 9 Then
                ftmp = ﾌｫﾝﾄ17G
            ElseIf B1 = 10 Then
                ftmp = ﾌｫﾝﾄ18G
            ElseIf B1 = 11 Then
                ftmp = ﾌｫﾝﾄ19G
            ElseIf B1 = 12 Then
                ftmp = ﾌｫﾝﾄ20G
            ElseIf B1 = 13 Then
                ftmp = ﾌｫﾝﾄ21G
            ElseIf B1 = 14 Then
                ftmp = ﾌｫﾝﾄ22G
            ElseIf B1 = 15 Then
                ftmp = ﾌｫﾝﾄ23G
            Else
                ftmp = ﾌｫﾝﾄ8G
            End If
        ElseIf 縮尺 <= 700 Then
            幅補正 = CSng(B1 * 1.0) + 11
            延長補正 = CSng(B1 * 1.0) - 2
            ' Up to 1:700 the two smallest steps share ﾌｫﾝﾄ3G; B1 = −4 gives 幅補正 = 7 and 延長補正 =
            ' −6.
            If B1 = -5 Then
                ftmp = ﾌｫﾝﾄ3G
            ElseIf B1 = -4 Then
                ftmp = ﾌｫﾝﾄ3G
            ElseIf B1 = -3 Then
                ftmp = ﾌｫﾝﾄ4G
            ElseIf B1 = -2 Then
                ftmp = ﾌｫﾝﾄ5G
            ElseIf B1 = -1 Then
                ftmp = ﾌｫﾝﾄ6G
            ElseIf B1 = 0 Then
                ftmp = ﾌｫﾝﾄ7G
            ElseIf B1 = 1 Then
                ftmp = ﾌｫﾝﾄ8G
            ElseIf B1 = 2 Then
                ftmp = ﾌｫﾝﾄ9G
            ElseIf B1 = 3 Then
                ftmp = ﾌｫﾝﾄ10G
            ElseIf B1 = 4 Then
                ftmp = ﾌｫﾝﾄ11G
            ElseIf B1 = 5 Then
                ftmp = ﾌｫﾝﾄ12G
            ElseIf B1 = 6 Then
                ftmp = ﾌｫﾝﾄ13G
            ElseIf B1 = 7 Then
                ftmp = ﾌｫﾝﾄ14G
            ElseIf B1 = 8 Then
                ftmp = ﾌｫﾝﾄ15G
            ElseIf B1 = 9 Then
                ftmp = ﾌｫﾝﾄ16G
            ElseIf B1 = 10 Then
                ftmp = ﾌｫﾝﾄ17G
            ElseIf B1 = 11 Then
                ftmp = ﾌｫﾝﾄ18G
            ElseIf B1 = 12 Then
                ftmp = ﾌｫﾝﾄ19G
            ElseIf B1 = 13 Then
                ftmp = ﾌｫﾝﾄ20G
            ElseIf B1 = 14 Then
                ftmp = ﾌｫﾝﾄ21G
            ElseIf B1 = 15 Then
                ftmp = ﾌｫﾝﾄ22G
            Else
                ftmp = ﾌｫﾝﾄ7G
            End If
        ElseIf 縮尺 <= 800 Then
            幅補正 = CSng(B1 * 1.0) + 10
            延長補正 = CSng(B1 * 1.0) - 4
            ' Up to 1:800 steps −5 to −2 all use ﾌｫﾝﾄ4G; B1 = 6 gives 幅補正 = 16, 延長補正 = 2 and
            ' ﾌｫﾝﾄ12G.
            If B1 = -5 Then
                ftmp = ﾌｫﾝﾄ4G
            ElseIf B1 = -4 Then
                ftmp = ﾌｫﾝﾄ4G
            ElseIf B1 = -3 Then
                ftmp = ﾌｫﾝﾄ4G
            ElseIf B1 = -2 Then
                ftmp = ﾌｫﾝﾄ4G
            ElseIf B1 = -1 Then
                ftmp = ﾌｫﾝﾄ5G
            ElseIf B1 = 0 Then
                ftmp = ﾌｫﾝﾄ6G
            ElseIf B1 = 1 Then
                ftmp = ﾌｫﾝﾄ7G
            ElseIf B1 = 2 Then
                ftmp = ﾌｫﾝﾄ8G
            ElseIf B1 = 3 Then
                ftmp = ﾌｫﾝﾄ9G
            ElseIf B1 = 4 Then
                ftmp = ﾌｫﾝﾄ10G
            ElseIf B1 = 5 Then
                ftmp = ﾌｫﾝﾄ11G
            ElseIf B1 = 6 Then
                ftmp = ﾌｫﾝﾄ12G
            ElseIf B1 = 7 Then
                ftmp = ﾌｫﾝﾄ13G
            ElseIf B1 = 8 Then
                ftmp = ﾌｫﾝﾄ14G
            ElseIf B1 = 9 Then
                ftmp = ﾌｫﾝﾄ15G
            ElseIf B1 = 10 Then
                ftmp = ﾌｫﾝﾄ16G
            ElseIf B1 = 11 Then
                ftmp = ﾌｫﾝﾄ17G
            ElseIf B1 = 12 Then
                ftmp = ﾌｫﾝﾄ18G
            ElseIf B1 = 13 Then
                ftmp = ﾌｫﾝﾄ19G
            ElseIf B1 = 14 Then
                ftmp = ﾌｫﾝﾄ20G
            ElseIf B1 = 15 Then
                ftmp = ﾌｫﾝﾄ21G
            Else
                ftmp = ﾌｫﾝﾄ6G
            End If
        ElseIf 縮尺 <= 900 Then
            幅補正 = CSng(B1 * 1.0) + 8
            延長補正 = CSng(B1 * 1.0) - 6
            ' Up to 1:900 steps −5 to −1 share ﾌｫﾝﾄ4G; B1 = 0 gives 幅補正 = 8, 延長補正 = −6 and ﾌｫﾝﾄ5G.
            If B1 = -5 Then
                ftmp = ﾌｫﾝﾄ4G
            ElseIf B1 = -4 Then
                ftmp = ﾌｫﾝﾄ4G
            ElseIf B1 = -3 Then
                ftmp = ﾌｫﾝﾄ4G
            ElseIf B1 = -2 Then
                ftmp = ﾌｫﾝﾄ4G
            ElseIf B1 = -1 Then
                ftmp = ﾌｫﾝﾄ4G
            ElseIf B1 = 0 Then
                ftmp = ﾌｫﾝﾄ5G
            ElseIf B1 = 1 Then
                ftmp = ﾌｫﾝﾄ6G
            ElseIf B1 = 2 Then
                ftmp = ﾌｫﾝﾄ7G
            ElseIf B1 = 3 Then
                ftmp = ﾌｫﾝﾄ8G
            ElseIf B1 = 4 Then
                ftmp = ﾌｫﾝﾄ9G
            ElseIf B1 = 5 Then
                ftmp = ﾌｫﾝﾄ10G
            ElseIf B1 = 6 Then
                ftmp = ﾌｫﾝﾄ11G
            ElseIf B1 = 7 Then
                ftmp = ﾌｫﾝﾄ12G
            ElseIf B1 = 8 Then
                ftmp = ﾌｫﾝﾄ13G
            ElseIf B1 = 9 Then
                ftmp = ﾌｫﾝﾄ14G
            ElseIf B1 = 10 Then
                ftmp = ﾌｫﾝﾄ15G
            ElseIf B1 = 11 Then
                ftmp = ﾌｫﾝﾄ16G
            ElseIf B1 = 12 Then
                ftmp = ﾌｫﾝﾄ17G
            ElseIf B1 = 13 Then
                ftmp = ﾌｫﾝﾄ18G
            ElseIf B1 = 14 Then
                ftmp = ﾌｫﾝﾄ19G
            ElseIf B1 = 15 Then
                ftmp = ﾌｫﾝﾄ20G
            Else
                ftmp = ﾌｫﾝﾄ5G
            End If
        ElseIf 縮尺 <= 1000 Then
            幅補正 = CSng(B1 * 1.0) + 6
            延長補正 = CSng(B1 * 1.0) - 9
            ' Up to 1:1000 every step at or below 0 uses ﾌｫﾝﾄ3G; B1 = 8 gives 幅補正 = 14, 延長補正 = −1
            ' and ﾌｫﾝﾄ11G.
            If B1 = -5 Then
                ftmp = ﾌｫﾝﾄ3G
            ElseIf B1 = -4 Then
                ftmp = ﾌｫﾝﾄ3G
            ElseIf B1 = -3 Then
                ftmp = ﾌｫﾝﾄ3G
            ElseIf B1 = -2 Then
                ftmp = ﾌｫﾝﾄ3G
            ElseIf B1 = -1 Then
                ftmp = ﾌｫﾝﾄ3G
            ElseIf B1 = 0 Then
                ftmp = ﾌｫﾝﾄ3G
            ElseIf B1 = 1 Then
                ftmp = ﾌｫﾝﾄ4G
            ElseIf B1 = 2 Then
                ftmp = ﾌｫﾝﾄ5G
            ElseIf B1 = 3 Then
                ftmp = ﾌｫﾝﾄ6G
            ElseIf B1 = 4 Then
                ftmp = ﾌｫﾝﾄ7G
            ElseIf B1 = 5 Then
                ftmp = ﾌｫﾝﾄ8G
            ElseIf B1 = 6 Then
                ftmp = ﾌｫﾝﾄ9G
            ElseIf B1 = 7 Then
                ftmp = ﾌｫﾝﾄ10G
            ElseIf B1 = 8 Then
                ftmp = ﾌｫﾝﾄ11G
            ElseIf B1 = 9 Then
                ftmp = ﾌｫﾝﾄ12G
            ElseIf B1 = 10 Then
                ftmp = ﾌｫﾝﾄ13G
            ElseIf B1 = 11 Then
                ftmp = ﾌｫﾝﾄ14G
            ElseIf B1 = 12 Then
                ftmp = ﾌｫﾝﾄ15G
            ElseIf B1 = 13 Then
                ftmp = ﾌｫﾝﾄ16G
            ElseIf B1 = 14 Then
                ftmp = ﾌｫﾝﾄ17G
            ElseIf B1 = 15 Then
                ftmp = ﾌｫﾝﾄ18G
            Else
                ftmp = ﾌｫﾝﾄ3G
            End If
        Else
            幅補正 = CSng(B1 * 1.6) + 17
            延長補正 = CSng(B1 * 1.6) + 2
            ' Scales beyond 1:1000 reuse the 1:200 table exactly: B1 = 1 gives 幅補正 = 18.6, 延長補正 =
            ' 3.6 and ﾌｫﾝﾄ13G.
            If B1 = -5 Then
                ftmp = ﾌｫﾝﾄ7G
            ElseIf B1 = -4 Then
                ftmp = ﾌｫﾝﾄ8G
            ElseIf B1 = -3 Then
                ftmp = ﾌｫﾝﾄ9G
            ElseIf B1 = -2 Then
                ftmp = ﾌｫﾝﾄ10G
            ElseIf B1 = -1 Then
                ftmp = ﾌｫﾝﾄ11G
            ElseIf B1 = 0 Then
                ftmp = ﾌｫﾝﾄ12G
            ElseIf B1 = 1 Then
                ftmp = ﾌｫﾝﾄ13G
            ElseIf B1 = 2 Then
                ftmp = ﾌｫﾝﾄ14G
            ElseIf B1 = 3 Then
                ftmp = ﾌｫﾝﾄ15G
            ElseIf B1 = 4 Then
                ftmp = ﾌｫﾝﾄ16G
            ElseIf B1 = 5 Then
                ftmp = ﾌｫﾝﾄ17G
            ElseIf B1 = 6 Then
                ftmp = ﾌｫﾝﾄ18G
            ElseIf B1 = 7 Then
                ftmp = ﾌｫﾝﾄ19G
            ElseIf B1 = 8 Then
                ftmp = ﾌｫﾝﾄ20G
            ElseIf B1 = 9 Then
                ftmp = ﾌｫﾝﾄ22G
            ElseIf B1 = 10 Then
                ftmp = ﾌｫﾝﾄ24G
            ElseIf B1 = 11 Then
                ftmp = ﾌｫﾝﾄ26G
            ElseIf B1 = 12 Then
                ftmp = ﾌｫﾝﾄ28G
            ElseIf B1 = 13 Then
                ftmp = ﾌｫﾝﾄ30G
            ElseIf B1 = 14 Then
                ftmp = ﾌｫﾝﾄ32G
            ElseIf B1 = 15 Then
                ftmp = ﾌｫﾝﾄ34G
            Else
                ftmp = ﾌｫﾝﾄ12G
            End If
        End If

        '図面枠
        If fＨデータ.LVＨ基本.Items(5).SubItems(2).Text = "2" Then
        Else
            ' Setting (5,2) = "2" omits the frame. DrawRectangle takes X2 and Y2 as width and
            ' height, so on A1 the frame runs from (50, 50) to (3200, 2230), exactly where the
            ' grid lines end. On A2 it runs from (40, 40) to (2220, 1620).
            If fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A1" Then
                X1 = 50
                X2 = 3150
                Y1 = 50
                Y2 = 2180
            ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A2" Then
                X1 = 40
                X2 = 2180
                Y1 = 40
                Y2 = 1580
            ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A3" Then
                X1 = 30
                X2 = 1580
                Y1 = 30
                Y2 = 1090
            ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A4" Then
                X1 = 20
                X2 = 1090
                Y1 = 20
                Y2 = 790
            End If
            e.Graphics.DrawRectangle(線2, X1, Y1, X2, Y2)
        End If

        '原点ZuX ZuY
        If fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A1" Then
            ' ZuX and ZuY move the title block from its A1 position into the smaller sheets, and
            ' 表題X and 表題Y are the base offsets later scaled by Z. On A1 the block spans x
            ' 2766–3160 and y 1914–2190. On A2, ZuX = 960 and ZuY = 610 move it to x 1806–2200 and
            ' y 1304–1580, inside the frame that ends at 2220 × 1620.
            ZuX = 0
            ZuY = 0
            表題X = 638
            表題Y = 443
        ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A2" Then
            ZuX = 960
            ZuY = 610
            表題X = 443
            表題Y = 320
        ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A3" Then
            ' On A3 the block lands at x 1206–1600, y 834–1110; on A4 at x 706–1100, y 504–780.
            ' Each sits just inside that paper's frame.
            ZuX = 1560
            ZuY = 1080
            表題X = 323
            表題Y = 225
        ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A4" Then
            ZuX = 2060
            ZuY = 1410
            表題X = 222
            表題Y = 157
        End If

        ' Z resizes the title block by dividing the page scale by FS3. Z = −4 (FS3 = 1.25) shrinks
        ' it to 80 %, and Z = 1 (FS3 = 0.833) enlarges it about 1.2 times. 表題X and 表題Y scale with
        ' it so the block's corner stays near the same spot. Example, A1 with Z = −4: 表題X =
        ' CInt(638 × 1.25) = 798, so the right edge falls at (3160 + 798) / 1.25 ≈ 3166 instead of
        ' 3160.
        Z = fＨデータ.LVＨ基本.Items(6).SubItems(11).Text
        If Z = -9 Then
            FS3 = 1.818
            表題X = CInt(表題X * 4.1)
            表題Y = CInt(表題Y * 4.1)
        ElseIf Z = -8 Then
            FS3 = 1.667
            表題X = CInt(表題X * 3.35)
            表題Y = CInt(表題Y * 3.35)
        ElseIf Z = -7 Then
            FS3 = 1.538
            表題X = CInt(表題X * 2.7)
            表題Y = CInt(表題Y * 2.7)
        ElseIf Z = -6 Then
            FS3 = 1.429
            表題X = CInt(表題X * 2.15)
            表題Y = CInt(表題Y * 2.15)
        ElseIf Z = -5 Then
            FS3 = 1.333
            表題X = CInt(表題X * 1.67)
            表題Y = CInt(表題Y * 1.67)
        ElseIf Z = -4 Then
            FS3 = 1.25
            表題X = CInt(表題X * 1.25)
            表題Y = CInt(表題Y * 1.25)
        ElseIf Z = -3 Then
            FS3 = 1.176
            表題X = CInt(表題X * 0.89)
            表題Y = CInt(表題Y * 0.89)
        ElseIf Z = -2 Then
            FS3 = 1.111
            表題X = CInt(表題X * 0.56)
            表題Y = CInt(表題Y * 0.56)
        ElseIf Z = -1 Then
            FS3 = 1.053
            表題X = CInt(表題X * 0.27)
            表題Y = CInt(表題Y * 0.28)
        ElseIf Z = 0 Then
            ' Z = 0 keeps the block at its base size and position, and any Z outside −9…3 is
            ' handled the same way.
            FS3 = 1
            表題X = 表題X * 0
            表題Y = 表題Y * 0
        ElseIf Z = 1 Then
            ' Positive Z enlarges the block, so the offset becomes negative to pull its origin
            ' back; on A1, Z = 1 gives 表題X = CInt(−638 × 0.82) = −523.
            FS3 = 0.833
            表題X = CInt(-表題X * 0.82)
            表題Y = CInt(-表題Y * 0.82)
        ElseIf Z = 2 Then
            FS3 = 0.714
            表題X = CInt(-表題X * 1.41)
            表題Y = CInt(-表題Y * 1.4)
        ElseIf Z = 3 Then
            FS3 = 0.625
            表題X = CInt(-表題X * 1.85)
            表題Y = CInt(-表題Y * 1.84)
        Else
            FS3 = 1
            表題X = 表題X * 0
            表題Y = 表題Y * 0
        End If
        ' The title block is the only part drawn at p/FS3, q/FS3.
        e.Graphics.ResetTransform()
        e.Graphics.ScaleTransform(p / FS3, q / FS3)

        '図面番号、工事名、縮尺など
        If fＨデータ.LVＨ基本.Items(5).SubItems(3).Text = "2" Then
        Else
            ' Setting (5,3) = "2" hides the whole title block. Otherwise it is a 394 × 276 box,
            ' split into five rows by rules at y 1992, 2051, 2090 and 2129. A divider at x 2884
            ' separates captions from values, except in the scale row, which is split at 2960
            ' instead. Every coordinate adds 表題X or 表題Y and subtracts ZuX or ZuY.
            With e.Graphics
                .DrawRectangle(線2, 2766 + 表題X - ZuX, 1914 + 表題Y - ZuY, 394, 276)
                .DrawLine(線1, 2766 + 表題X - ZuX, 1992 + 表題Y - ZuY, 3160 + 表題X - ZuX, 1992 + 表題Y - ZuY)
                .DrawLine(線1, 2766 + 表題X - ZuX, 2051 + 表題Y - ZuY, 3160 + 表題X - ZuX, 2051 + 表題Y - ZuY)
                .DrawLine(線1, 2766 + 表題X - ZuX, 2090 + 表題Y - ZuY, 3160 + 表題X - ZuX, 2090 + 表題Y - ZuY)
                .DrawLine(線1, 2766 + 表題X - ZuX, 2129 + 表題Y - ZuY, 3160 + 表題X - ZuX, 2129 + 表題Y - ZuY)
                .DrawLine(線1, 2884 + 表題X - ZuX, 1914 + 表題Y - ZuY, 2884 + 表題X - ZuX, 2090 + 表題Y - ZuY)
                .DrawLine(線1, 2884 + 表題X - ZuX, 2129 + 表題Y - ZuY, 2884 + 表題X - ZuX, 2190 + 表題Y - ZuY)
                .DrawLine(線1, 2960 + 表題X - ZuX, 2090 + 表題Y - ZuY, 2960 + 表題X - ZuX, 2129 + 表題Y - ZuY)
            End With
            With e.Graphics
                ' The first row holds three value lines at y 1925, 1945 and 1965, taken from
                ' columns 2 to 4 of setting item 1, with the caption level with the middle one.
                .DrawString("工　　事　　名", ﾌｫﾝﾄ12G, Brushes.Black, 2775 + 表題X - ZuX, 1945 + 表題Y - ZuY)
                .DrawString(fＨデータ.LVＨ基本.Items(1).SubItems(2).Text, ﾌｫﾝﾄ12G, Brushes.Black, 2895 + 表題X - ZuX, 1925 + 表題Y - ZuY)
                .DrawString(fＨデータ.LVＨ基本.Items(1).SubItems(3).Text, ﾌｫﾝﾄ12G, Brushes.Black, 2895 + 表題X - ZuX, 1945 + 表題Y - ZuY)
                .DrawString(fＨデータ.LVＨ基本.Items(1).SubItems(4).Text, ﾌｫﾝﾄ12G, Brushes.Black, 2895 + 表題X - ZuX, 1965 + 表題Y - ZuY)
                .DrawString("施 工 箇 所 名", ﾌｫﾝﾄ12G, Brushes.Black, 2775 + 表題X - ZuX, 2013 + 表題Y - ZuY)
                .DrawString(fＨデータ.LVＨ基本.Items(1).SubItems(5).Text, ﾌｫﾝﾄ12G, Brushes.Black, 2895 + 表題X - ZuX, 2013 + 表題Y - ZuY)
                .DrawString("図　面　種　類", ﾌｫﾝﾄ12G, Brushes.Black, 2775 + 表題X - ZuX, 2063 + 表題Y - ZuY)
                .DrawString(fＨデータ.LVＨ基本.Items(1).SubItems(6).Text, ﾌｫﾝﾄ12G, Brushes.Black, 2895 + 表題X - ZuX, 2063 + 表題Y - ZuY)
                .DrawString("縮　尺 　 図　示", ﾌｫﾝﾄ12G, Brushes.Black, 2775 + 表題X - ZuX, 2102 + 表題Y - ZuY)
                ' The drawing-number cell joins (2,11) and (7,7) with a full-width slash between
                ' them.
                .DrawString("図面番号  " & fＨデータ.LVＨ基本.Items(2).SubItems(11).Text & "　／　" & fＨデータ.LVＨ基本.Items(7).SubItems(7).Text, ﾌｫﾝﾄ12G, Brushes.Black, 2970 + 表題X - ZuX, 2102 + 表題Y - ZuY)
                .DrawString("事　務　所　名", ﾌｫﾝﾄ12G, Brushes.Black, 2775 + 表題X - ZuX, 2150 + 表題Y - ZuY)
                .DrawString(fＨデータ.LVＨ基本.Items(1).SubItems(9).Text, ﾌｫﾝﾄ12G, Brushes.Black, 2895 + 表題X - ZuX, 2150 + 表題Y - ZuY)
            End With
            ' Resetting here and again after End If leaves an identity transform whether or not
            ' the block was drawn.
            e.Graphics.ResetTransform()
        End If
        e.Graphics.ResetTransform()

        '測点＆スケール
        e.Graphics.ScaleTransform(p, q)
        ' Setting (5,4) = "2" hides the sheet heading and scale line. X1 is about the middle of
        ' the paper width (1600 on A1, 555 on A4), and the heading from (1,1) is centred on it.
        ' off drops the scale line below it by an amount matched to the fonts.
        If fＨデータ.LVＨ基本.Items(5).SubItems(4).Text = "2" Then
        Else
            If fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A1" Then
                'A1の時横 専用
                X1 = 1600
                Y1 = 100
                ft = ﾌｫﾝﾄ20G
                fs = ﾌｫﾝﾄ14G
                j操作ヒント = 0
                off = 30
            ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A2" Then
                'A2の時横 専用
                X1 = 1110
                Y1 = 80
                ft = ﾌｫﾝﾄ18G
                fs = ﾌｫﾝﾄ12G
                j操作ヒント = 0
                off = 25
            ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A3" Then
                'A3の時横 専用
                X1 = 805
                Y1 = 60
                ft = ﾌｫﾝﾄ16G
                fs = ﾌｫﾝﾄ10G
                j操作ヒント = 0
                off = 22
            ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A4" Then
                'A4の時横 専用
                X1 = 555
                Y1 = 40
                ft = ﾌｫﾝﾄ12G
                fs = ﾌｫﾝﾄ8G
                j操作ヒント = 0
                off = 17
            Else
                ft = ﾌｫﾝﾄ20G
                fs = ﾌｫﾝﾄ14G
                j操作ヒント = 0
                off = 30
            End If
            pag1.Alignment = StringAlignment.Center
            e.Graphics.DrawString(fＨデータ.LVＨ基本.Items(1).SubItems(1).Text, ft, Brushes.Black, X1, Y1, pag1)
            S = "横 Ｓ ＝ 1 / " & fＨデータ.LVＨ基本.Items(8).SubItems(6).Text _
                & "　　縦 Ｓ ＝ 1 / " & fＨデータ.LVＨ基本.Items(8).SubItems(7).Text
            ' Setting (5,10) = "3" keeps the heading but drops the scale line, and the same value
            ' later skips the whole station loop.
            If fＨデータ.LVＨ基本.Items(5).SubItems(10).Text = "3" Then
                GoTo STROKE1022
            End If
            e.Graphics.DrawString(S, fs, Brushes.Black, X1 + j操作ヒント, Y1 + off)
        End If
STROKE1022:

        ' A3 is the total number of station rows; the table loops later run i = 0 … A3 − 1.
        A3 = fＨデータ.LVＨ基本.Items(8).SubItems(1).Text
        '始まり２終わり３
        If fＨデータ.LVＨ基本.Items(2).SubItems(10).Text = "1A" Then
            ' The code in (2,10) picks which slice of ListView3 this sheet shows. Columns 1 to 9
            ' of setting item 2 hold the last row index of sheets 1 to 9. Sheet n starts at the
            ' previous sheet's break (A), and Mn is one past its own break, so the break row
            ' belongs to both sheets. When the break equals A3, Mn is not advanced. A code other
            ' than 1A to 9I leaves A and Mn unchanged.
            A = 0
            ' Example with breaks 10 and 25 and A3 = 25: sheet 1A runs rows 0–10 (Mn = 11), and
            ' sheet 2B runs rows 10–24 (Mn = 25). Row 10's cross line and labels are left to sheet
            ' 2B, where it is the first row.
            If CInt(fＨデータ.LVＨ基本.Items(2).SubItems(1).Text) = A3 Then
                Mn = fＨデータ.LVＨ基本.Items(2).SubItems(1).Text
            Else
                Mn = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(1).Text) + 1
            End If
        ElseIf fＨデータ.LVＨ基本.Items(2).SubItems(10).Text = "2B" Then
            ' CInt on the break text means a non-numeric break raises InvalidCastException before
            ' any of the station loop is drawn.
            A = fＨデータ.LVＨ基本.Items(2).SubItems(1).Text
            If CInt(fＨデータ.LVＨ基本.Items(2).SubItems(2).Text) = A3 Then
                Mn = fＨデータ.LVＨ基本.Items(2).SubItems(2).Text
            Else
                Mn = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(2).Text) + 1
            End If
        ElseIf fＨデータ.LVＨ基本.Items(2).SubItems(10).Text = "3C" Then
            ' Sheet 3C starts at break 2 and ends after break 3. With breaks 10, 25, 40 and A3 =
            ' 60 it covers rows 25–40 (Mn = 41).
            A = fＨデータ.LVＨ基本.Items(2).SubItems(2).Text
            If CInt(fＨデータ.LVＨ基本.Items(2).SubItems(3).Text) = A3 Then
                Mn = fＨデータ.LVＨ基本.Items(2).SubItems(3).Text
            Else
                Mn = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(3).Text) + 1
            End If
        ElseIf fＨデータ.LVＨ基本.Items(2).SubItems(10).Text = "4D" Then
            A = fＨデータ.LVＨ基本.Items(2).SubItems(3).Text
            If CInt(fＨデータ.LVＨ基本.Items(2).SubItems(4).Text) = A3 Then
                Mn = fＨデータ.LVＨ基本.Items(2).SubItems(4).Text
            Else
                Mn = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(4).Text) + 1
            End If
        ElseIf fＨデータ.LVＨ基本.Items(2).SubItems(10).Text = "5E" Then
            A = fＨデータ.LVＨ基本.Items(2).SubItems(4).Text
            If CInt(fＨデータ.LVＨ基本.Items(2).SubItems(5).Text) = A3 Then
                Mn = fＨデータ.LVＨ基本.Items(2).SubItems(5).Text
            Else
                Mn = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(5).Text) + 1
            End If
        ElseIf fＨデータ.LVＨ基本.Items(2).SubItems(10).Text = "6F" Then
            A = fＨデータ.LVＨ基本.Items(2).SubItems(5).Text
            If CInt(fＨデータ.LVＨ基本.Items(2).SubItems(6).Text) = A3 Then
                Mn = fＨデータ.LVＨ基本.Items(2).SubItems(6).Text
            Else
                Mn = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(6).Text) + 1
            End If
        ElseIf fＨデータ.LVＨ基本.Items(2).SubItems(10).Text = "7G" Then
            A = fＨデータ.LVＨ基本.Items(2).SubItems(6).Text
            If CInt(fＨデータ.LVＨ基本.Items(2).SubItems(7).Text) = A3 Then
                Mn = fＨデータ.LVＨ基本.Items(2).SubItems(7).Text
            Else
                Mn = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(7).Text) + 1
            End If
        ElseIf fＨデータ.LVＨ基本.Items(2).SubItems(10).Text = "8H" Then
            A = fＨデータ.LVＨ基本.Items(2).SubItems(7).Text
            If CInt(fＨデータ.LVＨ基本.Items(2).SubItems(8).Text) = A3 Then
                Mn = fＨデータ.LVＨ基本.Items(2).SubItems(8).Text
            Else
                Mn = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(8).Text) + 1
            End If
        ElseIf fＨデータ.LVＨ基本.Items(2).SubItems(10).Text = "9I" Then
            ' Sheet 9I is the last possible slice: it starts at the break in column 8 and ends
            ' after the one in column 9.
            A = fＨデータ.LVＨ基本.Items(2).SubItems(8).Text
            If CInt(fＨデータ.LVＨ基本.Items(2).SubItems(9).Text) = A3 Then
                Mn = fＨデータ.LVＨ基本.Items(2).SubItems(9).Text
            Else
                Mn = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(9).Text) + 1
            End If
        End If

        ' All three factors stay fixed through the loop. With H5 = 2 a width of 3.5 becomes 3.5 ×
        ' 7.875 × 2 = 55.125 sheet units.
        W5 = fＨデータ.LVＨ基本.Items(8).SubItems(8).Text
        H5 = fＨデータ.LVＨ基本.Items(8).SubItems(9).Text
        x5 = fＨデータ.LVＨ基本.Items(8).SubItems(3).Text
        ' Drawing colour code 1 to 11 picks the four pens used by the station loop, and other
        ' codes fall back to black. These replace the frame pens chosen earlier.
        If 図線色 = 1 Then
            線1 = 黒線1
            線2 = 黒線2
            線Dot = 黒線1Dot
            線DDot = 黒線1DDot
        ElseIf 図線色 = 2 Then
            線1 = 赤線1
            線2 = 赤線2
            線Dot = 赤線1Dot
            線DDot = 赤線1DDot
        ElseIf 図線色 = 3 Then
            線1 = 青線1
            線2 = 青線2
            線Dot = 青線1Dot
            線DDot = 青線1DDot
        ElseIf 図線色 = 4 Then
            線1 = 黄線1
            線2 = 黄線2
            線Dot = 黄線1Dot
            線DDot = 黄線1DDot
        ElseIf 図線色 = 5 Then
            線1 = 緑線1
            線2 = 緑線2
            線Dot = 緑線1Dot
            線DDot = 緑線1DDot
        ElseIf 図線色 = 6 Then
            線1 = 茶線1
            線2 = 茶線2
            線Dot = 茶線1Dot
            線DDot = 茶線1DDot
        ElseIf 図線色 = 7 Then
            線1 = 紫線1
            線2 = 紫線2
            線Dot = 紫線1Dot
            線DDot = 紫線1DDot
        ElseIf 図線色 = 8 Then
            線1 = 鼠線1
            線2 = 鼠線2
            線Dot = 鼠線1Dot
            線DDot = 鼠線1DDot
        ElseIf 図線色 = 9 Then
            線1 = 金線1
            線2 = 金線2
            線Dot = 金線1Dot
            線DDot = 金線1DDot
        ElseIf 図線色 = 10 Then
            線1 = 水線1
            線2 = 水線2
            線Dot = 水線1Dot
            線DDot = 水線1DDot
        ElseIf 図線色 = 11 Then
            線1 = 白線1
            線2 = 白線2
            線Dot = 白線1Dot
            線DDot = 白線1DDot
        Else
            線1 = 黒線1
            線2 = 黒線2
            線Dot = 黒線1Dot
            線DDot = 黒線1DDot
        End If

        ' The plan is skipped when the sheet has no rows (Mn < 1) or (5,10) is "3". Control jumps
        ' straight to the tables, which are still drawn.
        If Mn < 1 Then
            GoTo SealofMark1017
        ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(10).Text = "3" Then
            GoTo SealofMark1017
        End If

        ' Each pass draws one station row i and the segment that joins it to row i − 1. Passes
        ' share state: X0 and Y0 carry the centre line forward when a row has none of its own, and
        ' the 前… widths come from the row before.
        For i = A To Mn - 1 Step 1
            ' Restoring the plain page scale here makes each pass independent of the transform
            ' left by the previous one.
            e.Graphics.ResetTransform()
            e.Graphics.ScaleTransform(CSng(p), CSng(q))

            ' The first row of the range must hold numbers in columns 28 and 29, which seed the
            ' centre-line point X0/Y0; text there that is not a number cannot convert to Single.
            If i = A Then
                X0 = fＨデータ.ListView3.Items(A).SubItems(28).Text
                Y0 = fＨデータ.ListView3.Items(A).SubItems(29).Text
            End If
            ' An empty column 28 means the row continues the previous centre line, so X0/Y0 are
            ' kept. A filled one starts a new centre line at that point.
            If fＨデータ.ListView3.Items(i).SubItems(28).Text = "" Then
                X0 = X0
                Y0 = Y0
            Else
                X0 = fＨデータ.ListView3.Items(i).SubItems(28).Text
                Y0 = fＨデータ.ListView3.Items(i).SubItems(29).Text
            End If

            '前の測点→次の測点への変化
            If i = A Then
                累加距離 = 0
                ' The first row of the range has no incoming segment, so its length is 0 and the
                ' previous-row widths stay at 0.
                jRS = 0
            Else
                前測点 = fＨデータ.ListView3.Items(i - 1).SubItems(3).Text
                前追加 = fＨデータ.ListView3.Items(i - 1).SubItems(5).Text
                ' jRS is this row's segment length (column 6) in sheet units: column 6 = 20 with
                ' W5 = 1 gives 157.5. The widths that follow use H5 instead: columns 7 and 8 for
                ' the left and right width, 48 and 49 for the 平場 offsets, for this row and the
                ' previous one.
                jRS = fＨデータ.ListView3.Items(i).SubItems(6).Text * 7.875 * W5
                累加距離 = (前測点 * x5 + 前追加 - (fＨデータ.ListView3.Items(A).SubItems(3).Text * x5 + fＨデータ.ListView3.Items(A).SubItems(5).Text)) * 7.875 * W5
                前左幅 = fＨデータ.ListView3.Items(i - 1).SubItems(7).Text * 7.875 * H5
                前右幅 = fＨデータ.ListView3.Items(i - 1).SubItems(8).Text * 7.875 * H5
                前左平場 = fＨデータ.ListView3.Items(i - 1).SubItems(48).Text * 7.875 * H5
                前右平場 = fＨデータ.ListView3.Items(i - 1).SubItems(49).Text * 7.875 * H5
            End If

            左幅 = fＨデータ.ListView3.Items(i).SubItems(7).Text * 7.875 * H5
            右幅 = fＨデータ.ListView3.Items(i).SubItems(8).Text * 7.875 * H5
            左平場 = fＨデータ.ListView3.Items(i).SubItems(48).Text * 7.875 * H5
            右平場 = fＨデータ.ListView3.Items(i).SubItems(49).Text * 7.875 * H5

            '外側
            If fＨデータ.LVＨ基本.Items(5).SubItems(1).Text = "2" Then
                ' In mode (5,1) = "2" the centre line is drawn only where it is also an outer
                ' edge. Any other mode draws it dash-dot and marks each station. Both compute the
                ' same segment: for a row without its own centre line, it runs at height Y0 from
                ' the previous station's X (column 26) to this station's X.
                If i >= 1 Then
                    If fＨデータ.ListView3.Items(i).SubItems(28).Text = "" Then
                        X1 = fＨデータ.ListView3.Items(i - 1).SubItems(26).Text
                        X2 = fＨデータ.ListView3.Items(i).SubItems(26).Text
                        Y1 = Y0
                        Y2 = Y0
                    Else
                        ' A row with its own centre line gets its incoming segment as a
                        ' continuation of the previous row. The segment starts at the previous X,
                        ' runs jRS long, and sits at the previous column 23 plus the previous left
                        ' width. The outline code further down treats that height as the previous
                        ' centre line.
                        X1 = fＨデータ.ListView3.Items(i - 1).SubItems(26).Text
                        X2 = X1 + jRS
                        Y1 = fＨデータ.ListView3.Items(i - 1).SubItems(23).Text + 前左幅
                        Y2 = Y1
                    End If
                End If

                ' The centre line is left to the 平場 code below when there is a 平場 on either side,
                ' in this row or the previous one. The first row, which has no incoming segment,
                ' is also skipped.
                If i = A Or 左平場 > 0 Or 前左平場 > 0 Or 右平場 > 0 Or 前右平場 > 0 Then
                    GoTo SealofMark2
                End If
                ' The centre line is drawn solid only when one side has zero width at both ends of
                ' the segment, because it is then that side's edge: left widths 0 with right
                ' widths > 0, or the reverse. Every other combination draws nothing here.
                If 左幅 = 0 And 前左幅 = 0 And 右幅 = 0 And 前右幅 = 0 Then
                ElseIf 左幅 > 0 And 前左幅 > 0 And 右幅 > 0 And 前右幅 > 0 Then
                ElseIf 左幅 = 0 And 前左幅 = 0 And 右幅 > 0 And 前右幅 > 0 Then
                    '斜め
                    e.Graphics.DrawLine(線2, X1, Y1, X2, Y2)
                ElseIf 左幅 > 0 And 前左幅 > 0 And 右幅 = 0 And 前右幅 = 0 Then
                    e.Graphics.DrawLine(線2, X1, Y1, X2, Y2)
                End If
            Else
                '外側
                If i >= 1 Then
                    If fＨデータ.ListView3.Items(i).SubItems(28).Text = "" Then
                        X1 = fＨデータ.ListView3.Items(i - 1).SubItems(26).Text
                        X2 = fＨデータ.ListView3.Items(i).SubItems(26).Text
                        Y1 = Y0
                        Y2 = Y0
                    Else
                        X1 = fＨデータ.ListView3.Items(i - 1).SubItems(26).Text
                        X2 = X1 + jRS
                        Y1 = fＨデータ.ListView3.Items(i - 1).SubItems(23).Text + 前左幅
                        Y2 = Y1
                    End If
                    ' In the default mode the centre line is drawn dash-dot whenever i is at least
                    ' 1. The solid one-sided-edge case below then draws over it.
                    e.Graphics.DrawLine(線DDot, X1, Y1, X2, Y2)
                End If
                ' Same edge test as in mode "2", written as an If chain whose first branch does
                ' nothing for the first row and for 平場 rows.
                If i = A Or 左平場 > 0 Or 前左平場 > 0 Or 右平場 > 0 Or 前右平場 > 0 Then
                ElseIf 左幅 = 0 And 前左幅 = 0 And 右幅 = 0 And 前右幅 = 0 Then
                ElseIf 左幅 > 0 And 前左幅 > 0 And 右幅 > 0 And 前右幅 > 0 Then
                ElseIf 左幅 = 0 And 前左幅 = 0 And 右幅 > 0 And 前右幅 > 0 Then
                    '斜め
                    e.Graphics.DrawLine(線2, X1, Y1, X2, Y2)
                ElseIf 左幅 > 0 And 前左幅 > 0 And 右幅 = 0 And 前右幅 = 0 Then
                    e.Graphics.DrawLine(線2, X1, Y1, X2, Y2)
                End If

                ' In the default mode every row gets a small circle of radius 3 at its station
                ' point on the centre line.
                X1 = fＨデータ.ListView3.Items(i).SubItems(26).Text
                Y1 = Y0
                e.Graphics.DrawEllipse(線1, X1 - 3, Y1 - 3, 6, 6)

                ' Only a row with its own centre line gets a second circle, at the end of its
                ' continuation segment. X2 there is the previous X plus jRS.
                If i = A Or fＨデータ.ListView3.Items(i).SubItems(28).Text = "" Then
                    GoTo SealofMark2
                End If

                X1 = fＨデータ.ListView3.Items(i - 1).SubItems(26).Text
                X2 = X1 + jRS
                Y1 = fＨデータ.ListView3.Items(i - 1).SubItems(23).Text + 前左幅
                e.Graphics.DrawEllipse(線1, X2 - 3, Y1 - 3, 6, 6)
            End If
SealofMark2:

            '平場変化
            If i >= 1 And 左平場 > 0 Then
                ' And binds tighter than Or, so this reads (both left widths 0) Or (column 2 > 0).
                ' A non-zero outline code in column 2 leaves the 平場 edge to the outline code
                ' further down.
                If 左幅 = 0 And 前左幅 = 0 Or fＨデータ.ListView3.Items(i).SubItems(2).Text > 0 Then
                    GoTo SealofMark5
                ElseIf fＨデータ.ListView3.Items(i).SubItems(28).Text = "" Then
                    ' The inner edge of the left 平場 runs from Y0 − 前左平場 to Y0 − 左平場. Example: 前左平場
                    ' = 15.75 and 左平場 = 31.5 give a line that widens from 15.75 to 31.5 units
                    ' above the centre line.
                    X1 = fＨデータ.ListView3.Items(i - 1).SubItems(26).Text
                    X2 = fＨデータ.ListView3.Items(i).SubItems(26).Text
                    Y1 = Y0 - 前左平場
                    Y2 = Y0 - 左平場
                    e.Graphics.DrawLine(線2, X1, Y1, X2, Y2)
                End If
            End If
SealofMark5:

            '平場変形
            If i <> A Then
                ' This block covers the case the one above leaves out: the left 平場 ending at this
                ' station (左平場 = 0 after 前左平場 > 0). It is drawn from the old offset back to the
                ' centre line.
                If fＨデータ.ListView3.Items(i).SubItems(28).Text = "" Then
                    If 左幅 = 0 And 前左幅 = 0 Then
                        GoTo SealofMark3
                    End If
                    X1 = fＨデータ.ListView3.Items(i - 1).SubItems(26).Text
                    X2 = fＨデータ.ListView3.Items(i).SubItems(26).Text
                    Y1 = Y0 - 前左平場
                    Y2 = Y0 - 左平場
                    If 左平場 = 0 And 前左平場 > 0 Then
                        e.Graphics.DrawLine(線2, X1, Y1, X2, Y2)
                    End If
                Else
                    ' For a row with its own centre line, the 平場 edge runs along the continuation
                    ' segment, measured from the previous centre height (previous column 23 plus
                    ' 前左幅), whenever either end has a 平場.
                    If 左平場 = 0 And 前左平場 = 0 Then
                        GoTo SealofMark3
                    End If
                    X1 = fＨデータ.ListView3.Items(i - 1).SubItems(26).Text
                    X2 = X1 + jRS
                    Y1 = fＨデータ.ListView3.Items(i - 1).SubItems(23).Text + 前左幅 - 前左平場
                    Y2 = fＨデータ.ListView3.Items(i - 1).SubItems(23).Text + 前左幅 - 左平場
                    e.Graphics.DrawLine(線2, X1, Y1, X2, Y2)
                End If
            End If
SealofMark3:

            '平場変化
            If i >= 1 And 右平場 > 0 Then
                ' Right-side counterpart of the 平場 change: offsets are added to Y0 instead of
                ' subtracted.
                If 右幅 = 0 And 前右幅 = 0 Or fＨデータ.ListView3.Items(i).SubItems(2).Text > 0 Then
                    GoTo SealofMark6
                ElseIf fＨデータ.ListView3.Items(i).SubItems(28).Text = "" Then
                    X1 = fＨデータ.ListView3.Items(i - 1).SubItems(26).Text
                    X2 = fＨデータ.ListView3.Items(i).SubItems(26).Text
                    Y1 = Y0 + 前右平場
                    Y2 = Y0 + 右平場
                    e.Graphics.DrawLine(線2, X1, Y1, X2, Y2)
                End If
            End If
SealofMark6:

            '平場変形
            If i <> A Then
                ' Right-side counterpart of the ending-平場 case.
                If fＨデータ.ListView3.Items(i).SubItems(28).Text = "" Then
                    If 右幅 = 0 And 前右幅 = 0 Then
                        GoTo SealofMark7
                    End If
                    X1 = fＨデータ.ListView3.Items(i - 1).SubItems(26).Text
                    X2 = fＨデータ.ListView3.Items(i).SubItems(26).Text
                    Y1 = Y0 + 前右平場
                    Y2 = Y0 + 右平場
                    If 右平場 = 0 And 前右平場 > 0 Then
                        e.Graphics.DrawLine(線2, X1, Y1, X2, Y2)
                    End If
                Else
                    If 右平場 = 0 And 前右平場 = 0 Then
                        GoTo SealofMark7
                    End If
                    X1 = fＨデータ.ListView3.Items(i - 1).SubItems(26).Text
                    X2 = X1 + jRS
                    ' The right side also starts from the previous column 23 plus 前左幅, the same
                    ' previous centre height used on the left, and adds the right 平場.
                    Y1 = fＨデータ.ListView3.Items(i - 1).SubItems(23).Text + 前左幅 + 前右平場
                    Y2 = fＨデータ.ListView3.Items(i - 1).SubItems(23).Text + 前左幅 + 右平場
                    e.Graphics.DrawLine(線2, X1, Y1, X2, Y2)
                End If
            End If
SealofMark7:

            ' Skipped for the last row of a sheet that is not the final one. That break row gets
            ' its cross line on the next sheet, where it is row A.
            If i = Mn - 1 And Mn <> A3 Then
            Else
                ' Left cross line at the station, from the 平場 offset out to the left edge (column
                ' 23), both shifted outward by 左平場.
                X1 = fＨデータ.ListView3.Items(i).SubItems(26).Text
                X2 = X1
                Y1 = Y0 - 左平場
                Y2 = fＨデータ.ListView3.Items(i).SubItems(23).Text - 左平場
                ' Solid at the first and last row of the range and at rows that start a centre
                ' line; dotted at intermediate stations.
                If i = A Or i = Mn - 1 Or fＨデータ.ListView3.Items(i).SubItems(28).Text <> "" Then
                    e.Graphics.DrawLine(線2, X1, Y1, X2, Y2)
                Else
                    e.Graphics.DrawLine(線Dot, X1, Y1, X2, Y2)
                End If
            End If

            ' A row with its own centre line also gets a left cross line at the end of its
            ' continuation segment, from the previous centre height (less 左平場 when present)
            ' outward by 左幅. The test is i > A + 1, so the second row of the range gets none.
            If i > A + 1 And fＨデータ.ListView3.Items(i).SubItems(28).Text <> "" Then
                X1 = fＨデータ.ListView3.Items(i - 1).SubItems(26).Text + jRS
                X2 = X1
                If 左平場 = 0 Then
                    Y1 = fＨデータ.ListView3.Items(i - 1).SubItems(23).Text + 前左幅
                Else
                    Y1 = fＨデータ.ListView3.Items(i - 1).SubItems(23).Text + 前左幅 - 左平場
                End If
                Y2 = Y1 - 左幅
                e.Graphics.DrawLine(線2, X1, Y1, X2, Y2)
            End If

            ' Right cross line, under the same rules as the left, running from Y0 + 右平場 to column
            ' 25 + 右平場.
            If i = Mn - 1 And Mn <> A3 Then
            Else
                X1 = fＨデータ.ListView3.Items(i).SubItems(26).Text
                X2 = X1
                Y1 = Y0 + 右平場
                Y2 = fＨデータ.ListView3.Items(i).SubItems(25).Text + 右平場
                If i = A Or i = Mn - 1 Or fＨデータ.ListView3.Items(i).SubItems(28).Text <> "" Then
                    e.Graphics.DrawLine(線2, X1, Y1, X2, Y2)
                Else
                    e.Graphics.DrawLine(線Dot, X1, Y1, X2, Y2)
                End If
            End If
            ' Right counterpart of the continuation cross line; it extends downward by 右幅 from the
            ' previous centre height, plus 右平場 when present.
            If i > A + 1 And fＨデータ.ListView3.Items(i).SubItems(28).Text <> "" Then
                X1 = fＨデータ.ListView3.Items(i - 1).SubItems(26).Text + jRS
                X2 = X1
                If 右平場 = 0 Then
                    Y1 = fＨデータ.ListView3.Items(i - 1).SubItems(23).Text + 前左幅
                Else
                    Y1 = fＨデータ.ListView3.Items(i - 1).SubItems(23).Text + 前左幅 + 右平場
                End If
                Y2 = Y1 + 右幅
                e.Graphics.DrawLine(線2, X1, Y1, X2, Y2)
            End If

            ' Outer outline between row i − 1 and row i, left side first. The first row of the
            ' range has nothing to join, so it only zeroes its distances.
            If i = A Then
                累加距離 = 0
                jRS = 0
            Else
                '最後の変形
                If i >= A + 1 Then
                    '斜め
                    If fＨデータ.ListView3.Items(i).SubItems(28).Text = "" Then
                        ' X1 and X2 set here are also used by the right-side branch below for rows
                        ' without their own centre line, which does not set them itself. The left
                        ' block must therefore stay first.
                        X1 = fＨデータ.ListView3.Items(i - 1).SubItems(26).Text
                        X2 = fＨデータ.ListView3.Items(i).SubItems(26).Text
                        ' Column 2 codes 1 and 2 draw the left edge in two pieces: a diagonal and
                        ' a straight edge. The diagonal goes from this row's height at the
                        ' previous station to the previous row's height at this station. The
                        ' straight edge is held at this row's height for code 1 and at the
                        ' previous row's height for code 2.
                        If fＨデータ.ListView3.Items(i).SubItems(2).Text = "1" Then
                            Y1 = Y0 - 左幅 - 左平場
                            Y2 = Y0 - 前左幅 - 前左平場
                            e.Graphics.DrawLine(線2, X1, Y1, X2, Y2)
                            Y1 = Y0 - 左幅 - 左平場
                            Y2 = Y1
                            e.Graphics.DrawLine(線2, X1, Y1, X2, Y2)
                        ElseIf fＨデータ.ListView3.Items(i).SubItems(2).Text = "2" Then
                            Y1 = Y0 - 左幅 - 左平場
                            Y2 = Y0 - 前左幅 - 前左平場
                            e.Graphics.DrawLine(線2, X1, Y1, X2, Y2)
                            Y1 = Y0 - 前左幅 - 前左平場
                            Y2 = Y1
                            e.Graphics.DrawLine(線2, X1, Y1, X2, Y2)
                        ElseIf (左幅 = 0 And 前左幅 = 0) Then
                        Else
                            ' Without a code, the left edge is a single line between the two
                            ' stations' column 23 values, each shifted by its 平場. Nothing is drawn
                            ' when both left widths are 0.
                            Y1 = fＨデータ.ListView3.Items(i - 1).SubItems(23).Text - 前左平場
                            Y2 = fＨデータ.ListView3.Items(i).SubItems(23).Text - 左平場
                            e.Graphics.DrawLine(線2, X1, Y1, X2, Y2)
                        End If
                    Else
                        ' For a row with its own centre line the left edge runs along the
                        ' continuation segment, from the previous edge to the previous centre
                        ' height minus 左幅, and minus 左平場 if there is one.
                        X1 = fＨデータ.ListView3.Items(i - 1).SubItems(26).Text
                        X2 = X1 + jRS
                        Y1 = fＨデータ.ListView3.Items(i - 1).SubItems(23).Text - 前左平場
                        If 左平場 = 0 Then
                            Y2 = fＨデータ.ListView3.Items(i - 1).SubItems(23).Text + 前左幅 _
                                - 左幅
                        Else
                            Y2 = fＨデータ.ListView3.Items(i - 1).SubItems(23).Text + 前左幅 _
                                - 左幅 - 左平場
                        End If
                        ' The jump when both left widths are 0 skips only this line; the
                        ' right-side block still runs.
                        If 左幅 = 0 And 前左幅 = 0 Then
                            GoTo SealofMark9
                        End If
                        e.Graphics.DrawLine(線2, X1, Y1, X2, Y2)
                    End If
                End If
SealofMark9:
                If i >= A + 1 Then
                    '斜め
                    If fＨデータ.ListView3.Items(i).SubItems(28).Text = "" Then
                        ' Codes 3 and 4 are the right-side counterpart of 1 and 2, with the same
                        ' crossed diagonal. The straight piece stays at the previous row's height
                        ' for code 3 and at this row's height for code 4.
                        If fＨデータ.ListView3.Items(i).SubItems(2).Text = "3" Then
                            Y1 = Y0 + 右幅 + 右平場
                            Y2 = Y0 + 前右幅 + 前右平場
                            e.Graphics.DrawLine(線2, X1, Y1, X2, Y2)
                            Y1 = Y0 + 前右幅 + 前右平場
                            Y2 = Y1
                            e.Graphics.DrawLine(線2, X1, Y1, X2, Y2)
                        ElseIf fＨデータ.ListView3.Items(i).SubItems(2).Text = "4" Then
                            Y1 = Y0 + 右幅 + 右平場
                            Y2 = Y0 + 前右幅 + 前右平場
                            e.Graphics.DrawLine(線2, X1, Y1, X2, Y2)
                            Y1 = Y0 + 右幅 + 右平場
                            Y2 = Y1
                            e.Graphics.DrawLine(線2, X1, Y1, X2, Y2)
                        ElseIf (右幅 = 0 And 前右幅 = 0) Then
                        Else
                            ' Without a code, the right edge joins the two stations' column 25
                            ' values, each pushed out by its 平場.
                            Y1 = fＨデータ.ListView3.Items(i - 1).SubItems(25).Text + 前右平場
                            Y2 = fＨデータ.ListView3.Items(i).SubItems(25).Text + 右平場
                            e.Graphics.DrawLine(線2, X1, Y1, X2, Y2)
                        End If
                    Else
                        ' Continuation case on the right: the previous column 25 less 前右幅 is the
                        ' previous centre height, and 右幅 (plus 右平場) is added back from there.
                        X1 = fＨデータ.ListView3.Items(i - 1).SubItems(26).Text
                        X2 = X1 + jRS
                        Y1 = fＨデータ.ListView3.Items(i - 1).SubItems(25).Text + 前右平場
                        If 右平場 = 0 Then
                            Y2 = fＨデータ.ListView3.Items(i - 1).SubItems(25).Text - 前右幅 _
                                + 右幅
                        Else
                            Y2 = fＨデータ.ListView3.Items(i - 1).SubItems(25).Text - 前右幅 _
                                + 右幅 + 右平場
                        End If
                        ' With no right width at either end the line is skipped and the pass goes
                        ' straight to the labels.
                        If 右幅 = 0 And 前右幅 = 0 Then
                            GoTo NextFor
                        End If
                        e.Graphics.DrawLine(線2, X1, Y1, X2, Y2)
                    End If
                End If
            End If

' The label values are read as text and printed as stored. 縮尺 is reloaded here with the horizontal
' scale denominator (8,6), replacing the vertical one used for the font table. The tick and name
' offsets below divide by this value.
NextFor:
            延長 = fＨデータ.ListView3.Items(i).SubItems(6).Text
            左幅員 = fＨデータ.ListView3.Items(i).SubItems(7).Text
            右幅員 = fＨデータ.ListView3.Items(i).SubItems(8).Text
            実測延長 = fＨデータ.ListView3.Items(i).SubItems(13).Text
            実測左幅員 = fＨデータ.ListView3.Items(i).SubItems(14).Text
            実測右幅員 = fＨデータ.ListView3.Items(i).SubItems(15).Text
            縮尺 = fＨデータ.LVＨ基本.Items(8).SubItems(6).Text
            設計表示 = fＨデータ.LVＨ基本.Items(3).SubItems(10).Text
            実測表示 = fＨデータ.LVＨ基本.Items(3).SubItems(11).Text

            With e.Graphics
                ' Setting (5,5) = "2" hides the segment lengths, and a row whose length is "0"
                ' gets no length label.
                If fＨデータ.LVＨ基本.Items(5).SubItems(5).Text = "2" Then
                Else
                    If fＨデータ.ListView3.Items(i).SubItems(6).Text = "0" Then
                        GoTo STROKE1024
                    End If

                    .ResetTransform()
                    .ScaleTransform(p, q)

                    pag1.Alignment = StringAlignment.Center
                    If i >= 1 Then
                        ' Y1 is set 15 units above the centre line at the segment's midpoint. The
                        ' design length is then drawn at Y1 + 15, so its top sits on the centre
                        ' line, and the measured length at Y1 − 延長補正, above it.
                        X1 = (CSng(fＨデータ.ListView3.Items(i - 1).SubItems(26).Text) + CSng(fＨデータ.ListView3.Items(i).SubItems(26).Text)) / 2 'X1は中央
                        Y1 = Y0 - 15
                    End If

                    ' A row with its own centre line (index above 1) labels the middle of its
                    ' continuation segment instead, at the previous centre height. Previous X 400
                    ' and jRS 157.5 put the label centre at 478.75.
                    If i > 1 And fＨデータ.ListView3.Items(i).SubItems(28).Text <> "" Then
                        X1 = fＨデータ.ListView3.Items(i - 1).SubItems(26).Text + jRS / 2
                        Y1 = fＨデータ.ListView3.Items(i - 1).SubItems(23).Text + 前左幅 - 15
                    End If

                    ' The first row of the range gets no length label. 設計表示 "2" prints the bare
                    ' value, and anything else wraps it in parentheses.
                    If i >= A + 1 Then
                        '測点境界
                        If 設計表示 = "2" Then
                            .DrawString(延長, ftmp, Brushes.Black, X1, Y1 + 15, pag1)
                        Else
                            .DrawString("(" & 延長 & ")", ftmp, Brushes.Black, X1, Y1 + 15, pag1)
                        End If

                        ' Setting (5,8) = "2" hides every measured value on the sheet. (5,9) picks
                        ' red for "1", blue for "2" and green otherwise.
                        If fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2" Then
                            GoTo STROKE1024
                        End If
                        ' Example: with Y0 = 500 and 延長補正 = 5, the design length starts at y = 500
                        ' and the measured one at 485 − 5 = 480.
                        If 実測表示 = "2" Then
                            If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                .DrawString(実測延長, ftmp, Brushes.Red, X1, Y1 - 延長補正, pag1)
                            ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                .DrawString(実測延長, ftmp, Brushes.Blue, X1, Y1 - 延長補正, pag1)
                            Else
                                .DrawString(実測延長, ftmp, Brushes.Green, X1, Y1 - 延長補正, pag1)
                            End If
                        Else
                            If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                .DrawString("(" & 実測延長 & ")", ftmp, Brushes.Red, X1, Y1 - 延長補正, pag1)
                            ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                .DrawString("(" & 実測延長 & ")", ftmp, Brushes.Blue, X1, Y1 - 延長補正, pag1)
                            Else
                                .DrawString("(" & 実測延長 & ")", ftmp, Brushes.Green, X1, Y1 - 延長補正, pag1)
                            End If
                        End If
                    End If
                End If
STROKE1024:

                ' Setting (5,6) = "2" hides both the left and right width labels; "1" in the same
                ' cell later selects the left/right area table.
                If fＨデータ.LVＨ基本.Items(5).SubItems(6).Text = "2" Then
                Else
                    ' A left width of "0" has no label, but the right side is still handled.
                    If 左幅員 = "0" Then
                    Else
                        .ResetTransform()
                        .ScaleTransform(p, q)

                        X1 = fＨデータ.ListView3.Items(i).SubItems(26).Text
                        ' The left width label is centred between the centre line and the left
                        ' edge, moved out by 左平場. It is written along the cross line: after
                        ' RotateTransform(90) the text runs down the sheet.
                        Y1 = (Y0 + fＨデータ.ListView3.Items(i).SubItems(23).Text) / 2 - 左平場
                        .TranslateTransform(X1, Y1)
                        X1 = 0
                        Y1 = 0
                        ' For rows after the first whose length is "0", local y is set to −25. The
                        ' 90-degree turn maps that to 25 units to the right of the station line.
                        If i <> 0 And 延長 = "0" Then
                            Y1 = -25
                        End If

                        .RotateTransform(90)
                        pag1.Alignment = StringAlignment.Center
                        ' The overall last row (A3 − 1) is always labelled. Other rows are
                        ' labelled unless they are the break row of a non-final sheet, or start a
                        ' centre line and are followed by a zero-length row. Items(i + 1) exists
                        ' here because i is below A3 − 1.
                        If i = A3 - 1 Then
                            If 設計表示 = "2" Then
                                .DrawString(左幅員, ftmp, Brushes.Black, X1, Y1, pag1)
                            Else
                                .DrawString("(" & 左幅員 & ")", ftmp, Brushes.Black, X1, Y1, pag1)
                            End If
                        ElseIf i <> Mn - 1 Then
                            If fＨデータ.ListView3.Items(i + 1).SubItems(6).Text = "0" And fＨデータ.ListView3.Items(i).SubItems(28).Text <> "" Then
                                GoTo 5261
                            End If
                            If 設計表示 = "2" Then
                                .DrawString(左幅員, ftmp, Brushes.Black, X1, Y1, pag1)
                            Else
                                .DrawString("(" & 左幅員 & ")", ftmp, Brushes.Black, X1, Y1, pag1)
                            End If
                        End If
5261:

                        ' The measured left width is drawn at local y − 幅補正, which after the
                        ' rotation lies 幅補正 units to the right of the design value. Zero-length
                        ' rows use −20 − 幅補正 instead.
                        If fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2" Then
                        Else
                            If i <> 0 And 延長 = "0" Then
                                Y1 = -20
                            End If
                            If i = A3 - 1 Then
                                If 実測表示 = "2" Then
                                    If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                        .DrawString(実測左幅員, ftmp, Brushes.Red, X1, Y1 - 幅補正, pag1)
                                    ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                        .DrawString(実測左幅員, ftmp, Brushes.Blue, X1, Y1 - 幅補正, pag1)
                                    Else
                                        .DrawString(実測左幅員, ftmp, Brushes.Green, X1, Y1 - 幅補正, pag1)
                                    End If
                                Else
                                    If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                        .DrawString("(" & 実測左幅員 & ")", ftmp, Brushes.Red, X1, Y1 - 幅補正, pag1)
                                    ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                        .DrawString("(" & 実測左幅員 & ")", ftmp, Brushes.Blue, X1, Y1 - 幅補正, pag1)
                                    Else
                                        .DrawString("(" & 実測左幅員 & ")", ftmp, Brushes.Green, X1, Y1 - 幅補正, pag1)
                                    End If
                                End If
                            ElseIf i <> Mn - 1 Then
                                If fＨデータ.ListView3.Items(i + 1).SubItems(6).Text = "0" And fＨデータ.ListView3.Items(i).SubItems(28).Text <> "" Then
                                    GoTo 5264
                                End If
                                If 実測表示 = "2" Then
                                    If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                        .DrawString(実測左幅員, ftmp, Brushes.Red, X1, Y1 - 幅補正, pag1)
                                    ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                        .DrawString(実測左幅員, ftmp, Brushes.Blue, X1, Y1 - 幅補正, pag1)
                                    Else
                                        .DrawString(実測左幅員, ftmp, Brushes.Green, X1, Y1 - 幅補正, pag1)
                                    End If
                                Else
                                    If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                        .DrawString("(" & 実測左幅員 & ")", ftmp, Brushes.Red, X1, Y1 - 幅補正, pag1)
                                    ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                        .DrawString("(" & 実測左幅員 & ")", ftmp, Brushes.Blue, X1, Y1 - 幅補正, pag1)
                                    Else
                                        .DrawString("(" & 実測左幅員 & ")", ftmp, Brushes.Green, X1, Y1 - 幅補正, pag1)
                                    End If
                                End If
                            End If
                        End If
5264:

                        ' A row with its own centre line and a positive length gets a second width
                        ' label at its continuation end. The length test compares the cell text
                        ' with "0" as strings.
                        If i > A + 1 And fＨデータ.ListView3.Items(i).SubItems(6).Text > "0" And fＨデータ.ListView3.Items(i).SubItems(28).Text <> "" Then
                            .ResetTransform()
                            .ScaleTransform(p, q)

                            X1 = fＨデータ.ListView3.Items(i - 1).SubItems(26).Text + jRS
                            ' Placed at the previous X + jRS, halfway between the previous left
                            ' edge and centre line (previous column 23 + 前左幅 / 2), less 左平場.
                            Y1 = fＨデータ.ListView3.Items(i - 1).SubItems(23).Text + 前左幅 / 2 - 左平場
                            .TranslateTransform(X1, Y1)
                            X1 = 0
                            Y1 = 0
                            .RotateTransform(90)
                            pag1.Alignment = StringAlignment.Center
                            If 設計表示 = "2" Then
                                .DrawString(左幅員, ftmp, Brushes.Black, X1, Y1, pag1)
                            Else
                                .DrawString("(" & 左幅員 & ")", ftmp, Brushes.Black, X1, Y1, pag1)
                            End If

                            If fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2" Then
                                GoTo 5263
                            End If
                            If i <> 0 And 延長 = "0" Then
                                Y1 = -20
                            End If
                            If 実測表示 = "2" Then
                                If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                    .DrawString(実測左幅員, ftmp, Brushes.Red, X1, Y1 - 幅補正, pag1)
                                ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                    .DrawString(実測左幅員, ftmp, Brushes.Blue, X1, Y1 - 幅補正, pag1)
                                Else
                                    .DrawString(実測左幅員, ftmp, Brushes.Green, X1, Y1 - 幅補正, pag1)
                                End If
                            Else
                                If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                    .DrawString("(" & 実測左幅員 & ")", ftmp, Brushes.Red, X1, Y1 - 幅補正, pag1)
                                ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                    .DrawString("(" & 実測左幅員 & ")", ftmp, Brushes.Blue, X1, Y1 - 幅補正, pag1)
                                Else
                                    .DrawString("(" & 実測左幅員 & ")", ftmp, Brushes.Green, X1, Y1 - 幅補正, pag1)
                                End If
                            End If
                        End If
                    End If
5263:

                    ' The right width labels repeat the left ones, centred between Y0 and column
                    ' 25 and pushed out by 右平場.
                    If 右幅員 = "0" Then
                        GoTo SealofMark8
                    End If
                    .ResetTransform()
                    .ScaleTransform(p, q)

                    X1 = fＨデータ.ListView3.Items(i).SubItems(26).Text
                    Y1 = (Y0 + CSng(fＨデータ.ListView3.Items(i).SubItems(25).Text)) / 2 + 右平場
                    .TranslateTransform(X1, Y1)
                    X1 = 0
                    Y1 = 0
                    If i <> 0 And 延長 = "0" Then
                        Y1 = -25
                    End If

                    .RotateTransform(90)
                    pag1.Alignment = StringAlignment.Center
                    If i = A3 - 1 Then
                        If 設計表示 = "2" Then
                            .DrawString(右幅員, ftmp, Brushes.Black, X1, Y1, pag1)
                        Else
                            .DrawString("(" & 右幅員 & ")", ftmp, Brushes.Black, X1, Y1, pag1)
                        End If
                    ElseIf i <> Mn - 1 Then
                        If fＨデータ.ListView3.Items(i + 1).SubItems(6).Text = "0" And fＨデータ.ListView3.Items(i).SubItems(28).Text <> "" Then
                            GoTo 5283
                        End If
                        If 設計表示 = "2" Then
                            .DrawString(右幅員, ftmp, Brushes.Black, X1, Y1, pag1)
                        Else
                            .DrawString("(" & 右幅員 & ")", ftmp, Brushes.Black, X1, Y1, pag1)
                        End If
                    End If
5283:

                    If fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2" Then
                    Else
                        If i <> 0 And 延長 = "0" Then
                            Y1 = -20
                        End If
                        If i = A3 - 1 Then
                            If 実測表示 = "2" Then
                                If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                    .DrawString(実測右幅員, ftmp, Brushes.Red, X1, Y1 - 幅補正, pag1)
                                ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                    .DrawString(実測右幅員, ftmp, Brushes.Blue, X1, Y1 - 幅補正, pag1)
                                Else
                                    .DrawString(実測右幅員, ftmp, Brushes.Green, X1, Y1 - 幅補正, pag1)
                                End If
                            Else
                                If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                    .DrawString("(" & 実測右幅員 & ")", ftmp, Brushes.Red, X1, Y1 - 幅補正, pag1)
                                ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                    .DrawString("(" & 実測右幅員 & ")", ftmp, Brushes.Blue, X1, Y1 - 幅補正, pag1)
                                Else
                                    .DrawString("(" & 実測右幅員 & ")", ftmp, Brushes.Green, X1, Y1 - 幅補正, pag1)
                                End If
                            End If
                        ElseIf i <> Mn - 1 Then
                            If fＨデータ.ListView3.Items(i + 1).SubItems(6).Text = "0" And fＨデータ.ListView3.Items(i).SubItems(28).Text <> "" Then
                                GoTo 5293
                            End If
                            If 実測表示 = "2" Then
                                If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                    .DrawString(実測右幅員, ftmp, Brushes.Red, X1, Y1 - 幅補正, pag1)
                                ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                    .DrawString(実測右幅員, ftmp, Brushes.Blue, X1, Y1 - 幅補正, pag1)
                                Else
                                    .DrawString(実測右幅員, ftmp, Brushes.Green, X1, Y1 - 幅補正, pag1)
                                End If
                            Else
                                If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                    .DrawString("(" & 実測右幅員 & ")", ftmp, Brushes.Red, X1, Y1 - 幅補正, pag1)
                                ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                    .DrawString("(" & 実測右幅員 & ")", ftmp, Brushes.Blue, X1, Y1 - 幅補正, pag1)
                                Else
                                    .DrawString("(" & 実測右幅員 & ")", ftmp, Brushes.Green, X1, Y1 - 幅補正, pag1)
                                End If
                            End If
                        End If
                    End If
5293:

                    If i > A + 1 And fＨデータ.ListView3.Items(i).SubItems(6).Text > "0" And fＨデータ.ListView3.Items(i).SubItems(28).Text <> "" Then
                        .ResetTransform()
                        .ScaleTransform(p, q)

                        X1 = CSng(fＨデータ.ListView3.Items(i - 1).SubItems(26).Text) + jRS
                        ' The continuation-end right label sits at the previous column 25 less
                        ' half the previous right width, midway across the previous right half,
                        ' plus 右平場.
                        Y1 = fＨデータ.ListView3.Items(i - 1).SubItems(25).Text - 前右幅 / 2 + 右平場
                        .TranslateTransform(X1, Y1)
                        X1 = 0
                        Y1 = 0
                        .RotateTransform(90)
                        pag1.Alignment = StringAlignment.Center
                        If 設計表示 = "2" Then
                            .DrawString(右幅員, ftmp, Brushes.Black, X1, Y1, pag1)
                        Else
                            .DrawString("(" & 右幅員 & ")", ftmp, Brushes.Black, X1, Y1, pag1)
                        End If
                        If fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2" Then
                            GoTo SealofMark8
                        End If
                        If i <> 0 And 延長 = "0" Then
                            Y1 = -20
                        End If
                        If 実測表示 = "2" Then
                            If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                .DrawString(実測右幅員, ftmp, Brushes.Red, X1, Y1 - 幅補正, pag1)
                            ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                .DrawString(実測右幅員, ftmp, Brushes.Blue, X1, Y1 - 幅補正, pag1)
                            Else
                                .DrawString(実測右幅員, ftmp, Brushes.Green, X1, Y1 - 幅補正, pag1)
                            End If
                        Else
                            If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                .DrawString("(" & 実測右幅員 & ")", ftmp, Brushes.Red, X1, Y1 - 幅補正, pag1)
                            ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                .DrawString("(" & 実測右幅員 & ")", ftmp, Brushes.Blue, X1, Y1 - 幅補正, pag1)
                            Else
                                .DrawString("(" & 実測右幅員 & ")", ftmp, Brushes.Green, X1, Y1 - 幅補正, pag1)
                            End If
                        End If
                    End If
                End If
SealofMark8:

                '全幅員
                If fＨデータ.LVＨ基本.Items(5).SubItems(7).Text = "2" Then
                Else
                    ' Setting (5,7) = "2" hides the total-width labels, and a total of "0" gets
                    ' none. Setting (5,14), from 0 to 3, gives the number of decimals the text is
                    ' reformatted to; any other setting prints it as stored. Example: 6.5 with
                    ' setting 2 prints "6.50".
                    If fＨデータ.ListView3.Items(i).SubItems(42).Text = "0" Then
                        GoTo SealofMark10
                    End If
                    全幅 = fＨデータ.ListView3.Items(i).SubItems(42).Text
                    If fＨデータ.LVＨ基本.Items(5).SubItems(14).Text = "0" Then
                        数値0 = 全幅
                        全幅 = Format(数値0, "0")
                    ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(14).Text = "1" Then
                        数値1 = 全幅
                        全幅 = Format(数値1, "0.0")
                    ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(14).Text = "2" Then
                        数値2 = 全幅
                        全幅 = Format(数値2, "0.00")
                    ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(14).Text = "3" Then
                        数値3 = 全幅
                        全幅 = Format(数値3, "0.000")
                    End If
                    実測全幅 = fＨデータ.ListView3.Items(i).SubItems(43).Text
                    ' The measured total (column 43) is rounded to the same number of decimals.
                    If fＨデータ.LVＨ基本.Items(5).SubItems(14).Text = "0" Then
                        実数値0 = 実測全幅
                        実測全幅 = Format(実数値0, "0")
                    ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(14).Text = "1" Then
                        実数値1 = 実測全幅
                        実測全幅 = Format(実数値1, "0.0")
                    ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(14).Text = "2" Then
                        実数値2 = 実測全幅
                        実測全幅 = Format(実数値2, "0.00")
                    ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(14).Text = "3" Then
                        実数値3 = 実測全幅
                        実測全幅 = Format(実数値3, "0.000")
                    End If
                    .ResetTransform()
                    .ScaleTransform(p, q)
                    X1 = fＨデータ.ListView3.Items(i).SubItems(26).Text
                    ' The total label sits in the middle of whichever side has width: between the
                    ' centre line and right edge when the left width is "0", between the centre
                    ' line and left edge when the right is "0", and on the centre line otherwise.
                    If 左幅員 = "0" Then
                        Y1 = (Y0 + CSng(fＨデータ.ListView3.Items(i).SubItems(25).Text)) / 2
                    ElseIf 右幅員 = "0" Then
                        Y1 = (Y0 + CSng(fＨデータ.ListView3.Items(i).SubItems(23).Text)) / 2
                    Else
                        Y1 = Y0
                    End If
                    .TranslateTransform(X1, Y1)
                    X1 = 0
                    Y1 = 0
                    ' Zero-length rows again move the label 25 units to the right, and the
                    ' measured total uses −20 − 幅補正.
                    If i <> 0 And 延長 = "0" Then
                        Y1 = -25
                    End If
                    .RotateTransform(90)
                    pag1.Alignment = StringAlignment.Center
                    ' Same rule for which rows get a label as for the width labels.
                    If i = A3 - 1 Then
                        If 設計表示 = "2" Then
                            .DrawString(全幅, ftmp, Brushes.Black, X1, Y1, pag1)
                        Else
                            .DrawString("(" & 全幅 & ")", ftmp, Brushes.Black, X1, Y1, pag1)
                        End If
                    ElseIf i <> Mn - 1 Then
                        If fＨデータ.ListView3.Items(i + 1).SubItems(6).Text = "0" And fＨデータ.ListView3.Items(i).SubItems(28).Text <> "" Then
                            GoTo 5273
                        End If
                        If 設計表示 = "2" Then
                            .DrawString(全幅, ftmp, Brushes.Black, X1, Y1, pag1)
                        Else
                            .DrawString("(" & 全幅 & ")", ftmp, Brushes.Black, X1, Y1, pag1)
                        End If
                    End If
5273:

                    If fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2" Then
                    Else
                        If i <> 0 And 延長 = "0" Then
                            Y1 = -20
                        End If
                        If i = A3 - 1 Then
                            If 実測表示 = "2" Then
                                If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                    .DrawString(実測全幅, ftmp, Brushes.Red, X1, Y1 - 幅補正, pag1)
                                ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                    .DrawString(実測全幅, ftmp, Brushes.Blue, X1, Y1 - 幅補正, pag1)
                                Else
                                    .DrawString(実測全幅, ftmp, Brushes.Green, X1, Y1 - 幅補正, pag1)
                                End If
                            Else
                                If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                    .DrawString("(" & 実測全幅 & ")", ftmp, Brushes.Red, X1, Y1 - 幅補正, pag1)
                                ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                    .DrawString("(" & 実測全幅 & ")", ftmp, Brushes.Blue, X1, Y1 - 幅補正, pag1)
                                Else
                                    .DrawString("(" & 実測全幅 & ")", ftmp, Brushes.Green, X1, Y1 - 幅補正, pag1)
                                End If
                            End If
                        ElseIf i <> Mn - 1 Then
                            If fＨデータ.ListView3.Items(i + 1).SubItems(6).Text = "0" And fＨデータ.ListView3.Items(i).SubItems(28).Text <> "" Then
                                GoTo 5278
                            End If
                            If 実測表示 = "2" Then
                                If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                    .DrawString(実測全幅, ftmp, Brushes.Red, X1, Y1 - 幅補正, pag1)
                                ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                    .DrawString(実測全幅, ftmp, Brushes.Blue, X1, Y1 - 幅補正, pag1)
                                Else
                                    .DrawString(実測全幅, ftmp, Brushes.Green, X1, Y1 - 幅補正, pag1)
                                End If
                            Else
                                If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                    .DrawString("(" & 実測全幅 & ")", ftmp, Brushes.Red, X1, Y1 - 幅補正, pag1)
                                ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                    .DrawString("(" & 実測全幅 & ")", ftmp, Brushes.Blue, X1, Y1 - 幅補正, pag1)
                                Else
                                    .DrawString("(" & 実測全幅 & ")", ftmp, Brushes.Green, X1, Y1 - 幅補正, pag1)
                                End If
                            End If
                        End If
                    End If
5278:

                    ' The continuation-end total label follows the same one-sided placement rule,
                    ' worked from the previous row's column 23 and widths.
                    If i > A + 1 And fＨデータ.ListView3.Items(i).SubItems(6).Text > "0" And fＨデータ.ListView3.Items(i).SubItems(28).Text <> "" Then
                        .ResetTransform()
                        .ScaleTransform(p, q)
                        X1 = fＨデータ.ListView3.Items(i - 1).SubItems(26).Text + jRS
                        If 左幅員 = "0" Then
                            Y1 = fＨデータ.ListView3.Items(i - 1).SubItems(23).Text + 前右幅 / 2
                        ElseIf 右幅員 = "0" Then
                            Y1 = fＨデータ.ListView3.Items(i - 1).SubItems(23).Text + 前左幅 / 2
                        Else
                            Y1 = fＨデータ.ListView3.Items(i - 1).SubItems(23).Text + 前左幅
                        End If
                        .TranslateTransform(X1, Y1)
                        X1 = 0
                        Y1 = 0
                        .RotateTransform(90)
                        pag1.Alignment = StringAlignment.Center
                        If 設計表示 = "2" Then
                            .DrawString(全幅, ftmp, Brushes.Black, X1, Y1, pag1)
                        Else
                            .DrawString("(" & 全幅 & ")", ftmp, Brushes.Black, X1, Y1, pag1)
                        End If
                        If fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2" Then
                            GoTo SealofMark10
                        End If
                        If i <> 0 And 延長 = "0" Then
                            Y1 = -20
                        End If
                        If 実測表示 = "2" Then
                            If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                .DrawString(実測全幅, ftmp, Brushes.Red, X1, Y1 - 幅補正, pag1)
                            ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                .DrawString(実測全幅, ftmp, Brushes.Blue, X1, Y1 - 幅補正, pag1)
                            Else
                                .DrawString(実測全幅, ftmp, Brushes.Green, X1, Y1 - 幅補正, pag1)
                            End If
                        Else
                            If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                .DrawString("(" & 実測全幅 & ")", ftmp, Brushes.Red, X1, Y1 - 幅補正, pag1)
                            ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                .DrawString("(" & 実測全幅 & ")", ftmp, Brushes.Blue, X1, Y1 - 幅補正, pag1)
                            Else
                                .DrawString("(" & 実測全幅 & ")", ftmp, Brushes.Green, X1, Y1 - 幅補正, pag1)
                            End If
                        End If
                    End If
                End If
SealofMark10:

                最大幅右 = fＨデータ.LVＨ基本.Items(8).SubItems(12).Text * 7.875 * H5
                右幅 = CSng(fＨデータ.ListView3.Items(i).SubItems(8).Text * 7.875 * H5)
                ' Station tick: a vertical line below the right edge, with gap and length scaled
                ' by 300 / 縮尺 and the length also by B1. Example: Y0 = 600, right width 80, no 平場,
                ' 縮尺 = 300, B1 = 2 gives a tick from 710 to 710 + 60 + 10 = 780. At 1:600 the gap
                ' and length halve to 15 and 30.
                X1 = fＨデータ.ListView3.Items(i).SubItems(26).Text
                X2 = X1
                ' Rows with no right width start the tick below 最大幅右 instead. 最大幅右 comes from
                ' (8,12), scaled like a width, so every such row starts its tick at the same
                ' distance below Y0 plus 右平場.
                If 右幅 > 0 Then
                    Y1 = Math.Round(Y0 + 右幅 + 右平場 + 30 * (300 / 縮尺), 1)
                Else
                    Y1 = Math.Round(Y0 + 最大幅右 + 右平場 + 30 * (300 / 縮尺), 1)
                End If
                Y2 = Math.Round(Y1 + 60 * (300 / 縮尺) + 5 * B1, 1)
                .ResetTransform()
                .ScaleTransform(p, q)

                ' No tick for a later row whose length is "0" and which has no centre line of its
                ' own, nor for the break row of a non-final sheet.
                If i <> 0 And fＨデータ.ListView3.Items(i).SubItems(6).Text = "0" And fＨデータ.ListView3.Items(i).SubItems(28).Text = "" Then
                Else
                    If i = Mn - 1 And Mn <> A3 Then
                        GoTo SakiASQ
                    End If
                    .DrawLine(黒線1, X1, Y1, X2, Y2)
                End If
SakiASQ:

                ' Continuation-end tick for rows with their own centre line. It starts from the
                ' previous centre height (previous column 25 less 前右幅) plus this row's right
                ' width, 平場 and gap.
                If i > A + 1 And fＨデータ.ListView3.Items(i).SubItems(6).Text > "0" And fＨデータ.ListView3.Items(i).SubItems(28).Text <> "" Then
                    X1 = fＨデータ.ListView3.Items(i - 1).SubItems(26).Text + jRS
                    X2 = X1
                    Y1 = fＨデータ.ListView3.Items(i - 1).SubItems(25).Text - 前右幅 + 右幅 + 右平場 + 30 * (300 / 縮尺)
                    Y2 = Math.Round(Y1 + 60 * (300 / 縮尺) + 5 * B1, 1)
                    .DrawLine(黒線1, X1, Y1, X2, Y2)
                End If
                ' Station name: columns 1 and 3 joined, plus columns 4 and 5 unless column 5 is
                ' "0". Example: "P", "5", "+", "10" give "P5+10"; with column 5 "0" the name is
                ' just "P5".
                sokuten = fＨデータ.ListView3.Items(i).SubItems(1).Text & "" & fＨデータ.ListView3.Items(i).SubItems(3).Text
                sokuten2 = fＨデータ.ListView3.Items(i).SubItems(4).Text & "" & fＨデータ.ListView3.Items(i).SubItems(5).Text
                If fＨデータ.ListView3.Items(i).SubItems(5).Text = "0" Then
                    NO = sokuten
                Else
                    NO = sokuten & sokuten2
                End If

                If i <> 0 And fＨデータ.ListView3.Items(i).SubItems(6).Text = "0" And fＨデータ.ListView3.Items(i).SubItems(28).Text = "" Then
                Else
                    X1 = fＨデータ.ListView3.Items(i).SubItems(26).Text
                    If 右幅 > 0 Then
                        ' The name starts 35 × 300 / 縮尺 below the right edge, 5 × 300 / 縮尺 further
                        ' than the tick, and runs down the sheet after the 90-degree turn. It is
                        ' drawn without pag1, so it starts at that point instead of being centred.
                        Y1 = Math.Round(Y0 + 右幅 + 右平場 + 35 * (300 / 縮尺), 1)
                    Else
                        Y1 = Math.Round(Y0 + 最大幅右 + 右平場 + 35 * (300 / 縮尺), 1)
                    End If
                    .ResetTransform()
                    .ScaleTransform(p, q)
                    If i = Mn - 1 And Mn <> A3 Then
                    Else
                        .TranslateTransform(X1, Y1)
                        X1 = 0
                        Y1 = 0
                        .RotateTransform(90)
                        ' Local y − 幅補正 puts the name 幅補正 units to the right of the tick.
                        .DrawString(NO, ftmp, Brushes.Black, X1, Y1 - 幅補正)
                    End If
                    .ResetTransform()
                End If

                ' A name at the continuation end, matching the second tick drawn above.
                If i > A + 1 And fＨデータ.ListView3.Items(i).SubItems(6).Text > "0" And fＨデータ.ListView3.Items(i).SubItems(28).Text <> "" Then
                    X1 = Math.Round(fＨデータ.ListView3.Items(i - 1).SubItems(26).Text + jRS, 1)
                    Y1 = Math.Round(fＨデータ.ListView3.Items(i - 1).SubItems(25).Text - 前右幅 + 右幅 + 右平場 + 35 * (300 / 縮尺), 1)
                    .ResetTransform()
                    .ScaleTransform(p, q)
                    .TranslateTransform(X1, Y1)
                    X1 = 0
                    Y1 = 0
                    .RotateTransform(90)
                    .DrawString(NO, ftmp, Brushes.Black, X1, Y1 - 幅補正)
                End If
                ' Leaves an identity transform; the next pass reapplies the page scale first
                ' thing.
                .ResetTransform()
            End With
        Next
' Reached after the loop, or directly when the plan was skipped. The page scale is restored here
' and then replaced by the table scale.
SealofMark1017:
        e.Graphics.ResetTransform()
        e.Graphics.ScaleTransform(p, q)

        Dim si1, si2, si3, si4, si5 As String
        Dim KNUM, hyosizelevel, 表間隔, zikankankaku, 面積レベル As Integer
        Dim 左平均, 右平均, 左面積, 右面積 As String
        Dim 実左平均, 実右平均, 実左面積, 実右面積 As String
        Dim 控除計, 面積計, 実面積計, 差引計, 実差引計 As String
        Dim 実全幅員, 平均幅員, 実平均幅員, 区間面積, 実区間面積 As String
        Dim 控除No, 控除名称, 控除数量, 控除単位, 控除面積 As String

        ' siA resizes all the tables through FS6, which runs from 1.818 at −9 to 0.555 at 8; the
        ' page scale is divided by it. So −4 draws the tables at 80 % size and 4 at 140 %. Values
        ' outside −9…8 give 1.
        siA = fＨデータ.LVＨ基本.Items(6).SubItems(12).Text
        If siA = -9 Then
            FS6 = 1.818
        ElseIf siA = -8 Then
            FS6 = 1.667
        ElseIf siA = -7 Then
            FS6 = 1.538
        ElseIf siA = -6 Then
            FS6 = 1.429
        ElseIf siA = -5 Then
            FS6 = 1.333
        ElseIf siA = -4 Then
            FS6 = 1.25
        ElseIf siA = -3 Then
            FS6 = 1.176
        ElseIf siA = -2 Then
            FS6 = 1.111
        ElseIf siA = -1 Then
            FS6 = 1.053
        ElseIf siA = 0 Then
            FS6 = 1
        ElseIf siA = 1 Then
            FS6 = 0.909
        ElseIf siA = 2 Then
            FS6 = 0.833
        ElseIf siA = 3 Then
            FS6 = 0.769
        ElseIf siA = 4 Then
            FS6 = 0.714
        ElseIf siA = 5 Then
            FS6 = 0.666
        ElseIf siA = 6 Then
            FS6 = 0.625
        ElseIf siA = 7 Then
            FS6 = 0.588
        ElseIf siA = 8 Then
            FS6 = 0.555
        Else
            FS6 = 1
        End If

        e.Graphics.ResetTransform()
        e.Graphics.ScaleTransform(p / FS6, q / FS6)

        ' Setting (5,10) = "2" hides both area tables and the deduction table. Inside, the pens
        ' come from 表線色. A colour code outside 1 to 11 leaves 線1 and 線2 as the pens of the station
        ' loop.
        If fＨデータ.LVＨ基本.Items(5).SubItems(10).Text = "2" Then
        Else
            '表線色
            If 表線色 = 1 Then
                線1 = 黒線1
                線2 = 黒線2
            ElseIf 表線色 = 2 Then
                線1 = 赤線1
                線2 = 赤線2
            ElseIf 表線色 = 3 Then
                線1 = 青線1
                線2 = 青線2
            ElseIf 表線色 = 4 Then
                線1 = 黄線1
                線2 = 黄線2
            ElseIf 表線色 = 5 Then
                線1 = 緑線1
                線2 = 緑線2
            ElseIf 表線色 = 6 Then
                線1 = 茶線1
                線2 = 茶線2
            ElseIf 表線色 = 7 Then
                線1 = 紫線1
                線2 = 紫線2
            ElseIf 表線色 = 8 Then
                線1 = 鼠線1
                線2 = 鼠線2
            ElseIf 表線色 = 9 Then
                線1 = 金線1
                線2 = 金線2
            ElseIf 表線色 = 10 Then
                線1 = 水線1
                線2 = 水線2
            ElseIf 表線色 = 11 Then
                線1 = 白線1
                線2 = 白線2
            End If
            設計表示 = fＨデータ.LVＨ基本.Items(3).SubItems(10).Text
            実測表示 = fＨデータ.LVＨ基本.Items(3).SubItems(11).Text
            ' (5,6) = "1" selects the left/right table, which splits widths, averages and areas by
            ' side. Otherwise (5,7) = "1" selects the single total-width table. With neither, only
            ' the deduction table is drawn.
            If fＨデータ.LVＨ基本.Items(5).SubItems(6).Text = "1" Then
                ' The table origin (8,10)/(8,11) is given in page units. Multiplying by FS6
                ' cancels the 1/FS6 scale, so only the table's size changes, not its corner.
                ' Example: X = 100 and FS6 = 1.25 give 125, which lands at 125 / 1.25 = 100 page
                ' units.
                X0 = CSng(fＨデータ.LVＨ基本.Items(8).SubItems(10).Text) * FS6
                Y0 = CSng(fＨデータ.LVＨ基本.Items(8).SubItems(11).Text) * FS6
                表間隔 = fＨデータ.LVＨ基本.Items(8).SubItems(13).Text
                ' 表間隔 is the number of station rows per column block and must be positive: as a
                ' For step, 0 would never advance the loop.
                A3 = fＨデータ.LVＨ基本.Items(8).SubItems(1).Text

                ' One header per block: stepping by 表間隔 visits the first row of each block. Column
                ' 27 of that row, from 1 to 7, places the block 530 units to the right of the
                ' previous one.
                For i = 0 To A3 - 1 Step 表間隔
                    If fＨデータ.ListView3.Items(i).SubItems(27).Text = "1" Then
                        X1 = X0
                        Y1 = Y0
                        X2 = X1 + 530
                    ElseIf fＨデータ.ListView3.Items(i).SubItems(27).Text = "2" Then
                        X1 = X0 + 1 * 530
                        Y1 = Y0
                        X2 = X1 + 530
                    ElseIf fＨデータ.ListView3.Items(i).SubItems(27).Text = "3" Then
                        X1 = X0 + 2 * 530
                        Y1 = Y0
                        X2 = X1 + 530
                    ElseIf fＨデータ.ListView3.Items(i).SubItems(27).Text = "4" Then
                        X1 = X0 + 3 * 530
                        Y1 = Y0
                        X2 = X1 + 530
                    ElseIf fＨデータ.ListView3.Items(i).SubItems(27).Text = "5" Then
                        X1 = X0 + 4 * 530
                        Y1 = Y0
                        X2 = X1 + 530
                    ElseIf fＨデータ.ListView3.Items(i).SubItems(27).Text = "6" Then
                        X1 = X0 + 5 * 530
                        Y1 = Y0
                        X2 = X1 + 530
                    ElseIf fＨデータ.ListView3.Items(i).SubItems(27).Text = "7" Then
                        X1 = X0 + 6 * 530
                        Y1 = Y0
                        X2 = X1 + 530
                    End If
                    With e.Graphics
                        ' Header box 530 × 65: a title band, a band from x + 160 for the left and
                        ' right side captions, and column captions below y + 45. The column edges
                        ' at 100, 160, 215, 270, 345, 400, 455 and 530 are shared with the body
                        ' rows.
                        .DrawRectangle(線1, X1, Y1, 530, 65)   '四角
                        .DrawLine(線1, X1 + 160, Y1 + 25, X2, Y1 + 25)
                        .DrawLine(線1, X1, Y1 + 45, X2, Y1 + 45)
                        .DrawLine(線1, X1 + 100, Y1 + 45, X1 + 100, Y1 + 65)
                        .DrawLine(線1, X1 + 160, Y1 + 25, X1 + 160, Y1 + 65)
                        .DrawLine(線1, X1 + 215, Y1 + 45, X1 + 215, Y1 + 65)
                        .DrawLine(線1, X1 + 270, Y1 + 45, X1 + 270, Y1 + 65)
                        .DrawLine(線1, X1 + 345, Y1 + 25, X1 + 345, Y1 + 65)
                        .DrawLine(線1, X1 + 400, Y1 + 45, X1 + 400, Y1 + 65)
                        .DrawLine(線1, X1 + 455, Y1 + 45, X1 + 455, Y1 + 65)
                    End With
                    With e.Graphics
                        ' The title carries the block number from column 27.
                        .DrawString("面　積　計　算　書　(" & fＨデータ.ListView3.Items(i).SubItems(27).Text & ")", ﾌｫﾝﾄ12G, Brushes.Black, X1 + 150, Y1 + 5)
                        .DrawString("左 側 車 線", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 215, Y1 + 30)
                        .DrawString("右 側 車 線", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 400, Y1 + 30)
                        .DrawString("測　　点", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 10, Y1 + 50)
                        .DrawString("単距離", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 102, Y1 + 50)
                        .DrawString("幅　員", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 162, Y1 + 50)
                        .DrawString("平均幅員", ﾌｫﾝﾄ8G, Brushes.Black, X1 + 217, Y1 + 50)
                        .DrawString("面 積(m2)", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 274, Y1 + 50)
                        .DrawString("幅　員", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 347, Y1 + 50)
                        .DrawString("平均幅員", ﾌｫﾝﾄ8G, Brushes.Black, X1 + 402, Y1 + 50)
                        .DrawString("面 積(m2)", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 457, Y1 + 50)
                    End With
                Next

                ' Body row i is drawn at Y1 + 65 + 26·i, and Y1 is raised by 26·表間隔 per earlier
                ' block so the block's first row lands under its header. Example: 表間隔 = 20 and row
                ' 25 in block 2 give Y0 − 520 + 65 + 650 = Y0 + 195, the sixth row of that block.
                ' This only works when column 27 equals i \ 表間隔 + 1.
                For i = 0 To A3 - 1 Step 1
                    If fＨデータ.ListView3.Items(i).SubItems(27).Text = "1" Then
                        X1 = X0
                        Y1 = Y0
                        X2 = X1 + 530
                    ElseIf fＨデータ.ListView3.Items(i).SubItems(27).Text = "2" Then
                        X1 = X0 + 1 * 530
                        Y1 = Y0 - 26 * 表間隔
                        X2 = X1 + 530
                    ElseIf fＨデータ.ListView3.Items(i).SubItems(27).Text = "3" Then
                        X1 = X0 + 2 * 530
                        Y1 = Y0 - 26 * 表間隔 * 2
                        X2 = X1 + 530
                    ElseIf fＨデータ.ListView3.Items(i).SubItems(27).Text = "4" Then
                        X1 = X0 + 3 * 530
                        Y1 = Y0 - 26 * 表間隔 * 3
                        X2 = X1 + 530
                    ElseIf fＨデータ.ListView3.Items(i).SubItems(27).Text = "5" Then
                        X1 = X0 + 4 * 530
                        Y1 = Y0 - 26 * 表間隔 * 4
                        X2 = X1 + 530
                    ElseIf fＨデータ.ListView3.Items(i).SubItems(27).Text = "6" Then
                        X1 = X0 + 5 * 530
                        Y1 = Y0 - 26 * 表間隔 * 5
                        X2 = X1 + 530
                    ElseIf fＨデータ.ListView3.Items(i).SubItems(27).Text = "7" Then
                        X1 = X0 + 6 * 530
                        Y1 = Y0 - 26 * 表間隔 * 6
                        X2 = X1 + 530
                    End If
                    Hensenkankaku = 26

                    '四角
                    With e.Graphics
                        ' Each row draws its own side lines and bottom line; its top is the
                        ' previous row's bottom or the header.
                        .DrawLine(線1, X1, Y1 + 65 + Hensenkankaku * i, X1, Y1 + 91 + Hensenkankaku * i)   '縦線
                        .DrawLine(線1, X1 + 100, Y1 + 65 + Hensenkankaku * i, X1 + 100, Y1 + 91 + Hensenkankaku * i)
                        .DrawLine(線1, X1 + 160, Y1 + 65 + Hensenkankaku * i, X1 + 160, Y1 + 91 + Hensenkankaku * i)
                        .DrawLine(線1, X1 + 215, Y1 + 65 + Hensenkankaku * i, X1 + 215, Y1 + 91 + Hensenkankaku * i)
                        .DrawLine(線1, X1 + 270, Y1 + 65 + Hensenkankaku * i, X1 + 270, Y1 + 91 + Hensenkankaku * i)
                        .DrawLine(線1, X1 + 345, Y1 + 65 + Hensenkankaku * i, X1 + 345, Y1 + 91 + Hensenkankaku * i)
                        .DrawLine(線1, X1 + 400, Y1 + 65 + Hensenkankaku * i, X1 + 400, Y1 + 91 + Hensenkankaku * i)
                        .DrawLine(線1, X1 + 455, Y1 + 65 + Hensenkankaku * i, X1 + 455, Y1 + 91 + Hensenkankaku * i)
                        .DrawLine(線1, X2, Y1 + 65 + Hensenkankaku * i, X2, Y1 + 91 + Hensenkankaku * i)
                        .DrawLine(線1, X1, Y1 + 91 + Hensenkankaku * i, X2, Y1 + 91 + Hensenkankaku * i)   '横線
                    End With

                    延長 = fＨデータ.ListView3.Items(i).SubItems(6).Text
                    左幅員 = fＨデータ.ListView3.Items(i).SubItems(7).Text
                    右幅員 = fＨデータ.ListView3.Items(i).SubItems(8).Text
                    実測延長 = fＨデータ.ListView3.Items(i).SubItems(13).Text
                    実測左幅員 = fＨデータ.ListView3.Items(i).SubItems(14).Text
                    実測右幅員 = fＨデータ.ListView3.Items(i).SubItems(15).Text
                    左平均 = fＨデータ.ListView3.Items(i).SubItems(9).Text
                    左面積 = fＨデータ.ListView3.Items(i).SubItems(11).Text
                    右平均 = fＨデータ.ListView3.Items(i).SubItems(10).Text
                    右面積 = fＨデータ.ListView3.Items(i).SubItems(12).Text
                    sokuten = fＨデータ.ListView3.Items(i).SubItems(1).Text & "" & fＨデータ.ListView3.Items(i).SubItems(3).Text
                    sokuten2 = fＨデータ.ListView3.Items(i).SubItems(4).Text & "" & fＨデータ.ListView3.Items(i).SubItems(5).Text
                    If fＨデータ.ListView3.Items(i).SubItems(5).Text = "0" Then
                        NO = sokuten
                    Else
                        NO = sokuten & sokuten2
                    End If
                    ' Numbers are right-aligned 5 units left of their column edge. Parenthesised
                    ' values sit 4 units further right, so their digits line up with bare ones and
                    ' only the closing bracket reaches into the margin. The station name is drawn
                    ' without pag1, left-aligned 3 units inside the row.
                    pag1.Alignment = StringAlignment.Far
                    With e.Graphics
                        .DrawString(NO, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 3, Y1 + 77 + Hensenkankaku * i)
                        If 設計表示 = "2" Then
                            ' Row 0 of the whole list has no segment before it, so only its two
                            ' widths are shown.
                            If i = 0 Then
                                .DrawString(左幅員, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 210, Y1 + 77 + Hensenkankaku * i, pag1)
                                .DrawString(右幅員, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 395, Y1 + 77 + Hensenkankaku * i, pag1)
                            Else
                                .DrawString(延長, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 155, Y1 + 77 + Hensenkankaku * i, pag1)
                                .DrawString(左幅員, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 210, Y1 + 77 + Hensenkankaku * i, pag1)
                                .DrawString(左平均, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 265, Y1 + 77 + Hensenkankaku * i, pag1)
                                .DrawString(左面積, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 340, Y1 + 77 + Hensenkankaku * i, pag1)
                                .DrawString(右幅員, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 395, Y1 + 77 + Hensenkankaku * i, pag1)
                                .DrawString(右平均, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 450, Y1 + 77 + Hensenkankaku * i, pag1)
                                .DrawString(右面積, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 525, Y1 + 77 + Hensenkankaku * i, pag1)
                            End If
                        Else
                            If i = 0 Then
                                .DrawString("(" & 左幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 214, Y1 + 77 + Hensenkankaku * i, pag1)
                                .DrawString("(" & 右幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 399, Y1 + 77 + Hensenkankaku * i, pag1)
                            Else
                                .DrawString("(" & 延長 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 159, Y1 + 77 + Hensenkankaku * i, pag1)
                                .DrawString("(" & 左幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 214, Y1 + 77 + Hensenkankaku * i, pag1)
                                .DrawString("(" & 左平均 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 269, Y1 + 77 + Hensenkankaku * i, pag1)
                                .DrawString("(" & 左面積 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 344, Y1 + 77 + Hensenkankaku * i, pag1)
                                .DrawString("(" & 右幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 399, Y1 + 77 + Hensenkankaku * i, pag1)
                                .DrawString("(" & 右平均 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 454, Y1 + 77 + Hensenkankaku * i, pag1)
                                .DrawString("(" & 右面積 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 529, Y1 + 77 + Hensenkankaku * i, pag1)
                            End If
                        End If
                    End With
                    ' Measured values are drawn 10 units above the design values (y + 67 against y
                    ' + 77) in the measured colour, unless (5,8) hides them.
                    If fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2" Then
                    Else
                        実測左幅員 = fＨデータ.ListView3.Items(i).SubItems(14).Text
                        実測右幅員 = fＨデータ.ListView3.Items(i).SubItems(15).Text
                        実測延長 = fＨデータ.ListView3.Items(i).SubItems(13).Text
                        実左平均 = fＨデータ.ListView3.Items(i).SubItems(16).Text
                        実右平均 = fＨデータ.ListView3.Items(i).SubItems(17).Text
                        実左面積 = fＨデータ.ListView3.Items(i).SubItems(18).Text
                        実右面積 = fＨデータ.ListView3.Items(i).SubItems(19).Text

                        If 実測表示 = "2" Then
                            If i = 0 Then
                                If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                    e.Graphics.DrawString(実測左幅員, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 210, Y1 + 67 + Hensenkankaku * i, pag1)
                                    e.Graphics.DrawString(実測右幅員, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 395, Y1 + 67 + Hensenkankaku * i, pag1)
                                ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                    e.Graphics.DrawString(実測左幅員, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 210, Y1 + 67 + Hensenkankaku * i, pag1)
                                    e.Graphics.DrawString(実測右幅員, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 395, Y1 + 67 + Hensenkankaku * i, pag1)
                                Else
                                    e.Graphics.DrawString(実測左幅員, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 210, Y1 + 67 + Hensenkankaku * i, pag1)
                                    e.Graphics.DrawString(実測右幅員, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 395, Y1 + 67 + Hensenkankaku * i, pag1)
                                End If
                            ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                e.Graphics.DrawString(実測延長, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 155, Y1 + 67 + Hensenkankaku * i, pag1)
                                e.Graphics.DrawString(実測左幅員, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 210, Y1 + 67 + Hensenkankaku * i, pag1)
                                e.Graphics.DrawString(実左平均, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 265, Y1 + 67 + Hensenkankaku * i, pag1)
                                e.Graphics.DrawString(実左面積, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 340, Y1 + 67 + Hensenkankaku * i, pag1)
                                e.Graphics.DrawString(実測右幅員, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 395, Y1 + 67 + Hensenkankaku * i, pag1)
                                e.Graphics.DrawString(実右平均, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 450, Y1 + 67 + Hensenkankaku * i, pag1)
                                e.Graphics.DrawString(実右面積, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 525, Y1 + 67 + Hensenkankaku * i, pag1)
                            ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                e.Graphics.DrawString(実測延長, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 155, Y1 + 67 + Hensenkankaku * i, pag1)
                                e.Graphics.DrawString(実測左幅員, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 210, Y1 + 67 + Hensenkankaku * i, pag1)
                                e.Graphics.DrawString(実左平均, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 265, Y1 + 67 + Hensenkankaku * i, pag1)
                                e.Graphics.DrawString(実左面積, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 340, Y1 + 67 + Hensenkankaku * i, pag1)
                                e.Graphics.DrawString(実測右幅員, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 395, Y1 + 67 + Hensenkankaku * i, pag1)
                                e.Graphics.DrawString(実右平均, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 450, Y1 + 67 + Hensenkankaku * i, pag1)
                                e.Graphics.DrawString(実右面積, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 525, Y1 + 67 + Hensenkankaku * i, pag1)
                            Else
                                e.Graphics.DrawString(実測延長, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 155, Y1 + 67 + Hensenkankaku * i, pag1)
                                e.Graphics.DrawString(実測左幅員, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 210, Y1 + 67 + Hensenkankaku * i, pag1)
                                e.Graphics.DrawString(実左平均, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 265, Y1 + 67 + Hensenkankaku * i, pag1)
                                e.Graphics.DrawString(実左面積, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 340, Y1 + 67 + Hensenkankaku * i, pag1)
                                e.Graphics.DrawString(実測右幅員, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 395, Y1 + 67 + Hensenkankaku * i, pag1)
                                e.Graphics.DrawString(実右平均, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 450, Y1 + 67 + Hensenkankaku * i, pag1)
                                e.Graphics.DrawString(実右面積, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 525, Y1 + 67 + Hensenkankaku * i, pag1)
                            End If
                        ElseIf i = 0 Then
                            If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                e.Graphics.DrawString("(" & 実測左幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 214, Y1 + 67 + Hensenkankaku * i, pag1)
                                e.Graphics.DrawString("(" & 実測右幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 399, Y1 + 67 + Hensenkankaku * i, pag1)
                            ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                e.Graphics.DrawString("(" & 実測左幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 214, Y1 + 67 + Hensenkankaku * i, pag1)
                                e.Graphics.DrawString("(" & 実測右幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 399, Y1 + 67 + Hensenkankaku * i, pag1)
                            Else
                                e.Graphics.DrawString("(" & 実測左幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 214, Y1 + 67 + Hensenkankaku * i, pag1)
                                e.Graphics.DrawString("(" & 実測右幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 399, Y1 + 67 + Hensenkankaku * i, pag1)
                            End If
                        ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                            e.Graphics.DrawString("(" & 実測延長 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 159, Y1 + 67 + Hensenkankaku * i, pag1)
                            e.Graphics.DrawString("(" & 実測左幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 214, Y1 + 67 + Hensenkankaku * i, pag1)
                            e.Graphics.DrawString("(" & 実左平均 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 269, Y1 + 67 + Hensenkankaku * i, pag1)
                            e.Graphics.DrawString("(" & 実左面積 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 344, Y1 + 67 + Hensenkankaku * i, pag1)
                            e.Graphics.DrawString("(" & 実測右幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 399, Y1 + 67 + Hensenkankaku * i, pag1)
                            e.Graphics.DrawString("(" & 実右平均 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 454, Y1 + 67 + Hensenkankaku * i, pag1)
                            e.Graphics.DrawString("(" & 実右面積 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 529, Y1 + 67 + Hensenkankaku * i, pag1)
                        ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                            e.Graphics.DrawString("(" & 実測延長 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 159, Y1 + 67 + Hensenkankaku * i, pag1)
                            e.Graphics.DrawString("(" & 実測左幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 214, Y1 + 67 + Hensenkankaku * i, pag1)
                            e.Graphics.DrawString("(" & 実左平均 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 269, Y1 + 67 + Hensenkankaku * i, pag1)
                            e.Graphics.DrawString("(" & 実左面積 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 344, Y1 + 67 + Hensenkankaku * i, pag1)
                            e.Graphics.DrawString("(" & 実測右幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 399, Y1 + 67 + Hensenkankaku * i, pag1)
                            e.Graphics.DrawString("(" & 実右平均 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 454, Y1 + 67 + Hensenkankaku * i, pag1)
                            e.Graphics.DrawString("(" & 実右面積 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 529, Y1 + 67 + Hensenkankaku * i, pag1)
                        Else
                            e.Graphics.DrawString("(" & 実測延長 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 159, Y1 + 67 + Hensenkankaku * i, pag1)
                            e.Graphics.DrawString("(" & 実測左幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 214, Y1 + 67 + Hensenkankaku * i, pag1)
                            e.Graphics.DrawString("(" & 実左平均 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 269, Y1 + 67 + Hensenkankaku * i, pag1)
                            e.Graphics.DrawString("(" & 実左面積 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 344, Y1 + 67 + Hensenkankaku * i, pag1)
                            e.Graphics.DrawString("(" & 実測右幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 399, Y1 + 67 + Hensenkankaku * i, pag1)
                            e.Graphics.DrawString("(" & 実右平均 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 454, Y1 + 67 + Hensenkankaku * i, pag1)
                            e.Graphics.DrawString("(" & 実右面積 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 529, Y1 + 67 + Hensenkankaku * i, pag1)
                        End If
                    End If

                    ' Running sums for the totals row: L and JL add up the design and measured
                    ' lengths, SS/JSS the left areas and SSR/JSSR the right areas. Each sum starts
                    ' from row 0's text, and every later row is added with CDbl.
                    If i = 0 Then
                        L = fＨデータ.ListView3.Items(i).SubItems(6).Text '延長（L)
                        JL = fＨデータ.ListView3.Items(i).SubItems(13).Text '実測延長
                        SS = fＨデータ.ListView3.Items(i).SubItems(11).Text
                        JSS = fＨデータ.ListView3.Items(i).SubItems(18).Text
                        SSR = fＨデータ.ListView3.Items(i).SubItems(12).Text
                        JSSR = fＨデータ.ListView3.Items(i).SubItems(19).Text
                    Else
                        L = CDbl(L) + CDbl(fＨデータ.ListView3.Items(i).SubItems(6).Text)
                        JL = CDbl(JL) + CDbl(fＨデータ.ListView3.Items(i).SubItems(13).Text)
                        SS = CDbl(SS) + CDbl(fＨデータ.ListView3.Items(i).SubItems(11).Text)
                        JSS = CDbl(JSS) + CDbl(fＨデータ.ListView3.Items(i).SubItems(18).Text)
                        SSR = CDbl(SSR) + CDbl(fＨデータ.ListView3.Items(i).SubItems(12).Text)
                        JSSR = CDbl(JSSR) + CDbl(fＨデータ.ListView3.Items(i).SubItems(19).Text)
                    End If
                Next

                ' Totals are rounded for display: (5,15) sets the number of decimals for lengths
                ' and (5,16) for areas. A value outside 0 to 3 leaves the sums unformatted.
                T = fＨデータ.LVＨ基本.Items(5).SubItems(15).Text
                If T = 0 Then
                    MK = L
                    L = Format(MK, "0")
                    JMK = JL
                    JL = Format(JMK, "0")
                ElseIf T = 1 Then
                    MK = L
                    L = Format(MK, "0.0")
                    JMK = JL
                    JL = Format(JMK, "0.0")
                ElseIf T = 2 Then
                    MK = L
                    L = Format(MK, "0.00")
                    JMK = JL
                    JL = Format(JMK, "0.00")
                ElseIf T = 3 Then
                    MK = L
                    L = Format(MK, "0.000")
                    JMK = JL
                    JL = Format(JMK, "0.000")
                End If
                hyosizelevel = fＨデータ.LVＨ基本.Items(5).SubItems(16).Text
                If hyosizelevel = 0 Then
                    MK = SS
                    SS = Format(MK, "0")
                    JMK = JSS
                    JSS = Format(JMK, "0")
                    MKR = SSR
                    SSR = Format(MKR, "0")
                    JMKR = JSSR
                    JSSR = Format(JMKR, "0")
                ElseIf hyosizelevel = 1 Then
                    MK = SS
                    SS = Format(MK, "0.0")
                    JMK = JSS
                    JSS = Format(JMK, "0.0")
                    MKR = SSR
                    SSR = Format(MKR, "0.0")
                    JMKR = JSSR
                    JSSR = Format(JMKR, "0.0")
                ElseIf hyosizelevel = 2 Then
                    MK = SS
                    SS = Format(MK, "0.00")
                    JMK = JSS
                    JSS = Format(JMK, "0.00")
                    MKR = SSR
                    SSR = Format(MKR, "0.00")
                    JMKR = JSSR
                    JSSR = Format(JMKR, "0.00")
                ElseIf hyosizelevel = 3 Then
                    MK = SS
                    SS = Format(MK, "0.000")
                    JMK = JSS
                    JSS = Format(JMK, "0.000")
                    MKR = SSR
                    SSR = Format(MKR, "0.000")
                    JMKR = JSSR
                    JSSR = Format(JMKR, "0.000")
                End If

                ' si1 is the deduction total from (6,10). si2 and si3 add the left and right areas
                ' after they were rounded above, so the grand total is the sum of the printed side
                ' totals. Example: 120.46 and 80.04 at one decimal give 120.5 + 80.0 = 200.5.
                si1 = fＨデータ.LVＨ基本.Items(6).SubItems(10).Text
                si2 = CDbl(SS) + CDbl(SSR)
                si3 = CDbl(JSS) + CDbl(JSSR)
                ' si4 and si5 are the design and measured totals less the deduction; they are
                ' rounded with the same setting next.
                si4 = si2 - si1
                si5 = si3 - si1

                hyosizelevel = fＨデータ.LVＨ基本.Items(5).SubItems(16).Text
                If hyosizelevel = 0 Then
                    MK = si2
                    si2 = Format(MK, "0")
                    JMK = si3
                    si3 = Format(JMK, "0")
                    MK = si1
                    si1 = Format(MK, "0")
                    MK = si4
                    si4 = Format(MK, "0")
                    MK = si5
                    si5 = Format(MK, "0")
                ElseIf hyosizelevel = 1 Then
                    MK = si2
                    si2 = Format(MK, "0.0")
                    JMK = si3
                    si3 = Format(JMK, "0.0")
                    MK = si1
                    si1 = Format(MK, "0.0")
                    MK = si4
                    si4 = Format(MK, "0.0")
                    MK = si5
                    si5 = Format(MK, "0.0")
                ElseIf hyosizelevel = 2 Then
                    MK = si2
                    si2 = Format(MK, "0.00")
                    JMK = si3
                    si3 = Format(JMK, "0.00")
                    MK = si1
                    si1 = Format(MK, "0.00")
                    MK = si4
                    si4 = Format(MK, "0.00")
                    MK = si5
                    si5 = Format(MK, "0.00")
                ElseIf hyosizelevel = 3 Then
                    MK = si2
                    si2 = Format(MK, "0.000")
                    JMK = si3
                    si3 = Format(JMK, "0.000")
                    MK = si1
                    si1 = Format(MK, "0.000")
                    MK = si4
                    si4 = Format(MK, "0.000")
                    MK = si5
                    si5 = Format(MK, "0.000")
                End If

                With e.Graphics
                    ' Footer rows at A3 (合計) and A3 + 1 (総合計), directly under the last body row.
                    ' They reuse that row's block X1, X2 and Y1. The 合計 row keeps the dividers at
                    ' 100, 160 and 345, while the 総合計 row is split only at 100.
                    .DrawLine(線1, X1, Y1 + 65 + Hensenkankaku * A3, X1, Y1 + 117 + Hensenkankaku * A3)
                    .DrawLine(線1, X1 + 100, Y1 + 65 + Hensenkankaku * A3, X1 + 100, Y1 + 117 + Hensenkankaku * A3)
                    .DrawLine(線1, X1 + 160, Y1 + 65 + Hensenkankaku * A3, X1 + 160, Y1 + 91 + Hensenkankaku * A3)
                    .DrawLine(線1, X1 + 345, Y1 + 65 + Hensenkankaku * A3, X1 + 345, Y1 + 91 + Hensenkankaku * A3)
                    .DrawLine(線1, X2, Y1 + 65 + Hensenkankaku * A3, X2, Y1 + 117 + Hensenkankaku * A3)
                    .DrawLine(線1, X1, Y1 + 91 + Hensenkankaku * A3, X2, Y1 + 91 + Hensenkankaku * A3)
                    .DrawLine(線1, X1, Y1 + 117 + Hensenkankaku * A3, X2, Y1 + 117 + Hensenkankaku * A3)
                End With
                ' With deductions, meaning (6,3) is not "0", the outer lines extend two more rows
                ' for 控除 and 差引合計.
                If fＨデータ.LVＨ基本.Items(6).SubItems(3).Text = "0" Then
                Else
                    With e.Graphics
                        .DrawLine(線1, X1, Y1 + 65 + Hensenkankaku * A3, X1, Y1 + 117 + Hensenkankaku * (A3 + 2))
                        .DrawLine(線1, X1 + 100, Y1 + 65 + Hensenkankaku * A3, X1 + 100, Y1 + 117 + Hensenkankaku * (A3 + 2))
                        .DrawLine(線1, X2, Y1 + 65 + Hensenkankaku * A3, X2, Y1 + 117 + Hensenkankaku * (A3 + 2))
                        .DrawLine(線1, X1, Y1 + 117 + Hensenkankaku * (A3 + 1), X2, Y1 + 117 + Hensenkankaku * (A3 + 1))
                        .DrawLine(線1, X1, Y1 + 117 + Hensenkankaku * (A3 + 2), X2, Y1 + 117 + Hensenkankaku * (A3 + 2))
                    End With
                End If
                pag1.Alignment = StringAlignment.Far   '右寄せ
                With e.Graphics
                    .DrawString("　合   計", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 15, Y1 + 77 + Hensenkankaku * A3)
                    .DrawString("総　合  計", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 15, Y1 + 77 + Hensenkankaku * (A3 + 1))
                    If 設計表示 = "2" Then
                        ' The length total ends at x + 155, the side areas at x + 280 and x + 470,
                        ' and the grand total at x + 340 in the next row.
                        .DrawString(L, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 155, Y1 + 77 + Hensenkankaku * A3, pag1)
                        .DrawString(SS, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 280, Y1 + 77 + Hensenkankaku * A3, pag1)
                        .DrawString(SSR, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 470, Y1 + 77 + Hensenkankaku * A3, pag1)
                        .DrawString(si2, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 340, Y1 + 77 + Hensenkankaku * (A3 + 1), pag1)
                    Else
                        .DrawString("(" & L & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 159, Y1 + 77 + Hensenkankaku * A3, pag1)
                        .DrawString("(" & SS & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 284, Y1 + 77 + Hensenkankaku * A3, pag1)
                        .DrawString("(" & SSR & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 474, Y1 + 77 + Hensenkankaku * A3, pag1)
                        .DrawString("(" & si2 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 344, Y1 + 77 + Hensenkankaku * (A3 + 1), pag1)
                    End If
                    If fＨデータ.LVＨ基本.Items(6).SubItems(3).Text = "0" Then
                    Else
                        .DrawString("控　　 　除", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 15, Y1 + 77 + Hensenkankaku * (A3 + 2))
                        .DrawString("差 引 合 計", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 15, Y1 + 77 + Hensenkankaku * (A3 + 3))
                        If 設計表示 = "2" Then
                            .DrawString(si1, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 340, Y1 + 77 + Hensenkankaku * (A3 + 2), pag1)
                            .DrawString(si4, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 340, Y1 + 77 + Hensenkankaku * (A3 + 3), pag1)
                        Else
                            .DrawString("(" & si1 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 344, Y1 + 77 + Hensenkankaku * (A3 + 2), pag1)
                            .DrawString("(" & si4 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 344, Y1 + 77 + Hensenkankaku * (A3 + 3), pag1)
                        End If
                    End If
                    ' Measured totals follow the same hide and colour settings as the body rows,
                    ' and the measured difference appears only when deductions exist.
                    If fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2" Then
                    ElseIf 実測表示 = "2" Then
                        If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                            .DrawString(JL, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 155, Y1 + 67 + Hensenkankaku * A3, pag1)
                            .DrawString(JSS, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 280, Y1 + 67 + Hensenkankaku * A3, pag1)
                            .DrawString(JSSR, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 470, Y1 + 67 + Hensenkankaku * A3, pag1)
                            .DrawString(si3, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 340, Y1 + 67 + Hensenkankaku * (A3 + 1), pag1)
                            If fＨデータ.LVＨ基本.Items(6).SubItems(3).Text = "0" Then
                                GoTo SealofMark1019
                            End If
                            .DrawString(si5, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 340, Y1 + 67 + Hensenkankaku * (A3 + 3), pag1)
                        ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                            .DrawString(JL, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 155, Y1 + 67 + Hensenkankaku * A3, pag1)
                            .DrawString(JSS, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 280, Y1 + 67 + Hensenkankaku * A3, pag1)
                            .DrawString(JSSR, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 470, Y1 + 67 + Hensenkankaku * A3, pag1)
                            .DrawString(si3, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 340, Y1 + 67 + Hensenkankaku * (A3 + 1), pag1)
                            If fＨデータ.LVＨ基本.Items(6).SubItems(3).Text = "0" Then
                                GoTo SealofMark1019
                            End If
                            .DrawString(si5, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 340, Y1 + 67 + Hensenkankaku * (A3 + 3), pag1)
                        Else
                            .DrawString(JL, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 155, Y1 + 67 + Hensenkankaku * A3, pag1)
                            .DrawString(JSS, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 280, Y1 + 67 + Hensenkankaku * A3, pag1)
                            .DrawString(JSSR, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 470, Y1 + 67 + Hensenkankaku * A3, pag1)
                            .DrawString(si3, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 340, Y1 + 67 + Hensenkankaku * (A3 + 1), pag1)
                            If fＨデータ.LVＨ基本.Items(6).SubItems(3).Text = "0" Then
                            Else
                                .DrawString(si5, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 340, Y1 + 67 + Hensenkankaku * (A3 + 3), pag1)
                            End If
                        End If
                    ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                        .DrawString("(" & JL & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 159, Y1 + 67 + Hensenkankaku * A3, pag1)
                        .DrawString("(" & JSS & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 284, Y1 + 67 + Hensenkankaku * A3, pag1)
                        .DrawString("(" & JSSR & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 474, Y1 + 67 + Hensenkankaku * A3, pag1)
                        .DrawString("(" & si3 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 344, Y1 + 67 + Hensenkankaku * (A3 + 1), pag1)
                        If fＨデータ.LVＨ基本.Items(6).SubItems(3).Text = "0" Then
                            GoTo SealofMark1019
                        End If
                        .DrawString("(" & si5 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 344, Y1 + 67 + Hensenkankaku * (A3 + 3), pag1)
                    ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                        .DrawString("(" & JL & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 159, Y1 + 67 + Hensenkankaku * A3, pag1)
                        .DrawString("(" & JSS & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 284, Y1 + 67 + Hensenkankaku * A3, pag1)
                        .DrawString("(" & JSSR & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 474, Y1 + 67 + Hensenkankaku * A3, pag1)
                        .DrawString("(" & si3 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 344, Y1 + 67 + Hensenkankaku * (A3 + 1), pag1)
                        If fＨデータ.LVＨ基本.Items(6).SubItems(3).Text = "0" Then
                            GoTo SealofMark1019
                        End If
                        .DrawString("(" & si5 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 344, Y1 + 67 + Hensenkankaku * (A3 + 3), pag1)
                    Else
                        .DrawString("(" & JL & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 159, Y1 + 67 + Hensenkankaku * A3, pag1)
                        .DrawString("(" & JSS & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 284, Y1 + 67 + Hensenkankaku * A3, pag1)
                        .DrawString("(" & JSSR & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 474, Y1 + 67 + Hensenkankaku * A3, pag1)
                        .DrawString("(" & si3 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 344, Y1 + 67 + Hensenkankaku * (A3 + 1), pag1)
                        If fＨデータ.LVＨ基本.Items(6).SubItems(3).Text = "0" Then
                            GoTo SealofMark1019
                        End If
                        .DrawString("(" & si5 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 344, Y1 + 67 + Hensenkankaku * (A3 + 3), pag1)
                    End If
SealofMark1019:
                End With
            ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(7).Text = "1" Then
                ' Total-width table: the same block logic, with 390-unit columns and a 45-unit
                ' header, using columns 42 to 47 instead of values split by side.
                X0 = CSng(fＨデータ.LVＨ基本.Items(8).SubItems(10).Text) * FS6
                Y0 = CSng(fＨデータ.LVＨ基本.Items(8).SubItems(11).Text) * FS6
                zikankankaku = fＨデータ.LVＨ基本.Items(8).SubItems(13).Text
                A3 = fＨデータ.LVＨ基本.Items(8).SubItems(1).Text

                ' zikankankaku plays the part of 表間隔 here, read from the same cell, and must
                ' likewise be positive.
                For i = 0 To A3 - 1 Step zikankankaku
                    If fＨデータ.ListView3.Items(i).SubItems(27).Text = "1" Then
                        X1 = X0
                        Y1 = Y0
                        X2 = X1 + 390
                    ElseIf fＨデータ.ListView3.Items(i).SubItems(27).Text = "2" Then
                        X1 = X0 + 1 * 390
                        Y1 = Y0
                        X2 = X1 + 390
                    ElseIf fＨデータ.ListView3.Items(i).SubItems(27).Text = "3" Then
                        X1 = X0 + 2 * 390
                        Y1 = Y0
                        X2 = X1 + 390
                    ElseIf fＨデータ.ListView3.Items(i).SubItems(27).Text = "4" Then
                        X1 = X0 + 1170
                        Y1 = Y0
                        X2 = X1 + 390
                    ElseIf fＨデータ.ListView3.Items(i).SubItems(27).Text = "5" Then
                        X1 = X0 + 1560
                        Y1 = Y0
                        X2 = X1 + 390
                    ElseIf fＨデータ.ListView3.Items(i).SubItems(27).Text = "6" Then
                        X1 = X0 + 1950
                        Y1 = Y0
                        X2 = X1 + 390
                    ElseIf fＨデータ.ListView3.Items(i).SubItems(27).Text = "7" Then
                        X1 = X0 + 2340
                        Y1 = Y0
                        X2 = X1 + 390
                    End If

                    With e.Graphics
                        ' Header box 390 × 45, with column edges at 100, 170, 240, 310 and 390
                        ' under the title band.
                        .DrawRectangle(線1, X1, Y1, 390, 45) '四角
                        .DrawLine(線1, X1, Y1 + 25, X2, Y1 + 25) '横線
                        .DrawLine(線1, X1 + 100, Y1 + 25, X1 + 100, Y1 + 45)
                        .DrawLine(線1, X1 + 170, Y1 + 25, X1 + 170, Y1 + 45)
                        .DrawLine(線1, X1 + 240, Y1 + 25, X1 + 240, Y1 + 45)
                        .DrawLine(線1, X1 + 310, Y1 + 25, X1 + 310, Y1 + 45)
                    End With
                    With e.Graphics
                        .DrawString("面　　　積　　　計　　　算　　　書　( " & fＨデータ.ListView3.Items(i).SubItems(27).Text & " )", ﾌｫﾝﾄ12G, Brushes.Black, X1 + 60, Y1 + 5)
                        .DrawString("測　　　 点", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 20, Y1 + 30)
                        .DrawString("単 距 離", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 108, Y1 + 30)
                        .DrawString("幅   　員", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 178, Y1 + 30)
                        .DrawString("平均幅員", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 248, Y1 + 30)
                        .DrawString("面  積(m2)", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 318, Y1 + 30)
                    End With
                Next

                ' Rows sit at Y1 + 45 + 26·i, again lifted by 26·zikankankaku for each earlier
                ' block, so column 27 must match the block of row i.
                For i = 0 To A3 - 1 Step 1
                    If fＨデータ.ListView3.Items(i).SubItems(27).Text = "1" Then
                        X1 = X0
                        Y1 = Y0
                        X2 = X1 + 390
                    ElseIf fＨデータ.ListView3.Items(i).SubItems(27).Text = "2" Then
                        X1 = X0 + 1 * 390
                        Y1 = Y0 - 26 * zikankankaku
                        X2 = X1 + 390
                    ElseIf fＨデータ.ListView3.Items(i).SubItems(27).Text = "3" Then
                        X1 = X0 + 2 * 390
                        Y1 = Y0 - 26 * zikankankaku * 2
                        X2 = X1 + 390
                    ElseIf fＨデータ.ListView3.Items(i).SubItems(27).Text = "4" Then
                        X1 = X0 + 1170
                        Y1 = Y0 - 26 * zikankankaku * 3
                        X2 = X1 + 390
                    ElseIf fＨデータ.ListView3.Items(i).SubItems(27).Text = "5" Then
                        X1 = X0 + 1560
                        Y1 = Y0 - 26 * zikankankaku * 4
                        X2 = X1 + 390
                    ElseIf fＨデータ.ListView3.Items(i).SubItems(27).Text = "6" Then
                        X1 = X0 + 1950
                        Y1 = Y0 - 26 * zikankankaku * 5
                        X2 = X1 + 390
                    ElseIf fＨデータ.ListView3.Items(i).SubItems(27).Text = "7" Then
                        X1 = X0 + 2340
                        Y1 = Y0 - 26 * zikankankaku * 6
                        X2 = X1 + 390
                    End If
                    Hensenkankaku = 26
                    '四角
                    With e.Graphics
                        .DrawLine(線1, X1, Y1 + 45 + Hensenkankaku * i, X1, Y1 + 71 + Hensenkankaku * i)   '縦線
                        .DrawLine(線1, X1 + 100, Y1 + 45 + Hensenkankaku * i, X1 + 100, Y1 + 71 + Hensenkankaku * i)
                        .DrawLine(線1, X1 + 170, Y1 + 45 + Hensenkankaku * i, X1 + 170, Y1 + 71 + Hensenkankaku * i)
                        .DrawLine(線1, X1 + 240, Y1 + 45 + Hensenkankaku * i, X1 + 240, Y1 + 71 + Hensenkankaku * i)
                        .DrawLine(線1, X1 + 310, Y1 + 45 + Hensenkankaku * i, X1 + 310, Y1 + 71 + Hensenkankaku * i)
                        .DrawLine(線1, X2, Y1 + 45 + Hensenkankaku * i, X2, Y1 + 71 + Hensenkankaku * i)
                        .DrawLine(線1, X1, Y1 + 71 + Hensenkankaku * i, X2, Y1 + 71 + Hensenkankaku * i)   '横線
                    End With
                    延長 = fＨデータ.ListView3.Items(i).SubItems(6).Text
                    実測延長 = fＨデータ.ListView3.Items(i).SubItems(13).Text
                    全幅員 = fＨデータ.ListView3.Items(i).SubItems(42).Text
                    実全幅員 = fＨデータ.ListView3.Items(i).SubItems(43).Text
                    平均幅員 = fＨデータ.ListView3.Items(i).SubItems(44).Text
                    実平均幅員 = fＨデータ.ListView3.Items(i).SubItems(45).Text
                    区間面積 = fＨデータ.ListView3.Items(i).SubItems(46).Text
                    実区間面積 = fＨデータ.ListView3.Items(i).SubItems(47).Text
                    sokuten = fＨデータ.ListView3.Items(i).SubItems(1).Text & "" & fＨデータ.ListView3.Items(i).SubItems(3).Text
                    sokuten2 = fＨデータ.ListView3.Items(i).SubItems(4).Text & "" & fＨデータ.ListView3.Items(i).SubItems(5).Text
                    If fＨデータ.ListView3.Items(i).SubItems(5).Text = "0" Then
                        NO = sokuten
                    Else
                        NO = sokuten & sokuten2
                    End If
                    pag1.Alignment = StringAlignment.Far
                    With e.Graphics
                        ' Numbers are right-aligned 10 units left of each column edge, and
                        ' parenthesised ones 4 units further right; row 0 shows only its total
                        ' width.
                        .DrawString(NO, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 3, Y1 + 57 + Hensenkankaku * i)
                        If 設計表示 = "2" Then
                            If i = 0 Then
                                .DrawString(全幅員, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 230, Y1 + 57 + Hensenkankaku * i, pag1)
                            Else
                                .DrawString(延長, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 160, Y1 + 57 + Hensenkankaku * i, pag1)
                                .DrawString(全幅員, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 230, Y1 + 57 + Hensenkankaku * i, pag1)
                                .DrawString(平均幅員, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 300, Y1 + 57 + Hensenkankaku * i, pag1)
                                .DrawString(区間面積, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 380, Y1 + 57 + Hensenkankaku * i, pag1)
                            End If
                        ElseIf i = 0 Then
                            .DrawString("(" & 全幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 234, Y1 + 57 + Hensenkankaku * i, pag1)
                        Else
                            .DrawString("(" & 延長 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 164, Y1 + 57 + Hensenkankaku * i, pag1)
                            .DrawString("(" & 全幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 234, Y1 + 57 + Hensenkankaku * i, pag1)
                            .DrawString("(" & 平均幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 304, Y1 + 57 + Hensenkankaku * i, pag1)
                            .DrawString("(" & 区間面積 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 384, Y1 + 57 + Hensenkankaku * i, pag1)
                        End If
                    End With
                    ' Measured values go 10 units above the design values, at y + 47.
                    If fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2" Then
                    ElseIf 実測表示 = "2" Then
                        If i = 0 Then
                            If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                                e.Graphics.DrawString(実全幅員, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 230, Y1 + 47 + Hensenkankaku * i, pag1)
                            ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                                e.Graphics.DrawString(実全幅員, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 230, Y1 + 47 + Hensenkankaku * i, pag1)
                            Else
                                e.Graphics.DrawString(実全幅員, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 230, Y1 + 47 + Hensenkankaku * i, pag1)
                            End If
                        ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                            e.Graphics.DrawString(実測延長, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 160, Y1 + 47 + Hensenkankaku * i, pag1)
                            e.Graphics.DrawString(実全幅員, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 230, Y1 + 47 + Hensenkankaku * i, pag1)
                            e.Graphics.DrawString(実平均幅員, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 300, Y1 + 47 + Hensenkankaku * i, pag1)
                            e.Graphics.DrawString(実区間面積, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 380, Y1 + 47 + Hensenkankaku * i, pag1)
                        ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                            e.Graphics.DrawString(実測延長, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 160, Y1 + 47 + Hensenkankaku * i, pag1)
                            e.Graphics.DrawString(実全幅員, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 230, Y1 + 47 + Hensenkankaku * i, pag1)
                            e.Graphics.DrawString(実平均幅員, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 300, Y1 + 47 + Hensenkankaku * i, pag1)
                            e.Graphics.DrawString(実区間面積, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 380, Y1 + 47 + Hensenkankaku * i, pag1)
                        Else
                            e.Graphics.DrawString(実測延長, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 160, Y1 + 47 + Hensenkankaku * i, pag1)
                            e.Graphics.DrawString(実全幅員, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 230, Y1 + 47 + Hensenkankaku * i, pag1)
                            e.Graphics.DrawString(実平均幅員, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 300, Y1 + 47 + Hensenkankaku * i, pag1)
                            e.Graphics.DrawString(実区間面積, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 380, Y1 + 47 + Hensenkankaku * i, pag1)
                        End If
                    ElseIf i = 0 Then
                        If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                            e.Graphics.DrawString("(" & 実全幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 234, Y1 + 47 + Hensenkankaku * i, pag1)
                        ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                            e.Graphics.DrawString("(" & 実全幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 234, Y1 + 47 + Hensenkankaku * i, pag1)
                        Else
                            e.Graphics.DrawString("(" & 実全幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 234, Y1 + 47 + Hensenkankaku * i, pag1)
                        End If
                    ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                        e.Graphics.DrawString("(" & 実測延長 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 164, Y1 + 47 + Hensenkankaku * i, pag1)
                        e.Graphics.DrawString("(" & 実全幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 234, Y1 + 47 + Hensenkankaku * i, pag1)
                        e.Graphics.DrawString("(" & 実平均幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 304, Y1 + 47 + Hensenkankaku * i, pag1)
                        e.Graphics.DrawString("(" & 実区間面積 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 384, Y1 + 47 + Hensenkankaku * i, pag1)
                    ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                        e.Graphics.DrawString("(" & 実測延長 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 164, Y1 + 47 + Hensenkankaku * i, pag1)
                        e.Graphics.DrawString("(" & 実全幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 234, Y1 + 47 + Hensenkankaku * i, pag1)
                        e.Graphics.DrawString("(" & 実平均幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 304, Y1 + 47 + Hensenkankaku * i, pag1)
                        e.Graphics.DrawString("(" & 実区間面積 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 384, Y1 + 47 + Hensenkankaku * i, pag1)
                    Else
                        e.Graphics.DrawString("(" & 実測延長 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 164, Y1 + 47 + Hensenkankaku * i, pag1)
                        e.Graphics.DrawString("(" & 実全幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 234, Y1 + 47 + Hensenkankaku * i, pag1)
                        e.Graphics.DrawString("(" & 実平均幅員 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 304, Y1 + 47 + Hensenkankaku * i, pag1)
                        e.Graphics.DrawString("(" & 実区間面積 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 384, Y1 + 47 + Hensenkankaku * i, pag1)
                    End If
                    ' Running sums of the lengths (columns 6 and 13) and the section areas
                    ' (columns 46 and 47).
                    If i = 0 Then
                        L = fＨデータ.ListView3.Items(i).SubItems(6).Text
                        JL = fＨデータ.ListView3.Items(i).SubItems(13).Text
                        SS = fＨデータ.ListView3.Items(i).SubItems(46).Text
                        JSS = fＨデータ.ListView3.Items(i).SubItems(47).Text
                    Else
                        L = CDbl(L) + CDbl(fＨデータ.ListView3.Items(i).SubItems(6).Text)
                        JL = CDbl(JL) + CDbl(fＨデータ.ListView3.Items(i).SubItems(13).Text)
                        SS = CDbl(SS) + CDbl(fＨデータ.ListView3.Items(i).SubItems(46).Text)
                        JSS = CDbl(JSS) + CDbl(fＨデータ.ListView3.Items(i).SubItems(47).Text)
                    End If
                Next

                T = fＨデータ.LVＨ基本.Items(5).SubItems(15).Text
                If T = 0 Then
                    MK = L
                    L = Format(MK, "0")
                    JMK = JL
                    JL = Format(JMK, "0")
                ElseIf T = 1 Then
                    MK = L
                    L = Format(MK, "0.0")
                    JMK = JL
                    JL = Format(JMK, "0.0")
                ElseIf T = 2 Then
                    MK = L
                    L = Format(MK, "0.00")
                    JMK = JL
                    JL = Format(JMK, "0.00")
                ElseIf T = 3 Then
                    MK = L
                    L = Format(MK, "0.000")
                    JMK = JL
                    JL = Format(JMK, "0.000")
                End If
                控除計 = fＨデータ.LVＨ基本.Items(6).SubItems(10).Text
                面積計 = SS
                実面積計 = JSS
                差引計 = SS - 控除計
                実差引計 = JSS - 控除計

                面積レベル = fＨデータ.LVＨ基本.Items(5).SubItems(16).Text
                ' Here the differences 差引計 and 実差引計 are taken from the unrounded sums and rounded
                ' afterwards. In the left/right table the side areas are rounded first.
                If 面積レベル = 0 Then
                    MK = 面積計
                    面積計 = Format(MK, "0")
                    JMK = 実面積計
                    実面積計 = Format(JMK, "0")
                    MK = 控除計
                    控除計 = Format(MK, "0")
                    MK = 差引計
                    差引計 = Format(MK, "0")
                    MK = 実差引計
                    実差引計 = Format(MK, "0")
                ElseIf 面積レベル = 1 Then
                    MK = 面積計
                    面積計 = Format(MK, "0.0")
                    JMK = 実面積計
                    実面積計 = Format(JMK, "0.0")
                    MK = 控除計
                    控除計 = Format(MK, "0.0")
                    MK = 差引計
                    差引計 = Format(MK, "0.0")
                    MK = 実差引計
                    実差引計 = Format(MK, "0.0")
                ElseIf 面積レベル = 2 Then
                    MK = 面積計
                    面積計 = Format(MK, "0.00")
                    JMK = 実面積計
                    実面積計 = Format(JMK, "0.00")
                    MK = 控除計
                    控除計 = Format(MK, "0.00")
                    MK = 差引計
                    差引計 = Format(MK, "0.00")
                    MK = 実差引計
                    実差引計 = Format(MK, "0.00")
                ElseIf 面積レベル = 3 Then
                    MK = 面積計
                    面積計 = Format(MK, "0.000")
                    JMK = 実面積計
                    実面積計 = Format(JMK, "0.000")
                    MK = 控除計
                    控除計 = Format(MK, "0.000")
                    MK = 差引計
                    差引計 = Format(MK, "0.000")
                    MK = 実差引計
                    実差引計 = Format(MK, "0.000")
                End If
                ' Footer with one 合計 row. With deductions, 控除 and 差引合計 rows are added and the
                ' outer lines extend two rows further down.
                With e.Graphics
                    .DrawLine(線1, X1, Y1 + 45 + Hensenkankaku * A3, X1, Y1 + 71 + Hensenkankaku * A3)
                    .DrawLine(線1, X1 + 100, Y1 + 45 + Hensenkankaku * A3, X1 + 100, Y1 + 71 + Hensenkankaku * A3)
                    .DrawLine(線1, X1 + 170, Y1 + 45 + Hensenkankaku * A3, X1 + 170, Y1 + 71 + Hensenkankaku * A3)
                    .DrawLine(線1, X2, Y1 + 45 + Hensenkankaku * A3, X2, Y1 + 71 + Hensenkankaku * A3)
                    .DrawLine(線1, X1, Y1 + 71 + Hensenkankaku * A3, X2, Y1 + 71 + Hensenkankaku * A3)
                End With
                If fＨデータ.LVＨ基本.Items(6).SubItems(3).Text = "0" Then
                Else
                    With e.Graphics
                        .DrawLine(線1, X1, Y1 + 45 + Hensenkankaku * A3, X1, Y1 + 71 + Hensenkankaku * (A3 + 2))
                        .DrawLine(線1, X1 + 100, Y1 + 45 + Hensenkankaku * A3, X1 + 100, Y1 + 71 + Hensenkankaku * (A3 + 2))
                        .DrawLine(線1, X2, Y1 + 45 + Hensenkankaku * A3, X2, Y1 + 71 + Hensenkankaku * (A3 + 2))
                        .DrawLine(線1, X1, Y1 + 71 + Hensenkankaku * (A3 + 1), X2, Y1 + 71 + Hensenkankaku * (A3 + 1))
                        .DrawLine(線1, X1, Y1 + 71 + Hensenkankaku * (A3 + 2), X2, Y1 + 71 + Hensenkankaku * (A3 + 2))
                    End With
                End If

                pag1.Alignment = StringAlignment.Far   '右寄せ
                With e.Graphics
                    .DrawString("合   計", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 20, Y1 + 57 + Hensenkankaku * A3)
                    If 設計表示 = "2" Then
                        .DrawString(L, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 160, Y1 + 57 + Hensenkankaku * A3, pag1)
                        .DrawString(面積計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 300, Y1 + 57 + Hensenkankaku * A3, pag1)
                    Else
                        .DrawString("(" & L & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 164, Y1 + 57 + Hensenkankaku * A3, pag1)
                        .DrawString("(" & 面積計 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 304, Y1 + 57 + Hensenkankaku * A3, pag1)
                    End If

                    If fＨデータ.LVＨ基本.Items(6).SubItems(3).Text = "0" Then
                    Else
                        .DrawString("控　 除", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 20, Y1 + 57 + Hensenkankaku * (A3 + 1))
                        .DrawString("差引合計", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 20, Y1 + 57 + Hensenkankaku * (A3 + 2))
                        ' The deduction total is printed bare whatever 設計表示 says; only the
                        ' difference follows the bracket setting.
                        .DrawString(控除計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 300, Y1 + 57 + Hensenkankaku * (A3 + 1), pag1)
                        If 設計表示 = "2" Then
                            .DrawString(差引計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 300, Y1 + 57 + Hensenkankaku * (A3 + 2), pag1)
                        Else
                            .DrawString("(" & 差引計 & ")", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 304, Y1 + 57 + Hensenkankaku * (A3 + 2), pag1)
                        End If
                    End If
                    If fＨデータ.LVＨ基本.Items(5).SubItems(8).Text = "2" Then
                    ElseIf 実測表示 = "2" Then
                        If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                            .DrawString(JL, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 160, Y1 + 47 + Hensenkankaku * A3, pag1)
                            .DrawString(実面積計, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 300, Y1 + 47 + Hensenkankaku * A3, pag1)
                            If fＨデータ.LVＨ基本.Items(6).SubItems(3).Text = "0" Then
                                GoTo SealofMark1016
                            End If
                            .DrawString(実差引計, ﾌｫﾝﾄ10G, Brushes.Red, X1 + 300, Y1 + 47 + Hensenkankaku * (A3 + 2), pag1)
                        ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                            .DrawString(JL, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 160, Y1 + 47 + Hensenkankaku * A3, pag1)
                            .DrawString(実面積計, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 300, Y1 + 47 + Hensenkankaku * A3, pag1)
                            If fＨデータ.LVＨ基本.Items(6).SubItems(3).Text = "0" Then
                                GoTo SealofMark1016
                            End If
                            .DrawString(実差引計, ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 300, Y1 + 47 + Hensenkankaku * (A3 + 2), pag1)
                        Else
                            .DrawString(JL, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 160, Y1 + 47 + Hensenkankaku * A3, pag1)
                            .DrawString(実面積計, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 300, Y1 + 47 + Hensenkankaku * A3, pag1)
                            If fＨデータ.LVＨ基本.Items(6).SubItems(3).Text = "0" Then
                            Else
                                .DrawString(実差引計, ﾌｫﾝﾄ10G, Brushes.Green, X1 + 300, Y1 + 47 + Hensenkankaku * (A3 + 2), pag1)
                            End If
                        End If
                    ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
                        .DrawString("(" & JL & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 164, Y1 + 47 + Hensenkankaku * A3, pag1)
                        .DrawString("(" & 実面積計 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 304, Y1 + 47 + Hensenkankaku * A3, pag1)
                        If fＨデータ.LVＨ基本.Items(6).SubItems(3).Text = "0" Then
                            GoTo SealofMark1016
                        End If
                        .DrawString("(" & 実差引計 & ")", ﾌｫﾝﾄ10G, Brushes.Red, X1 + 304, Y1 + 47 + Hensenkankaku * (A3 + 2), pag1)
                    ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
                        .DrawString("(" & JL & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 164, Y1 + 47 + Hensenkankaku * A3, pag1)
                        .DrawString("(" & 実面積計 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 304, Y1 + 47 + Hensenkankaku * A3, pag1)
                        If fＨデータ.LVＨ基本.Items(6).SubItems(3).Text = "0" Then
                            GoTo SealofMark1016
                        End If
                        .DrawString("(" & 実差引計 & ")", ﾌｫﾝﾄ10G, Brushes.Blue, X1 + 304, Y1 + 47 + Hensenkankaku * (A3 + 2), pag1)
                    Else
                        .DrawString("(" & JL & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 164, Y1 + 47 + Hensenkankaku * A3, pag1)
                        .DrawString("(" & 実面積計 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 304, Y1 + 47 + Hensenkankaku * A3, pag1)
                        If fＨデータ.LVＨ基本.Items(6).SubItems(3).Text = "0" Then
                            GoTo SealofMark1016
                        End If
                        .DrawString("(" & 実差引計 & ")", ﾌｫﾝﾄ10G, Brushes.Green, X1 + 304, Y1 + 47 + Hensenkankaku * (A3 + 2), pag1)
                    End If
SealofMark1016:
                End With
            End If

            '控除分
            KNUM = fＨデータ.LVM控除.Items.Count
            ' Deduction table: its corner (6,8)/(6,9) is multiplied by FS6 like the area tables,
            ' and nothing at all, not even the caption, is drawn when LVM控除 has no rows.
            X1 = CSng(fＨデータ.LVＨ基本.Items(6).SubItems(8).Text) * FS6
            Y1 = CSng(fＨデータ.LVＨ基本.Items(6).SubItems(9).Text) * FS6
            X2 = X1 + 410
            If KNUM <> 0 Then
                e.Graphics.DrawString("控除分", ﾌｫﾝﾄ12G, Brushes.Blue, X1, Y1 - 20)
                With e.Graphics
                    ' Box 410 × 45 with column edges at 50, 200, 260, 330 and 410, for number,
                    ' name, quantity, unit area and area.
                    .DrawRectangle(線1, X1, Y1, 410, 45) '四角
                    .DrawLine(線1, X1, Y1 + 25, X2, Y1 + 25) '横線
                    .DrawLine(線1, X1 + 50, Y1 + 25, X1 + 50, Y1 + 45)
                    .DrawLine(線1, X1 + 200, Y1 + 25, X1 + 200, Y1 + 45)
                    .DrawLine(線1, X1 + 260, Y1 + 25, X1 + 260, Y1 + 45)
                    .DrawLine(線1, X1 + 330, Y1 + 25, X1 + 330, Y1 + 45)

                    .DrawString("（控除分）面 積 計 算 書", ﾌｫﾝﾄ12G, Brushes.Black, X1 + 80, Y1 + 5)
                    .DrawString("Ｎｏ．", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 10, Y1 + 30)
                    .DrawString("名　    　  称", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 80, Y1 + 30)
                    .DrawString("数　　量", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 205, Y1 + 30)
                    .DrawString("単位面積", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 265, Y1 + 30)
                    .DrawString("面 積(m2)", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 338, Y1 + 30)
                End With
                ' Each deduction row is 20 units high, at Y1 + 45 + 20·i.
                For i = 0 To KNUM - 1 Step 1
                    Hensenkankaku = 20
                    With e.Graphics
                        .DrawLine(線1, X1, Y1 + 45 + Hensenkankaku * i, X1, Y1 + 65 + Hensenkankaku * i)
                        .DrawLine(線1, X1 + 50, Y1 + 45 + Hensenkankaku * i, X1 + 50, Y1 + 65 + Hensenkankaku * i)
                        .DrawLine(線1, X1 + 200, Y1 + 45 + Hensenkankaku * i, X1 + 200, Y1 + 65 + Hensenkankaku * i)
                        .DrawLine(線1, X1 + 260, Y1 + 45 + Hensenkankaku * i, X1 + 260, Y1 + 65 + Hensenkankaku * i)
                        .DrawLine(線1, X1 + 330, Y1 + 45 + Hensenkankaku * i, X1 + 330, Y1 + 65 + Hensenkankaku * i)
                        .DrawLine(線1, X2, Y1 + 45 + Hensenkankaku * i, X2, Y1 + 65 + Hensenkankaku * i)   '右縦線
                        .DrawLine(線1, X1, Y1 + 65 + Hensenkankaku * i, X2, Y1 + 65 + Hensenkankaku * i)   '横線
                    End With
                Next

                With e.Graphics
                    ' The total row at index KNUM sits right under the last deduction. It keeps
                    ' only the divider at 200, so its caption spans the number and name columns.
                    .DrawLine(線1, X1, Y1 + 45 + Hensenkankaku * KNUM, X1, Y1 + 65 + Hensenkankaku * KNUM)
                    .DrawLine(線1, X1 + 200, Y1 + 45 + Hensenkankaku * KNUM, X1 + 200, Y1 + 65 + Hensenkankaku * KNUM)
                    .DrawLine(線1, X2, Y1 + 45 + Hensenkankaku * KNUM, X2, Y1 + 65 + Hensenkankaku * KNUM)
                    .DrawLine(線1, X1, Y1 + 65 + Hensenkankaku * KNUM, X2, Y1 + 65 + Hensenkankaku * KNUM)
                End With
                pag1.Alignment = StringAlignment.Far   '右寄せ
                ' The total is (6,10) printed as stored, the same value subtracted in the area
                ' tables; SS is reused to hold it.
                SS = fＨデータ.LVＨ基本.Items(6).SubItems(10).Text
                With e.Graphics
                    .DrawString("合   　　計", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 55, Y1 + 50 + Hensenkankaku * KNUM)
                    .DrawString(SS, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 328, Y1 + 50 + Hensenkankaku * KNUM, pag1)
                End With
                For i = 0 To KNUM - 1 Step 1
                    控除No = fＨデータ.LVM控除.Items(i).SubItems(1).Text
                    控除名称 = fＨデータ.LVM控除.Items(i).SubItems(2).Text
                    控除数量 = fＨデータ.LVM控除.Items(i).SubItems(3).Text
                    控除単位 = fＨデータ.LVM控除.Items(i).SubItems(4).Text
                    控除面積 = fＨデータ.LVM控除.Items(i).SubItems(5).Text
                    With e.Graphics
                        ' Alignment changes per column: the number is centred on x + 25, the name
                        ' left-aligned from x + 55, and the three numbers right-aligned 2 units
                        ' inside their column edges.
                        pag1.Alignment = StringAlignment.Center   '中央寄せ
                        .DrawString(控除No, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 25, Y1 + 50 + Hensenkankaku * i, pag1)
                        pag1.Alignment = StringAlignment.Near   '左寄せ
                        .DrawString(控除名称, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 55, Y1 + 50 + Hensenkankaku * i, pag1)
                        pag1.Alignment = StringAlignment.Far   '右寄せ
                        .DrawString(控除数量, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 258, Y1 + 50 + Hensenkankaku * i, pag1)
                        .DrawString(控除単位, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 328, Y1 + 50 + Hensenkankaku * i, pag1)
                        .DrawString(控除面積, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 408, Y1 + 50 + Hensenkankaku * i, pag1)
                    End With
                Next
            End If
            e.Graphics.ResetTransform()
        End If

        ' pag1 is the only object this handler creates, once per paint, so it is released here.
        pag1.Dispose()
    End Sub
End Class
