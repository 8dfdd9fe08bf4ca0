Public Class frm印刷倍率
    Private Sub frm印刷倍率_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The list must already hold at least seven rows, with seven subitems in row 6, or this
        ' indexing throws; the same cell is read back below and written in btn決定_Click.
        InsatuBairitu.Text = fＨデータ.LVＨ基本.Items(6).SubItems(6).Text  '現在設定されている印刷倍率を表示
        '印刷直接及び縮小ラジオボタンの表示内容
        '用紙がＡ１の場合
        If fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A1" Then
            ' Paper size in row 1, column 11 picks which fixed scales are offered; a value other
            ' than A1, A2 or A3 leaves all visibility as it was.
            RadioButton1.Visible = True
            RadioButton2.Visible = True
            RadioButton3.Visible = True
            RadioButton4.Visible = False
        ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A2" Then  '用紙がA2の場合
            RadioButton1.Visible = True
            RadioButton2.Visible = True
            RadioButton3.Visible = False
            RadioButton4.Visible = True
        ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A3" Then  '用紙がA3の場合
            RadioButton1.Visible = True
            RadioButton2.Visible = False
            RadioButton3.Visible = False
            RadioButton4.Visible = True
        End If

        '現在設定されている印刷倍率に対するラジオボタンひチェックするかの判定
        If fＨデータ.LVＨ基本.Items(6).SubItems(6).Text = "100" Then
            ' Setting Checked raises that button's handler, which writes the same value into the
            ' box again. Any other value, e.g. "80", checks RadioButton5, whose handler does
            ' nothing, so the box keeps "80".
            RadioButton1.Checked = True
        ElseIf fＨデータ.LVＨ基本.Items(6).SubItems(6).Text = "50" Then
            RadioButton2.Checked = True
        ElseIf fＨデータ.LVＨ基本.Items(6).SubItems(6).Text = "35" Then
            RadioButton3.Checked = True
        ElseIf fＨデータ.LVＨ基本.Items(6).SubItems(6).Text = "70" Then
            RadioButton4.Checked = True
        Else
            RadioButton5.Checked = True
        End If

    End Sub

    Private Sub btn決定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn決定.Click
        ' Whatever the box holds, whether it was set by a radio button or left from load, becomes
        ' the stored scale.
        fＨデータ.LVＨ基本.Items(6).SubItems(6).Text = InsatuBairitu.Text  '選択されているた印刷倍率を設定
        Me.Close()
    End Sub

    Private Sub btn閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn閉じる.Click
        ' Closes without writing, so the stored scale stays unchanged.
        Me.Close()
    End Sub

    ''' <summary>
    ''' The handler tests Checked, so it sets the box only when the button becomes checked.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        ' Each button's string must match a value tested in the Load handler so that reopening the
        ' form checks the same button.
        If RadioButton1.Checked Then InsatuBairitu.Text = "100" '等倍印刷の設定
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked Then InsatuBairitu.Text = "50"
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked Then InsatuBairitu.Text = "35"
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        If RadioButton4.Checked Then InsatuBairitu.Text = "70"
    End Sub

    ''' <summary>
    ''' Leaves the box untouched, so a scale outside the four fixed ones is kept.
    ''' </summary>
    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
    End Sub

End Class
