' Handles the main window's help, information, license and exit commands: toolbar buttons forward
' to the matching menu handlers, and most menu handlers open a modeless form under On Error, so
' any failure is silently dropped. The license-expiry display and the exit path both read an end
' date from the current user's registry and count the days left from today. The exit handler and
' the window's Closing event share the 終了中 flag, so closing by menu or by the window runs one
' license check, dialog and save prompt.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports Microsoft.Win32

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub TSB実測値かっこ_Click(sender As Object, e As EventArgs) Handles TSB実測値かっこ.Click
        ' Colours TSB実測かっこ有り (not the clicked button) by the text in row 5, column 9 of fＨデータ's
        ' LVＨ基本: "1" gives red, "2" blue, anything else green.
        If fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "1" Then
            TSB実測かっこ有り.ForeColor = Color.Red
        ElseIf fＨデータ.LVＨ基本.Items(5).SubItems(9).Text = "2" Then
            TSB実測かっこ有り.ForeColor = Color.Blue
        Else
            TSB実測かっこ有り.ForeColor = Color.Green
        End If
    End Sub

    '--- バーション番号を表示

    Private Sub TSBバージョン_Click(sender As Object, e As EventArgs) Handles TSBバージョン.Click
        ' Any error, in this handler or in the handler it calls, jumps to L0 and is ignored.
        On Error GoTo L0
        バージョン1_Click(バージョン1, New EventArgs)
L0:
    End Sub

    Private Sub バージョン1_Click(sender As Object, e As EventArgs) Handles バージョン1.Click
        On Error GoTo L0
        Dim これは As New frmバージョン
        これは.Show()
L0:
    End Sub
    Private Sub ﾊﾟｽﾜｰﾄﾞ確認1_Click(sender As Object, e As EventArgs) Handles ﾊﾟｽﾜｰﾄﾞ確認1.Click
        On Error GoTo L0
        Dim これは As New frm登録情報
        これは.Show()
L0:
    End Sub

    Private Sub ライセンス認証Menu_Click(sender As Object, e As EventArgs) Handles ライセンス認証Menu.Click
        On Error GoTo L0
        Dim これは As New frm認証
        これは.Show()
