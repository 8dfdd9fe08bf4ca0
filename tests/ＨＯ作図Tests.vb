''' <summary>
''' Tests the main form's export commands on a new two-station sheet: the two drawing commands,
''' which write one tab-separated line per call to HO_CAD.txt in the temp folder, and the two DXF
''' saves. シートを開く deletes that file first, so each test reads back only the output of its own
''' command. ＤＸＦ answers the save dialog, reads the file as group code and value pairs, and deletes
''' it, so the two DXF formats can be compared value by value. With no sheet open, each command only
''' shows its own message.
''' </summary>
Public Class ＨＯ作図Tests
    Inherits 画面テスト

    ''' <summary>
    ''' The drawing commands are expected to write to this fixed path; the tests only read it.
    ''' </summary>
    Private ReadOnly 記録ファイル As String = IO.Path.Combine(IO.Path.GetTempPath(), "HO_CAD.txt")
    Private ReadOnly 番 As New ダイアログ番
    Private f As frmMain

    ' 新規で 2 測点のシートを開く（図面サイズは既定の A1 のまま決定）。
    Private Sub シートを開く()
        f = 番.新規シート()
        ' The file is removed so output from an earlier test cannot satisfy these assertions;
        ' File.Delete does nothing when the file is missing.
        IO.File.Delete(記録ファイル)
    End Sub

    <Fact>
    Public Sub V270に枠と測点と画層名を送る()
        シートを開く()
        番.実行(Sub() f.ＨＯ_ＣＡＤ作図1.PerformClick())
        Dim 行 = IO.File.ReadAllLines(記録ファイル)
        Assert.Contains("SetGroupName" & vbTab & "0" & vbTab & "図面枠", 行)
        Assert.Contains("SetGroupName" & vbTab & "3" & vbTab & "文字", 行)
        ' The arguments here are the frame's left edge (20,20)-(20,575); the next line is its
        ' bottom edge.
        Assert.Contains(Join({"DrawLine", "20", "20", "20", "575", "0", "0", "4", "1"}, vbTab), 行)
        Assert.Contains(Join({"DrawLine", "820", "20", "20", "20", "0", "0", "4", "1"}, vbTab), 行)
        Assert.Contains(行, Function(l) l.StartsWith("DrawTextEx" & vbTab & "No.　0" & vbTab))
        Assert.Contains(行, Function(l) l.StartsWith("DrawTextEx" & vbTab & "No.　1" & vbTab))
        Assert.Equal("BringFront", 行.Last())
    End Sub

    <Fact>
    Public Sub paoが起動済みならpaoに作図する()
        シートを開く()
        番.既定の結果 = DialogResult.Yes
        番.実行(Sub() f.ＨＯ_ＣＡＤpao作図1.PerformClick())
        ' 既定の結果 Yes answers the question asking whether the program is already running, so the
        ' command continues and writes the file.
        Assert.True(番.含む("ＨＯ_ＣＡＤpao（正規版）は起動していますか？"))
        Dim 行 = IO.File.ReadAllLines(記録ファイル)
        Assert.Contains("SetGroupName" & vbTab & "0" & vbTab & "図面枠", 行)
        Assert.Contains(行, Function(l) l.StartsWith("DrawTextEx" & vbTab & "No.　1" & vbTab))
        Assert.Equal("BringFront", 行.Last())
    End Sub

    ' DXF を保存し、(グループコード, 値) の組にして返す。保存ダイアログは名前を入れて保存を押す。
    ' Mono は同じ SaveFileDialog に同じフォームを使い回すので、保存ごとに番を新しくする。
    Private Function ＤＸＦ(項目 As ToolStripMenuItem, 名前 As String) As List(Of KeyValuePair(Of String, String))
        Dim 番 As New ダイアログ番
        ' A new GUID-named folder for each save keeps runs apart; the folder is deleted once the
        ' file has been read.
        Dim 場所 = IO.Path.Combine(IO.Path.GetTempPath(), "DXF" & Guid.NewGuid().ToString("N"), 名前)
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(場所))
        f.SaveFileDialog1.FileName = 場所
        番.応答 = Function(d)
                    ' Only the Save As dialog with an accept button is answered here; message
                    ' boxes are left to 番.
                    If d.AcceptButton Is Nothing OrElse d.Text <> "Save As" Then Return False
                    d.AcceptButton.PerformClick()
                    Return True
                End Function
        番.実行(Sub() 項目.PerformClick())
        ' The confirmation names the path with .DXF appended, which is why the file read next is
        ' 場所 & ".DXF".
        Assert.True(番.含む("【" & 場所 & ".DXF】を("))
        Dim 行 = IO.File.ReadAllLines(場所 & ".DXF")
        IO.Directory.Delete(IO.Path.GetDirectoryName(場所), True)
        ' DXF alternates a group-code line with a value line. Codes are trimmed, values are kept
        ' as read, and integer division drops an unpaired last line.
        Return Enumerable.Range(0, 行.Length \ 2).Select(Function(i) New KeyValuePair(Of String, String)(行(2 * i).Trim(), 行(2 * i + 1))).ToList()
    End Function

    <Fact>
    Public Sub DXFはLINEとTEXTを画層に載せJWとAutoCADで倍率だけ違う()
        シートを開く()
        Dim jw = ＤＸＦ(f.HODXF1, "jw")
        Dim ac = ＤＸＦ(f.AutoDXF1, "ac")
        ' Lists the value that follows each code-0 entry equal to 値; for SECTION, these are the
        ' section names.
        Dim 次 = Function(値 As String) Enumerable.Range(0, jw.Count - 1).Where(Function(i) jw(i).Key = "0" AndAlso jw(i).Value = 値).Select(Function(i) jw(i + 1).Value).ToList()
        Assert.Equal({"HEADER", "TABLES", "ENTITIES"}, 次("SECTION"))
        Assert.Equal(3, 次("ENDSEC").Count)
        Assert.Equal("0 EOF", jw.Last().Key & " " & jw.Last().Value)
        Assert.Equal({"図面枠", "ヘロン線", "平積線", "文字", "数量表", "実測値"}, 次("LAYER"))
        ' 図面枠の左縦線 (20,20)-(20,575) は JW_CAD 型で 100 倍・小数 2 桁、AutoCAD 型で 0.1 倍・小数 3 桁。
        Dim 線 = Function(l As List(Of KeyValuePair(Of String, String))) String.Join(" ", l.SkipWhile(Function(p) p.Value <> "LINE").Take(6).Select(Function(p) p.Value))
        Assert.Equal("LINE 図面枠 2000.00 2000.00 2000.00 57500.00", 線(jw))
        Assert.Equal("LINE 図面枠 2.000 2.000 2.000 57.500", 線(ac))
        Dim 測点 = jw.FindIndex(Function(p) p.Key = "1" AndAlso p.Value = "No.　1")
        Assert.True(測点 > 0)
        ' The last layer code 8 before the station text gives that text's layer.
        Assert.Equal("文字", jw.Take(測点).Last(Function(p) p.Key = "8").Value)
        Dim 座標 = Function(l As List(Of KeyValuePair(Of String, String))) l.Where(Function(p) {"10", "20", "11", "21", "40"}.Contains(p.Key)).Select(Function(p) CDbl(Val(p.Value))).ToList()
        Dim cj = 座標(jw), ca = 座標(ac)
        Assert.Equal(cj.Count, ca.Count)
        ' HODXF1 scales by 100 and AutoDXF1 by 0.1, so ac × 1000 should equal jw. Rounding to 3
        ' decimals can shift ac × 1000 by up to 0.5, hence ±0.51.
        Assert.All(Enumerable.Range(0, cj.Count), Sub(i) Assert.InRange(cj(i) - ca(i) * 1000, -0.51, 0.51))
    End Sub

    ' 保存ダイアログを取り消せば、前の名前で DXF を書くことも保存したと知らせることもない。
    <Fact>
    Public Sub DXFの保存ダイアログを取り消すと何も書かない()
        シートを開く()
        Dim 場所 = IO.Path.Combine(IO.Path.GetTempPath(), "DXF" & Guid.NewGuid().ToString("N"))
        f.SaveFileDialog1.FileName = 場所
        番.実行(Sub() f.HODXF1.PerformClick())
        ' Nothing may be reported or written under the preset name.
        Assert.False(番.含む("ＤＸＦファイル形式で保存しました"))
        Assert.False(IO.File.Exists(場所 & ".DXF"))
    End Sub

    <Fact>
    Public Sub シートがなければ各コマンドが自分のメッセージを出す()
        f = New frmMain
        番.実行(Sub() f.Show())
        番.記録.Clear()
        番.実行(Sub()
                   f.ＨＯ_ＣＡＤ作図1.PerformClick()
                   f.ＨＯ_ＣＡＤpao作図1.PerformClick()
                   f.HODXF1.PerformClick()
                   f.AutoDXF1.PerformClick()
               End Sub)
        ' The startup dialogs were cleared above, so only these four messages remain, in order:
        ' the two drawing commands have no sheet to show, and the two DXF saves have no sheet to
        ' save.
        Assert.Equal({"ＨＳ面積・展開図２|表示するデータシートは選択されていません",
                      "ＨＳ面積・展開図２|表示するデータシートは選択されていません",
                      "ＨＳ面積・展開図２|保存するデータシートは選択されていません",
                      "ＨＳ面積・展開図２|保存するデータシートは選択されていません"}, 番.記録)
    End Sub
End Class
