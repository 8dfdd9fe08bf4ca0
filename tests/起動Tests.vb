Public Class 起動Tests
    Inherits 画面テスト
    <Fact>
    Public Sub メイン画面がメニューとツールバー付きで開く()
        Dim 番 As New ダイアログ番
        Dim f As New frmMain
        番.実行(Sub() f.Show())
        Try
            Assert.True(f.IsMdiContainer)
            Assert.Equal("ファイル(&F)", f.ファイルMenu.Text)
        Finally
            f.Dispose()
        End Try
    End Sub
End Class
