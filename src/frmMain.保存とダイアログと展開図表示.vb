' Saves the sheet held in the list views of fＨデータ to a comma-separated text file, and links
' toolbar buttons to menu handlers that open dialogs or switch the sheet into development-drawing
' display. Each toolbar handler calls its menu handler, passing the menu item as sender, under an
' On Error jump to the end of the Sub, so any error raised along that path ends the click without
' a message. The menu handlers act only when an MDI child is active. Before acting, they set L図面数1
' from LVＨ基本 row 7 and make Panel1 visible instead of Panel3. The LVＨ基本 rows also hold display
' state, such as the "展開図" marker and the size texts, and 保存 writes that state into the file.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the file in a fixed order: eight LVＨ基本 rows, then one line per ListView3 row, then
    ''' one line per LVM控除 row. The file layout is defined only by this line order and each line's
    ''' field count, so adding, removing or reordering a value changes the layout. LVＨ基本 must have
    ''' at least 11 rows, and each indexed subitem must exist, or the indexing throws.
    ''' </summary>
    Private Sub 保存()
        ' 行数 counts ListView3 rows and 列数 counts LVM控除 rows; each sets the bound of its loop
        ' below.
        Dim i, 行数, 列数, 数量表列数 As Integer
        行数 = fＨデータ.ListView3.Items.Count
        数量表列数 = fＨデータ.LV数量表.Items.Count
        列数 = fＨデータ.LVM控除.Items.Count
        ' OpenMode.Output creates the file or empties an existing one, so it is rewritten from
        ' scratch each time. File number 1 is used throughout, so no other file may hold number 1
        ' while this runs.
        FileOpen(1, ファイル名, OpenMode.Output)
        ' WriteLine separates arguments with commas, puts strings in double quotes and ends the
        ' line. For every LVＨ基本 row, only subitems from 1 upward are written; the row's own text
        ' in column 0 is never saved. Row 1 gives 11 fields.
        WriteLine(1, fＨデータ.LVＨ基本.Items.Item(1).SubItems.Item(1).Text, fＨデータ.LVＨ基本.Items.Item(1).SubItems.Item(2).Text, fＨデータ.LVＨ基本.Items.Item(1).SubItems.Item(3).Text, fＨデータ.LVＨ基本.Items.Item(1).SubItems.Item(4).Text, fＨデータ.LVＨ基本.Items.Item(1).SubItems.Item(5).Text, fＨデータ.LVＨ基本.Items.Item(1).SubItems.Item(6).Text, fＨデータ.LVＨ基本.Items.Item(1).SubItems.Item(7).Text, fＨデータ.LVＨ基本.Items.Item(1).SubItems.Item(8).Text, _
        fＨデータ.LVＨ基本.Items.Item(1).SubItems.Item(9).Text, fＨデータ.LVＨ基本.Items.Item(1).SubItems.Item(10).Text, fＨデータ.LVＨ基本.Items.Item(1).SubItems.Item(11).Text)
        ' Row 2 also gives 11 fields, subitems 1 to 11.
        WriteLine(1, fＨデータ.LVＨ基本.Items.Item(2).SubItems.Item(1).Text, fＨデータ.LVＨ基本.Items.Item(2).SubItems.Item(2).Text, fＨデータ.LVＨ基本.Items.Item(2).SubItems.Item(3).Text, fＨデータ.LVＨ基本.Items.Item(2).SubItems.Item(4).Text, fＨデータ.LVＨ基本.Items.Item(2).SubItems.Item(5).Text, fＨデータ.LVＨ基本.Items.Item(2).SubItems.Item(6).Text, fＨデータ.LVＨ基本.Items.Item(2).SubItems.Item(7).Text, fＨデータ.LVＨ基本.Items.Item(2).SubItems.Item(8).Text, _
        fＨデータ.LVＨ基本.Items.Item(2).SubItems.Item(9).Text, fＨデータ.LVＨ基本.Items.Item(2).SubItems.Item(10).Text, fＨデータ.LVＨ基本.Items.Item(2).SubItems.Item(11).Text)
        ' Row 3 is the widest of the LVＨ基本 lines: subitems 1 to 27, so 27 fields, and the row
        ' needs 28 columns.
        WriteLine(1, fＨデータ.LVＨ基本.Items.Item(3).SubItems.Item(1).Text, fＨデータ.LVＨ基本.Items.Item(3).SubItems.Item(2).Text, fＨデータ.LVＨ基本.Items.Item(3).SubItems.Item(3).Text, fＨデータ.LVＨ基本.Items.Item(3).SubItems.Item(4).Text, fＨデータ.LVＨ基本.Items.Item(3).SubItems.Item(5).Text, fＨデータ.LVＨ基本.Items.Item(3).SubItems.Item(6).Text, fＨデータ.LVＨ基本.Items.Item(3).SubItems.Item(7).Text, fＨデータ.LVＨ基本.Items.Item(3).SubItems.Item(8).Text, _
        fＨデータ.LVＨ基本.Items.Item(3).SubItems.Item(9).Text, fＨデータ.LVＨ基本.Items.Item(3).SubItems.Item(10).Text, fＨデータ.LVＨ基本.Items.Item(3).SubItems.Item(11).Text, _
        fＨデータ.LVＨ基本.Items.Item(3).SubItems.Item(12).Text, fＨデータ.LVＨ基本.Items.Item(3).SubItems.Item(13).Text, fＨデータ.LVＨ基本.Items.Item(3).SubItems.Item(14).Text, fＨデータ.LVＨ基本.Items.Item(3).SubItems.Item(15).Text, fＨデータ.LVＨ基本.Items.Item(3).SubItems.Item(16).Text, _
        fＨデータ.LVＨ基本.Items.Item(3).SubItems.Item(17).Text, fＨデータ.LVＨ基本.Items.Item(3).SubItems.Item(18).Text, fＨデータ.LVＨ基本.Items.Item(3).SubItems.Item(19).Text, fＨデータ.LVＨ基本.Items.Item(3).SubItems.Item(20).Text, fＨデータ.LVＨ基本.Items.Item(3).SubItems.Item(21).Text, _
        fＨデータ.LVＨ基本.Items.Item(3).SubItems.Item(22).Text, fＨデータ.LVＨ基本.Items.Item(3).SubItems.Item(23).Text, fＨデータ.LVＨ基本.Items.Item(3).SubItems.Item(24).Text, fＨデータ.LVＨ基本.Items.Item(3).SubItems.Item(25).Text, fＨデータ.LVＨ基本.Items.Item(3).SubItems.Item(26).Text, fＨデータ.LVＨ基本.Items.Item(3).SubItems.Item(27).Text)

        ' Rows 0, 4 and 9 are never written, and the file order is 1, 2, 3, 5, 7, 8, 6, 10, not
        ' ascending. Row 5 gives 16 fields, including subitem 6, the "1" switch read by
        ' 展開図表示1_Click.
        WriteLine(1, fＨデータ.LVＨ基本.Items.Item(5).SubItems.Item(1).Text, fＨデータ.LVＨ基本.Items.Item(5).SubItems.Item(2).Text, fＨデータ.LVＨ基本.Items.Item(5).SubItems.Item(3).Text, fＨデータ.LVＨ基本.Items.Item(5).SubItems.Item(4).Text, fＨデータ.LVＨ基本.Items.Item(5).SubItems.Item(5).Text, fＨデータ.LVＨ基本.Items.Item(5).SubItems.Item(6).Text, fＨデータ.LVＨ基本.Items.Item(5).SubItems.Item(7).Text, fＨデータ.LVＨ基本.Items.Item(5).SubItems.Item(8).Text, _
        fＨデータ.LVＨ基本.Items.Item(5).SubItems.Item(9).Text, fＨデータ.LVＨ基本.Items.Item(5).SubItems.Item(10).Text, fＨデータ.LVＨ基本.Items.Item(5).SubItems.Item(11).Text, fＨデータ.LVＨ基本.Items.Item(5).SubItems.Item(12).Text, fＨデータ.LVＨ基本.Items.Item(5).SubItems.Item(13).Text, fＨデータ.LVＨ基本.Items.Item(5).SubItems.Item(14).Text, fＨデータ.LVＨ基本.Items.Item(5).SubItems.Item(15).Text, fＨデータ.LVＨ基本.Items.Item(5).SubItems.Item(16).Text)
        ' Row 7 gives 7 fields. Subitem 1 is the "展開図" marker, and subitem 7 is the count that the
        ' menu handlers increment into L図面数1, so both values are saved.
        WriteLine(1, fＨデータ.LVＨ基本.Items.Item(7).SubItems.Item(1).Text, fＨデータ.LVＨ基本.Items.Item(7).SubItems.Item(2).Text, fＨデータ.LVＨ基本.Items.Item(7).SubItems.Item(3).Text, fＨデータ.LVＨ基本.Items.Item(7).SubItems.Item(4).Text, fＨデータ.LVＨ基本.Items.Item(7).SubItems.Item(5).Text, fＨデータ.LVＨ基本.Items.Item(7).SubItems.Item(6).Text, fＨデータ.LVＨ基本.Items.Item(7).SubItems.Item(7).Text)
        ' Row 8 gives 14 fields, subitems 1 to 14.
        WriteLine(1, fＨデータ.LVＨ基本.Items.Item(8).SubItems.Item(1).Text, fＨデータ.LVＨ基本.Items.Item(8).SubItems.Item(2).Text, fＨデータ.LVＨ基本.Items.Item(8).SubItems.Item(3).Text, fＨデータ.LVＨ基本.Items.Item(8).SubItems.Item(4).Text, fＨデータ.LVＨ基本.Items.Item(8).SubItems.Item(5).Text, fＨデータ.LVＨ基本.Items.Item(8).SubItems.Item(6).Text, fＨデータ.LVＨ基本.Items.Item(8).SubItems.Item(7).Text, _
        fＨデータ.LVＨ基本.Items.Item(8).SubItems.Item(8).Text, fＨデータ.LVＨ基本.Items.Item(8).SubItems.Item(9).Text, fＨデータ.LVＨ基本.Items.Item(8).SubItems.Item(10).Text, fＨデータ.LVＨ基本.Items.Item(8).SubItems.Item(11).Text, fＨデータ.LVＨ基本.Items.Item(8).SubItems.Item(12).Text, fＨデータ.LVＨ基本.Items.Item(8).SubItems.Item(13).Text, fＨデータ.LVＨ基本.Items.Item(8).SubItems.Item(14).Text)
        'Ｈ図面上の文字列
        WriteLine(1, fＨデータ.LVＨ基本.Items.Item(6).SubItems.Item(1).Text, fＨデータ.LVＨ基本.Items.Item(6).SubItems.Item(2).Text, fＨデータ.LVＨ基本.Items.Item(6).SubItems.Item(3).Text, fＨデータ.LVＨ基本.Items.Item(6).SubItems.Item(4).Text, fＨデータ.LVＨ基本.Items.Item(6).SubItems.Item(5).Text, fＨデータ.LVＨ基本.Items.Item(6).SubItems.Item(6).Text, fＨデータ.LVＨ基本.Items.Item(6).SubItems.Item(7).Text, fＨデータ.LVＨ基本.Items.Item(6).SubItems.Item(8).Text, _
        fＨデータ.LVＨ基本.Items.Item(6).SubItems.Item(9).Text, fＨデータ.LVＨ基本.Items.Item(6).SubItems.Item(10).Text, fＨデータ.LVＨ基本.Items.Item(6).SubItems.Item(11).Text, fＨデータ.LVＨ基本.Items.Item(6).SubItems.Item(12).Text, fＨデータ.LVＨ基本.Items.Item(6).SubItems.Item(13).Text)
        'Ｈ図面上位置
        WriteLine(1, fＨデータ.LVＨ基本.Items.Item(10).SubItems.Item(1).Text, fＨデータ.LVＨ基本.Items.Item(10).SubItems.Item(2).Text, fＨデータ.LVＨ基本.Items.Item(10).SubItems.Item(3).Text, fＨデータ.LVＨ基本.Items.Item(10).SubItems.Item(4).Text, fＨデータ.LVＨ基本.Items.Item(10).SubItems.Item(5).Text, fＨデータ.LVＨ基本.Items.Item(10).SubItems.Item(6).Text, fＨデータ.LVＨ基本.Items.Item(10).SubItems.Item(7).Text, fＨデータ.LVＨ基本.Items.Item(10).SubItems.Item(8).Text, _
        fＨデータ.LVＨ基本.Items.Item(10).SubItems.Item(9).Text, fＨデータ.LVＨ基本.Items.Item(10).SubItems.Item(10).Text, fＨデータ.LVＨ基本.Items.Item(10).SubItems.Item(11).Text, fＨデータ.LVＨ基本.Items.Item(10).SubItems.Item(12).Text, fＨデータ.LVＨ基本.Items.Item(10).SubItems.Item(13).Text, fＨデータ.LVＨ基本.Items.Item(10).SubItems.Item(14).Text, fＨデータ.LVＨ基本.Items.Item(10).SubItems.Item(15).Text, fＨデータ.LVＨ基本.Items.Item(10).SubItems.Item(16).Text, _
        fＨデータ.LVＨ基本.Items.Item(10).SubItems.Item(17).Text, fＨデータ.LVＨ基本.Items.Item(10).SubItems.Item(18).Text, fＨデータ.LVＨ基本.Items.Item(10).SubItems.Item(19).Text, fＨデータ.LVＨ基本.Items.Item(10).SubItems.Item(20).Text, fＨデータ.LVＨ基本.Items.Item(10).SubItems.Item(21).Text, fＨデータ.LVＨ基本.Items.Item(10).SubItems.Item(22).Text, fＨデータ.LVＨ基本.Items.Item(10).SubItems.Item(23).Text, fＨデータ.LVＨ基本.Items.Item(10).SubItems.Item(24).Text, _
        fＨデータ.LVＨ基本.Items.Item(10).SubItems.Item(25).Text)
        ' One line per ListView3 row, each with 55 fields: the row text plus subitems 1 to 54.
        ' With zero rows, the bound is -1 and the loop body never runs. Every row must have all 55
        ' columns. The named variables are overwritten for each row and keep the last row's values
        ' afterwards.
        For i = 0 To 行数 - 1
            行番号 = fＨデータ.ListView3.Items.Item(i).Text
            ＮＯ = fＨデータ.ListView3.Items.Item(i).SubItems.Item(1).Text
            符号1 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(2).Text
            測点 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(3).Text
            符号2 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(4).Text
            距離 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(5).Text
            単距離 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(6).Text
            幅左 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(7).Text
            幅右 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(8).Text
            ' The L and R values here and below are read as separate columns. Nothing is computed
            ' from them; every value is copied as text.
            L平均幅 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(9).Text
            R平均幅 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(10).Text
            L面積 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(11).Text
            R面積 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(12).Text

            実測距離 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(13).Text
            実測幅左 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(14).Text
            実測幅右 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(15).Text
            L実測平均幅 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(16).Text
            R実測平均幅 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(17).Text
            L実測面積 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(18).Text
            R実測面積 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(19).Text

            接続角左 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(20).Text
            接続角右 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(21).Text
            ' Columns 22 to 25 are the left and right A coordinates, stored as text exactly as
            ' displayed.
            AX座標左 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(22).Text
            AY座標左 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(23).Text
            AX座標右 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(24).Text
            AY座標右 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(25).Text
            追加座標 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(26).Text
            数量表 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(27).Text
            座標X = fＨデータ.ListView3.Items.Item(i).SubItems.Item(28).Text
            座標Y = fＨデータ.ListView3.Items.Item(i).SubItems.Item(29).Text

            ' Columns 30 to 36 carry the HO angles and coordinates, and column 37 is the figure
            ' number, all in column order.
            HOＢ辺接続角 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(30).Text
            HOＣ辺接続角 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(31).Text
            HOAX1座標 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(32).Text
            HOAY1座標 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(33).Text
            HOBX1座標 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(34).Text
            HOBY1座標 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(35).Text
            HOCX1座標 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(36).Text
            図番 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(37).Text

            差距離 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(38).Text
            差幅左 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(39).Text
            差幅右 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(40).Text
            差全幅 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(41).Text
            全幅員 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(42).Text
            実測全幅 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(43).Text
            平均全幅員 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(44).Text
            実測平均全幅 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(45).Text

            全面積 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(46).Text
            実測全面積 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(47).Text
            中分幅Ｌ = fＨデータ.ListView3.Items.Item(i).SubItems.Item(48).Text
            中分幅Ｒ = fＨデータ.ListView3.Items.Item(i).SubItems.Item(49).Text
            予備1 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(50).Text
            予備2 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(51).Text
            予備3 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(52).Text
            予備4 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(53).Text
            予備5 = fＨデータ.ListView3.Items.Item(i).SubItems.Item(54).Text

            ' The argument order follows the column index exactly: column 0 is 行番号, and so on up
            ' to column 54, 予備5. A reader of field n on these lines therefore gets ListView3
            ' column n.
            WriteLine(1, 行番号, ＮＯ, 符号1, 測点, 符号2, _
            距離, 単距離, 幅左, 幅右, L平均幅, R平均幅, _
            L面積, R面積, 実測距離, 実測幅左, 実測幅右, _
            L実測平均幅, R実測平均幅, L実測面積, R実測面積, _
            接続角左, 接続角右, AX座標左, AY座標左, AX座標右, _
            AY座標右, 追加座標, 数量表, _
            座標X, 座標Y, HOＢ辺接続角, HOＣ辺接続角, _
            HOAX1座標, HOAY1座標, HOBX1座標, HOBY1座標, _
            HOCX1座標, 図番, 差距離, 差幅左, 差幅右, _
            差全幅, 全幅員, 実測全幅, 平均全幅員, 実測平均全幅, _
            全面積, 実測全面積, 中分幅Ｌ, 中分幅Ｒ, 予備1, _
            予備2, 予備3, 予備4, 予備5)
        Next
        ' Deduction rows follow the ListView3 lines directly with no separator line, 6 fields
        ' each. Telling the two sections apart therefore depends on the field count, 55 or 6, or
        ' on knowing the row counts.
        For i = 0 To 列数 - 1
            行番号 = fＨデータ.LVM控除.Items.Item(i).Text
            ＮＯ = fＨデータ.LVM控除.Items.Item(i).SubItems.Item(1).Text
            タイトル = fＨデータ.LVM控除.Items.Item(i).SubItems.Item(2).Text
            測点 = fＨデータ.LVM控除.Items.Item(i).SubItems.Item(3).Text
            ' L面積 is reused here for column 4 of LVM控除, overwriting the value left from the last
            ' ListView3 row.
            L面積 = fＨデータ.LVM控除.Items.Item(i).SubItems.Item(4).Text
            面積 = fＨデータ.LVM控除.Items.Item(i).SubItems.Item(5).Text
            ' Six fields: row text, then subitems 1 to 5.
            WriteLine(1, 行番号, ＮＯ, タイトル, 測点, L面積, _
            面積)
        Next
        ' Closing file number 1 releases it for the next save.
        FileClose(1)
        ' Label60 is updated only after every line has been written.
        fＨデータ.Label60.Text = ファイル名
    End Sub
    ''' <summary>
    ''' Runs the data-entry menu handler as if its menu item had been clicked. An error raised
    ''' during the call jumps to the label, which ends the Sub without a message.
    ''' </summary>
    Private Sub TSB入力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB入力.Click
        On Error GoTo データじゃないよ
        Call データ入力1_Click(データ入力1, New System.EventArgs)
        Exit Sub
