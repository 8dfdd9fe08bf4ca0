' Shows a purchase window: on load it reads a value saved under the current user's registry and
' shows it in a label. The buttons either open a web page or end the program. Every button shares
' one hover scheme, light blue (B5, DA, FF) on enter and light grey (F0, F0, F0) on leave. No
' state is kept between handlers.
Imports Microsoft.Win32.Registry

Public Class frm購入手続

    Private Sub 購入手続_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim coreKey As Microsoft.Win32.RegistryKey
        ' OpenSubKey without a writable flag opens the key read-only, which is all this form
        ' needs.
        coreKey = CurrentUser.OpenSubKey("Software\OBTARIX Office\tenkaizu2")


        Dim strkari As String

        ' GetValue returns Object, so putting it in a String relies on VB's implicit conversion.
        strkari = coreKey.GetValue("仮PassNO")

        Label4.Text = strkari

    End Sub

    Private Sub 閉じる_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 閉じる.MouseEnter

        閉じる.BackColor = Color.FromArgb(&HB5, &HDA, &HFF)

    End Sub

    Private Sub 閉じる_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles 閉じる.MouseLeave

        閉じる.BackColor = Color.FromArgb(&HF0, &HF0, &HF0)

    End Sub

    Private Sub 閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 閉じる.Click
        ' Application.Exit closes every open form and ends the message loop, not only this window.
        Application.Exit()
    End Sub

    Private Sub Vector_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Vector.MouseEnter

        Vector.BackColor = Color.FromArgb(&HB5, &HDA, &HFF)

    End Sub

    Private Sub Vector_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Vector.MouseLeave

        Vector.BackColor = Color.FromArgb(&HF0, &HF0, &HF0)

    End Sub

    Private Sub Vector_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vector.Click


        ' Passing a URL to Process.Start lets the shell open it in the user's default browser.
        System.Diagnostics.Process.Start("http://n.shop.vector.co.jp/service/servlet/Catalogue.Detail.Top?ITEM_NO=SR139821")
    End Sub

    Private Sub btn銀行振込_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn銀行振込.MouseEnter
        Btn銀行振込.BackColor = Color.FromArgb(&HB5, &HDA, &HFF)
    End Sub

    Private Sub btn銀行振込_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn銀行振込.MouseLeave
        Btn銀行振込.BackColor = Color.FromArgb(&HF0, &HF0, &HF0)
    End Sub

    Private Sub Btn銀行振込_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn銀行振込.Click
        System.Diagnostics.Process.Start("http://www.shop.example/mail_v2/TenKoonyuMail.htm")
    End Sub

    Private Sub btnＵＰ申込_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnＵＰ申込.MouseEnter
        BtnＵＰ申込.BackColor = Color.FromArgb(&HB5, &HDA, &HFF)
    End Sub

    Private Sub btnＵＰ申込_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnＵＰ申込.MouseLeave
        BtnＵＰ申込.BackColor = Color.FromArgb(&HF0, &HF0, &HF0)
    End Sub

    Private Sub BtnＵＰ申込_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnＵＰ申込.Click
        System.Diagnostics.Process.Start("http://www.shop.example/mail_v2/TenUPKoonyuMail.htm")
    End Sub
End Class
