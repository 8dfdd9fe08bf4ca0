Imports System.Reflection
Imports System.Runtime.ExceptionServices

''' <summary>
''' Drives the sheet's data-entry dialog through its UI events and checks what ends up in the
''' dialog's lists and in the sheet's lists. Every test goes through 入力画面で, which opens a new sheet
''' through the shared ダイアログ番 field and clicks the sheet's data-entry menu item. It then runs the
''' test's actions on the open dialog from the dialog's own message loop and closes the dialog.
''' Messages raised during the actions are answered with 既定の結果 and recorded, so the tests check them
''' afterwards with 含む. Key presses and clicks are raised through Control's protected OnKeyPress and
''' OnClick by reflection.
''' </summary>
Public Class データ入力Tests
    Inherits 画面テスト

    Private ReadOnly 番 As New ダイアログ番

    ' プログラムの起動から新しい 2 測点のシートを開き、シートの右クリックメニュー「データ入力」で入力画面を開いて、
    ' その上で 作業 を行ってから閉じる。作業の中で開いたメッセージは 番 が既定の結果で閉じる。
    Private Sub 入力画面で(作業 As Action(Of frmデータ入力))
        番.新規シート()
        ' An exception thrown by 作業 inside the dialog's message loop cannot reach the test from
        ' the BeginInvoke callback, so it is kept here and rethrown at the end.
        Dim 失敗 As Exception = Nothing
        番.応答 = Function(d)
                    Dim 入力 = TryCast(d, frmデータ入力)
                    If 入力 Is Nothing Then Return False
                    入力.BeginInvoke(Sub()
                                       Try
                                           作業(入力)
                                       Catch ex As Exception
                                           失敗 = ex
                                       End Try
                                       ' Close is skipped when 作業 has already led to the form
                                       ' being disposed.
                                       If Not 入力.IsDisposed Then 入力.Close()
                                   End Sub)
                    Return True
                End Function
        番.実行(Sub() fＨデータ.Cmnuデータ入力.PerformClick())
        ' Capture(...).Throw keeps the stack trace from inside the dialog, so a failing Assert in
        ' 作業 reports where it failed.
        If 失敗 IsNot Nothing Then ExceptionDispatchInfo.Capture(失敗).Throw()
    End Sub

    ' 入力欄に打ち込んで Enter を押す。
    Private Shared Sub 入れる(t As TextBox, 文字 As String)
        t.Text = 文字
        ' ChrW(13) is Enter. OnKeyPress is protected, so it is invoked by reflection to reach the
        ' KeyPress handlers, which setting Text alone does not do.
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(t, {New KeyPressEventArgs(ChrW(13))})
    End Sub

    ' 一覧の行をクリックする。
    Private Shared Sub 選ぶ(l As ListView, 行 As Integer)
        l.Items(行).Selected = True
        ' Setting Selected does not raise Click, so OnClick is invoked to run the handlers that
        ' read the selected row.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(l, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Returns subitem 番号 of every row in row order. It throws if a row has fewer subitems.
    ''' </summary>
    Private Shared Function 列(l As ListView, 番号 As Integer) As String()
        Return l.Items.Cast(Of ListViewItem).Select(Function(x) x.SubItems(番号).Text).ToArray()
    End Function

    <Fact>
    Public Sub 測点の追加挿入削除を決定するとシートの測点と面積が変わる()
        番.既定の結果 = DialogResult.Yes
        入力画面で(Sub(d)
                  d.TB新規追加D1.PerformClick()            ' No.2
                  入れる(d.TB幅員L, "3.5")
                  入れる(d.TB幅員R, "4")                   ' 最終行なので次の測点 No.3 も追加
                  選ぶ(d.ListView3, 1)
                  d.TB１行挿入D1.PerformClick()            ' No.0 の写しを 2 行目に
                  入れる(d.TBプラス距離, "10")
                  選ぶ(d.ListView3, 2)
                  d.TB１行削除D1.PerformClick()            ' No.1 を消す
                  d.Btn決定WL.PerformClick()
              End Sub)
        ' Starting from No.0 and No.1, the actions add No.2 and No.3, insert the 10.00 copy after
        ' No.0 and delete No.1. That leaves four rows, each labelled subitem 3 + "+" + subitem 5.
        Assert.Equal({"0+0", "0+10.00", "2+0", "3+0"}, fＨデータ.ListView3.Items.Cast(Of ListViewItem).Select(Function(x) x.SubItems(3).Text & "+" & x.SubItems(5).Text))
        ' Item 8 of the basic list holds the station count: 2 + 2 added + 1 inserted − 1 deleted =
        ' 4.
        Assert.Equal("4", fＨデータ.LVＨ基本.Items(8).SubItems(1).Text)
        Dim No2 = fＨデータ.ListView3.Items(2)
        ' Row 2 is now No.2, the station given widths 3.5 and 4. Its subitems 6, 11 and 12 are
        ' compared as formatted text.
        Assert.Equal({"30.00", "52.5", "60.0"}, {No2.SubItems(6).Text, No2.SubItems(11).Text, No2.SubItems(12).Text})
    End Sub

    <Fact>
    Public Sub 控除を一行足して決定するとシートの控除表に入る()
        入力画面で(Sub(d)
                  d.TabControl1.SelectedIndex = 2            ' 控除面積の入力
                  d.BtnK新規.PerformClick()
                  入れる(d.TextBoxK1, "1")
                  入れる(d.TextBoxK2, "マンホール")
                  入れる(d.TextBoxK3, "2")
                  入れる(d.TextBoxK4, "1.5")
                  d.Btn決定WL.PerformClick()
              End Sub)
        ' The row's last cell, 3.000, is 2 × 1.5 with three decimals, and the width shows as 2.0.
        Assert.Equal({"1", "1", "マンホール", "2.0", "1.500", "3.000"}, fＨデータ.LVM控除.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(x) x.Text))
        ' The same 1 and 3.000 appear in item 6 of the sheet's basic list, subitems 3 and 10.
        Assert.Equal({"1", "3.000"}, {fＨデータ.LVＨ基本.Items(6).SubItems(3).Text, fＨデータ.LVＨ基本.Items(6).SubItems(10).Text})
    End Sub

    ' 控除の幅を消したまま長さで Enter を押すと、入力ミスを知らせるだけで落ちない。
    <Fact>
    Public Sub 控除の幅が空なら長さの入力は入力ミスを知らせる()
        入力画面で(Sub(d)
                  d.TabControl1.SelectedIndex = 2            ' 控除面積の入力
                  d.BtnK新規.PerformClick()
                  ' Text is set without Enter, so the width's own handler never runs, and the
                  ' check comes only from the length's Enter.
                  d.TextBoxK3.Text = ""
                  入れる(d.TextBoxK4, "1.5")
              End Sub)
        ' Passing also means no exception escaped 作業, since one would be rethrown by 入力画面で.
        Assert.True(番.含む("ＨＳ面積・展開図２|入力にミス（数字以外）があります"))
    End Sub

    <Fact>
    Public Sub 数字でない測点は入力ミスのメッセージで断る()
        ' Read inside 作業 because the dialog is closed before the assertions run.
        Dim 測点 As String = Nothing
        入力画面で(Sub(d)
                  入れる(d.TB測点, "三")
                  測点 = d.ListView3.SelectedItems(0).SubItems(6).Text
              End Sub)
        Assert.True(番.含む("ＨＳ面積・展開図２|入力にミス（数字以外）があります"))
        ' "0" shows that the rejected entry left subitem 6 of the selected row unchanged.
        Assert.Equal("0", 測点)
    End Sub

    <Fact>
    Public Sub 自動段替で長い路線が図面枠に収まる図番と段替え座標に分かれる()
        番.既定の結果 = DialogResult.Yes
        Dim 図番 As String() = Nothing, X As String() = Nothing, Y As String() = Nothing
        入力画面で(Sub(d)
                  For k = 1 To 40
                      d.TB新規追加D1.PerformClick()
                  Next
                  d.Btn自動段替.PerformClick()
                  図番 = 列(d.ListView3, 1) : X = 列(d.ListView3, 2) : Y = 列(d.ListView3, 3)
              End Sub)
        Assert.True(番.含む("図番及び段替え座標値を自動作成しました。"))
        ' Sorting by numeric value must give the column as it stands, so drawing numbers never go
        ' down along the route.
        Assert.Equal(図番.OrderBy(Function(v) CInt(v)), 図番)
        Assert.True(CInt(図番.Last()) > 1)
        ' A1 の図面枠は X 50～3200、測点は数量表（Y 1600）より上。段替えは図番の変わり目ごとに座標を持つ。
        Assert.All(Enumerable.Range(1, 図番.Length - 1).Where(Function(k) 図番(k) <> 図番(k - 1)), Sub(k) Assert.NotEqual("", X(k)))
        Assert.All(X.Where(Function(v) v <> ""), Sub(v) Assert.InRange(CSng(v), 50, 3200))
        Assert.All(Y.Where(Function(v) v <> ""), Sub(v) Assert.InRange(CSng(v), 50, 1600))
        ' Column 26 of the sheet's list must fall in the same X band of 50–3200 for every row.
        Assert.All(列(fＨデータ.ListView3, 26), Sub(v) Assert.InRange(CSng(v), 50, 3200))
        ' Item 7, subitem 7 of the basic list must equal the last row's drawing number.
        Assert.Equal(図番.Last(), fＨデータ.LVＨ基本.Items(7).SubItems(7).Text)
    End Sub

    <Fact>
    Public Sub 図番解除で図面番号が全て1に戻る()
        Dim 図番 As String() = Nothing
        入力画面で(Sub(d)
                  d.TB新規追加D1.PerformClick()
                  d.CBoxPage.Text = "2"
                  ' Setting "2" and committing it with Enter gives 解除 a number other than 1 to
                  ' reset.
                  GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(d.CBoxPage, {New KeyPressEventArgs(ChrW(13))})
                  d.Btn図番解除.PerformClick()
                  図番 = 列(d.ListView3, 1)
              End Sub)
        ' There are three rows: the starting 2 stations plus the 1 added.
        Assert.Equal({"1", "1", "1"}, 図番)
        Assert.Equal({"1", "1", "1"}, 列(fＨデータ.ListView3, 37))
        Assert.Equal("1", fＨデータ.LVＨ基本.Items(7).SubItems(7).Text)
    End Sub

    <Fact>
    Public Sub 中央分離帯の有無で中分欄が開閉し台帳に残る()
        Dim 有り As Boolean() = Nothing, 無し As Boolean() = Nothing, 中分 As String = Nothing, 記録 As New List(Of String)
        入力画面で(Sub(d)
                  ' PerformClick on a radio button raises Click, which checks it and runs its
                  ' handler.
                  d.RB中分有り.PerformClick()
                  有り = {d.TB中分L.Enabled, d.TB中分R.Enabled}
                  記録.Add(fＨデータ.LVＨ基本.Items(6).SubItems(7).Text)
                  入れる(d.TB中分L, "1.5")
                  中分 = d.ListView3.SelectedItems(0).SubItems(17).Text
                  d.RB中分無し.PerformClick()
                  無し = {d.TB中分L.Enabled, d.TB中分R.Enabled}
                  記録.Add(fＨデータ.LVＨ基本.Items(6).SubItems(7).Text)
              End Sub)
        Assert.Equal({True, True}, 有り)
        Assert.Equal({False, False}, 無し)
        ' Item 6 subitem 7 is read while the dialog is still open, so the sheet is written
        ' immediately: "1" with the divider and "0" without it.
        Assert.Equal({"1", "0"}, 記録)
        ' The entered 1.5 is stored in subitem 17 of the selected row as 1.500.
        Assert.Equal("1.500", 中分)
    End Sub

    <Fact>
    Public Sub ワンポイントアドバイスを進む戻るで一枚ずつ送り端で止まる()
        Dim 表示 As New List(Of Image), 枚 As Image() = Nothing, 件数 As New List(Of String)
        入力画面で(Sub(d)
                  枚 = Enumerable.Range(0, 6).Select(Function(k) CType(New Bitmap(2, 2), Image)).ToArray()
                  d.PBoxH2.Image = 枚(0) : d.PBoxH3.Image = 枚(1) : d.PBoxH4.Image = 枚(2)
                  d.PBoxH5.Image = 枚(3) : d.PBoxH6.Image = 枚(4) : d.PBoxH7.Image = 枚(5)
                  ' Going back at the start leaves the counter at "0" and raises "これより前はありません。".
                  d.Button2.PerformClick()
                  件数.Add(d.Lblカウント.Text)
                  ' Seven forward clicks over six images: the first six show 枚(0)…枚(5), and the
                  ' seventh shows 枚(5) again with the end message and GroupBox1 hidden.
                  For k = 1 To 7
                      d.Button1.PerformClick()
                      表示.Add(d.PBoxH1.Image)
                  Next
                  件数.Add(d.Lblカウント.Text & d.GroupBox1.Visible)
                  d.Button2.PerformClick()
                  表示.Add(d.PBoxH1.Image)
              End Sub)
        Assert.Equal({"0", "6False"}, 件数)
        ' The expected sequence is 枚(0)…枚(5), then 枚(5) from the seventh forward click, then 枚(4)
        ' after going back once.
        Assert.Equal(枚.Concat({枚(5), 枚(4)}), 表示)
        Assert.True(番.含む("これより前はありません。"))
        Assert.True(番.含む("ワンポイントアドバイスは終わりました。"))
    End Sub

    <Fact>
    Public Sub 閉じるで確認して入力画面を閉じる()
        番.既定の結果 = DialogResult.Yes
        Dim 画面 As frmデータ入力 = Nothing
        入力画面で(Sub(d)
                  画面 = d
                  d.Btn閉じる.PerformClick()
              End Sub)
        Assert.True(番.含む("入力データを確定してありますね？"))
        ' Answering Yes to the confirmation hides the dialog.
        Assert.False(画面.Visible)
    End Sub

    ' 追加した測点まで「次へ」で進める（測点数の表示が追加に追いつく）。
    <Fact>
    Public Sub 追加した測点まで次へで進める()
        Dim 番号 As String = Nothing
        入力画面で(Sub(d)
                  d.TB新規追加D1.PerformClick()
                  d.TB最前へD1.PerformClick()
                  ' Starting from 2 stations plus 1 added, 最前へ goes to 1 and two 次へ clicks reach
                  ' 3. "3/3" and no last-page message show that the count kept up with the
                  ' addition.
                  d.TB次へD1.PerformClick()
                  d.TB次へD1.PerformClick()
                  番号 = d.TB番号D1.Text & "/" & d.L図面数D1.Text
              End Sub)
        Assert.Equal("3/3", 番号)
        Assert.False(番.含む("最終のページです"))
    End Sub

    ' 行を選ばないまま実測値や中分や座標の欄に打っても、何も書かずエラーにもならない。
    <Fact>
    Public Sub 行を選ばずに実測値や中分や座標の欄に打っても何もしない()
        Dim 前 As String() = Nothing, 後 As String() = Nothing
        入力画面で(Sub(d)
                  d.TabControl1.SelectedIndex = 1            ' 実測値の入力
                  d.ListView3.SelectedItems.Clear()
                  前 = 列(d.ListView2, 6).Concat(列(d.ListView3, 2)).Concat(列(d.ListView3, 3)).ToArray()
                  For Each t In {d.TB実単距離, d.TB実幅員L, d.TB実幅員R, d.TB実全幅員, d.TB中分R}
                      ' A bare "1" key press, not Enter, is sent to each field, so any handler
                      ' that writes on a key press has to check the selection itself.
                      GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(t, {New KeyPressEventArgs("1"c)})
                  Next
                  入れる(d.TB座標X, "5")
                  入れる(d.TB座標Y, "5")
                  後 = 列(d.ListView2, 6).Concat(列(d.ListView3, 2)).Concat(列(d.ListView3, 3)).ToArray()
              End Sub)
        Assert.Equal(前, 後)
    End Sub

    ' 全幅員だけの実測では、差は実測画面で選んだ測点の設計全幅員から取る。
    <Fact>
    Public Sub 実測全幅員の差は選んだ測点の設計全幅員から出す()
        Dim 差 As String = Nothing
        入力画面で(Sub(d)
                  d.TB新規追加D1.PerformClick()             ' 入力画面には全幅員 0 の No.2 が出ている
                  d.TabControl1.SelectedIndex = 1            ' 実測値の入力
                  ' RadioButton2 switches to measuring the full width only.
                  d.RadioButton2.Checked = True
                  選ぶ(d.ListView2, 1)                      ' 設計全幅員 13.000 の No.1
                  入れる(d.TB実全幅員, "13.1")
                  差 = d.ListView2.Items(1).SubItems(13).Text
              End Sub)
        ' 13.1 − 13.000 = 0.1 appears as "100" in subitem 13. Measured against No.2's width of 0,
        ' the result would differ.
        Assert.Equal("100", 差)
    End Sub

    ' 起点の X・Y に数字以外を入れると、知らせたとおり 100 を測点の座標にする。
    <Fact>
    Public Sub 起点座標の入力ミスは100としてシートに入る()
        番.既定の結果 = DialogResult.OK
        入力画面で(Sub(d)
                  選ぶ(d.ListView3, 0)
                  入れる(d.TB座標X, "x")
                  入れる(d.TB座標Y, "y")
                  ' The OK default answers the notice before 決定 writes the sheet.
                  d.Btn決定WL.PerformClick()
              End Sub)
        Assert.True(番.含む("起点座標を１００に仮定します"))
        ' Subitems 28 and 29 of row 0 both take 100.
        Assert.Equal({"100", "100"}, {fＨデータ.ListView3.Items(0).SubItems(28).Text, fＨデータ.ListView3.Items(0).SubItems(29).Text})
    End Sub
End Class
