' Handles printing, print preview, page setup, the print-scale dialog, MDI window arrangement and
' page navigation for the active data sheet, all driven by cells of fＨデータ.LVＨ基本 that act as a
' shared settings table. Preview and print both end in PrintDocument1_PrintPage, which draws
' through Panel1_Paint or Panel3_Paint depending on the mode cell in row 7 column 1. Preview picks
' orientation and paper from the paper cell and the print-scale cell, which frm印刷倍率 may change
' first. The navigation buttons only rewrite TB番号1, and its TextChanged handler does the real page
' switch, checks the page's coordinate cells and triggers the redraw.
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '*************
    '*****印刷*****
    '*************
    Private Sub TSB印刷_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB印刷.Click
        'フォーム設定
        On Error GoTo L0
        ' The toolbar button reuses the menu handler; On Error sends any error past the call to
        ' L0, so failures here end silently.
        Call 印刷1_Click(印刷1, New System.EventArgs())
L0:
    End Sub
    Private Sub 印刷1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 印刷1.Click

        ' Every print path needs an active MDI child, because the drawing comes from the sheet's
        ' settings table and panels.
        If ActiveMdiChild Is Nothing Then
            MessageBox.Show("印刷するデータシートは選択されていません", _
                            "ＨＳ面積・展開図２", MessageBoxButtons.OK, _
                             MessageBoxIcon.Error)
            Exit Sub
        End If

        Try
            'ページ設定を反映
            Me.PrintDocument1.DefaultPageSettings = Me.PrintPageSettings
            ' Unlike preview, printing picks no paper or orientation here; it uses whatever
            ' PrintPageSettings holds.
            Me.PrintDialog1.Document = Me.PrintDocument1
            Dim dr As DialogResult = Me.PrintDialog1.ShowDialog()  '印刷ダイアログ使用時
            ' Print runs only when the dialog returns OK; it raises PrintPage, and since PrintPage
            ' never sets HasMorePages, each job prints a single page.
            If dr = System.Windows.Forms.DialogResult.OK Then
                'OKボタンがクリックされた時

                PrintDocument1.Print()    '印刷ダイアログ使用時

            End If
        Catch ex As Exception
            ' Errors from the dialog or from printing are shown as their message text instead of
            ' leaving the handler.
            MessageBox.Show(ex.Message)

        End Try
    End Sub
    Private Sub TSBビュー_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBビュー.Click
        'フォーム設定
        On Error GoTo L0
        Call プレビュー1_Click(プレビュー1, New System.EventArgs)
