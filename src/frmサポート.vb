' Support-menu form whose controls act as hover-highlighted links. Each one turns light blue on
' MouseEnter and returns to grey F0F0F0 on MouseLeave. Clicking opens its page through
' Process.Start, except the close control, which closes the form. The registration control first
' reads two values from HKEY_CURRENT_USER, which is why Microsoft.Win32 is imported, and opens its
' page only when one matches a number computed from the other. The handlers share no state, and
' each acts on its own.
Imports Microsoft.Win32
Public Class frmサポート

#Region "マウスポインタ"
    Private Sub メールL_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles メール.MouseEnter
        ' The leave handler restores F0F0F0, so both colours should change together or controls
        ' will look stuck in the highlighted state.
        Me.メール.BackColor = Color.FromArgb(&HB5, &HDA, &HFF)
    End Sub

    Private Sub メール_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles メール.MouseLeave
        Me.メール.BackColor = Color.FromArgb(&HF0, &HF0, &HF0)
    End Sub

    Private Sub メール_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles メール.Click
        ' Any exception from Process.Start is not caught here, unlike in the registration handler,
        ' which has an error jump.
        System.Diagnostics.Process.Start("http://www.sample.example/mail_v2/YoubouMail.htm")

    End Sub

    Private Sub ホームページ_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ホームページ.MouseEnter
        Me.ホームページ.BackColor = Color.FromArgb(&HB5, &HDA, &HFF)

    End Sub

    Private Sub ホームページ_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ホームページ.MouseLeave
        Me.ホームページ.BackColor = Color.FromArgb(&HF0, &HF0, &HF0)

    End Sub

    Private Sub ホームページ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ホームページ.Click

        System.Diagnostics.Process.Start("http://www.sample.example/")

    End Sub

    Private Sub 閉じる_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 閉じる.MouseEnter
        Me.閉じる.BackColor = Color.FromArgb(&HB5, &HDA, &HFF)

    End Sub

    Private Sub 閉じる_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles 閉じる.MouseLeave
        Me.閉じる.BackColor = Color.FromArgb(&HF0, &HF0, &HF0)
    End Sub

    Private Sub 閉じる_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 閉じる.Click

        ' Only this control closes the form; all the other click handlers leave it open.
        Me.Close()
    End Sub

    Private Sub SaiPass_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaiPass.MouseEnter
        Me.SaiPass.BackColor = Color.FromArgb(&HB5, &HDA, &HFF)
    End Sub

    Private Sub SaiPass_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaiPass.MouseLeave
        Me.SaiPass.BackColor = Color.FromArgb(&HF0, &HF0, &HF0)
    End Sub

    Private Sub SaiPass_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaiPass.Click

        System.Diagnostics.Process.Start("http://www.sample.example/mail_v2/TenSaiPassMail.htm")

    End Sub

    Private Sub ユーザー登録_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ユーザー登録.MouseEnter
        Me.ユーザー登録.BackColor = Color.FromArgb(&HB5, &HDA, &HFF)
    End Sub

    Private Sub ユーザー登録_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ユーザー登録.MouseLeave
        Me.ユーザー登録.BackColor = Color.FromArgb(&HF0, &HF0, &HF0)
    End Sub

    ''' <summary>
    ''' Opens the user-registration form only when HPNO under Software\obrator\ten2 equals the
    ''' value derived from 仮PassNO under Software\OBTARIX Office\tenkaizu2. Otherwise a message
    ''' says the password is not verified.
    ''' </summary>
    Private Sub ユーザー登録_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ユーザー登録.Click

        'ネット認証 HPNO'
        On Error GoTo err

        Dim strHPNO As String
        Dim nowDate As String
        Dim nowDate2 As String


        ' OpenSubKey returns Nothing when the key is absent, so the GetValue call below then
        ' throws and control jumps to err.
        Dim sub_key1 As RegistryKey = Registry.CurrentUser
        sub_key1 = sub_key1.OpenSubKey("Software\OBTARIX Office\tenkaizu2")
        nowDate = sub_key1.GetValue("仮PassNO")
        ' The / operator divides as Double and the sum is stored as a String. For example, 仮PassNO
        ' "1000" gives 1000/5*4+250025 = 250825, which becomes "250825". A non-numeric value makes
        ' CInt throw and jump to err.
        nowDate2 = CInt(nowDate) / 5 * 4 + 250025
        Dim sub_key As RegistryKey = Registry.CurrentUser
        sub_key = sub_key.OpenSubKey("Software\obrator\ten2")
        strHPNO = sub_key.GetValue("HPNO")
        ' Both sides are Strings, so this is a text comparison. HPNO must match the computed
        ' digits exactly, so "0250825" does not equal "250825".
        If strHPNO = nowDate2 Then
            System.Diagnostics.Process.Start("http://www.sample.example/mail_v2/TenYuuzaMail.htm")
        Else
            MessageBox.Show("本パスワードが認証されていません 。", "ユーザー認証", _
         MessageBoxButtons.OK, MessageBoxIcon.Information)
            'イベントを終了する
            Exit Sub
        End If

        ' This keeps the success path from falling through into the err label.
        Exit Sub

' The err label is followed by no statements, so a missing key, a bad number or a failed
' Process.Start ends the click with no message.
err:

    End Sub

    Private Sub ライセンス更新_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ライセンス更新.MouseEnter
        Me.ライセンス更新.BackColor = Color.FromArgb(&HB5, &HDA, &HFF)
    End Sub

    Private Sub ライセンス更新_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ライセンス更新.MouseLeave
        Me.ライセンス更新.BackColor = Color.FromArgb(&HF0, &HF0, &HF0)
    End Sub

    Private Sub ライセンス更新_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ライセンス更新.Click
        ' As with the other link handlers apart from registration, this page opens without any
        ' registry check.
        System.Diagnostics.Process.Start("http://www.sample.example/mail_v2/TenKoosinMail.htm")

    End Sub

    Private Sub システムアップ_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles システムアップ.MouseEnter
        Me.システムアップ.BackColor = Color.FromArgb(&HB5, &HDA, &HFF)
    End Sub

    Private Sub システムアップ_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles システムアップ.MouseLeave
        Me.システムアップ.BackColor = Color.FromArgb(&HF0, &HF0, &HF0)
    End Sub

    Private Sub システムアップ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles システムアップ.Click

        System.Diagnostics.Process.Start("http://www.sample.example/mail_v2/TenUPKoonyuMail.htm")

    End Sub

    Private Sub ソフト購入_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ソフト購入.MouseEnter
        Me.ソフト購入.BackColor = Color.FromArgb(&HB5, &HDA, &HFF)
    End Sub

    Private Sub ソフト購入_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ソフト購入.MouseLeave
        Me.ソフト購入.BackColor = Color.FromArgb(&HF0, &HF0, &HF0)
    End Sub

    Private Sub ソフト購入_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ソフト購入.Click
        System.Diagnostics.Process.Start("http://www.sample.example/mail_v2/TenKoonyuMail.htm")
    End Sub

#End Region

End Class
