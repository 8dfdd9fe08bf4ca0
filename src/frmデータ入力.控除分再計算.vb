' Copies the deduction rows into the fＨデータ form and totals their quantity column, pages through
' ListView3 and ListView2 by a 1-based page number held in a text box, steps through a six-picture
' advice sequence, and counts drawing numbers by digit. The digit count writes column 37 of each
' drawing row to a temporary .bak file. It then rereads that file once for each digit 1 to 9 using
' search1 to search9, and stores running totals in row 2 of fＨデータ.LVＨ基本. All results are written
' as text into fＨデータ list views, so fＨデータ and the rows it addresses (2, 6 and 7 of LVＨ基本) must
' already exist.
Partial Public Class frmデータ入力
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds fＨデータ.LVM控除 as a copy of this form's LVM控除, then writes the row count and the
    ''' column-5 total into row 6 of fＨデータ.LVＨ基本; each source row must have at least five subitems
    ''' after its text.
    ''' </summary>
    Private Sub 控除分再計算()   '810-11
        Dim NLI2 As ListViewItem
        Dim I As Integer

        Dim MAX控除cnt As Integer
        Dim SUM控除L As Single
        MAX控除cnt = Me.LVM控除.Items.Count
        ' The target is cleared first so that repeated calls replace the rows rather than append
        ' duplicates.
        fＨデータ.LVM控除.Items.Clear()
        For I = 0 To MAX控除cnt - 1
            NLI2 = fＨデータ.LVM控除.Items.Add(Me.LVM控除.Items(I).Text)
            NLI2.SubItems.Add(Me.LVM控除.Items(I).SubItems(1).Text)
            NLI2.SubItems.Add(Me.LVM控除.Items(I).SubItems(2).Text)
            NLI2.SubItems.Add(Me.LVM控除.Items(I).SubItems(3).Text)
            NLI2.SubItems.Add(Me.LVM控除.Items(I).SubItems(4).Text)
            NLI2.SubItems.Add(Me.LVM控除.Items(I).SubItems(5).Text)
        Next I

        ' Row 6, column 3 receives the number of deduction rows copied.
        fＨデータ.LVＨ基本.Items(6).SubItems(3).Text = MAX控除cnt

        ' The running total is kept in a string and converted through Double on each step; with no
        ' rows it stays "0" and the result is "0.000".
        Dim Kosu As String
        Kosu = "0"
        For I = 0 To MAX控除cnt - 1
            If I = 0 Then
                Kosu = fＨデータ.LVM控除.Items(I).SubItems(5).Text
            Else
                ' For example, with column-5 values "1.5" and "2.25", Kosu becomes 3.75 here, and
                ' it is written below as "3.750".
                Kosu = CDbl(Kosu) + CDbl(fＨデータ.LVM控除.Items(I).SubItems(5).Text)
            End If
        Next I

        ' The total is narrowed to Single before formatting, so it is rounded to three decimals at
        ' Single precision.
        SUM控除L = CSng(Kosu)
        Kosu = Format(SUM控除L, "0.000")
        fＨデータ.LVＨ基本.Items(6).SubItems(10).Text = Kosu

    End Sub   '810-11

    ''' <summary>
    ''' Returns True when the character "1" appears anywhere in fLine, because InStr gives a 1-based
    ''' position or 0. An empty string gives False, and "12" matches both this test and search2.
    ''' </summary>
    Private Function search1(ByVal fLine As String) As Boolean   '608
        Dim Sample_com As Integer
        search1 = False
        Sample_com = InStr(fLine, "1")
        If Sample_com > 0 Then
            search1 = True
        End If
    End Function   '608


   ''' <summary>
   ''' Same test as search1 for the character "2".
   ''' </summary>
   Private Function search2(ByVal fLine As String) As Boolean   '609
        Dim Sample_com As Integer
        search2 = False
        Sample_com = InStr(fLine, "2")
        If Sample_com > 0 Then
            search2 = True
        End If
    End Function   '609

    ''' <summary>
    ''' Same test as search1 for the character "3".
    ''' </summary>
    Private Function search3(ByVal fLine As String) As Boolean   '610
        Dim Sample_com As Integer
        search3 = False
        Sample_com = InStr(fLine, "3")
        If Sample_com > 0 Then
            search3 = True
        End If
    End Function   '610

    ''' <summary>
    ''' Same test as search1 for the character "4".
    ''' </summary>
    Private Function search4(ByVal fLine As String) As Boolean   '611
        Dim Sample_com As Integer
        search4 = False
        Sample_com = InStr(fLine, "4")
        If Sample_com > 0 Then
            search4 = True
        End If
    End Function   '611

    ''' <summary>
    ''' Same test as search1 for the character "5".
    ''' </summary>
    Private Function search5(ByVal fLine As String) As Boolean   '612
        Dim Sample_com As Integer
        search5 = False
        Sample_com = InStr(fLine, "5")
        If Sample_com > 0 Then
            search5 = True
        End If
    End Function   '612


    ''' <summary>
    ''' Same test as search1 for the character "6".
    ''' </summary>
    Private Function search6(ByVal fLine As String) As Boolean   '613
        Dim Sample_com As Integer
        search6 = False
        Sample_com = InStr(fLine, "6")
        If Sample_com > 0 Then
            search6 = True
        End If
    End Function   '613

    ''' <summary>
    ''' Same test as search1 for the character "7".
    ''' </summary>
    Private Function search7(ByVal fLine As String) As Boolean   '614
        Dim Sample_com As Integer
        search7 = False
        Sample_com = InStr(fLine, "7")
        If Sample_com > 0 Then
            search7 = True
        End If
    End Function   '614

    ''' <summary>
    ''' Same test as search1 for the character "8".
    ''' </summary>
    Private Function search8(ByVal fLine As String) As Boolean   '615
        Dim Sample_com As Integer
        search8 = False
        Sample_com = InStr(fLine, "8")
        If Sample_com > 0 Then
            search8 = True
        End If
    End Function   '615

    ''' <summary>
    ''' Same test as search1 for the character "9".
    ''' </summary>
    Private Function search9(ByVal fLine As String) As Boolean   '616
        Dim Sample_com As Integer
        search9 = False
        Sample_com = InStr(fLine, "9")
        If Sample_com > 0 Then
            search9 = True
        End If
    End Function   '616


    Private Sub TB入力方法D1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB入力方法D1.Click   '773
        ' Any runtime error jumps to L0 and ends the handler without a message.
        On Error GoTo L0

        Dim fhelp As frm操作説明
        fhelp = New frm操作説明
        fhelp.Show()

L0:
    End Sub '773

    Private Sub TB最前へD1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB最前へD1.Click    '774
        On Error GoTo L0
        ' TB番号D1 holds the 1-based page shown; ListView3 item index is that number minus 1.
        If TB番号D1.Text = "1" Then
            MessageBox.Show("最前のページです", "メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            TB番号D1.Text = "1"
            Dim I As Integer
            I = TB番号D1.Text - 1
            Me.ListView3.Items(I).Selected = True
            ' The click handler is called directly because setting Selected alone does not raise
            ' Click, and that handler is what displays the selected page.
            Me.ListView3_Click(Me.ListView3, New System.EventArgs())
        End If

L0:
    End Sub '774

    Private Sub TB前へD1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB前へD1.Click    '775
        On Error GoTo L0
        If TB番号D1.Text = "1" Then
            MessageBox.Show("最前のページです", "メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' The text is converted implicitly, so "3" becomes 2 here and item index 1 is
            ' selected.
            TB番号D1.Text = TB番号D1.Text - 1
            Dim I As Integer
            I = TB番号D1.Text - 1
            Me.ListView3.Items(I).Selected = True
            Me.ListView3_Click(Me.ListView3, New System.EventArgs())
        End If

L0:
    End Sub '775

    Private Sub TB次へD1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB次へD1.Click    '776
        On Error GoTo L0
        Dim I, Jmax As Integer
        ' L図面数D1 holds the page count; the current page is compared numerically against it to
        ' detect the last page.
        Jmax = L図面数D1.Text
        If TB番号D1.Text = Jmax Then
            MessageBox.Show("最終のページです", "メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            TB番号D1.Text = TB番号D1.Text + 1
            I = TB番号D1.Text - 1
            Me.ListView3.Items(I).Selected = True
            Me.ListView3_Click(Me.ListView3, New System.EventArgs())
        End If

L0:
    End Sub '776

    Private Sub TB最終へD1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB最終へD1.Click    '777
        On Error GoTo L0
        Dim I, Jmax As Integer
        Jmax = L図面数D1.Text
        If TB番号D1.Text = Jmax Then
            MessageBox.Show("最終のページです", "メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' For example, with a page count of 5, the page becomes 5 and item index 4 is
            ' selected.
            TB番号D1.Text = Jmax
            I = TB番号D1.Text - 1
            Me.ListView3.Items(I).Selected = True
            Me.ListView3_Click(Me.ListView3, New System.EventArgs())
        End If

L0:
    End Sub '777

    ''' <summary>
    ''' Both the toolbar button and Btn閉じる close the form only after the user confirms with Yes; No
    ''' leaves everything unchanged.
    ''' </summary>
    Private Sub TB閉じるD1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB閉じるD1.Click, Btn閉じる.Click    '778
        Select Case MessageBox.Show("入力データを確定してありますね？", "HS切削＆オーバーレイ",
                                        MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            Case Windows.Forms.DialogResult.Yes
                Me.Close()
            Case Windows.Forms.DialogResult.No
                Exit Sub
        End Select
    End Sub '778

    '〈次へ進む〉
    ''' <summary>
    ''' One-point advice: Lblカウント 0 is the topic list in GroupBox1, and step n (1 to 6) shows in
    ''' PBoxH1 the picture of topic n, kept in PBoxH(n + 1).
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Step 6 is the last picture, so the count never goes above 6.
        If Lblカウント.Text = "6" Then
            MessageBox.Show("ワンポイントアドバイスは終わりました。", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        End If
        Lblカウント.Text = CInt(Lblカウント.Text) + 1
        ' Choose is 1-based, so step 1 picks PBoxH2 and step 6 picks PBoxH7.
        PBoxH1.Image = Choose(CInt(Lblカウント.Text), PBoxH2.Image, PBoxH3.Image, PBoxH4.Image, PBoxH5.Image, PBoxH6.Image, PBoxH7.Image)
        GroupBox1.Visible = False
    End Sub

    '〈前に戻る〉
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Step 0 is the topic list, so the count never goes below 0.
        If Lblカウント.Text = "0" Then
            MessageBox.Show("これより前はありません。", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Question)
            Exit Sub
        End If
        Lblカウント.Text = CInt(Lblカウント.Text) - 1
        ' Returning to step 0 shows the topic list again and leaves the picture in PBoxH1
        ' unchanged.
        If Lblカウント.Text = "0" Then
            GroupBox1.Visible = True
        Else
            PBoxH1.Image = Choose(CInt(Lblカウント.Text), PBoxH2.Image, PBoxH3.Image, PBoxH4.Image, PBoxH5.Image, PBoxH6.Image, PBoxH7.Image)
        End If
    End Sub

    ''' <summary>
    ''' Same paging as the D1 handlers, applied to TB番号D2 and ListView2; errors jump to L0.
    ''' </summary>
    Private Sub TB最前へD2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB最前へD2.Click    '766
        On Error GoTo L0
        If TB番号D2.Text = "1" Then
            MessageBox.Show("最前のページです", "メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            TB番号D2.Text = "1"
            Dim I As Integer
            I = TB番号D2.Text - 1
            Me.ListView2.Items(I).Selected = True
            Me.ListView2_Click(Me.ListView2, New System.EventArgs())
        End If

L0:
    End Sub '766

    Private Sub TB前へD2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB前へD2.Click    '767
        On Error GoTo L0
        If TB番号D2.Text = "1" Then
            MessageBox.Show("最前のページです", "メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            TB番号D2.Text = TB番号D2.Text - 1
            Dim I As Integer
            I = TB番号D2.Text - 1
            Me.ListView2.Items(I).Selected = True
            Me.ListView2_Click(Me.ListView2, New System.EventArgs())
        End If

L0:
    End Sub '767

    Private Sub TB次へD2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB次へD2.Click    '768
        On Error GoTo L0
        Dim I, Jmax As Integer
        ' L図面数D2 holds the page count for ListView2.
        Jmax = L図面数D2.Text
        If TB番号D2.Text = Jmax Then
            MessageBox.Show("最終のページです", "メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            TB番号D2.Text = TB番号D2.Text + 1
            I = TB番号D2.Text - 1
            Me.ListView2.Items(I).Selected = True
            Me.ListView2_Click(Me.ListView2, New System.EventArgs())
        End If

L0:
    End Sub '768

    Private Sub TB最終へD2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB最終へD2.Click    '769
        On Error GoTo L0
        Dim I, Jmax As Integer
        Jmax = L図面数D2.Text
        If TB番号D2.Text = Jmax Then
            MessageBox.Show("最終のページです", "メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            TB番号D2.Text = Jmax
            I = TB番号D2.Text - 1
            Me.ListView2.Items(I).Selected = True
            Me.ListView2_Click(Me.ListView2, New System.EventArgs())
        End If

L0:
    End Sub '769

    ''' <summary>
    ''' Counts the drawing rows whose column-37 value contains each digit and stores cumulative
    ''' totals in row 2 of fＨデータ.LVＨ基本, columns 1 to 9. It then stores in row 7, column 7 how many
    ''' leading columns kept increasing.
    ''' </summary>
    Private Sub 図番のカウント()     '634
        Dim I As Integer
        Dim BackUP, BackUPfile As String
        Dim BakFile As String
        Dim V1 As String
        Dim Pfl As Integer

        ' The row count comes from this form's ListView3 while the values come from
        ' fＨデータ.ListView3, so both lists must hold at least this many rows.
        Pfl = Me.ListView3.Items.Count

        ' The last four characters of the data path, for example ".dat" in "data.dat", are
        ' replaced to give "data.bak".
        BackUP = Microsoft.VisualBasic.Left(fＨデータ.Label60.Text, Len(fＨデータ.Label60.Text) - 4)
        BakFile = BackUP + ".bak"
        BackUPfile = BakFile
        Me.SaveFileDialog1.FileName = BackUPfile
        ' File number 1 is used directly here, so it must not already be open elsewhere when this
        ' runs.
        FileOpen(1, BackUPfile, OpenMode.Output)
        For I = 0 To Pfl - 1
            V1 = fＨデータ.ListView3.Items(I).SubItems(37).Text
            ' WriteLine writes each value as a quoted string, which Input below reads back one
            ' value at a time.
            WriteLine(1, V1)
        Next I
        FileClose(1)

        OpenFileDialog1.FileName = BackUPfile

        Dim kazu As Integer
        Dim S As String
        Dim ファイル As Integer
        Dim S1, S2, S3, S4, S5, S6, S7, S8 As Integer
        kazu = 0
        S = "1"
        ファイル = FreeFile()
        FileOpen(ファイル, BackUPfile, OpenMode.Input)
        ' Each pass reads the whole file again and counts the values that contain the digit under
        ' test; a value such as "12" is counted in both pass 1 and pass 2.
        Do Until EOF(ファイル)
            Input(ファイル, S)
            If search1(S) = True Then
                kazu = kazu + 1
            End If
        Loop
        FileClose(ファイル)
        fＨデータ.LVＨ基本.Items(2).SubItems(1).Text = kazu

        kazu = 0
        S1 = FreeFile()
        FileOpen(S1, BackUPfile, OpenMode.Input)
        Do Until EOF(S1)
            Input(S1, S)
            If search2(S) = True Then
                kazu = kazu + 1
            End If
        Loop
        FileClose(S1)
        ' Each column adds its own count to the previous column's total. For example, values "1",
        ' "12" and "3" give column 1 = 2, column 2 = 3, column 3 = 4, and columns 4 to 9 = 4.
        fＨデータ.LVＨ基本.Items(2).SubItems(2).Text = kazu + CInt(fＨデータ.LVＨ基本.Items(2).SubItems(1).Text)

        kazu = 0
        S2 = FreeFile()
        FileOpen(S2, BackUPfile, OpenMode.Input)
        Do Until EOF(S2)
            Input(S2, S)
            If search3(S) = True Then
                kazu = kazu + 1
            End If
        Loop
        FileClose(S2)
        fＨデータ.LVＨ基本.Items(2).SubItems(3).Text = kazu + CInt(fＨデータ.LVＨ基本.Items(2).SubItems(2).Text)


        kazu = 0
        S3 = FreeFile()
        FileOpen(S3, BackUPfile, OpenMode.Input)
        Do Until EOF(S3)
            Input(S3, S)
            If search4(S) = True Then
                kazu = kazu + 1
            End If
        Loop
        FileClose(S3)
        fＨデータ.LVＨ基本.Items(2).SubItems(4).Text = kazu + CInt(fＨデータ.LVＨ基本.Items(2).SubItems(3).Text)

        kazu = 0
        S4 = FreeFile()
        FileOpen(S4, BackUPfile, OpenMode.Input)
        Do Until EOF(S4)
            Input(S4, S)
            If search5(S) = True Then
                kazu = kazu + 1
            End If
        Loop
        FileClose(S4)
        fＨデータ.LVＨ基本.Items(2).SubItems(5).Text = kazu + CInt(fＨデータ.LVＨ基本.Items(2).SubItems(4).Text)

        kazu = 0
        S5 = FreeFile()
        FileOpen(S5, BackUPfile, OpenMode.Input)
        Do Until EOF(S5)
            Input(S5, S)
            If search6(S) = True Then
                kazu = kazu + 1
            End If
        Loop
        FileClose(S5)
        fＨデータ.LVＨ基本.Items(2).SubItems(6).Text = kazu + CInt(fＨデータ.LVＨ基本.Items(2).SubItems(5).Text)

        kazu = 0
        S6 = FreeFile()
        FileOpen(S6, BackUPfile, OpenMode.Input)
        Do Until EOF(S6)
            Input(S6, S)
            If search7(S) = True Then
                kazu = kazu + 1
            End If
        Loop
        FileClose(S6)
        fＨデータ.LVＨ基本.Items(2).SubItems(7).Text = kazu + CInt(fＨデータ.LVＨ基本.Items(2).SubItems(6).Text)

        kazu = 0
        S7 = FreeFile()
        FileOpen(S7, BackUPfile, OpenMode.Input)
        Do Until EOF(S7)
            Input(S7, S)
            If search8(S) = True Then
                kazu = kazu + 1
            End If
        Loop
        FileClose(S7)
        fＨデータ.LVＨ基本.Items(2).SubItems(8).Text = kazu + CInt(fＨデータ.LVＨ基本.Items(2).SubItems(7).Text)

        kazu = 0
        S8 = FreeFile()
        FileOpen(S8, BackUPfile, OpenMode.Input)
        Do Until EOF(S8)
            Input(S8, S)
            If search9(S) = True Then
                kazu = kazu + 1
            End If
        Loop
        FileClose(S8)

        fＨデータ.LVＨ基本.Items(2).SubItems(9).Text = kazu + CInt(fＨデータ.LVＨ基本.Items(2).SubItems(8).Text)

        ' Panel1 is hidden and shown again so that it is redrawn with the new totals.
        fＨデータ.Panel1.Visible = False
        fＨデータ.Panel1.Visible = True

        ' The .bak file is only a work file for this count and is deleted once all nine passes are
        ' done.
        Kill(BackUPfile)

        Dim N1, N2 As Integer
        ' N2 counts how many leading columns differ from the one before, stopping at the first
        ' digit that adds nothing. With the totals 2, 3, 4, 4 from the example, it stops at column
        ' 4 and N2 is 3; if every column grows, N2 is 9.
        For N1 = 1 To 9

            If N1 = 1 Then
                N2 = 1
            ElseIf fＨデータ.LVＨ基本.Items(2).SubItems(N1 - 1).Text = _
            fＨデータ.LVＨ基本.Items(2).SubItems(N1).Text Then
                Exit For
            Else
                N2 = N2 + 1
            End If
        Next N1
        fＨデータ.LVＨ基本.Items(7).SubItems(7).Text = N2

    End Sub '634
End Class