L0:
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only where it is wired up elsewhere; it reuses the menu
    ''' item's handler.
    ''' </summary>
    Private Sub CmenuHOpao作図_Click(sender As Object, e As EventArgs)
        ＨＯ_ＣＡＤpao作図1_Click(ＨＯ_ＣＡＤpao作図1, New EventArgs)
    End Sub

    Private Sub CmenuHO作図_Click(sender As Object, e As EventArgs)
        ＨＯ_ＣＡＤ作図1_Click(ＨＯ_ＣＡＤ作図1, New EventArgs)
    End Sub
    Private Sub ライセンス期限1_Click(sender As Object, e As EventArgs) Handles ライセンス期限1.Click
        fMain = Me
        Dim 終了日 As Date
        Dim rkey As RegistryKey = Registry.CurrentUser
        rkey = rkey.OpenSubKey("Software\snd\ten2")
        終了日 = CDate(rkey.GetValue("EndDay"))
        rkey.Close()
        ' Days from today to the end date, e.g. an end date 10 days ahead gives 10; today or
        ' earlier gives 0 or less and the not-registered message.
        Dim 残り As Long = DateDiff("d", DateString, 終了日)
        If 残り >= 1 Then
            MessageBox.Show("＜ライセンスの使用期限について＞" & vbCr & vbCr & vbCr & "　ライセンスの有効期日は 【 " & 終了日 & " 】 " & vbCr & "　ライセンスの有効残日数は 【 残り " & 残り & "日 】 です。" & vbCr,
        "ライセンス期限", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Else
            MessageBox.Show("＜ライセンスの使用期限について＞" & vbCr & vbCr & vbCr & "　ライセンス登録がされていません。    " & vbCr,
        "ライセンス期限", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End If

    End Sub

    Private Sub 閉じる1_Click(sender As Object, e As EventArgs) Handles 閉じる1.Click
        On Error GoTo L0
        ActiveMdiChild.Close()
L0:
    End Sub

    Private Sub ｽﾃｰﾀｽﾊﾞｰ1_Click(sender As Object, e As EventArgs) Handles ｽﾃｰﾀｽﾊﾞｰ1.Click
        On Error GoTo L0
        ｽﾃｰﾀｽﾊﾞｰ1.Checked = Not ｽﾃｰﾀｽﾊﾞｰ1.Checked
        ' The status strip's visibility always follows the menu item's new check state.
        StatusStrip1.Visible = ｽﾃｰﾀｽﾊﾞｰ1.Checked
L0:
    End Sub

    Private Sub サポート1_Click(sender As Object, e As EventArgs) Handles サポート1.Click
        On Error GoTo L0
        Dim サポート As New frmサポート
        サポート.Show()
L0:
    End Sub

    Private Sub TSBヘルプ_Click(sender As Object, e As EventArgs) Handles TSBヘルプ.Click
        On Error GoTo L0
        ヘルプファイル1_Click(ヘルプファイル1, New EventArgs)
L0:
    End Sub
    Private Sub ヘルプファイル1_Click(sender As Object, e As EventArgs) Handles ヘルプファイル1.Click
        Dim appPass As String
        Dim rkey As RegistryKey = Registry.CurrentUser
        rkey = rkey.OpenSubKey("Software\OBTARIX Office\tenkaizu2") '読み出し専用
        appPass = CStr(rkey.GetValue("appPass"))
        rkey.Close()
        ' The help file is looked up in the folder stored under appPass, with a backslash added
        ' before the file name.
        Help.ShowHelp(Me, appPass + "\tenkaizu.chm")
    End Sub
    Private Sub 操作説明1_Click(sender As Object, e As EventArgs) Handles 操作説明1.Click
        On Error GoTo L0
        Dim 説明 As New frm操作説明
        説明.Show()
L0:
    End Sub


    ' Mono's Application.Exit raises Closing again, so Closing does nothing while 終了1_Click runs;
    ' when Exit has already closed and disposed this window, Closing cancels so that Mono's close
    ' stops there.
    Private 終了中 As Boolean

    Private Sub frmMain_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Guards against re-entry while 終了1_Click is already running its checks and dialogs.
        If 終了中 Then Exit Sub
        終了1_Click(終了1, New EventArgs)
        If IsDisposed Then e.Cancel = True
    End Sub

    Private Sub 終了1_Click(sender As Object, e As EventArgs) Handles 終了1.Click
        ' On any failure, such as a missing registry key or a value that cannot be converted,
        ' control goes to L2, the flag is cleared and the application keeps running.
        On Error GoTo L2
        終了中 = True
        fMain = Me
        IsMdiContainer = True
        Dim Rkey1 As RegistryKey = Registry.CurrentUser
        Rkey1 = Rkey1.OpenSubKey("Software\OBTARIX Office\tenkaizu2")
        Dim 仮PassNO As String = CStr(Rkey1.GetValue("仮PassNO"))
        ' Builds the expected 本PassNO from 仮PassNO, e.g. "1000" gives 1000 / 5 * 4 + 250025 =
        ' 250825, which is then compared as a string.
        Dim 仮PassNOs As String = CStr(CInt(仮PassNO) / 5 * 4 + 250025)
        Rkey1 = Registry.CurrentUser
        Rkey1 = Rkey1.OpenSubKey("Software\OBTARIX Office\tenkaizu2")
        Dim 本PassNO As String = CStr(Rkey1.GetValue("本PassNO"))
        Dim 終了日 As Date
        Dim rkey As RegistryKey = Registry.CurrentUser
        rkey = rkey.OpenSubKey("Software\snd\ten2")
        終了日 = CDate(rkey.GetValue("EndDay"))
        rkey.Close()
        Dim 残り As Long = DateDiff("d", DateString, 終了日)

        ' With 31 or more days left and a matching 本PassNO, no license dialog is shown.
        If 残り >= 31 And 本PassNO = 仮PassNOs Then GoTo L0
        ' E.g. 15 days left shows the renewal form and then goes on to the save prompt; 40 days
        ' left with a non-matching 本PassNO skips both tests and shows the purchase form.
        If (残り >= 1 And 残り <= 30) OrElse (残り <= 0 And 本PassNO > 48000000) Then
            Dim frm更新b As New frm更新
            frm更新b.ShowDialog()
        Else
            Dim frm登録情報b As New frm購入手続
            frm登録情報b.ShowDialog()
            ' Under Mono, 閉じる's Application.Exit ends only this dialog's message loop, and the
            ' main loop's quit is sent to this window, already gone: with the window taken out of
            ' the application's context, Exit sends it again where the main loop gets it.
            If IsDisposed Then My.Application.ApplicationContext.MainForm = Nothing : Application.Exit()
            終了中 = False
            ' This skips the save prompt and Application.Exit; when called from Closing and the
            ' window is still open, the close still goes ahead because e.Cancel is not set.
            Exit Sub
        End If
L0:
        If ActiveMdiChild Is Nothing = False Then
            ' The caption names the document with fＨデータ's Label60 text; since only Yes or No can
            ' be returned, Case Else never runs.
            Select Case MessageBox.Show("【" + fＨデータ.Label60.Text + "】" + "を保存しますか？", "ＨＳ面積・展開図２", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                Case DialogResult.Yes
                    名前保存1_Click(名前保存1, New EventArgs)
                    ActiveMdiChild.Close()
                Case DialogResult.No
                    ActiveMdiChild.Close()
                Case Else
            End Select
        End If
        Application.Exit()
        Exit Sub
L2:
        終了中 = False
    End Sub
End Class
