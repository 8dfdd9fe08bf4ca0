Imports Microsoft.Win32.Registry

Public Class frm更新

    ''' <summary>
    ''' Fills two labels from values stored under the current user's registry: Label4 gets the
    ''' stored 仮PassNO value, and Label残り gets the EndDay date with its remaining day count.
    ''' </summary>
    Private Sub frm更新_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim coreKey As Microsoft.Win32.RegistryKey
        Dim 終了日 As Date
        Dim 残り As Long
        coreKey = CurrentUser.OpenSubKey("Software\OBTARIX Office\tenkaizu2")
        Label4.Text = coreKey.GetValue("仮PassNO")
        ' The same end date and day count as 終了1_Click; a past date shows as expired.
        coreKey = CurrentUser.OpenSubKey("Software\snd\ten2")
        終了日 = CDate(coreKey.GetValue("EndDay"))
        coreKey.Close()
        残り = DateDiff("d", DateString, 終了日)
        ' A count of 0 means the end date is today, and this test already shows that as expired.
        If 残り >= 1 Then
            Label残り.Text = 終了日 & "（残り" & 残り & "日）"
        Else
            Label残り.Text = "期限切れ（残り０日）"
        End If
    End Sub

    Private Sub ライセンス更新_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ライセンス更新.MouseEnter
        ライセンス更新.BackColor = Color.FromArgb(&HB5, &HDA, &HFF)
    End Sub

    Private Sub ライセンス更新_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ライセンス更新.MouseLeave
        ライセンス更新.BackColor = Color.FromArgb(&HF0, &HF0, &HF0)
    End Sub

    Private Sub ライセンス更新_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ライセンス更新.Click
        ' The shell opens the page address in the default browser, and this form stays open
        ' afterwards.
        System.Diagnostics.Process.Start("http://www.sample.example/mail_v2/TenKoosinMail.htm")
    End Sub

    Private Sub 閉じる_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 閉じる.MouseEnter
        閉じる.BackColor = Color.FromArgb(&HB5, &HDA, &HFF)
    End Sub

    Private Sub 閉じる_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles 閉じる.MouseLeave
        閉じる.BackColor = Color.FromArgb(&HF0, &HF0, &HF0)
    End Sub

    Private Sub 閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 閉じる.Click
        ' Only this window closes; 終了1_Click goes on to its save prompt.
        Me.Close()
    End Sub
End Class
