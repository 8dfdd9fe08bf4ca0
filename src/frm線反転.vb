Public Class frm線反転
    ''' <summary>
    ''' Lists the sheet's stations with their reversal code (ListView3 column 2: "0" none, "1"/"2"
    ''' left side, "3"/"4" right side). The station label joins columns 1, 3, 4 and 5, as the data
    ''' input form shows it (e.g. "No.3+5.00").
    ''' </summary>
    Private Sub frm線反転_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim lvX As ListViewItem
        For i = 0 To fＨデータ.ListView3.Items.Count - 1
            lvX = ListView1.Items.Add(fＨデータ.ListView3.Items.Item(i).Text)
            lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(1).Text &
                             fＨデータ.ListView3.Items.Item(i).SubItems(3).Text &
                             fＨデータ.ListView3.Items.Item(i).SubItems(4).Text &
                             fＨデータ.ListView3.Items.Item(i).SubItems(5).Text)
            lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(2).Text)
        Next
    End Sub

    ''' <summary>
    ''' Checks the button whose Tag is the selected station's code.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        If ListView1.SelectedItems.Count > 0 Then
            For Each rb As RadioButton In GroupBox1.Controls
                rb.Checked = (rb.Tag = ListView1.SelectedItems(0).SubItems(2).Text)
            Next
        End If
    End Sub

    ''' <summary>
    ''' The checked button's Tag becomes the selected station's code in the list; the sheet gets
    ''' it only on 決定.
    ''' </summary>
    Private Sub RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton0.CheckedChanged, RadioButton1.CheckedChanged, RadioButton2.CheckedChanged, RadioButton3.CheckedChanged, RadioButton4.CheckedChanged
        If sender.Checked And ListView1.SelectedItems.Count > 0 Then
            ListView1.SelectedItems(0).SubItems(2).Text = sender.Tag
        End If
    End Sub

    Private Sub Btn決定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn決定.Click
        Dim i As Integer
        For i = 0 To ListView1.Items.Count - 1
            fＨデータ.ListView3.Items.Item(i).SubItems(2).Text = ListView1.Items.Item(i).SubItems(2).Text
        Next
        ' Hiding and showing Panel1 redraws the sheet with the new codes, as in frm図面詳細設定.
        fＨデータ.Panel1.Visible = False
        fＨデータ.Panel3.Visible = False
        fＨデータ.Panel1.Visible = True
        Close()
    End Sub

    Private Sub Btn閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn閉じる.Click
        Close()
    End Sub

    Private Sub Btn決定_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn決定.MouseEnter
        Btn決定.BackColor = Color.FromArgb(181, 218, 255)
    End Sub
    Private Sub Btn決定_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn決定.MouseLeave
        Btn決定.BackColor = Color.FromArgb(240, 240, 240)
    End Sub
    Private Sub Btn閉じる_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn閉じる.MouseEnter
        Btn閉じる.BackColor = Color.FromArgb(181, 218, 255)
    End Sub
    Private Sub Btn閉じる_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn閉じる.MouseLeave
        Btn閉じる.BackColor = Color.FromArgb(240, 240, 240)
    End Sub

End Class
