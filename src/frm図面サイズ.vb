''' <summary>
''' Lets the user pick a drawing sheet size and applies a matching preset of layout values. On load,
''' the combo shows the size stored in fＨデータ's shared list view. On confirm, the size is written
''' back, and for A1 to A4 fixed strings overwrite cells in LVＨ基本 rows 8 and 6 and in ListView3 row
''' 0. The fMain toolbar is then refreshed from row 6, this form closes, and a new data entry form
''' is opened and driven by a simulated WL click.
''' </summary>
Public Class frm図面サイズ


    Private Sub frm図面サイズ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Row 1 needs at least twelve sub-items, or the index raises an out-of-range exception.
        Combo図面サイズ.Text = fＨデータ.LVＨ基本.Items(1).SubItems(11).Text


    End Sub

    Private Sub Btn決定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn決定.Click

        ' The size is stored before any branch, so text outside A1 to A4, including an empty
        ' combo, is still saved while the preset cells keep their old values.
        fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = Combo図面サイズ.Text

        ' Every branch writes the same cells and only the strings differ. For example, base riser
        ' height goes 200, 300, 400, 500 and tread width goes 1600, 1100, 700, 500 from A1 to A4.
        If Combo図面サイズ.Text = "A1" Then

            '基準蹴上高さ
            fＨデータ.LVＨ基本.Items(8).SubItems(6).Text = "200"
            fＨデータ.LVＨ基本.Items(8).SubItems(7).Text = "200"

            '延長蹴上高さ
            fＨデータ.LVＨ基本.Items(8).SubItems(8).Text = "2.5"
            fＨデータ.LVＨ基本.Items(8).SubItems(9).Text = "2.5"

            '奥行
            fＨデータ.LVＨ基本.Items(8).SubItems(10).Text = "200"

            '踏幅
            fＨデータ.LVＨ基本.Items(8).SubItems(11).Text = "1600"

            '幅員寸法線距離
            fＨデータ.LVＨ基本.Items(8).SubItems(13).Text = "25"
            '幅員寸法値の位置
            fＨデータ.LVＨ基本.Items(8).SubItems(14).Text = "593.75"

            '表題サイズ
            fＨデータ.LVＨ基本.Items(6).SubItems(6).Text = "50"
            '数量表サイズ
            fＨデータ.LVＨ基本.Items(6).SubItems(8).Text = "2500"
            fＨデータ.LVＨ基本.Items(6).SubItems(9).Text = "1600"
            '表題行使用
            fＨデータ.LVＨ基本.Items(6).SubItems(11).Text = "0"
            fＨデータ.LVＨ基本.Items(6).SubItems(12).Text = "0"
            '文字サイズ
            fＨデータ.LVＨ基本.Items(6).SubItems(13).Text = "0"

            '補足
            fＨデータ.ListView3.Items.Item(0).SubItems(28).Text = "200"
            fＨデータ.ListView3.Items.Item(0).SubItems(29).Text = "450"

        ElseIf Combo図面サイズ.Text = "A2" Then

            '基準蹴上高さ
            fＨデータ.LVＨ基本.Items(8).SubItems(6).Text = "300"
            fＨデータ.LVＨ基本.Items(8).SubItems(7).Text = "300"

            '延長蹴上高さ
            fＨデータ.LVＨ基本.Items(8).SubItems(8).Text = "2.0"
            fＨデータ.LVＨ基本.Items(8).SubItems(9).Text = "2.0"

            '奥行
            fＨデータ.LVＨ基本.Items(8).SubItems(10).Text = "200"

            '踏幅
            fＨデータ.LVＨ基本.Items(8).SubItems(11).Text = "1100"

            '幅員寸法線距離
            fＨデータ.LVＨ基本.Items(8).SubItems(13).Text = "20"
            '幅員寸法値の位置
            fＨデータ.LVＨ基本.Items(8).SubItems(14).Text = "412.553"

            '表題サイズ
            fＨデータ.LVＨ基本.Items(6).SubItems(6).Text = "70"
            '数量表サイズ
            fＨデータ.LVＨ基本.Items(6).SubItems(8).Text = "1800"
            fＨデータ.LVＨ基本.Items(6).SubItems(9).Text = "1100"
            '表題行使用
            fＨデータ.LVＨ基本.Items(6).SubItems(11).Text = "-1"
            fＨデータ.LVＨ基本.Items(6).SubItems(12).Text = "0"
            '文字サイズ
            fＨデータ.LVＨ基本.Items(6).SubItems(13).Text = "0"

            '補足
            fＨデータ.ListView3.Items.Item(0).SubItems(28).Text = "150"
            fＨデータ.ListView3.Items.Item(0).SubItems(29).Text = "350"

        ElseIf Combo図面サイズ.Text = "A3" Then

            '基準蹴上高さ
            fＨデータ.LVＨ基本.Items(8).SubItems(6).Text = "400"
            fＨデータ.LVＨ基本.Items(8).SubItems(7).Text = "400"

            '延長蹴上高さ
            fＨデータ.LVＨ基本.Items(8).SubItems(8).Text = "1.5"
            fＨデータ.LVＨ基本.Items(8).SubItems(9).Text = "1.5"

            '奥行
            fＨデータ.LVＨ基本.Items(8).SubItems(10).Text = "150"

            '踏幅
            fＨデータ.LVＨ基本.Items(8).SubItems(11).Text = "700"

            '幅員寸法線距離
            fＨデータ.LVＨ基本.Items(8).SubItems(13).Text = "15"
            '幅員寸法値の位置
            fＨデータ.LVＨ基本.Items(8).SubItems(14).Text = "296.875"

            '表題サイズ
            fＨデータ.LVＨ基本.Items(6).SubItems(6).Text = "100"
            '数量表サイズ
            fＨデータ.LVＨ基本.Items(6).SubItems(8).Text = "1200"
            fＨデータ.LVＨ基本.Items(6).SubItems(9).Text = "700"
            '表題行使用
            fＨデータ.LVＨ基本.Items(6).SubItems(11).Text = "-2"
            fＨデータ.LVＨ基本.Items(6).SubItems(12).Text = "-1"
            '文字サイズ
            fＨデータ.LVＨ基本.Items(6).SubItems(13).Text = "0"

            '補足
            fＨデータ.ListView3.Items.Item(0).SubItems(28).Text = "100"
            fＨデータ.ListView3.Items.Item(0).SubItems(29).Text = "250"

        ElseIf Combo図面サイズ.Text = "A4" Then

            '基準蹴上高さ
            fＨデータ.LVＨ基本.Items(8).SubItems(6).Text = "500"
            fＨデータ.LVＨ基本.Items(8).SubItems(7).Text = "500"

            '延長蹴上高さ
            fＨデータ.LVＨ基本.Items(8).SubItems(8).Text = "1"
            fＨデータ.LVＨ基本.Items(8).SubItems(9).Text = "1"

            '奥行
            fＨデータ.LVＨ基本.Items(8).SubItems(10).Text = "40"

            '踏幅
            fＨデータ.LVＨ基本.Items(8).SubItems(11).Text = "500"

            '幅員寸法線距離
            fＨデータ.LVＨ基本.Items(8).SubItems(13).Text = "10"
            '幅員寸法値の位置
            fＨデータ.LVＨ基本.Items(8).SubItems(14).Text = "257.5"

            '表題サイズ
            fＨデータ.LVＨ基本.Items(6).SubItems(6).Text = "100"
            '数量表サイズ
            fＨデータ.LVＨ基本.Items(6).SubItems(8).Text = "800"
            fＨデータ.LVＨ基本.Items(6).SubItems(9).Text = "500"
            '表題行使用
            fＨデータ.LVＨ基本.Items(6).SubItems(11).Text = "-5"
            fＨデータ.LVＨ基本.Items(6).SubItems(12).Text = "-3"
            '文字サイズ
            fＨデータ.LVＨ基本.Items(6).SubItems(13).Text = "0"

            '補足
            fＨデータ.ListView3.Items.Item(0).SubItems(28).Text = "100"
            fＨデータ.ListView3.Items.Item(0).SubItems(29).Text = "200"

        End If

        'Main表示
        fMain.TSB文字サイズ.Text = fＨデータ.LVＨ基本.Items(6).SubItems(13).Text
        fMain.TSB数量表サイズ.Text = fＨデータ.LVＨ基本.Items(6).SubItems(12).Text
        fMain.TSB表題サイズ.Text = fＨデータ.LVＨ基本.Items(6).SubItems(11).Text

        'fＨデータ
        fＨデータ.Panel1.Visible = False
        fＨデータ.Panel3.Visible = False

        fＨデータ.Panel1.Visible = True

        ' Close does not end this handler, so the lines after it still run.
        Me.Close()

        Dim fデータ入力 As New frmデータ入力
        fデータ入力.Show()
        ' PerformClick runs the WL confirm handler immediately, so the new form works on the
        ' values written above without user input.
        fデータ入力.Btn決定WL.PerformClick()

    End Sub

    Private Sub Btn決定_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn決定.MouseEnter
        ' Hover highlight, which the leave handler below resets to grey.
        Btn決定.BackColor = Color.FromArgb(181, 218, 255)
    End Sub

    Private Sub Btn決定_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn決定.MouseLeave
        Btn決定.BackColor = Color.FromArgb(240, 240, 240)
    End Sub
End Class