データじゃないよ:

    End Sub

    ''' <summary>
    ''' Opens the data-entry dialog modally, but only when the active MDI child is named
    ''' "frmデータシート". If no child is active, or a different child is active, it shows the "not
    ''' selected" error instead. In the second case, L図面数1 and the panels have already been updated.
    ''' </summary>
    Private Sub データ入力1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles データ入力1.Click

        ' The dialog form is created even on paths where it is never shown or disposed.
        Dim fDF As New frmデータ入力
        ' Errors in this handler, such as non-numeric text in row 7 subitem 7, jump to the end
        ' label, and no message appears.
        On Error GoTo IchigoIsNothing
        ' The empty Then branch sends the no-child case past the Else to the error message.
        If ActiveMdiChild Is Nothing Then

        Else
            ' The list text plus 1 relies on late-bound conversion of the text to a number, e.g.
            ' "3" + 1 gives 4. Non-numeric text raises an error here.
            L図面数1.Text = fＨデータ.LVＨ基本.Items.Item(7).SubItems.Item(7).Text + 1
            fＨデータ.Panel1.Visible = True
            fＨデータ.Panel3.Visible = False
            ' The dialog opens only over the data sheet child. The Exit Sub after it skips the
            ' error message below.
            If ActiveMdiChild.Name = "frmデータシート" Then
                fDF.ShowDialog()
                fDF.Dispose()
                Exit Sub
            End If
        End If
        ' Reached both when no MDI child is active and when the active child is not frmデータシート.
        MessageBox.Show("データシートは選択されていません", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
' The error label sits at the very end, so an error ends the handler silently.
IchigoIsNothing:
    End Sub
    ''' <summary>
    ''' Same forwarding as TSB入力_Click, targeting the drawing-settings menu handler.
    ''' </summary>
    Private Sub TSB設定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB設定.Click
        On Error GoTo データじゃないよ
        Call 図面設定1_Click(図面設定1, New System.EventArgs)
        Exit Sub
