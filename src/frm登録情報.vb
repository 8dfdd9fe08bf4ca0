Imports Microsoft.Win32.Registry

Public Class frm登録情報

    Private Sub frm登録情報_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim coreKey As Microsoft.Win32.RegistryKey
        ' Both values are shown as stored; a missing one leaves its box blank.
        coreKey = CurrentUser.OpenSubKey("Software\OBTARIX Office\tenkaizu2")
        仮パスワード.Text = coreKey.GetValue("仮PassNO")
        本パスワード.Text = coreKey.GetValue("本PassNO")
        coreKey.Close()
    End Sub

    Private Sub 閉じる_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 閉じる.MouseEnter
        閉じる.BackColor = Color.FromArgb(&HB5, &HDA, &HFF)
    End Sub

    Private Sub 閉じる_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles 閉じる.MouseLeave
        閉じる.BackColor = Color.FromArgb(&HF0, &HF0, &HF0)
    End Sub

    Private Sub 閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 閉じる.Click
        Me.Close()
    End Sub
End Class
