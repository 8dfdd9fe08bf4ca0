Imports Microsoft.Win32

Public Class 起動Tests
    Inherits 画面テスト
    <Fact>
    Public Sub メイン画面がメニューとツールバー付きで開く()
        ' インストーラの設定だけの状態（ライセンス値なし・Ksetumei なし）から My.MyApplication と同じく起動する。
        Dim 鍵 = Registry.CurrentUser.CreateSubKey("Software\OBTARIX Office\tenkaizu2")
        鍵.DeleteValue("仮PassNO", False)
        鍵.DeleteValue("Ksetumei", False)
        ' Both values are deleted without error if they are absent, so every run starts from the
        ' same first-run state.
        Dim 番 As New ダイアログ番
        Dim f As New frmMain
        番.実行(Sub() f.Show())
        Try
            Assert.True(f.IsMdiContainer)
            Assert.Equal("ファイル(&F)", f.ファイルMenu.Text)
            Assert.Equal("ＨＳ面積・展開図２（サンプル版）", f.Text)
            Assert.Equal("ライセンス" & vbCrLf & "使用期限", f.ToolStripLabel1.Text)
            Assert.Equal("未取得" & vbCrLf & "（残り０日）", f.ToolStripLabel2.Text)
            ' The authentication form opens first and the operation guide second.
            Assert.IsType(Of frm認証)(番.開いたフォーム(0))
            Assert.IsType(Of frm操作説明)(番.開いたフォーム(1))
            ' Startup stores a new 仮PassNO of eight digits that begins with 6 and ends with 0.
            Assert.Matches("^6[0-9]{6}0$", CStr(Registry.CurrentUser.OpenSubKey("Software\OBTARIX Office\tenkaizu2").GetValue("仮PassNO")))
        Finally
            ' Disposing in Finally keeps a failed assertion from leaving the main form open for
            ' later tests.
            f.Dispose()
        End Try
    End Sub
End Class
