Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' Tests the application form: sending a new-licence request by mail, resetting its fields, and
''' opening it from the activation screen. 開く builds the form the way activation does. The send test
''' fills every field with distinct text, takes the single new file in the mail folder under HOME,
''' and decodes it with 読む before searching for the subject and each field.
''' </summary>
Public Class 各種申請書Tests
    Inherits 画面テスト
    ' frm認証 のボタンと同じ開き方: fMain.TSL申請書 を "0" にして New と Show。
    Private Shared Function 開く() As frm各種申請書
        ' The form reads the shared fMain, so a new main form is put there first.
        fMain = New frmMain
        fMain.TSL申請書.Text = "0"
        Dim f As New frm各種申請書
        f.Show()
        Return f
    End Function

    Private Shared Function 新規欄(f As frm各種申請書) As TextBox()
        Return {f.TB新規名前, f.TB新規アドレス, f.TB新規年, f.TB新規月, f.TB新規日, f.TB新規電話, f.TB新規ＦＡＸ, f.TB新規住所, f.TB新規法人名, f.TB新規仮パスワード, f.TB新規要望}
    End Function

    ' 代役が保存したメール: 件名は Q 符号、本文は base64 (どちらも UTF-8) を読める形に戻す。
    Private Shared Function 読む(ファイル As String) As String
        Dim 生 = File.ReadAllText(ファイル)
        ' The headers end at the first blank line. The body starts 4 characters later, after CRLF
        ' CRLF, and the whole body is treated as one base64 block.
        Dim 境 = 生.IndexOf(vbCrLf & vbCrLf)
        ' In Q encoding "_" stands for a space and "=XX" for a byte, so turning "=" into "%" lets
        ' UnescapeDataString rebuild the UTF-8 text.
        Dim 頭 = Regex.Replace(生.Substring(0, 境), "=\?utf-8\?Q\?(.*?)\?=", Function(m) Uri.UnescapeDataString(m.Groups(1).Value.Replace("_", " ").Replace("=", "%")), RegexOptions.IgnoreCase)
        Return 頭 & Encoding.UTF8.GetString(Convert.FromBase64String(生.Substring(境 + 4)))
    End Function

    <Fact>
    Public Sub 新規の送信で件名と入力がメールで届く()
        Dim 受信 = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "smtp-standin", "mail")
        Dim f = 開く()
        Dim 欄 = 新規欄(f)
        For i = 0 To 欄.Length - 1
            欄(i).Text = "入力" & ChrW(&H3041 + i) & "。"
        Next
        Dim 前 = Directory.GetFiles(受信)
        Dim 番 As New ダイアログ番
        番.実行(Sub() f.Btn新規送信.PerformClick())
        ' The recorded entry has an empty title before "|".
        Assert.Equal({"|送信しました"}, 番.記録)
        ' Except(前) with Single() requires exactly one new mail from this send.
        Dim メール = 読む(Directory.GetFiles(受信).Except(前).Single())
        Assert.Contains("Subject: " & f.Label新規件名.Text & vbCrLf, メール)
        For Each tb In 欄
            Assert.Contains(tb.Text, メール)
        Next
    End Sub

    <Fact>
    Public Sub 新規のリセットではいを選ぶと入力が消える()
        Dim f = 開く()
        For Each tb In 新規欄(f)
            tb.Text = "入力"
        Next
        Dim 番 As New ダイアログ番 With {.既定の結果 = DialogResult.Yes}
        番.実行(Sub() f.Btn新規リセット.PerformClick())
        Assert.True(番.含む("入力データをリセットしますか？"))
        Assert.All(新規欄(f), Sub(tb) Assert.Equal("", tb.Text))
    End Sub

    <Fact>
    Public Sub 認証画面の購入申込書ボタンで新規のタブが出る()
        Dim 番 As New ダイアログ番
        Dim f As New frmMain
        番.実行(Sub() f.Show())
        番.実行(Sub() f.ライセンス認証Menu.PerformClick())
        Dim 認証 = Application.OpenForms.OfType(Of frm認証)().Single()
        Dim 開いた As frm各種申請書 = Nothing
        Dim 番2 As New ダイアログ番 With {.応答 = Function(d)
                                                    開いた = TryCast(d, frm各種申請書)
                                                    Return False
                                                End Function}
        ' A value other than "0" is set first, so showing the 新規 tab proves the button sets the
        ' selector itself.
        f.TSL申請書.Text = "3"
        番2.実行(Sub() 認証.申込書.PerformClick())
        Assert.Equal("新規", 開いた.TabControl1.SelectedTab.Text)
        ' The name box's parent being the selected tab checks the tab's content, not only its
        ' caption.
        Assert.Same(開いた.TabControl1.SelectedTab, 開いた.TB新規名前.Parent)
    End Sub
End Class
