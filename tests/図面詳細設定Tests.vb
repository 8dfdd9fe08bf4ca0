''' <summary>
''' Checks that the drawing detail dialog writes the title box and ComboBoxM1 into the sheet's LVＨ基本
''' only when 決定 is pressed. 表題を変えて押す opens the dialog from the main form's menu item and, inside
''' the 番 callback, changes both fields and clicks the button the caller picks. Pressing 閉じる first
''' leaves the default title in row 1, which shows that nothing was written.
''' </summary>
Public Class 図面詳細設定Tests
    Inherits 画面テスト

    ' 図面設定 > 図面詳細設定 を開き、表題を書き換えて押すボタンを選ぶ。
    Private Shared Sub 表題を変えて押す(f As frmMain, 押す As Func(Of frm図面詳細設定, Button))
        Dim 番 As New ダイアログ番 With {.応答 = Function(d)
                                                  Dim 設定 = TryCast(d, frm図面詳細設定)
                                                  ' Any other form is left alone by returning False.
                                                  If 設定 Is Nothing Then Return False
                                                  設定.TextBox7.Text = "試験の表題"
                                                  設定.ComboBoxM1.Text = "7"
                                                  押す(設定).PerformClick()
                                                  Return True
                                              End Function}
        番.実行(Sub() f.図面設定1.PerformClick())
    End Sub

    <Fact>
    Public Sub 決定でシートに書き閉じるでは書かない()
        Dim 番 As New ダイアログ番
        Dim f = 番.新規シート()
        表題を変えて押す(f, Function(d) d.Btn閉じる)
        Assert.Equal("面　積　展　開　図", fＨデータ.LVＨ基本.Items(1).SubItems(1).Text)
        表題を変えて押す(f, Function(d) d.Btn決定)
        Assert.Equal("試験の表題", fＨデータ.LVＨ基本.Items(1).SubItems(1).Text)
        Assert.Equal("7", fＨデータ.LVＨ基本.Items(10).SubItems(1).Text)
        Assert.True(fＨデータ.Panel1.Visible)
    End Sub
End Class