L0:
    End Sub
    Private Sub プレビュー1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles プレビュー1.Click
        ' A new frm印刷倍率 is built on every click and shown only for A3, A2 and A1 drawings.
        Dim frm印刷倍率 As New frm印刷倍率
        On Error GoTo L0
        ' The status hint is written before the guard, so it also appears when no sheet is open.
        Me.StatusLabel3.Text = "縦・横表示はページ設定で"
        With Me
            If ActiveMdiChild Is Nothing Then
                MessageBox.Show("印刷ﾌﾟﾚﾋﾞｭｰするデータシートは選択されていません", _
                                "ＨＳ面積・展開図２", MessageBoxButtons.OK, _
                                 MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Settings are applied first so the branches below only override orientation, paper
            ' and scale.
            PrintDocument1.DefaultPageSettings = Me.PrintPageSettings  'ページ設定を反映

            ' Development drawings (展開図) print landscape, with paper chosen from the drawing size
            ' in row 1 column 11 and the scale in row 6 column 6.
            If fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "展開図" Then
                PrintDocument1.DefaultPageSettings.Landscape = True   '横向き
                If fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A4" Then
                    ' PaperSize takes hundredths of an inch, so 827 by 1169 is the A4 sheet (8.27
                    ' x 11.69 in) and 1169 by 1654 below is A3; an A4 drawing always prints at 100
                    ' percent.
                    PrintDocument1.DefaultPageSettings.PaperSize = New PaperSize("A4", 827, 1169)
                    fＨデータ.LVＨ基本.Items(6).SubItems(6).Text = "100"
                ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A3" Then
                    ' The scale dialog runs first, and whatever scale is in row 6 column 6 after
                    ' it closes decides the paper: only the exact text 70 selects A4, any other
                    ' value falls back to A3.
                    frm印刷倍率.ShowDialog()
                    If fＨデータ.LVＨ基本.Items(6).SubItems(6).Text = "70" Then
                        PrintDocument1.DefaultPageSettings.PaperSize = New PaperSize("A4", 827, 1169)
                    Else
                        PrintDocument1.DefaultPageSettings.PaperSize = New PaperSize("A3", 1169, 1654)
                    End If
                ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A2" Then
                    frm印刷倍率.ShowDialog()
                    ' Same rule for A2 with 50: A2 is 16.54 x 23.39 in, and half of that is about
                    ' 8.27 x 11.7 in, the A4 page.
                    If fＨデータ.LVＨ基本.Items(6).SubItems(6).Text = "50" Then
                        PrintDocument1.DefaultPageSettings.PaperSize = New PaperSize("A4", 827, 1169)
                    Else
                        PrintDocument1.DefaultPageSettings.PaperSize = New PaperSize("A3", 1169, 1654)
                    End If
                ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A1" Then
                    frm印刷倍率.ShowDialog()
                    ' For A1 the A4 trigger is 35; a drawing size outside A4 to A1 keeps the paper
                    ' from PrintPageSettings and only turns landscape.
                    If fＨデータ.LVＨ基本.Items(6).SubItems(6).Text = "35" Then
                        PrintDocument1.DefaultPageSettings.PaperSize = New PaperSize("A4", 827, 1169)
                    Else
                        PrintDocument1.DefaultPageSettings.PaperSize = New PaperSize("A3", 1169, 1654)
                    End If
                End If
            Else
                ' Any mode other than 展開図 is forced to portrait A4, and the scale cell is reset to
                ' 100.
                PrintDocument1.DefaultPageSettings.PaperSize = New PaperSize("A4", 827, 1169)
                PrintDocument1.DefaultPageSettings.Landscape = False   '縦向き
                fＨデータ.LVＨ基本.Items(6).SubItems(6).Text = "100"

            End If
            ' The preview window opens at a fixed place and size with a fixed half-size zoom
            ' instead of fitting the page.
            With PrintPreviewDialog1
                .Document = PrintDocument1
                .StartPosition = FormStartPosition.Manual
                .Location = New Point(100, 100)
                .Size = New System.Drawing.Size(850, 650)
                .PrintPreviewControl.AutoZoom = False
                .PrintPreviewControl.Zoom = 0.5
                ' Mono's preview keeps a print dialog's controller that it finds on the document (as
                ' after 印刷) and sends the page through it to the printer, and else leaves its own
                ' controller there, which 印刷 would print into: the preview gets a plain controller,
                ' and the document's own is put back after it.
                Dim 印刷制御 As PrintController = PrintDocument1.PrintController
                PrintDocument1.PrintController = New StandardPrintController
                .ShowDialog()
                PrintDocument1.PrintController = 印刷制御
            End With
        End With
L0:
    End Sub
    '****************
    '*****ページ設定****
    '****************
    Private Sub TSBﾍﾟｰｼﾞ設定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBﾍﾟｰｼﾞ設定.Click
        'フォーム設定
        On Error GoTo L0
        ' Forwards to the menu handler, with errors dropped at L0.
        Call ﾍﾟｰｼﾞ設定1_Click(ﾍﾟｰｼﾞ設定1, New System.EventArgs())
L0:
    End Sub
    Private Sub ﾍﾟｰｼﾞ設定1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ﾍﾟｰｼﾞ設定1.Click

        '用紙のサイズを設定する
        Dim frm印刷倍率 As New frm印刷倍率
        On Error GoTo L0
        If ActiveMdiChild Is Nothing Then
            MessageBox.Show("ﾍﾟｰｼﾞ設定するデータシートは選択されていません", _
                            "ＨＳ面積・展開図２", MessageBoxButtons.OK, _
                             MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The dialog edits PrintPageSettings, the object that print and preview later assign to
        ' PrintDocument1; its result is not examined, so the scale step below follows on OK and
        ' Cancel alike.
        Dim psdlg As PageSetupDialog = Me.PageSetupDialog1
        psdlg.PageSettings = Me.PrintPageSettings 'ページ設定
        psdlg.AllowMargins = True      '余白を有効

        psdlg.ShowDialog()            'ページ設定の実行
        ' An A4 drawing needs no print scale; any other paper text, including an empty cell, opens
        ' frm印刷倍率.
        If fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A4" Then
            Exit Sub
        End If
        frm印刷倍率.ShowDialog()
L0:
    End Sub
    '****************
    '*****印刷倍率****
    '****************
    Private Sub 印刷倍率_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 印刷倍率.Click
        Dim frm印刷倍率 As New frm印刷倍率
        On Error GoTo L0
        If ActiveMdiChild Is Nothing Then
            MessageBox.Show("印刷倍率を設定するデータシートは選択されていません", _
                            "ＨＳ面積・展開図２", MessageBoxButtons.OK, _
                             MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Opens the scale dialog for the active sheet regardless of mode or paper size.
        frm印刷倍率.ShowDialog()
L0:
    End Sub
    '****************
    '*****印刷描画****
    '****************
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The sheet's paint routines draw its current page in units of 1/100 inch, scaled by the
        ' screen zoom of LVＨ基本 row 4 (ScaleTransform, reset and set again inside). The zoom is
        ' set to 1 while they draw on the page, and the drawing's print scale (row 6 column 6) is
        ' set outside a graphics container, where their ResetTransform does not reach: A3 at 70
        ' fills A4. The table is an A4 page at 100 percent, as the preview says. The zoom and the
        ' status text the paint routines write are put back afterwards.
        Dim 倍率X, 倍率Y, 状態 As String
        倍率X = fＨデータ.LVＨ基本.Items(4).SubItems(1).Text
        倍率Y = fＨデータ.LVＨ基本.Items(4).SubItems(2).Text
        状態 = Me.StatusLabel3.Text
        ' Finally puts the saved zoom and status back even when a paint routine or the scale
        ' conversion throws, so the screen view is not left at zoom 1.
        Try
            fＨデータ.LVＨ基本.Items(4).SubItems(1).Text = "1"
            fＨデータ.LVＨ基本.Items(4).SubItems(2).Text = "1"
            If fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "展開図" Then
                ' The scale cell is a percentage: 70 gives ScaleTransform(0.7, 0.7), so a line
                ' drawn 1000 units long prints at 700 hundredths of an inch, 7 inches; a
                ' non-numeric cell makes CSng throw before anything is drawn.
                e.Graphics.ScaleTransform(CSng(fＨデータ.LVＨ基本.Items(6).SubItems(6).Text) / 100, CSng(fＨデータ.LVＨ基本.Items(6).SubItems(6).Text) / 100)
                e.Graphics.BeginContainer()
                ' The paint routine receives the printer Graphics and the whole page rectangle, so
                ' it draws on paper through the same code as on its panel.
                fＨデータ.Panel1_Paint(fＨデータ.Panel1, New PaintEventArgs(e.Graphics, e.PageBounds))
            Else
                ' Quantity tables get neither scale nor container.
                fＨデータ.Panel3_Paint(fＨデータ.Panel3, New PaintEventArgs(e.Graphics, e.PageBounds))
            End If
        Finally
            fＨデータ.LVＨ基本.Items(4).SubItems(1).Text = 倍率X
            fＨデータ.LVＨ基本.Items(4).SubItems(2).Text = 倍率Y
            Me.StatusLabel3.Text = 状態
        End Try
    End Sub
    '***********
    '*****重ね****
    '***********
    Private Sub 重ね表示1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 重ね表示1.Click
        On Error GoTo L0
        ' Arranges the open data sheets; the three layout handlers differ only in the MdiLayout
        ' value.
        Me.LayoutMdi(MdiLayout.Cascade)
L0:
    End Sub
    '**********
    '*****上下****
    '**********
    Private Sub 上下表示1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 上下表示1.Click
        On Error GoTo L0
        Me.LayoutMdi(MdiLayout.TileHorizontal)
L0:
    End Sub
    '**********
    '*****左右****
    '**********
    Private Sub 左右表示1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 左右表示1.Click
        On Error GoTo L0
        Me.LayoutMdi(MdiLayout.TileVertical)
L0:
    End Sub
    '***************
    '*****ページ数=****
    '***************
    Private Sub TB番号1_TextChanged1(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB番号1.TextChanged
        ' Ｋ holds the value in row 2 column 9, Ｎ the requested page number, Ｓ the ListView3 row
        ' whose coordinates the page needs.
        Dim Ｋ, Ｎ, Ｓ As Integer
        On Error GoTo L0
        ' Changing the page without a sheet open does nothing.
        If ActiveMdiChild Is Nothing Then
            Exit Sub
        End If
        Ｋ = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(9).Text)
        ' The data-entry form is created up front but shown only at L1.
        Dim frmHSデータ入力 As New frmデータ入力
        Ｎ = CInt(Me.TB番号1.Text)

        Dim 図番 As String
        ' In 展開図 mode each page 1 to 9 has its own ListView3 row: page 1 uses row 0 and page p the
        ' row number stored in row 2 column p-1; pages above 9 skip the check and the label
        ' update.
        If fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "展開図" Then
            If Me.TB番号1.Text = "1" Then
                Ｓ = 0
                ' The coordinate check is skipped when Ｓ equals Ｋ. Example: page 3 with row 2
                ' column 2 = 5 and Ｋ = 12 checks ListView3 row 5, and if columns 28 and 29 both
                ' hold text the label becomes 3C and 3.
                If Ｋ - Ｓ <> 0 Then
                    ' Either empty coordinate cell sends control to L1 with the page's name.
                    If fＨデータ.ListView3.Items(Ｓ).SubItems(28).Text = "" Or fＨデータ.ListView3.Items(Ｓ).SubItems(29).Text = "" Then
                        図番 = "図番１"
                        GoTo L1
                    End If
                End If
                ' Row 2 columns 10 and 11 receive the label (digit plus letter) and the plain page
                ' number.
                fＨデータ.LVＨ基本.Items(2).SubItems(10).Text = "1A"
                fＨデータ.LVＨ基本.Items(2).SubItems(11).Text = "1"
            ElseIf Me.TB番号1.Text = "2" Then
                Ｓ = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(1).Text)
                If Ｋ - Ｓ <> 0 Then
                    If fＨデータ.ListView3.Items(Ｓ).SubItems(28).Text = "" Or fＨデータ.ListView3.Items(Ｓ).SubItems(29).Text = "" Then
                        図番 = "図番２"
                        GoTo L1
                    End If
                End If
                fＨデータ.LVＨ基本.Items(2).SubItems(10).Text = "2B"
                fＨデータ.LVＨ基本.Items(2).SubItems(11).Text = "2"
            ElseIf Me.TB番号1.Text = "3" Then
                Ｓ = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(2).Text)
                If Ｋ - Ｓ <> 0 Then
                    If fＨデータ.ListView3.Items(Ｓ).SubItems(28).Text = "" Or fＨデータ.ListView3.Items(Ｓ).SubItems(29).Text = "" Then
                        図番 = "図番３"
                        GoTo L1
                    End If
                End If
                fＨデータ.LVＨ基本.Items(2).SubItems(10).Text = "3C"
                fＨデータ.LVＨ基本.Items(2).SubItems(11).Text = "3"
            ElseIf Me.TB番号1.Text = "4" Then
                Ｓ = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(3).Text)
                If Ｋ - Ｓ <> 0 Then
                    If fＨデータ.ListView3.Items(Ｓ).SubItems(28).Text = "" Or fＨデータ.ListView3.Items(Ｓ).SubItems(29).Text = "" Then
                        図番 = "図番４"
                        GoTo L1
                    End If
                End If
                fＨデータ.LVＨ基本.Items(2).SubItems(10).Text = "4D"
                fＨデータ.LVＨ基本.Items(2).SubItems(11).Text = "4"
            ElseIf Me.TB番号1.Text = "5" Then
                Ｓ = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(4).Text)
                If Ｋ - Ｓ <> 0 Then
                    If fＨデータ.ListView3.Items(Ｓ).SubItems(28).Text = "" Or fＨデータ.ListView3.Items(Ｓ).SubItems(29).Text = "" Then
                        図番 = "図番５"
                        GoTo L1
                    End If
                End If
                fＨデータ.LVＨ基本.Items(2).SubItems(10).Text = "5E"
                fＨデータ.LVＨ基本.Items(2).SubItems(11).Text = "5"
            ElseIf Me.TB番号1.Text = "6" Then
                Ｓ = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(5).Text)
                If Ｋ - Ｓ <> 0 Then
                    If fＨデータ.ListView3.Items(Ｓ).SubItems(28).Text = "" Or fＨデータ.ListView3.Items(Ｓ).SubItems(29).Text = "" Then
                        図番 = "図番６"
                        GoTo L1
                    End If
                End If
                fＨデータ.LVＨ基本.Items(2).SubItems(10).Text = "6F"
                fＨデータ.LVＨ基本.Items(2).SubItems(11).Text = "6"
            ElseIf Me.TB番号1.Text = "7" Then
                Ｓ = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(6).Text)
                If Ｋ - Ｓ <> 0 Then
                    If fＨデータ.ListView3.Items(Ｓ).SubItems(28).Text = "" Or fＨデータ.ListView3.Items(Ｓ).SubItems(29).Text = "" Then
                        図番 = "図番７"
                        GoTo L1
                    End If
                End If
                fＨデータ.LVＨ基本.Items(2).SubItems(10).Text = "7G"
                fＨデータ.LVＨ基本.Items(2).SubItems(11).Text = "7"
            ElseIf Me.TB番号1.Text = "8" Then
                Ｓ = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(7).Text)
                If Ｋ - Ｓ <> 0 Then
                    If fＨデータ.ListView3.Items(Ｓ).SubItems(28).Text = "" Or fＨデータ.ListView3.Items(Ｓ).SubItems(29).Text = "" Then
                        図番 = "図番８"
                        GoTo L1
                    End If
                End If
                fＨデータ.LVＨ基本.Items(2).SubItems(10).Text = "8H"
                fＨデータ.LVＨ基本.Items(2).SubItems(11).Text = "8"
            ElseIf Me.TB番号1.Text = "9" Then
                Ｓ = CInt(fＨデータ.LVＨ基本.Items(2).SubItems(8).Text)
                If Ｋ - Ｓ <> 0 Then
                    If fＨデータ.ListView3.Items(Ｓ).SubItems(28).Text = "" Or fＨデータ.ListView3.Items(Ｓ).SubItems(29).Text = "" Then
                        図番 = "図番９"
                        GoTo L1
                    End If
                End If
                fＨデータ.LVＨ基本.Items(2).SubItems(10).Text = "9I"
                fＨデータ.LVＨ基本.Items(2).SubItems(11).Text = "9"
            End If
            ' Row 3 column Ｎ holds the page's layout code: 1 shows drawing and table, 2 drawing
            ' only, 3 table only; the toolbar checks, caption and size controls follow it, and any
            ' other code leaves them unchanged.
            If fＨデータ.LVＨ基本.Items(3).SubItems(Ｎ).Text = "1" Then
                Me.TSB展開図と数量表.Checked = True
                Me.TSB展開図のみ.Checked = False
                Me.TSB数量表のみ.Checked = False
                Me.TSB展開数量.Text = "展＋数"

                Me.TSLabel文字サイズ.Enabled = True
                Me.TSB文字サイズ.Enabled = True

                Me.TSLabel数量表サイズ.Enabled = True
                Me.TSB数量表サイズ.Enabled = True

            ElseIf fＨデータ.LVＨ基本.Items(3).SubItems(Ｎ).Text = "2" Then
                Me.TSB展開図と数量表.Checked = False
                Me.TSB展開図のみ.Checked = True
                Me.TSB数量表のみ.Checked = False
                Me.TSB展開数量.Text = "展開図"

                Me.TSLabel文字サイズ.Enabled = True
                Me.TSB文字サイズ.Enabled = True

                Me.TSLabel数量表サイズ.Enabled = False
                Me.TSB数量表サイズ.Enabled = False
            ElseIf fＨデータ.LVＨ基本.Items(3).SubItems(Ｎ).Text = "3" Then
                Me.TSB展開図と数量表.Checked = False
                Me.TSB展開図のみ.Checked = False
                Me.TSB数量表のみ.Checked = True
                Me.TSB展開数量.Text = "数量表"

                Me.TSLabel文字サイズ.Enabled = False
                Me.TSB文字サイズ.Enabled = False

                Me.TSLabel数量表サイズ.Enabled = True
                Me.TSB数量表サイズ.Enabled = True
            End If
            ' The chosen code is copied to row 5 column 10 as the current page's layout.
            fＨデータ.LVＨ基本.Items(5).SubItems(10).Text = fＨデータ.LVＨ基本.Items(3).SubItems(Ｎ).Text
            ' Hiding and showing Panel1 forces it to repaint with the new page; Exit Sub keeps
            ' control from falling into L1.
            fＨデータ.Panel1.Visible = False
            fＨデータ.Panel1.Visible = True
            Exit Sub
        ElseIf fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "数量表" Then
            If fＨデータ.LVＨ基本.Items(7).SubItems(6).Text = "1" Then
                fＨデータ.LVＨ基本.Items(4).SubItems(3).Text = CStr(Ｎ)
            ElseIf fＨデータ.LVＨ基本.Items(7).SubItems(6).Text = "2" Then
                fＨデータ.LVＨ基本.Items(4).SubItems(4).Text = CStr(Ｎ)
            ElseIf fＨデータ.LVＨ基本.Items(7).SubItems(6).Text = "3" Then
                fＨデータ.LVＨ基本.Items(4).SubItems(5).Text = CStr(Ｎ)
            End If
            fＨデータ.Panel3.Visible = False
            fＨデータ.Panel3.Visible = True
        End If
