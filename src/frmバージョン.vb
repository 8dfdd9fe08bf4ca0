''' <summary>
''' Shows the product name and version taken from the assembly that contains this form, and closes
''' when the close button is clicked; that button switches between two fixed background colours as
''' the mouse enters and leaves it.
''' </summary>
Public Class frmバージョン

    Private Sub frmバージョン_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Read from this program's own assembly, not the entry one (a test runner when tested).
        Dim 情報 As New Microsoft.VisualBasic.ApplicationServices.AssemblyInfo(GetType(frmバージョン).Assembly)
        Label製品名.Text = 情報.ProductName
        Labelバージョン.Text = "Version " & 情報.Version.ToString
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
