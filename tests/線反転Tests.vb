Imports System.Reflection

Public Class 線反転Tests
    Inherits 画面テスト

    ''' <summary>
    ''' One 番 per test object; 左幅を変えたシート and each test replace its 応答 before calling 実行.
    ''' </summary>
    Private ReadOnly 番 As New ダイアログ番
    Private f As frmMain

    ' コントロールのイベントを起こす（Click, KeyPress は公開の呼び口がない）。
    Private Shared Sub 起こす(c As Control, 名前 As String, e As EventArgs)
        ' Calls the protected On-event method named by 名前 through reflection, so 名前 must exactly
        ' match a non-public instance method of Control or GetMethod returns Nothing and the call
        ' fails.
        GetType(Control).GetMethod(名前, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ' 新規シートの測点 2 の左幅をデータ入力で 3.000 にして確定する（幅が同じでは斜線がない）。
    Private Sub 左幅を変えたシート()
        f = 番.新規シート()
        番.応答 = Function(d)
                    If TypeOf d IsNot frmデータ入力 Then Return False
                    Dim g = CType(d, frmデータ入力)
                    ' The row is selected before OnClick is raised, so the click handler sees row
                    ' 1 (the second station) as selected.
                    g.ListView3.Items(1).Selected = True
                    起こす(g.ListView3, "OnClick", EventArgs.Empty)
                    ' Character 13 is Enter; raising the key press makes the form accept the typed
                    ' width as it would from the keyboard.
                    g.TB幅員L.Text = "3.000"
                    起こす(g.TB幅員L, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                    ' 決定 and Close are queued with BeginInvoke, so they run on the form's message
                    ' loop after this callback has returned True and the key press has been
                    ' handled.
                    g.BeginInvoke(Sub()
                                      g.Btn決定WL.PerformClick()
                                      g.Close()
                                  End Sub)
                    Return True
                End Function
        番.実行(Sub() f.データ入力1.PerformClick())
    End Sub

    Private Shared Function 描く() As Bitmap
        Dim p = fＨデータ.Panel1
        Dim b As New Bitmap(p.Width, p.Height)
        p.DrawToBitmap(b, New Rectangle(0, 0, b.Width, b.Height))
        Return b
    End Function

    ''' <summary>
    ''' Counts pixels that differ; both bitmaps come from 描く on the same panel, so they have the
    ''' same size.
    ''' </summary>
    Private Shared Function 違う点(a As Bitmap, b As Bitmap) As Integer
        Dim n = 0
        For y = 0 To a.Height - 1
            For x = 0 To a.Width - 1
                If a.GetPixel(x, y) <> b.GetPixel(x, y) Then n += 1
            Next
        Next
        Return n
    End Function

    <Fact>
    Public Sub 決定で測点の斜線が反転して描き直される()
        左幅を変えたシート()
        Dim 前 = 描く()
        Dim 測点 = "", 切替 = 0
        ' Each hide or show of Panel1 adds one, so a count of 2 that ends visible means the panel
        ' was hidden and shown again.
        AddHandler fＨデータ.Panel1.VisibleChanged, Sub() 切替 += 1
        番.応答 = Function(d)
                    Dim g = CType(d, frm線反転)
                    測点 = g.ListView1.Items(1).SubItems(1).Text
                    g.ListView1.Items(1).Selected = True
                    g.RadioButton1.Checked = True
                    g.Btn決定.PerformClick()
                    Return True
                End Function
        番.実行(Sub() f.線反転1.PerformClick())
        ' Row 1 of the dialog is the second station, No.1+0.
        Assert.Equal("No.1+0", 測点)
        ' After 決定, column 2 of that station in the sheet's ListView3 becomes 1, while station 0
        ' keeps 0.
        Assert.Equal({"0", "1"}, {fＨデータ.ListView3.Items(0).SubItems(2).Text, fＨデータ.ListView3.Items(1).SubItems(2).Text})
        Assert.True(fＨデータ.Panel1.Visible And 切替 = 2)
        ' More than 50 changed pixels is taken to mean that the hatching was redrawn on the other
        ' side.
        Assert.True(違う点(前, 描く()) > 50)
    End Sub

    <Fact>
    Public Sub 閉じるでは変わらず選んだ測点の符号が選ばれる()
        f = 番.新規シート()
        ' 選択 holds only if changing the selected station updates the radio buttons before anything
        ' is confirmed: RadioButton3 was picked on row 1, row 0 shows RadioButton0, and returning
        ' to row 1 shows RadioButton3 again.
        Dim 選択 As Boolean
        番.応答 = Function(d)
                    Dim g = CType(d, frm線反転)
                    g.ListView1.Items(1).Selected = True
                    g.RadioButton3.Checked = True
                    g.ListView1.Items(0).Selected = True
                    選択 = g.RadioButton0.Checked
                    g.ListView1.Items(1).Selected = True
                    選択 = 選択 And g.RadioButton3.Checked
                    g.Btn閉じる.PerformClick()
                    Return True
                End Function
        番.実行(Sub() fＨデータ.Cmnu線反転.PerformClick())
        Assert.True(選択)
        ' Because 閉じる was pressed, the value chosen for row 1 is not written and stays 0.
        Assert.Equal("0", fＨデータ.ListView3.Items(1).SubItems(2).Text)
    End Sub
End Class
