Public Class ＨＯ作図Tests
    <Fact>
    Public Sub シートがなければ各コマンドが自分のメッセージを出す()
        Dim 番 As New ダイアログ番
        Dim f As New frmMain
        番.実行(Sub() f.Show())
        Try
            番.記録.Clear()
            番.実行(Sub()
                       f.ＨＯ_ＣＡＤ作図1.PerformClick()
                       f.ＨＯ_ＣＡＤpao作図1.PerformClick()
                       f.HODXF1.PerformClick()
                       f.AutoDXF1.PerformClick()
                   End Sub)
            Assert.Equal({"ＨＳ面積・展開図２|表示するデータシートは選択されていません",
                          "ＨＳ面積・展開図２|表示するデータシートは選択されていません",
                          "ＨＳ面積・展開図２|保存するデータシートは選択されていません",
                          "ＨＳ面積・展開図２|保存するデータシートは選択されていません"}, 番.記録)
        Finally
            f.Dispose()
        End Try
    End Sub
End Class
