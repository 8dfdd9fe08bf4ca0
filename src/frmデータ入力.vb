' Loads rows from the fＨデータ form's lists into this form's ListView3, ListView2 and LVM控除. The user
' can then select, insert, append and delete rows, and the lists are kept in step. ListView3 holds
' a 32-column rearrangement of each source row. ListView2 holds, at the same index, a label column
' followed by groups of three columns (設, 実, 差) for 単距離, 幅員L, 幅員R and 全幅員. Each click handler
' copies the selected row into edit fields. Each change handler renumbers the first column
' 1..count, selects a row and calls the matching click handler directly so the fields follow the
' new selection.
Option Explicit On
Imports Microsoft.VisualBasic
Imports System
Partial Public Class frmデータ入力
    Inherits System.Windows.Forms.Form

    Private Sub frmデータ入力_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Integer
        ' Row 8 of LVＨ基本 holds the row count in SubItems(1), and its text is converted implicitly
        ' to Integer. Only that many rows of fＨデータ.ListView3 are copied, even when the source list
        ' holds more.
        Dim n1 As Integer = fＨデータ.LVＨ基本.Items(8).SubItems(1).Text      'データ行数
        Dim lvX As ListViewItem  '他のListViewにデータを渡すためのListViewItem
        If n1 <> 0 Then
            For i = 0 To n1 - 1
                ' Each copied row gets 31 subitems in this order: source 37, 28, 29, then 1
                ' through 12, then 42, 48, 49, then 13 through 19, then 38 through 41, then 43. So
                ' local column k is source k-3 for k = 4..15, and ListView3_Click reads back this
                ' layout; for example, local 9 is source 6 and local 30 is source 43.
                lvX = ListView3.Items.Add(fＨデータ.ListView3.Items.Item(i).Text)
                lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(37).Text)
                lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(28).Text)
                lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(29).Text)
                lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(1).Text)
                lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(2).Text)
                lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(3).Text)
                lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(4).Text)
                lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(5).Text)
                lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(6).Text)
                lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(7).Text)
                lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(8).Text)
                lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(9).Text)
                lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(10).Text)
                lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(11).Text)
                lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(12).Text)
                lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(42).Text)
                lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(48).Text)
                lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(49).Text)
                lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(13).Text)
                lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(14).Text)
                lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(15).Text)
                lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(16).Text)
                lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(17).Text)
                lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(18).Text)
                lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(19).Text)
                lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(38).Text)
                lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(39).Text)
                lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(40).Text)
                lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(41).Text)
                lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(43).Text)
                ' Column 31 always starts as "0" and no edit field is filled from it in
                ' ListView3_Click.
                lvX.SubItems.Add("0")
            Next
            ' Setting Selected from code does not raise Click, so the handler is called directly
            ' to fill the edit fields from the first row. This runs only when n1 is not 0, so
            ' Items(0) exists whenever the count matches the copied rows.
            ListView3.Items(0).Selected = True
            ListView3_Click(ListView3, New System.EventArgs())
        End If
        '略図入力データを設定（入力で必要な部分だけ）
        If fＨデータ.LVＨ基本.Items(8).SubItems(3).Text = Nothing Then
            Me.TB測点間距離.Text = "20" : Me.ComboBox1M.Text = "No."
        Else
            Me.ComboBox1M.Text = fＨデータ.LVＨ基本.Items(8).SubItems(2).Text
            Me.TB測点間距離.Text = fＨデータ.LVＨ基本.Items(8).SubItems(3).Text
        End If
        ' Scale, table position and table row count come from further columns of row 8, and the
        ' three ComboM fields come from row 5. ComboM6 later decides the decimal places of 単距離 in
        ' TB新規追加D1_Click.
        Me.TB縮尺横.Text = fＨデータ.LVＨ基本.Items(8).SubItems(6).Text
        Me.TB縮尺縦.Text = fＨデータ.LVＨ基本.Items(8).SubItems(7).Text
        Me.TB数量表Ｘ.Text = fＨデータ.LVＨ基本.Items(8).SubItems(10).Text
        Me.TB数量表Ｙ.Text = fＨデータ.LVＨ基本.Items(8).SubItems(11).Text
        Me.TB数量表行数.Text = fＨデータ.LVＨ基本.Items(8).SubItems(13).Text
        Me.ComboM5.Text = fＨデータ.LVＨ基本.Items(5).SubItems(14).Text
        Me.ComboM6.Text = fＨデータ.LVＨ基本.Items(5).SubItems(15).Text
        Me.ComboM7.Text = fＨデータ.LVＨ基本.Items(5).SubItems(16).Text
        ' This shows the source list's full count rather than n1; ListView3_Click overwrites both
        ' count labels with this form's own row count whenever it runs.
        Me.L図面数D1.Text = fＨデータ.ListView3.Items.Count
        'テスト
        For i = 0 To n1 - 1
            lvX = ListView2.Items.Add(fＨデータ.ListView3.Items.Item(i).Text)
            lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(1).Text &
                             fＨデータ.ListView3.Items.Item(i).SubItems(3).Text &
                             fＨデータ.ListView3.Items.Item(i).SubItems(4).Text &
                             fＨデータ.ListView3.Items.Item(i).SubItems(5).Text)
            lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(6).Text)
            lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(13).Text)
            lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(38).Text)
            lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(7).Text)
            lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(14).Text)
            lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(39).Text)
            lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(8).Text)
            lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(15).Text)
            lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(40).Text)
            lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(42).Text)
            lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(43).Text)
            lvX.SubItems.Add(fＨデータ.ListView3.Items.Item(i).SubItems(41).Text)
            ' Set once per copied row, so RadioButton1 is checked here only when at least one row
            ' exists.
            Me.RadioButton1.Checked = True
        Next
        Me.L図面数D2.Text = fＨデータ.ListView3.Items.Count
        Me.PBoxH2.Visible = False
        Me.PBoxH3.Visible = False
        Me.PBoxH4.Visible = False
        Me.PBoxH5.Visible = False
        Me.PBoxH6.Visible = False
        Me.PBoxH7.Visible = False
        '控除
        Dim n2 As Integer = fＨデータ.LVＨ基本.Items(6).SubItems(3).Text     'データ行数
        If n2 <> 0 Then
            For i = 0 To n2 - 1
                lvX = LVM控除.Items.Add(fＨデータ.LVM控除.Items.Item(i).SubItems(0).Text)
                lvX.SubItems.Add(fＨデータ.LVM控除.Items.Item(i).SubItems(1).Text)
                lvX.SubItems.Add(fＨデータ.LVM控除.Items.Item(i).SubItems(2).Text)
                lvX.SubItems.Add(fＨデータ.LVM控除.Items.Item(i).SubItems(3).Text)
                lvX.SubItems.Add(fＨデータ.LVM控除.Items.Item(i).SubItems(4).Text)
                lvX.SubItems.Add(fＨデータ.LVM控除.Items.Item(i).SubItems(5).Text)
            Next
        End If
        Me.TextBoxK5.Text = fＨデータ.LVＨ基本.Items(6).SubItems(8).Text
        Me.TextBoxK6.Text = fＨデータ.LVＨ基本.Items(6).SubItems(9).Text
        ' 用紙がA1-A3以外なら、自動段替えボタンを非表示にする
        If fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A4" Then
            Me.Btn自動段替.Visible = False
        Else
            Me.Btn自動段替.Visible = True
        End If
        '中分有りか無しかを判定して、中分を非表示にする。
        If fＨデータ.LVＨ基本.Items(6).SubItems(7).Text = "0" Then
            Me.RB中分無し.Checked = True : Me.RB中分有り.Checked = False
            Me.TB中分L.Enabled = False
            Me.TB中分R.Enabled = False
        Else
            Me.RB中分無し.Checked = False : Me.RB中分有り.Checked = True
            Me.TB中分L.Enabled = True
            Me.TB中分R.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Copies the selected row into the edit fields, using the 32-column layout built on load.
    ''' The station counts beside both page boxes follow the list, which append, insert and delete
    ''' change before they call this.
    ''' </summary>
    Private Sub ListView3_Click(sender As Object, e As EventArgs) Handles ListView3.Click
        Me.L図面数D1.Text = Me.ListView3.Items.Count
        Me.L図面数D2.Text = Me.ListView3.Items.Count
        If Me.ListView3.SelectedItems.Count > 0 Then
            ' Label1M keeps the 1-based row number that the insert and delete handlers test for
            ' "0" or empty and that the delete handler converts with CInt. When nothing is
            ' selected it keeps its previous value.
            Me.Label1M.Text = Me.ListView3.SelectedItems.Item(0).Text        '_SelectedItems後ろに、0、をつけ忘れないこと
            Me.TB番号D1.Text = Me.ListView3.SelectedItems.Item(0).Text
            Me.CBoxPage.Text = Me.ListView3.SelectedItems.Item(0).SubItems(1).Text
            Me.TB座標X.Text = Me.ListView3.SelectedItems.Item(0).SubItems(2).Text
            Me.TB座標Y.Text = Me.ListView3.SelectedItems.Item(0).SubItems(3).Text
            Me.Lbl測点記号.Text = Me.ListView3.SelectedItems.Item(0).SubItems(4).Text
            Me.TB測点.Text = Me.ListView3.SelectedItems.Item(0).SubItems(6).Text
            Me.Lblプラス記号.Text = Me.ListView3.SelectedItems.Item(0).SubItems(7).Text
            Me.TBプラス距離.Text = Me.ListView3.SelectedItems.Item(0).SubItems(8).Text
            Me.Lbl単距離.Text = Me.ListView3.SelectedItems.Item(0).SubItems(9).Text
            Me.TB幅員L.Text = Me.ListView3.SelectedItems.Item(0).SubItems(10).Text
            Me.TB幅員R.Text = Me.ListView3.SelectedItems.Item(0).SubItems(11).Text
            Me.Lbl平均幅L.Text = Me.ListView3.SelectedItems.Item(0).SubItems(12).Text
            Me.Lbl平均幅R.Text = Me.ListView3.SelectedItems.Item(0).SubItems(13).Text
            Me.Lbl面積L.Text = Me.ListView3.SelectedItems.Item(0).SubItems(14).Text
            Me.Lbl面積R.Text = Me.ListView3.SelectedItems.Item(0).SubItems(15).Text
            Me.Lbl全幅員.Text = Me.ListView3.SelectedItems.Item(0).SubItems(16).Text
            Me.TB中分L.Text = Me.ListView3.SelectedItems.Item(0).SubItems(17).Text
            Me.TB中分R.Text = Me.ListView3.SelectedItems.Item(0).SubItems(18).Text
            Me.Lbl実単距離.Text = Me.ListView3.SelectedItems.Item(0).SubItems(19).Text
            Me.Lbl実幅員L.Text = Me.ListView3.SelectedItems.Item(0).SubItems(20).Text
            Me.Lbl実幅員R.Text = Me.ListView3.SelectedItems.Item(0).SubItems(21).Text
            Me.Lbl実平均幅L.Text = Me.ListView3.SelectedItems.Item(0).SubItems(22).Text
            Me.Lbl実平均幅R.Text = Me.ListView3.SelectedItems.Item(0).SubItems(23).Text
            Me.Lbl実面積L.Text = Me.ListView3.SelectedItems.Item(0).SubItems(24).Text
            Me.Lbl実面積R.Text = Me.ListView3.SelectedItems.Item(0).SubItems(25).Text
            ' Local columns 5, 26 to 29 and 31 are not shown in any field; column 30 (source 43)
            ' is the last one displayed.
            Me.Lbl実全幅員.Text = Me.ListView3.SelectedItems.Item(0).SubItems(30).Text
        End If
    End Sub
    Private Sub ListView2_Click(sender As Object, e As EventArgs) Handles ListView2.Click
        If Me.ListView2.SelectedItems.Count = 0 Then Exit Sub
        ' n is the 0-based ListView2 index. Insert and delete change both lists at the same
        ' position, so the same index selects the matching ListView3 row at the end of this
        ' handler.
        Dim n As Integer = Me.ListView2.SelectedItems(0).Index
        If Me.ListView2.SelectedItems.Count > 0 Then
            Me.Label1.Text = Me.ListView2.SelectedItems.Item(0).Text
            Me.TB番号D2.Text = Me.ListView2.SelectedItems.Item(0).Text
            Me.Label2.Text = Me.ListView2.SelectedItems.Item(0).SubItems(1).Text
            Me.Lbl設単距離.Text = Me.ListView2.SelectedItems.Item(0).SubItems(2).Text
            Me.TB実単距離.Text = Me.ListView2.SelectedItems.Item(0).SubItems(3).Text
            Me.Lbl差単距離.Text = Me.ListView2.SelectedItems.Item(0).SubItems(4).Text
            Me.Lbl設幅員L.Text = Me.ListView2.SelectedItems.Item(0).SubItems(5).Text
            Me.TB実幅員L.Text = Me.ListView2.SelectedItems.Item(0).SubItems(6).Text
            Me.Lbl差幅員L.Text = Me.ListView2.SelectedItems.Item(0).SubItems(7).Text
            Me.Lbl設幅員R.Text = Me.ListView2.SelectedItems.Item(0).SubItems(8).Text
            Me.TB実幅員R.Text = Me.ListView2.SelectedItems.Item(0).SubItems(9).Text
            Me.Lbl差幅員R.Text = Me.ListView2.SelectedItems.Item(0).SubItems(10).Text
            Me.Lbl設全幅員.Text = Me.ListView2.SelectedItems.Item(0).SubItems(11).Text
            Me.TB実全幅員.Text = Me.ListView2.SelectedItems.Item(0).SubItems(12).Text
            Me.Lbl差全幅員.Text = Me.ListView2.SelectedItems.Item(0).SubItems(13).Text
        End If
        ' Only ListView3's selection changes here. Its Click handler is not called, so the
        ' ListView3 edit fields keep showing the row they showed before.
        Me.ListView3.Items(n).Selected = True
    End Sub

    Private Sub LVM控除_Click(sender As Object, e As EventArgs) Handles LVM控除.Click
        If Me.LVM控除.SelectedItems.Count > 0 Then
            ' LabelK1 receives the row number that BtnK挿入_Click and BtnK削除_Click test for "0" or
            ' empty before acting.
            Me.LabelK1.Text = Me.LVM控除.SelectedItems.Item(0).Text
            Me.TextBoxK1.Text = Me.LVM控除.SelectedItems.Item(0).SubItems(1).Text
            Me.TextBoxK2.Text = Me.LVM控除.SelectedItems.Item(0).SubItems(2).Text
            Me.TextBoxK3.Text = Me.LVM控除.SelectedItems.Item(0).SubItems(3).Text
            Me.TextBoxK4.Text = Me.LVM控除.SelectedItems.Item(0).SubItems(4).Text
            Me.LabelK2.Text = Me.LVM控除.SelectedItems.Item(0).SubItems(5).Text
        End If
    End Sub
    '======================' 1行挿入データ
    Private Sub TB１行挿入D1_Click(sender As Object, e As EventArgs) Handles TB１行挿入D1.Click
        ' Rejects an empty or "0" row number and the case where no row is selected. After this,
        ' only the selected item's index is used, not Label1M.
        If Me.Label1M.Text = "0" Or Me.Label1M.Text = Nothing Or ListView3.SelectedItems.Count = 0 Then
            MessageBox.Show("挿入する行（測点）を指定してください !", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        '選択された行番号
        Dim a As Integer = ListView3.SelectedItems(0).Index         'ListView3の選択された項目の行番号
        Dim n As Integer = Me.ListView3.Items.Count                'データ行数
        ' a is 0-based, so selecting the first row gives a = 0 and nothing happens. Rows can only
        ' be inserted before the second row or a later one.
        If a < 1 Then
        Else
            Dim LVm As ListViewItem  'データをListView3に渡すためのListViewItem
            If Me.ListView3.SelectedItems.Count > 0 Then
                ' The new row takes index a and pushes the selected row down, so it sits between
                ' rows a-1 and a. Its text is a placeholder that the renumbering loop below
                ' overwrites.
                LVm = Me.ListView3.Items.Insert(a, (a))
                ' Column 1 is copied from the row above, except that a = 1 gets "1". Columns 6 and
                ' 8 also come from the row above, so the new row starts at its predecessor's
                ' distance, with 単距離, widths and areas reset to "0".
                If a = 1 Then
                    LVm.SubItems.Add("1")
                Else
                    LVm.SubItems.Add(Me.ListView3.Items.Item(a - 1).SubItems(1).Text)
                End If
                LVm.SubItems.Add("")
                LVm.SubItems.Add("")
                LVm.SubItems.Add(Me.ComboBox1M.Text)     '記号
                LVm.SubItems.Add("0")
                LVm.SubItems.Add(Me.ListView3.Items.Item(a - 1).SubItems(6).Text)     '距離
                LVm.SubItems.Add("+")                   'その他記号
                LVm.SubItems.Add(Me.ListView3.Items.Item(a - 1).SubItems(8).Text)
                LVm.SubItems.Add("0") '単距離
                LVm.SubItems.Add("0") 'L幅員初期化
                LVm.SubItems.Add("0") 'R幅員初期化
                LVm.SubItems.Add("0") 'L平均幅員初期化
                LVm.SubItems.Add("0") 'R平均幅員初期化
                LVm.SubItems.Add("0") 'L面積初期化
                LVm.SubItems.Add("0") 'R面積初期化
                LVm.SubItems.Add("0")
                LVm.SubItems.Add("0")
                LVm.SubItems.Add("0")
                LVm.SubItems.Add("0")
                LVm.SubItems.Add("0")
                LVm.SubItems.Add("0")
                LVm.SubItems.Add("0")
                LVm.SubItems.Add("0")
                LVm.SubItems.Add("0")
                LVm.SubItems.Add("0")
                LVm.SubItems.Add("0")
                LVm.SubItems.Add("0")
                LVm.SubItems.Add("0")
                LVm.SubItems.Add("0")
                LVm.SubItems.Add("0")
                LVm.SubItems.Add("0")
                '測点
                For i = 0 To n
                    ListView3.Items.Item(i).Text = i + 1
                Next
                LVm.Selected = True
                ListView3_Click(ListView3, New System.EventArgs())
            End If
            TabPage2.Visible = True
            ' Row a is selected before the insert, so that existing row stays selected and moves
            ' down to index a+1.
            ListView2.Items.Item(a).Selected = True
            Dim lvX As ListViewItem  '他のListViewにデータを渡すためのListViewItem
            ' The matching ListView2 row goes to the same index a, which keeps index-based
            ' selection in ListView2_Click aligned. Its label joins ComboBox1M with the distance
            ' and plus distance of ListView3 row a-1, still the row above after the insert, and
            ' its twelve value columns are "0".
            lvX = Me.ListView2.Items.Insert(a, (a))
            lvX.SubItems.Add(Me.ComboBox1M.Text & Me.ListView3.Items.Item(a - 1).SubItems(6).Text &
                              "+" & Me.ListView3.Items.Item(a - 1).SubItems(8).Text)
            lvX.SubItems.Add("0")
            lvX.SubItems.Add("0")
            lvX.SubItems.Add("0")
            lvX.SubItems.Add("0")
            lvX.SubItems.Add("0")
            lvX.SubItems.Add("0")
            lvX.SubItems.Add("0")
            lvX.SubItems.Add("0")
            lvX.SubItems.Add("0")
            lvX.SubItems.Add("0")
            lvX.SubItems.Add("0")
            lvX.SubItems.Add("0")
            '測点番号
            For i = 0 To n
                ListView2.Items.Item(i).Text = i + 1
            Next
        End If
    End Sub
    '控除挿入
    Private Sub BtnK挿入_Click(sender As Object, e As EventArgs) Handles BtnK挿入.Click
        If Me.LabelK1.Text = "0" Or Me.LabelK1.Text = Nothing Then
            MessageBox.Show("挿入する行（測点）を指定してください !", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        '選択された行番号
        Dim n0 As Integer = LVM控除.SelectedItems.Item(0).Index         'LVM控除の選択された項目の行番号
        n = Me.LVM控除.Items.Count                'データ行数
        If n0 < 1 Then
        Else
            Dim LVm As ListViewItem  'データをLVM控除に渡すためのListViewItem
            If Me.LVM控除.SelectedItems.Count > 0 Then
                ' The new row goes before the selected one with defaults "0", "", "0", "0", "0".
                ' Renumbering 0..n covers every row because n was read before the insert.
                LVm = Me.LVM控除.Items.Insert(n0, (n0))
                LVm.SubItems.Add("0")
                LVm.SubItems.Add("")
                LVm.SubItems.Add("0")
                LVm.SubItems.Add("0")
                LVm.SubItems.Add("0")

                For i = 0 To n
                    LVM控除.Items.Item(i).Text = i + 1
                Next
                ' Selecting the new row and calling the handler directly shows its default values
                ' in the 控除 fields.
                LVm.Selected = True
                LVM控除_Click(LVM控除, New System.EventArgs())
            End If

        End If
    End Sub
    '======================' 1行削除データ
    Private Sub TB１行削除D1_Click(sender As Object, e As EventArgs) Handles TB１行削除D1.Click
        If Me.Label1M.Text = "0" Or Me.Label1M.Text = Nothing Then
            MessageBox.Show("削除する行（測点）を指定してください !", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' n is the 1-based row number from the last ListView3 click, and m is the row count before
        ' anything is removed.
        Dim n As Integer = CInt(Me.Label1M.Text)        ''選択された行番号
        Dim i As Integer
        Dim m As Integer = Me.ListView3.Items.Count     'データ行数
        If Me.ListView3.SelectedItems.Count > 0 Then
            ' Only Yes continues; No or any other result leaves both lists unchanged.
            Select Case MessageBox.Show("データ行番号（" & n & "）のデータを消去しますか？", _
                                        "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                Case System.Windows.Forms.DialogResult.Yes
                Case System.Windows.Forms.DialogResult.No
                    Exit Sub
                Case Else
                    Exit Sub
            End Select
            ' 測点数（行数）が２以下であれば、全ての行を消去できない
            If m <= 2 And n <= 2 Then
                MessageBox.Show("入力データを２測点以上にして下さい。", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            '先頭のＸＹ座標を消す
            If n = 1 Then
                Me.ListView3.Items(n).SubItems(2).Text = Me.ListView3.Items(n - 1).SubItems(2).Text
                Me.ListView3.Items(n).SubItems(3).Text = Me.ListView3.Items(n - 1).SubItems(3).Text
            End If
            'ListView3の削除
            '座標
            TabPage2.Visible = True
            ' ListView2 loses the row at the same 0-based index n-1 and is renumbered 1..m-1, so
            ' it stays aligned with ListView3.
            Me.ListView2.Items.Item(n - 1).Selected = True
            Me.ListView2.Items.RemoveAt(n - 1)
            '測点
            For i = 0 To m - 2
                Me.ListView2.Items(i).Text = i + 1
            Next
            'データ削除
            Me.ListView3.Items.Remove(Me.ListView3.SelectedItems(0))
            '測点
            If m <> 1 Then
                ' The selected ListView3 row has just been removed, so indices 0..m-2 cover the
                ' remaining rows.
                For i = 0 To m - 2
                    Me.ListView3.Items.Item(i).Text = i + 1
                Next
                ' After deleting the last row (n = m), the new last row at index n-2 is selected.
                ' Otherwise index n-1 now holds the row that followed the deleted one. Example: m
                ' = 5, n = 3 selects index 2, the former row 4, now numbered 3.
                If n = m Then
                    Me.ListView3.Items(n - 2).Selected = True
                Else
                    Me.ListView3.Items(n - 1).Selected = True
                End If
                ListView3_Click(ListView3, New System.EventArgs())
            End If
        End If
    End Sub
    '控除削除
    Private Sub BtnK削除_Click(sender As Object, e As EventArgs) Handles BtnK削除.Click
        If Me.LabelK1.Text = "0" Or Me.LabelK1.Text = Nothing Then
            MessageBox.Show("削除する行（測点）を指定してください !", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Follows the same steps as the main delete, but with no two-row minimum and no second
        ' list; n is the row count before removal.
        Dim n0 As Integer = CInt(Me.LabelK1.Text)       '選択された行番号
        Dim i As Integer
        n = Me.LVM控除.Items.Count     'データ行数
        If Me.LVM控除.SelectedItems.Count > 0 Then
            Select Case MessageBox.Show("データ図番（" & n0 & "）のデータを消去しますか？", _
                                        "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                Case System.Windows.Forms.DialogResult.Yes
                Case System.Windows.Forms.DialogResult.No
                    Exit Sub
                Case Else
                    Exit Sub
            End Select
            'データ削除
            Me.LVM控除.Items.Remove(Me.LVM控除.SelectedItems(0))
            '測点
            If n <> 1 Then
                ' Runs only when rows remain. If the only row was removed, there is no reselect,
                ' and the 控除 fields keep the deleted row's values.
                For i = 0 To n - 2
                    Me.LVM控除.Items.Item(i).Text = i + 1
                Next
                ' n0 = n means the last row was deleted, so index n0-2 is the new last row.
                ' Otherwise index n0-1 holds the row that moved up.
                If n0 = n Then
                    Me.LVM控除.Items(n0 - 2).Selected = True
                Else
                    Me.LVM控除.Items(n0 - 1).Selected = True
                End If
                LVM控除_Click(LVM控除, New System.EventArgs())
            End If
        End If
    End Sub
    '======================' 新規追加データ
    Private Sub TB新規追加D1_Click(sender As Object, e As EventArgs) Handles TB新規追加D1.Click
        ' Appends a row after the last one. n is the count before the append, so the new row is
        ' numbered n+1.
        Dim n As Integer = Me.ListView3.Items.Count     'データ行数
        If n < 1 Then
            ' With an empty list only TB測点 is reset. The other edit fields keep their current
            ' values, and the new row's column 9 takes whatever Lbl単距離 shows.
            Me.TB測点.Text = "0"
        Else
            ' P1 and P2 are columns 6 and 8 of the last row. The new station is P1 + 1 with an
            ' empty plus distance.
            Dim P1 As Double = CDbl((Me.ListView3.Items(n - 1).SubItems(6).Text))
            Dim P2 As Double = CDbl((Me.ListView3.Items(n - 1).SubItems(8).Text))
            Me.Label1M.Text = n + 1
            Me.Lbl測点記号.Text = Me.ComboBox1M.Text
            Me.TB測点.Text = CDbl((Me.ListView3.Items(n - 1).SubItems(6).Text)) + 1
            Me.Lblプラス記号.Text = ""
            Me.TBプラス距離.Text = ""
            ' 単距離 is the new station times the interval minus (P1 times the interval plus P2),
            ' which reduces to interval minus P2. Example: interval 20, P1 = 3, P2 = 5 gives 4*20
            ' - (3*20 + 5) = 15.
            Me.Lbl単距離.Text = CDbl(Me.TB測点.Text) * CDbl(Me.TB測点間距離.Text) - (P1 * CDbl(Me.TB測点間距離.Text) + P2)
            ' Both sides are strings, so this compares text rather than numbers. A result of
            ' exactly "0" fails and is stored as it is.
            If Me.Lbl単距離.Text > "0" Then
                ' ComboM6 values "0" to "3" pick 0 to 3 decimal places, rounding through Single;
                ' for example, 15 becomes "15.0" with "1". Any other value leaves the text
                ' unformatted.
                If Me.ComboM6.Text = "0" Then
                    Dim II = CSng(Me.Lbl単距離.Text)
                    Me.Lbl単距離.Text = Format(II, "0")
                ElseIf Me.ComboM6.Text = "1" Then
                    Dim II = CSng(Me.Lbl単距離.Text)
                    Me.Lbl単距離.Text = Format(II, "0.0")
                ElseIf Me.ComboM6.Text = "2" Then
                    Dim II = CSng(Me.Lbl単距離.Text)
                    Me.Lbl単距離.Text = Format(II, "0.00")
                ElseIf Me.ComboM6.Text = "3" Then
                    Dim II = CSng(Me.Lbl単距離.Text)
                    Me.Lbl単距離.Text = Format(II, "0.000")
                End If
            End If

            Me.TB幅員L.Text = "0"
            Me.TB幅員R.Text = "0"
        End If
        'データをListView3にリスト設定
        Dim lvX As ListViewItem = ListView3.Items.Add(CStr(n + 1))   'データをListView3に渡すためのListViewItem
        If n = 0 Then
            lvX.SubItems.Add("1")
        Else
            lvX.SubItems.Add(Me.ListView3.Items.Item(n - 1).SubItems(1).Text)
        End If
        ' Only the first row gets coordinates, chosen by the paper size in column 11 of LVＨ基本 row
        ' 1: A1 300/450, A2 250/400, A3 200/250, A4 150/200. Later rows leave columns 2 and 3
        ' empty.
        If n = 0 Then
            If fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A1" Then
                lvX.SubItems.Add("300")
                lvX.SubItems.Add("450")
            ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A2" Then
                lvX.SubItems.Add("250")
                lvX.SubItems.Add("400")
            ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A3" Then
                lvX.SubItems.Add("200")
                lvX.SubItems.Add("250")
            ElseIf fＨデータ.LVＨ基本.Items(1).SubItems(11).Text = "A4" Then
                lvX.SubItems.Add("150")
                lvX.SubItems.Add("200")
            End If
        Else
            lvX.SubItems.Add("")
            lvX.SubItems.Add("")
        End If
        ' The rest follows the 32-column layout: symbol in 4, station in 6, "+" in 7, plus
        ' distance "0" in 8, the computed 単距離 in 9, and zeros through column 31.
        lvX.SubItems.Add(Me.Lbl測点記号.Text)     '記号
        lvX.SubItems.Add("0")
        lvX.SubItems.Add(Me.TB測点.Text)     '距離
        lvX.SubItems.Add("+")                   'その他記号
        lvX.SubItems.Add("0")
        lvX.SubItems.Add(Me.Lbl単距離.Text)
        lvX.SubItems.Add("0")
        lvX.SubItems.Add("0")
        lvX.SubItems.Add("0")
        lvX.SubItems.Add("0")
        lvX.SubItems.Add("0")
        lvX.SubItems.Add("0")
        lvX.SubItems.Add("0")
        lvX.SubItems.Add("0")
        lvX.SubItems.Add("0")
        lvX.SubItems.Add("0")
        lvX.SubItems.Add("0")
        lvX.SubItems.Add("0")
        lvX.SubItems.Add("0")
        lvX.SubItems.Add("0")
        lvX.SubItems.Add("0")
        lvX.SubItems.Add("0")
        lvX.SubItems.Add("0")
        lvX.SubItems.Add("0")
        lvX.SubItems.Add("0")
        lvX.SubItems.Add("0")
        lvX.SubItems.Add("0")
        lvX.SubItems.Add("0")
        lvX.Selected = True
        ' Calling the handler reloads the edit fields from the new row, so TBプラス距離 now shows "0"
        ' and both count labels include the new row.
        ListView3_Click(ListView3, New System.EventArgs())
        'ListView3の一部のデータをListView2に表示
        Me.TB測点.Focus()
        TabPage2.Visible = True
        ' ListView2 gets a matching last row. Its label joins symbol and station with no plus
        ' part, its 設 単距離 column takes Lbl単距離, and the remaining eleven columns are "0".
        lvX = Me.ListView2.Items.Add(CStr(n + 1))
        lvX.SubItems.Add(Me.Lbl測点記号.Text & Me.TB測点.Text)
        lvX.SubItems.Add(Me.Lbl単距離.Text)
        lvX.SubItems.Add("0")
        lvX.SubItems.Add("0")
        lvX.SubItems.Add("0")
        lvX.SubItems.Add("0")
        lvX.SubItems.Add("0")
        lvX.SubItems.Add("0")
        lvX.SubItems.Add("0")
        lvX.SubItems.Add("0")
        lvX.SubItems.Add("0")
        lvX.SubItems.Add("0")
        lvX.SubItems.Add("0")
    End Sub

End Class
