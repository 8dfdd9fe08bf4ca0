Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

''' <summary>
''' 図番ツールバー（2 段目）の表示の選択: 新規の 2 測点シートで項目を押し、LVＨ基本 に書かれた設定と、
''' パネルの描き直し（Paint の回数）と、描かれた絵（DrawToBitmap）の変化を確かめる。
''' </summary>
Public Class 表示ツールバーTests
    Inherits 画面テスト

    Private ReadOnly 番 As New ダイアログ番
    Private f As frmMain

    ''' <summary>
    ''' Reads cell (行, 列) of LVＨ基本 on the current sheet; every check on stored settings goes through
    ''' it.
    ''' </summary>
    Private Shared Function 基本(行 As Integer, 列 As Integer) As String
        Return fＨデータ.LVＨ基本.Items(行).SubItems(列).Text
    End Function

    ' パネルに描かせた絵の画素（ARGB、行ごと）。
    Private Shared Function 絵(p As Panel) As Integer()
        ' Pending messages are processed first, so the capture shows the last change.
        Application.DoEvents()
        Using b As New Bitmap(p.Width, p.Height)
            p.DrawToBitmap(b, New Rectangle(0, 0, p.Width, p.Height))
            ' With Format32bppArgb each Integer is one pixel in ToArgb form, and the stride is
            ' Width × 4, so the copy packs the rows back to back.
            Dim d = b.LockBits(New Rectangle(0, 0, b.Width, b.Height), ImageLockMode.ReadOnly, PixelFormat.Format32bppArgb)
            Dim 画素(b.Width * b.Height - 1) As Integer
            Marshal.Copy(d.Scan0, 画素, 0, 画素.Length)
            b.UnlockBits(d)
            Return 画素
        End Using
    End Function

    ' 処理の間（とその後の DoEvents）にパネルが描かれた回数。
    Private Function 描き直し(p As Panel, 処理 As Action) As Integer
        Dim 回数 = 0
        ' Counts Paint events during 処理 and the DoEvents after it. The handler is removed
        ' afterwards, so later captures are not counted.
        Dim h As PaintEventHandler = Sub() 回数 += 1
        AddHandler p.Paint, h
        番.実行(Sub()
                   処理()
                   Application.DoEvents()
               End Sub)
        RemoveHandler p.Paint, h
        Return 回数
    End Function

    Private Function 押す(p As Panel, 項目 As ToolStripItem) As Integer
        Return 描き直し(p, Sub() 項目.PerformClick())
    End Function

    <Fact>
    Public Sub 倍率50パーセントで倍率が書かれ図が倍の大きさに描き直される()
        f = 番.新規シート()
        Dim P1 = fＨデータ.Panel1
        ' 図面枠（緑）の左の線の位置。
        Dim 枠の左 = Function(画素 As Integer()) Enumerable.Range(0, 画素.Length).Where(Function(i) 画素(i) = Color.Green.ToArgb()).Min(Function(i) i Mod P1.Width)
        Dim 前 = 枠の左(絵(P1))
        ' A new sheet starts with 0.25 in row 4, columns 1 and 2.
        Assert.Equal({"0.25", "0.25"}, {基本(4, 1), 基本(4, 2)})
        Assert.True(押す(P1, f.CM50A) > 0)
        Assert.Equal({"0.5", "0.5"}, {基本(4, 1), 基本(4, 2)})
        Assert.True(f.CM50A.Checked)
        Assert.False(f.CM自動A.Checked)
        ' Going from 0.25 to 0.5 doubles every drawn distance; for example, a left line at x = 20
        ' would move to x = 40.
        Assert.Equal(2 * 前, 枠の左(絵(P1)))
    End Sub

    <Fact>
    Public Sub 文字数量表表題のサイズ欄の値が書かれ図が描き直される()
        f = 番.新規シート()
        Dim P1 = fＨデータ.Panel1
        ' Each size box is paired with the row-6 column it writes: 文字 13, 数量表 12, 表題 11.
        For Each 欄 In {Tuple.Create(f.TSB文字サイズ, 13), Tuple.Create(f.TSB数量表サイズ, 12), Tuple.Create(f.TSB表題サイズ, 11)}
            Dim 前 = 絵(P1)
            Assert.True(描き直し(P1, Sub() 欄.Item1.Text = "+3") > 0)
            Assert.Equal("+3", 基本(6, 欄.Item2))
            ' xUnit compares the two arrays by content, so this fails if the redraw left every
            ' pixel unchanged.
            Assert.NotEqual(前, 絵(P1))
        Next
    End Sub

    <Fact>
    Public Sub サイズ欄は数でない間とシートを閉じた後は何も書かない()
        f = 番.新規シート()
        Dim シート = fＨデータ
        ' 「-3」を打つ途中の「-」。図は前の値のまま描ける。
        f.TSB表題サイズ.Text = "-"
        ' A lone minus sign is not yet a number, so column 11 keeps 0 and the panel still draws
        ' with the old value.
        Assert.Equal("0", 基本(6, 11))
        絵(シート.Panel1)
        番.実行(Sub() f.閉じる1.PerformClick())
        Assert.Null(f.ActiveMdiChild)
        ' With no active child, typing a number must not reach the closed sheet, which is read
        ' directly through シート.
        f.TSB表題サイズ.Text = "+3"
        Assert.Equal("0", シート.LVＨ基本.Items(6).SubItems(11).Text)
    End Sub

    <Fact>
    Public Sub 展開図数量表の選択がその図番に書かれ図が描き直される()
        f = 番.新規シート()
        Dim P1 = fＨデータ.Panel1
        Dim 前 = 絵(P1)
        Assert.True(押す(P1, f.TSB数量表のみ) > 0)
        ' 数量表のみ writes 3 to both row 5 column 10 and row 3 column 1. 展開図のみ writes 2 and 展開図と数量表
        ' writes 1 to the same cells.
        Assert.Equal({"3", "3"}, {基本(5, 10), 基本(3, 1)})
        Assert.False(f.TSB文字サイズ.Enabled)
        Dim 数量表のみ = 絵(P1)
        Assert.NotEqual(前, 数量表のみ)
        Assert.True(押す(P1, f.TSB展開図のみ) > 0)
        Assert.Equal({"2", "2"}, {基本(5, 10), 基本(3, 1)})
        Assert.NotEqual(数量表のみ, 絵(P1))
        Assert.True(押す(P1, f.TSB展開図と数量表) > 0)
        Assert.Equal({"1", "1"}, {基本(5, 10), 基本(3, 1)})
        ' Returning to 展開図と数量表 must give back exactly the first picture.
        Assert.Equal(前, 絵(P1))
    End Sub

    <Fact>
    Public Sub 幅員の選択が展開図と数量表に書かれ描き直される()
        f = 番.新規シート()
        Dim P1 = fＨデータ.Panel1, P3 = fＨデータ.Panel3
        Dim 前 = 絵(P1)
        Assert.True(押す(P1, f.TSB全幅員表示) > 0)
        Assert.Equal({"2", "1"}, {基本(5, 6), 基本(5, 7)})
        Assert.NotEqual(前, 絵(P1))

        番.実行(Sub() f.数量表表示1.PerformClick())
        押す(P3, f.TSB左右全)
        ' The return value above is ignored; that click only sets up the left-and-right view so
        ' the deduction button becomes available.
        Assert.True(f.TSB控除数量表.Available)
        Assert.True(押す(P3, f.TSB控除数量表) > 0)
        Assert.Equal("3", 基本(7, 6))
        Dim 控除 = 絵(P3)
        Assert.True(押す(P3, f.TSB全幅員表示) > 0)
        ' 全幅員表示 replaces the deduction choice: row 7 column 6 becomes 2, L図面数1 shows 1, and 控除数量表
        ' is unchecked.
        Assert.Equal({"2", "1"}, {基本(7, 6), f.L図面数1.Text})
        Assert.False(f.TSB控除数量表.Checked)
        Assert.NotEqual(控除, 絵(P3))
    End Sub

    <Fact>
    Public Sub 実測値赤で実測値が赤く描かれ実測値無しで消える()
        f = 番.新規シート()
        Dim P1 = fＨデータ.Panel1
        ' 実測の単距離・左幅員・右幅員は、データ入力の決定（面積再計算）がシートの ListView3 の 13〜15 列に置く。
        For Each 測点 As ListViewItem In fＨデータ.ListView3.Items
            測点.SubItems(13).Text = "19.50" : 測点.SubItems(14).Text = "6.400" : 測点.SubItems(15).Text = "6.600"
        Next
        ' 赤みの強い画素の数（小さな文字はにじむので純色に限らない）。
        Dim 赤 = Function(画素 As Integer()) 画素.Count(Function(c) CInt(Color.FromArgb(c).R) - Math.Max(Color.FromArgb(c).G, Color.FromArgb(c).B) > 100)
        ' Before measured values are shown, a new sheet has no strongly red pixels.
        Assert.Equal(0, 赤(絵(P1)))
        Assert.True(押す(P1, f.TSB実測値_赤) > 0)
        ' 実測値_赤 writes 1 to row 5, columns 8 and 9; 実測値無し later writes 2 to column 8.
        Assert.Equal({"1", "1"}, {基本(5, 8), 基本(5, 9)})
        Assert.True(赤(絵(P1)) > 0)
        Assert.True(押す(P1, f.TSB実測値無し) > 0)
        Assert.Equal("2", 基本(5, 8))
        Assert.Equal(0, 赤(絵(P1)))
    End Sub

    <Fact>
    Public Sub かっこの有無が書かれ描き直され実測かっこは実測値の色になる()
        f = 番.新規シート()
        Dim P1 = fＨデータ.Panel1
        Dim 前 = 絵(P1)
        Assert.True(押す(P1, f.TSB設計かっこ有り) > 0)
        Assert.Equal("1", 基本(3, 10))
        Assert.NotEqual(前, 絵(P1))
        Assert.True(押す(P1, f.TSB設計かっこ無し) > 0)
        Assert.Equal("2", 基本(3, 10))
        Assert.Equal(前, 絵(P1))
        Assert.True(押す(P1, f.TSB実測かっこ無し) > 0)
        Assert.Equal("2", 基本(3, 11))
        Assert.True(押す(P1, f.TSB実測かっこ有り) > 0)
        Assert.Equal("1", 基本(3, 11))
        押す(P1, f.TSB実測値_青)
        押す(P1, f.TSB実測値かっこ)
        ' After blue measured values are chosen, the measured-bracket button takes on that color.
        Assert.Equal(Color.Blue, f.TSB実測かっこ有り.ForeColor)
    End Sub

    <Fact>
    Public Sub ページ設定ボタンはメニューと同じくページ設定から印刷倍率へ進む()
        f = 番.新規シート()
        Dim メニュー As New ダイアログ番, ボタン As New ダイアログ番
        メニュー.実行(Sub() f.ﾍﾟｰｼﾞ設定1.PerformClick())
        ボタン.実行(Sub() f.TSBﾍﾟｰｼﾞ設定.PerformClick())
        ' Both paths must record the same dialog sequence, and it must end with the print scale
        ' dialog.
        Assert.Equal("印刷倍率の設定", ボタン.記録.Last())
        Assert.Equal(メニュー.記録, ボタン.記録)
    End Sub

    <Fact>
    Public Sub 座標のない図番へ進むと注意とデータ入力が出て本体は閉じない()
        f = 番.新規シート()
        ' 測点を 2 つ足し、足した 2 測点を図番 2 にする（図番欄 CBoxPage が ListView3 の 1 列に置くとおり）。座標は入れない。
        Dim 入力 As New frmデータ入力
        入力.Show()
        入力.TB新規追加D1.PerformClick()
        入力.TB新規追加D1.PerformClick()
        入力.ListView3.Items(2).SubItems(1).Text = "2"
        入力.ListView3.Items(3).SubItems(1).Text = "2"
        番.実行(Sub() 入力.Btn決定WL.PerformClick())
        入力.Close()
        Dim 進む As New ダイアログ番
        進む.実行(Sub() f.TSB次へ.PerformClick())
        ' The first entry is the warning's caption and text joined by |, and the second is the
        ' data input form that opens after it.
        Assert.Equal({"HSヘロン＆平積展開図|図面変え箇所【 図番２ 】の座標値が未入力です、Ｘ座標、Ｙ座標を入力してください", "データ入力"}, 進む.記録)
        Assert.False(f.IsDisposed)
        ' Row 2 column 10 still holds 1A, so the sheet did not move on to drawing 2.
        Assert.Equal("1A", 基本(2, 10))
    End Sub
End Class