L0:
        ' L0 is both the error exit and the normal end; Exit Sub keeps it from reaching L1.
        Exit Sub
L1:
        ' Reached only through a failed coordinate check: the label and layout are not updated,
        ' the message names the page and the data-entry dialog opens so the coordinates can be
        ' entered.
        MessageBox.Show("図面変え箇所【 " & 図番 & " 】の座標値が未入力です、Ｘ座標、Ｙ座標を入力してください", _
                   "HSヘロン＆平積展開図", MessageBoxButtons.OK, _
                    MessageBoxIcon.Error)
        frmHSデータ入力.ShowDialog()
    End Sub

    ''' <summary>
    ''' The four navigation handlers share one pattern: show the panel for the current mode, then
    ''' either report the edge page or write a new number into TB番号1, whose TextChanged handler
    ''' performs the page change.
    ''' </summary>
    Private Sub TSB最前へ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB最前へ.Click
        On Error GoTo L0
        If ActiveMdiChild Is Nothing Then
            MessageBox.Show("データシートは選択されていません", "メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' A, read from L図面数1, serves as the last page number; non-numeric text ends the handler at
        ' L0.
        A = CInt(Me.L図面数1.Text)
        If fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "展開図" Then
            fＨデータ.Panel3.Visible = False
            fＨデータ.Panel1.Visible = True
        ElseIf fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "数量表" Then
            fＨデータ.Panel1.Visible = False
            fＨデータ.Panel3.Visible = True
        End If
        ' Already on page 1: with a single page all four buttons stay enabled, otherwise first and
        ' previous are disabled.
        If Me.TB番号1.Text = "1" Then
            MessageBox.Show("最前のページです", "メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            If A = 1 Then
                TSB最前へ.Enabled = True
                TSB前へ.Enabled = True
                TSB次へ.Enabled = True
                TSB最終へ.Enabled = True
            Else
                TSB最前へ.Enabled = False
                TSB前へ.Enabled = False
            End If

        Else
            ' Writing TB番号1 raises its TextChanged handler, which checks coordinates and redraws;
            ' next and last are re-enabled since they may have been disabled at the last page.
            Me.TB番号1.Text = "1"
            TSB次へ.Enabled = True
            TSB最終へ.Enabled = True

        End If

L0:
    End Sub

    Private Sub TSB前へ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB前へ.Click
        On Error GoTo L0
        If ActiveMdiChild Is Nothing Then
            MessageBox.Show("データシートは選択されていません", "メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        On Error GoTo L0
        A = CInt(Me.L図面数1.Text)
        If fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "展開図" Then
            fＨデータ.Panel3.Visible = False
            fＨデータ.Panel1.Visible = True
        ElseIf fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "数量表" Then
            fＨデータ.Panel1.Visible = False
            fＨデータ.Panel3.Visible = True
        End If
        If Me.TB番号1.Text = "1" Then
            MessageBox.Show("最前のページです", "メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            If A = 1 Then
                TSB最前へ.Enabled = True
                TSB前へ.Enabled = True
                TSB次へ.Enabled = True
                TSB最終へ.Enabled = True
            Else
                TSB最前へ.Enabled = False
                TSB前へ.Enabled = False
            End If
        Else
            ' Steps back one page: text 4 becomes 3, then TextChanged switches the page.
            Me.TB番号1.Text = CStr(CInt(Me.TB番号1.Text) - 1)
            TSB次へ.Enabled = True
            TSB最終へ.Enabled = True

        End If
L0:
    End Sub

    Private Sub TSB次へ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB次へ.Click
        On Error GoTo L0
        If ActiveMdiChild Is Nothing Then
            MessageBox.Show("データシートは選択されていません", "メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        A = CInt(Me.L図面数1.Text)
        If fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "展開図" Then
            fＨデータ.Panel3.Visible = False
            fＨデータ.Panel1.Visible = True
        ElseIf fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "数量表" Then
            fＨデータ.Panel1.Visible = False
            fＨデータ.Panel3.Visible = True
        End If
        ' TB番号1.Text is compared with the integer A by numeric value, so text 05 matches A = 5.
        If Me.TB番号1.Text = A Then
            MessageBox.Show("最終のページです", "メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            If A = 1 Then
                TSB最前へ.Enabled = True
                TSB前へ.Enabled = True
                TSB次へ.Enabled = True
                TSB最終へ.Enabled = True
            Else
                TSB次へ.Enabled = False
                TSB最終へ.Enabled = False
            End If
        Else
            ' + with a String and an Integer adds numerically, so text 4 becomes 5; text that is
            ' not a number throws and ends at L0.
            Me.TB番号1.Text = CStr(Me.TB番号1.Text + 1)
            TSB最前へ.Enabled = True
            TSB前へ.Enabled = True
        End If
L0:
    End Sub

    Private Sub TSB最終へ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB最終へ.Click
        On Error GoTo L0
        If ActiveMdiChild Is Nothing Then
            MessageBox.Show("データシートは選択されていません", "メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        A = CInt(Me.L図面数1.Text)
        If fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "展開図" Then
            fＨデータ.Panel3.Visible = False
            fＨデータ.Panel1.Visible = True
        ElseIf fＨデータ.LVＨ基本.Items(7).SubItems(1).Text = "数量表" Then
            fＨデータ.Panel1.Visible = False
            fＨデータ.Panel3.Visible = True
        End If
        If Me.TB番号1.Text = A Then
            MessageBox.Show("最終のページです", "メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            If A = 1 Then
                TSB最前へ.Enabled = True
                TSB前へ.Enabled = True
                TSB次へ.Enabled = True
                TSB最終へ.Enabled = True
            Else
                TSB次へ.Enabled = False
                TSB最終へ.Enabled = False
            End If
        Else
            ' Jumps straight to page A; TextChanged then performs the switch.
            Me.TB番号1.Text = CStr(A)
            TSB最前へ.Enabled = True
            TSB前へ.Enabled = True
        End If
L0:
    End Sub


End Class
