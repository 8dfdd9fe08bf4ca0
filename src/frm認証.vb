Imports Microsoft.Win32.Registry

Public Class frm認証

    Private Sub frm認証_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim coreKey As Microsoft.Win32.RegistryKey
        Dim rn As New System.Random
        coreKey = CurrentUser.CreateSubKey("Software\OBTARIX Office\tenkaizu2")
        ' A PC without a 仮PassNO gets one from frmMain_Load's generator: eight digits, 6 first and
        ' 0 last.
        If coreKey.GetValue("仮PassNO") Is Nothing Then
            coreKey.SetValue("仮PassNO", CStr(rn.Next(6000000, 6999999) * 10))
        End If
        Label4.Text = coreKey.GetValue("仮PassNO")
        coreKey.Close()
    End Sub

    Private Sub 認証_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 認証.MouseEnter
        認証.BackColor = Color.FromArgb(&HB5, &HDA, &HFF)
    End Sub

    Private Sub 認証_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles 認証.MouseLeave
        認証.BackColor = Color.FromArgb(&HF0, &HF0, &HF0)
    End Sub

    ''' <summary>
    ''' The key must equal the text frmMain_Load derives from 仮PassNO. Only then are 本PassNO,
    ''' and HPNO with an end date 730 days ahead under both keys the program reads them from,
    ''' stored; anything else is refused and nothing is written.
    ''' </summary>
    Private Sub 認証_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 認証.Click
        Dim coreKey As Microsoft.Win32.RegistryKey
        Dim 鍵 As String
        coreKey = CurrentUser.CreateSubKey("Software\OBTARIX Office\tenkaizu2")
        If 本パスワード.Text <> CStr(CInt(coreKey.GetValue("仮PassNO")) / 5 * 4 + 250025) Then
            MessageBox.Show("本パスワードが認証されていません 。" & vbCr & "　仮パスワードと本パスワードをご確認下さい。", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        coreKey.SetValue("本PassNO", 本パスワード.Text)
        coreKey.Close()
        For Each 鍵 In New String() {"Software\snd\ten2", "Software\obrator\ten2"}
            coreKey = CurrentUser.CreateSubKey(鍵)
            coreKey.SetValue("HPNO", 本パスワード.Text)
            coreKey.SetValue("EndDay", CStr(DateAdd("d", 730, Today)))
            coreKey.Close()
        Next
        MessageBox.Show("ライセンス認証が完了しました。" & vbCr & "　本ソフトを再起動して下さい。", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub

    Private Sub 閉じる_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 閉じる.MouseEnter
        閉じる.BackColor = Color.FromArgb(&HB5, &HDA, &HFF)
    End Sub

    Private Sub 閉じる_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles 閉じる.MouseLeave
        閉じる.BackColor = Color.FromArgb(&HF0, &HF0, &HF0)
    End Sub

    Private Sub 申込書_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 申込書.MouseEnter
        申込書.BackColor = Color.FromArgb(&HB5, &HDA, &HFF)
    End Sub

    Private Sub 申込書_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles 申込書.MouseLeave
        申込書.BackColor = Color.FromArgb(&HF0, &HF0, &HF0)
    End Sub

    ' Opens the application mails on the 新規 tab ("0"), which carries this PC's 仮パスワード.
    Private Sub 申込書_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 申込書.Click
        Dim 申請書 As New frm各種申請書
        fMain.TSL申請書.Text = "0"
        申請書.ShowDialog()
    End Sub

    Private Sub 閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 閉じる.Click
        Me.Close()
    End Sub
End Class
