Imports Microsoft.Win32

Public Class Excel数量表Tests
    Inherits 画面テスト

    ' Excel の代役（stubs/Excel）が書き出したこのプロセスのブック
    Private Shared Function ブック() As String()
        Return IO.Directory.GetFiles(IO.Path.GetTempPath(), "Excel-" & Process.GetCurrentProcess().Id & "-Book*.txt")
    End Function

    Private Shared Sub ブックを消す()
        For Each p In ブック()
            IO.File.Delete(p)
        Next
    End Sub

    <Fact>
    Public Sub 面積計算書が新しいブックの1枚目に入る()
        Dim 番 As New ダイアログ番
        Dim f = 番.新規シート()
        ブックを消す()
        番.実行(Sub()
                   ' 新規の 2 測点に No.2〜No.5 を足して 6 測点にする（左幅員 7.500〜8.250）
                   For n = 2 To 5
                       Dim r = CType(fＨデータ.ListView3.Items(1).Clone(), ListViewItem)
                       r.Text = CStr(n + 1)
                       r.SubItems(3).Text = CStr(n)
                       r.SubItems(7).Text = Format(7 + n * 0.25, "0.000")
                       fＨデータ.ListView3.Items.Add(r)
                   Next
                   f.Excel数量表1.PerformClick()
               End Sub)
        Dim 表 = IO.File.ReadAllLines(ブック().Single())
        Assert.Equal("[面積計算書]", 表(0))
        Assert.Contains("B5" & vbTab & "No.　0", 表)
        Assert.Contains("B8" & vbTab & "No.　3", 表)
        Assert.Contains("C8" & vbTab & "20.00", 表)
        Assert.Contains("D8" & vbTab & "7.750", 表)
        Assert.Contains("G8" & vbTab & "6.500", 表)
        Assert.Contains("E8" & vbTab & "=IF(B8="""","""",ROUND((D7+D8)/2,3))", 表)
        Assert.Contains("F8" & vbTab & "=IF(B8="""","""",ROUND(C8*E8,3))", 表)
        Assert.Contains("F38" & vbTab & "=F37+I37", 表)
        ' サンプル版は 5 測点まで
        Assert.Contains("B9" & vbTab & "No.　4", 表)
        Assert.DoesNotContain(表, Function(l) l.StartsWith("B10" & vbTab))
        IO.File.Delete(ブック().Single())
    End Sub

    <Fact>
    Public Sub Excelが無ければ知らせてブックを作らない()
        Dim 番 As New ダイアログ番
        Dim f = 番.新規シート()
        ブックを消す()
        Registry.CurrentUser.OpenSubKey("Software\OBTARIX Office\tenkaizu2", True).SetValue("EXL", "0")
        Try
            番.実行(Sub() f.Excel数量表1.PerformClick())
        Finally
            Registry.CurrentUser.OpenSubKey("Software\OBTARIX Office\tenkaizu2", True).SetValue("EXL", "1")
        End Try
        Assert.True(番.含む("ＨＳ面積・展開図２|MicrosoftＥｘｃｅｌがインストールされていません"))
        Assert.Empty(ブック())
    End Sub
End Class