データじゃないよ:

    End Sub
    ''' <summary>
    ''' Opens frm図面詳細設定 modally when any MDI child is active, without checking the child's name.
    ''' This handler has no On Error of its own: a conversion error on the next steps reaches the
    ''' caller, and only the toolbar path catches it.
    ''' </summary>
    Private Sub 図面設定1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 図面設定1.Click

        Dim fF As New frm図面詳細設定
        If ActiveMdiChild Is Nothing Then

        Else
            ' Same row-7 count plus 1 as in データ入力1_Click; it needs numeric text there.
            L図面数1.Text = fＨデータ.LVＨ基本.Items.Item(7).SubItems.Item(7).Text + 1
            fＨデータ.Panel1.Visible = True
            fＨデータ.Panel3.Visible = False
            fF.ShowDialog()
            fF.Dispose()

            Exit Sub
        End If
        ' Shown only when no MDI child is active.
        MessageBox.Show("データシートは選択されていません", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub
    ''' <summary>
    ''' Same forwarding as TSB入力_Click, targeting the line-reversal menu handler.
    ''' </summary>
    Private Sub TSB線反転_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB線反転.Click
        On Error GoTo データじゃないよ
        Call 線反転1_Click(線反転1, New System.EventArgs)
        Exit Sub
データじゃないよ:

    End Sub

    ''' <summary>
    ''' Same pattern as 図面設定1_Click, but opens frm線反転. Any active child is accepted, and errors are
    ''' not handled inside this handler.
    ''' </summary>
    Private Sub 線反転1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 線反転1.Click

        Dim fF As New frm線反転
        If ActiveMdiChild Is Nothing Then

        Else
            L図面数1.Text = fＨデータ.LVＨ基本.Items.Item(7).SubItems.Item(7).Text + 1
            fＨデータ.Panel1.Visible = True
            fＨデータ.Panel3.Visible = False
            fF.ShowDialog()
            fF.Dispose()
            Exit Sub
        End If
        MessageBox.Show("データシートは選択されていません", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' Same forwarding as TSB入力_Click, targeting the development-drawing display handler.
    ''' </summary>
    Private Sub TSB展開図_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB展開図.Click

        On Error GoTo データじゃないよ
        Call 展開図表示1_Click(展開図表示1, New System.EventArgs)
        Exit Sub
データじゃないよ:


    End Sub
    ''' <summary>
    ''' Switches the toolbar and sheet into development-drawing mode, then records the mode in LVＨ基本
    ''' row 7 subitem 1. That stored marker is what blocks a second run.
    ''' </summary>
    Private Sub 展開図表示1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 展開図表示1.Click
        If ActiveMdiChild Is Nothing Then

        Else
            ' Once subitem 1 reads "展開図", later clicks only show the information message, so the
            ' setup below runs at most once while the marker stays.
            If fＨデータ.LVＨ基本.Items.Item(7).SubItems.Item(1).Text = "展開図" Then
                MessageBox.Show("すでに展開図は表示されています", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' The deduction-quantity button is hidden in this mode.
            TSB控除数量表.Visible = False
            ' Row 5 subitem 6 chooses the width display. Exactly "1" selects left/right widths,
            ' and any other text, empty included, selects full width. The two check states are
            ' always set opposite to each other.
            If fＨデータ.LVＨ基本.Items.Item(5).SubItems.Item(6).Text = "1" Then
                TSB左右幅表示.Checked = True
                TSB全幅員表示.Checked = False
                TSB左右全.Text = "左右幅"
            Else
                TSB左右幅表示.Checked = False
                TSB全幅員表示.Checked = True
                TSB左右全.Text = "全幅員"
            End If
            ' Uses the same late-bound text-plus-1 conversion as the other handlers.
            L図面数1.Text = fＨデータ.LVＨ基本.Items.Item(7).SubItems.Item(7).Text + 1
            TSBＤＸＦ.Enabled = True
            TSBＣＡＤ.Enabled = True
            ' Entering this mode enables the DXF, CAD and quantity buttons and disables the Excel
            ' button.
            TSBエクセル.Enabled = False
            TSB展開数量.Enabled = True

            TSLabel文字サイズ.Visible = True
            TSB文字サイズ.Visible = True
            TSLabel文字サイズ.Text = "文字" & vbCrLf & "サイズ"
            ' The three size boxes are filled from LVＨ基本 row 6 subitems 13, 12 and 11. 保存 writes
            ' these same subitems on the row-6 line, so the values saved are the ones shown here.
            TSB文字サイズ.Text = fＨデータ.LVＨ基本.Items.Item(6).SubItems.Item(13).Text

            TSLabel数量表サイズ.Visible = True
            TSB数量表サイズ.Visible = True
            TSLabel数量表サイズ.Text = "数量表" & vbCrLf & "サイズ"
            ' Quantity-table size comes from row 6 subitem 12.
            TSB数量表サイズ.Text = fＨデータ.LVＨ基本.Items.Item(6).SubItems.Item(12).Text

            TSLabel表題サイズ.Visible = True
            TSB表題サイズ.Visible = True
            TSLabel表題サイズ.Text = "表題" & vbCrLf & "サイズ"
            ' Title size comes from row 6 subitem 11.
            TSB表題サイズ.Text = fＨデータ.LVＨ基本.Items.Item(6).SubItems.Item(11).Text

            Separator1.Visible = True
            Separator2.Visible = True
            Separator3.Visible = True

            fＨデータ.Panel1.Visible = True
            fＨデータ.Panel3.Visible = False
            ' Setting the marker last means that an error on any earlier line leaves the marker
            ' unset, so the mode can be entered again.
            fＨデータ.LVＨ基本.Items.Item(7).SubItems.Item(1).Text = "展開図"

            Exit Sub
        End If
        ' Reached only when no MDI child is active.
        MessageBox.Show("表示するデータシートは選択されていません", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' Same forwarding as TSB入力_Click: calls 数量表表示1_Click with that menu item as sender, and an
    ''' error raised during the call ends the Sub silently.
    ''' </summary>
    Private Sub TSB数量表_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB数量表.Click
        On Error GoTo データじゃないよ
        Call 数量表表示1_Click(数量表表示1, New System.EventArgs)
        Exit Sub
データじゃないよ:

    End Sub
End Class
