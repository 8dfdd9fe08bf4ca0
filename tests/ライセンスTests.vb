Imports Microsoft.Win32

''' <summary>
''' Exercises frmMain's licence menus: activation with a wrong main password, the expiry notice,
''' exit in the sample version, and the version box. Each test builds a fresh main form through 起動
''' and disposes of it in Finally.
''' </summary>
Public Class ライセンスTests
    Private Shared Function 起動(番 As ダイアログ番) As frmMain
        Dim f As New frmMain
        番.実行(Sub() f.Show())
        Return f
    End Function

    Private Shared Function 開いた(Of T As Form)() As T
        ' Last() picks the most recently opened form of type T. It throws if none is open.
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    <Fact>
    Public Sub 認証は違う本パスワードを断り何も記録しない()
        Dim 番 As New ダイアログ番
        Dim f = 起動(番)
        Try
            f.ライセンス認証Menu.PerformClick()
            Dim 認 = 開いた(Of frm認証)()
            認.本パスワード.Text = "12345678"
            番.実行(Sub() 認.認証.PerformClick())
            Assert.True(番.含む("本パスワードが認証されていません"))
            Assert.True(認.Visible)
            ' A rejected password must leave these values absent in the program key and in both
            ' keys below.
            Assert.Null(Registry.CurrentUser.OpenSubKey("Software\OBTARIX Office\tenkaizu2").GetValue("本PassNO"))
            For Each 鍵 In {"Software\snd\ten2", "Software\obrator\ten2"}
                Assert.Null(Registry.CurrentUser.OpenSubKey(鍵).GetValue("HPNO"))
                Assert.Null(Registry.CurrentUser.OpenSubKey(鍵).GetValue("EndDay"))
            Next
            認.閉じる.PerformClick()
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub 有効期限は未登録と出る()
        Dim 番 As New ダイアログ番
        Dim f = 起動(番)
        Try
            番.実行(Sub() f.ライセンス期限1.PerformClick())
            Assert.True(番.含む("ライセンス期限|＜ライセンスの使用期限について＞" & vbCr & vbCr & vbCr & "　ライセンス登録がされていません。"))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub サンプル版の終了は購入手続を一度だけ出す()
        Dim 番 As New ダイアログ番
        Dim f = 起動(番)
        Try
            ' 購入手続の閉じる (Application.Exit) は Mono ではメイン画面の Closing をもう一度起こす。
            ' テストの実行を終わらせないよう、その終了はテスト側で取り消す。
            AddHandler f.Closing, Sub(s, e) e.Cancel = True
            Dim 押した As Boolean
            番.応答 = Function(d)
                         ' Only the first frm購入手続 is handled here; a second one, if it appeared,
                         ' would be left to 番.
                         If Not TypeOf d Is frm購入手続 OrElse 押した Then Return False
                         押した = True
                         d.BeginInvoke(Sub()
                                           CType(d, frm購入手続).閉じる.PerformClick()
                                           ' DialogResult is set after the close click so the
                                           ' modal call returns even if the click alone does not
                                           ' end it.
                                           d.DialogResult = DialogResult.Cancel
                                       End Sub)
                         Return True
                     End Function
            ' n marks how many forms were already recorded, so only forms opened by the exit click
            ' are counted.
            Dim n = 番.開いたフォーム.Count
            番.実行(Sub() f.終了1.PerformClick())
            Assert.True(押した)
            Assert.Equal(1, 番.開いたフォーム.Skip(n).OfType(Of frm購入手続)().Count())
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub バージョン情報はアセンブリの版を出す()
        Dim 番 As New ダイアログ番
        Dim f = 起動(番)
        Try
            f.TSBバージョン.PerformClick()
            Dim v = 開いた(Of frmバージョン)()
            ' The label must show the version of the assembly that contains frmMain, in the form
            ' "Version " plus the version string.
            Assert.Equal("Version " & GetType(frmMain).Assembly.GetName().Version.ToString(), v.Labelバージョン.Text)
            v.Close()
        Finally
            f.Dispose()
        End Try
    End Sub
End Class
