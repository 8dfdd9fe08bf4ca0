Imports System.Drawing.Printing
Imports System.Reflection

''' <summary>
''' Checks printing and preview of the main form without a real printer. 描いた範囲 raises PrintPage on a
''' white bitmap of a given paper size and scans it for the lowest-right drawn pixel, so tests can
''' tell which scale was used. Other tests replace the document's PrintController with 数えるプリンター to
''' count pages. Private fields are read by reflection where Mono's public getters need a printer.
''' </summary>
Public Class 印刷Tests
    Inherits 画面テスト

    Private ReadOnly 番 As New ダイアログ番

    ' PrintDocument1 の PrintPage を、Mono の PreviewPrintController がページごとに作るのと同じ白い画像の上で起こし、
    ' 描かれた点の右端と下端を返す（Mono の印刷とプレビューは、CUPS にプリンターがないと最初に InvalidPrinterException で止まる）。
    Private Shared Function 描いた範囲(f As frmMain, 幅 As Integer, 高さ As Integer) As Point
        Dim b As New Bitmap(幅, 高さ)
        Using g = Graphics.FromImage(b)
            g.Clear(Color.White)
            Dim 頁 As New Rectangle(0, 0, 幅, 高さ)
            ' OnPrintPage is protected, so it is invoked by reflection. Page bounds and margins
            ' are both the full bitmap.
            GetType(PrintDocument).GetMethod("OnPrintPage", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.PrintDocument1, {New PrintPageEventArgs(g, 頁, 頁, f.PrintDocument1.DefaultPageSettings)})
        End Using
        Dim 端 As New Point(-1, -1)
        For y = 0 To 高さ - 1
            For x = 0 To 幅 - 1
                ' Any pixel that is not exactly white pushes the extreme X and Y outward. (-1, -1)
                ' is returned when nothing was drawn.
                If b.GetPixel(x, y).ToArgb() <> Color.White.ToArgb() Then 端 = New Point(Math.Max(端.X, x), Math.Max(端.Y, y))
            Next
        Next
        Return 端
    End Function

    <Fact>
    Public Sub 展開図は印刷倍率で数量表はA4等倍でページに描く()
        ' 新規の A1 シート（印刷倍率 50）。画面の倍率は印刷に効かない。
        Dim f = 番.新規シート()
        Dim 画面倍率 = fＨデータ.LVＨ基本.Items(4).SubItems(1).Text
        ' A1 の用紙枠 3250 × 2290 の半分が A3 横 (1654 × 1169) に載る。
        Dim 図 = 描いた範囲(f, 1654, 1169)
        ' At 50 %, the A1 frame's 3250 × 2290 becomes about 1625 × 1145, so the drawn edge must
        ' fall within ±10 of those values.
        Assert.InRange(図.X, 1615, 1635)
        Assert.InRange(図.Y, 1135, 1155)
        Assert.Equal(画面倍率, fＨデータ.LVＨ基本.Items(4).SubItems(1).Text)
        ' 数量表の用紙枠 825 × 1165 は A4 縦 (827 × 1169) に等倍で載る。
        番.実行(Sub() f.数量表表示1.PerformClick())
        Dim 表 = 描いた範囲(f, 827, 1169)
        ' The 825-wide frame at scale 1 ends on pixel 826, the last column of the 827-wide A4
        ' page.
        Assert.Equal(826, 表.X)
        Assert.InRange(表.Y, 1160, 1168)
    End Sub

    <Fact>
    Public Sub 印刷倍率でA3を70にするとプレビューの用紙はA4()
        Dim f As New frmMain
        番.実行(Sub() f.Show())
        番.実行(Sub()
                  f.新規1.PerformClick()
                  ' The size dialog opens modally inside 実行, so it is found in OpenForms within
                  ' the same callback.
                  Dim d = Application.OpenForms.OfType(Of frm図面サイズ)().First()
                  d.Combo図面サイズ.Text = "A3"
                  d.Btn決定.PerformClick()
              End Sub)
        Dim 倍率番 As New ダイアログ番
        倍率番.応答 = Function(d)
                       Dim 倍率 = CType(d, frm印刷倍率)
                       倍率.RadioButton4.Checked = True
                       倍率.btn決定.PerformClick()
                       Return True
                   End Function
        倍率番.実行(Sub() f.印刷倍率.PerformClick())
        ' RadioButton4 stores 70 in item 6, subitem 6 of the basic list.
        Assert.Equal("70", fＨデータ.LVＨ基本.Items(6).SubItems(6).Text)
        Dim プレビュー番 As New ダイアログ番
        プレビュー番.実行(Sub() f.プレビュー1.PerformClick())
        ' Preview first brings up frm印刷倍率, which is the first form recorded.
        Assert.IsType(Of frm印刷倍率)(プレビュー番.開いたフォーム(0))
        ' PageSettings の読み出しは Mono ではプリンターがないと例外になるので、設定された用紙を直に見る。
        Dim 用紙 = CType(GetType(PageSettings).GetField("paperSize", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f.PrintDocument1.DefaultPageSettings), PaperSize)
        ' PaperSize dimensions are in hundredths of an inch, so A4 is 827 × 1169.
        Assert.Equal("A4 827 1169", 用紙.PaperName & " " & 用紙.Width & " " & 用紙.Height)
    End Sub

    ' テスト用のプリンター: 受け取ったページを数え、白い画像に描かせる。
    Private Class 数えるプリンター
        Inherits PrintController
        Public ページ数 As Integer
        Public Overrides Function OnStartPage(document As PrintDocument, e As PrintPageEventArgs) As Graphics
            ページ数 += 1
            ' Each page gets a new 850 × 1200 bitmap to draw on, so nothing leaves the process.
            Return Graphics.FromImage(New Bitmap(850, 1200))
        End Function
    End Class

    <Fact>
    Public Sub 印刷の後のプレビューはページを受け取りプリンターに送らない()
        ' Mono の印刷ダイアログの OK は文書のプリンターを状態表示付きのものに包む。プレビューには CUPS のプリンターが要る。
        Dim f = 番.新規シート()
        Dim プリンター As New 数えるプリンター
        f.PrintDocument1.PrintController = プリンター
        Dim 印刷番 As New ダイアログ番
        印刷番.応答 = Function(d)
                       ' The print dialog is answered by clicking its button whose text is "OK".
                       d.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                       Return True
                   End Function
        印刷番.実行(Sub() f.印刷1.PerformClick())
        Assert.Equal(1, プリンター.ページ数)
        ' プレビューの画面を描かせ（そのときページが作られる）、受け取ったページの数を見る。
        Dim プレビューの頁 = -1
        Dim プレビュー番 As New ダイアログ番
        プレビュー番.応答 = Function(d)
                          If TypeOf d Is frm印刷倍率 Then
                              CType(d, frm印刷倍率).btn決定.PerformClick()
                              Return True
                          End If
                          Dim 画面 = CType(d, PrintPreviewDialog).PrintPreviewControl
                          画面.DrawToBitmap(New Bitmap(画面.Width, 画面.Height), 画面.ClientRectangle)
                          プレビューの頁 = CType(GetType(PrintPreviewControl).GetField("page_infos", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(画面), Array).Length
                          Return False
                      End Function
        プレビュー番.実行(Sub() f.プレビュー1.PerformClick())
        ' The count is still 1 after the preview, so the preview's pages did not go through
        ' 数えるプリンター.
        Assert.Equal(1, プリンター.ページ数)
        Assert.Equal(1, プレビューの頁)
    End Sub

    <Fact>
    Public Sub シートがなければ印刷しない()
        Dim f As New frmMain
        番.実行(Sub() f.Show())
        番.実行(Sub() f.印刷1.PerformClick())
        ' With no sheet open, printing only shows this message.
        Assert.True(番.含む("ＨＳ面積・展開図２|印刷するデータシートは選択されていません"))
    End Sub
End Class
