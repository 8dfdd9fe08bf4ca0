' Creates data sheets from two toolbar and menu commands, either a new sheet filled with default
' values or a sheet converted from an .hsa area and development file. Both paths create a
' frmデータシート as an MDI child of this form, fill its ListView3 rows and its LVＨ基本 settings rows, and
' then call ﾂｰﾙﾊﾞｰ図番表示. Only one sheet may be open at a time: the new-sheet path refuses while a
' child exists, and the conversion path asks whether to discard or save it first. The conversion
' reads the file with sequential Input calls on file number 1 into shared form-level fields,
' copies them into the sheet, and then runs the data input form's 決定 button once. The toolbar
' buttons only forward to the menu handlers.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "他ファイルで使う定数"

#End Region

#Region "共通プロシージャ"
    ''' <summary>
    ''' Toolbar entry for a new sheet; it hands the work to the menu handler, so both commands
    ''' behave the same.
    ''' </summary>
    Private Sub TSB新規_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB新規.Click
        'このモジュールの新規1_Click()を実行
        On Error GoTo Err_TSB新規_Click
        ' The menu item itself is passed as sender. Any error that escapes the call jumps to the
        ' label below, which only ends the method, so nothing is reported.
        Call 新規1_Click(新規1, New System.EventArgs())
Err_TSB新規_Click:
        Exit Sub
    End Sub
    ''' <summary>
    ''' Builds an empty sheet with two preset table rows and preset settings in row 8 of LVＨ基本. It
    ''' then shows the sheet and the drawing size form, but only when no MDI child is open.
    ''' </summary>
    Private Sub 新規1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 新規1.Click

        Dim frmData As New frmデータシート       '開くフォームのインスタンス作成"
        Dim lvwitem As ListViewItem              '登録用変数定義
        Dim frmNew As New frmデータ入力
        Dim frm図面サイズForm As New frm図面サイズ     '開くフォームのインスタンス作成"

        ' The parent is set before the open-child check. The check reads ActiveMdiChild and is not
        ' changed by this line, because the sheet is not shown yet.
        frmData.MdiParent = Me      '子ウインドウを開く前に親子関係を作る。

        ' From here on, any run-time error jumps to 新規ファイルの作成 at the end of the method. That label
        ' ends the method without a message.
        On Error GoTo 新規ファイルの作成
        ' Any open child, not only a data sheet, blocks a new sheet.
        If ActiveMdiChild Is Nothing Then

            '----------------------------------------------
            ' ListViewへのデータの登録（レイヤーヘッダー）
            '----------------------------------------------

            With frmData
                ' Row 1 of the table gets 54 subitems after its text. That is the same column
                ' count the conversion loop writes for each point, so new and converted sheets
                ' share one column layout.
                lvwitem = .ListView3.Items.Add("1")
                lvwitem.SubItems.Add("No.")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("+")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("6.500")
                lvwitem.SubItems.Add("6.500")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("200")
                lvwitem.SubItems.Add("322.031")
                lvwitem.SubItems.Add("200")
                lvwitem.SubItems.Add("577.969")
                lvwitem.SubItems.Add("200")
                lvwitem.SubItems.Add("1")
                lvwitem.SubItems.Add("200")
                lvwitem.SubItems.Add("450")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("51.613")
                lvwitem.SubItems.Add("501.371")
                lvwitem.SubItems.Add("51.613")
                lvwitem.SubItems.Add("436.371")
                lvwitem.SubItems.Add("51.613")
                lvwitem.SubItems.Add("1")

                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("-6500")
                lvwitem.SubItems.Add("-6500")
                lvwitem.SubItems.Add("-13000")
                lvwitem.SubItems.Add("13.000")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")

                ' Row 2 leaves subitems 28 and 29 blank, while row 1 holds 200 and 450 there. The
                ' conversion loop follows the same pattern: only its first row gets values in
                ' those two columns.
                lvwitem = .ListView3.Items.Add("2")
                lvwitem.SubItems.Add("No.")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("1")
                lvwitem.SubItems.Add("+")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("20.00")
                lvwitem.SubItems.Add("6.500")
                lvwitem.SubItems.Add("6.500")
                lvwitem.SubItems.Add("6.500")
                lvwitem.SubItems.Add("6.500")
                lvwitem.SubItems.Add("130.0")
                lvwitem.SubItems.Add("130.0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("593.75")
                lvwitem.SubItems.Add("322.031")
                lvwitem.SubItems.Add("593.75")
                lvwitem.SubItems.Add("577.969")
                lvwitem.SubItems.Add("593.75")
                lvwitem.SubItems.Add("1")
                lvwitem.SubItems.Add("")
                lvwitem.SubItems.Add("")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("151.613")
                lvwitem.SubItems.Add("501.371")
                lvwitem.SubItems.Add("151.613")
                lvwitem.SubItems.Add("436.371")
                lvwitem.SubItems.Add("151.613")
                lvwitem.SubItems.Add("1")
                lvwitem.SubItems.Add("-20000")
                lvwitem.SubItems.Add("-6500")
                lvwitem.SubItems.Add("-6500")
                lvwitem.SubItems.Add("-13000")
                lvwitem.SubItems.Add("13.000")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("13.000")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("260.0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
                lvwitem.SubItems.Add("0")
            End With
            ' This uses index 8, so the sheet's LVＨ基本 must already hold at least nine rows with
            ' fifteen or more subitems each. Otherwise the assignment throws and control goes to
            ' 新規ファイルの作成.
            With frmData.LVＨ基本.Items(8)
                .SubItems(1).Text = "2"         '基本データシート
                .SubItems(2).Text = "No."
                .SubItems(3).Text = "20"
                .SubItems(4).Text = "0"
                .SubItems(5).Text = "0"
                .SubItems(6).Text = "200"
                .SubItems(7).Text = "200"
                .SubItems(8).Text = "2.5"
                .SubItems(9).Text = "2.5"
                .SubItems(10).Text = "1000"
                .SubItems(11).Text = "1600"
                .SubItems(12).Text = "6.5"
                .SubItems(13).Text = "25"
                .SubItems(14).Text = "593.75"
            End With
            frmData.Show()          '※ これは絶対必要・・フォームに表示させる前にListViewへのデータの表示はできない ERROR!!

            Call ﾂｰﾙﾊﾞｰ図番表示()

            ' The drawing size form is opened without waiting, after the sheet is on screen, and
            ' only on the new-sheet path.
            frm図面サイズForm.Show()
        Else
            MessageBox.Show("現在開いているファイルを閉じてから新規ファイルを開いて下さい", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The sheet was never shown, so it is disposed here rather than closed.
            frmData.Dispose()
        End If
        Exit Sub

新規ファイルの作成:

    End Sub

    ''' <summary>
    ''' Returns True when the line contains "1A" anywhere. InStr gives the 1-based position and 0
    ''' when the text is not found. For example, "X1A" gives 2 and so True, while "1a" gives 0 under
    ''' the default binary comparison. The conversion writes the same "1A" into LVＨ基本 row 2, subitem
    ''' 10.
    ''' </summary>
    Private Function search(ByVal fLine As String) As Boolean
        Dim i As Integer
        Dim flg As Boolean = False
        i = InStr(fLine, "1A")
        If i > 0 Then flg = True
        Return flg
    End Function

    ''' <summary>
    ''' The same test as search, but for "1B". For example, "21B" gives position 2 and returns True.
    ''' </summary>
    Private Function search2(ByVal fLine As String) As Boolean
        Dim i As Integer
        Dim flg As Boolean = False
        i = InStr(fLine, "1B")
        If i > 0 Then flg = True
        Return flg
    End Function

    ''' <summary>
    ''' Converts an .hsa file into a new data sheet. First it settles any open child through
    ''' discard, save or cancel. It then reads the file's header and one record per point into the
    ''' sheet, sets the sheet's scale ratios from its window size, and finally runs the input form's
    ''' 決定 button.
    ''' </summary>
    Private Sub 切削ファイル変換_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 切削ファイル変換.Click
        ''開くフォームのインスタンス作成"

        Dim frmData As New frmデータシート       '開くフォームのインスタンス作成"
        ' The sheet becomes an MDI child here, so showing it later places it inside this window.
        frmData.MdiParent = Me      '子ウインドウを開く前に親子関係を作る。

        ' Errors from here on, including bad numbers in the file and reads past its end, go to
        ' エラー処理. That handler closes file 1, disposes the sheet and shows Err.Description.
        On Error GoTo エラー処理

        Dim dir As String
        Dim i As Integer
        Dim A As DialogResult
        Dim A1 As Double
        ' With no child open, control goes straight to the file dialog.
        If ActiveMdiChild Is Nothing Then
        Else
            ' Yes discards the open sheet and closes it. No saves through 名前保存1_Click and closes
            ' only afterwards, so the sheet is still ActiveMdiChild while it is being saved; a
            ' cancelled or failed save, which leaves Label60 without the new name, keeps it open.
            ' Cancel leaves before any file dialog is shown.
            A = MessageBox.Show("現在オープンしているのファイルを保存しなくていいですね？", "ＨＳ面積・展開図２", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If A = DialogResult.Yes Then
                ActiveMdiChild.Close()
                MessageBox.Show("ＨＳ切削＆オーバーレイの【面積・展開図】ファイルを開きます。" & ControlChars.CrLf & ControlChars.CrLf, "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf A = DialogResult.No Then
                ファイル名 = Nothing
                Call 名前保存1_Click(名前保存1, New System.EventArgs())
                If fＨデータ.Label60.Text <> ファイル名 Then GoTo キャンセル処理
                MessageBox.Show("ＨＳ切削＆オーバーレイの【面積・展開図】ファイルを開きます。" & ControlChars.CrLf & ControlChars.CrLf, "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ActiveMdiChild.Close()
            ElseIf A = DialogResult.Cancel Then
                GoTo キャンセル処理
            End If
            ' Both the Yes and No paths jump past the cancel exit and continue to the file dialog.
            GoTo 次処理
キャンセル処理:
            Exit Sub
次処理:
        End If

        Dim lvwitem As ListViewItem
        Dim item As Integer
        Dim a3 As Double
        Dim b4 As Double
        'CommonDialogの.showメソッドによるダイアログボックスを表示  

        With OpenFileDialog1
            ' Clearing FileName stops the previous path from being offered again. CheckFileExists
            ' means only an existing file can be confirmed.
            .FileName = Nothing
            .CheckFileExists = True
            .RestoreDirectory = False
            .Filter = "面積展開図ファイル(*.hsa)|*.hsa"
            .Title = "面積展開図ファイルを開く"
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The filter does not stop a typed name with another extension, so the last four
                ' characters are checked again without regard to case. For example, "B.HSA"
                ' passes, but "B.hsa2" fails.
                If LCase(Strings.Right(OpenFileDialog1.FileName, 4)) = ".hsa" Then
                    frmData.Show()          '※ これは絶対必要・・フォームに表示させる前にListViewへのデータの表示はできない ERROR!!

                    ' File number 1 is fixed. If it is already open elsewhere, FileOpen raises an
                    ' error and control goes to エラー処理.
                    FileOpen(1, OpenFileDialog1.FileName, OpenMode.Input)

                    ' Each Input reads the next comma- or line-separated field in order. The
                    ' number and order of these calls must match the file layout exactly, or every
                    ' later value lands in the wrong variable.
                    Input(1, M測点数)
                    Input(1, M測点記号)
                    Input(1, M測点間距離)
                    Input(1, M座標X)
                    Input(1, M座標Y)
                    Input(1, M縮尺横)
                    Input(1, M縮尺縦)
                    Input(1, M倍率横)
                    Input(1, M倍率縦)
                    Input(1, カウント1)
                    Input(1, カウント2)
                    Input(1, 印刷種別)
                    Input(1, 単距離計)
                    Input(1, 面積計)
                    Input(1, 実測距離計)
                    Input(1, 実測面積計)
                    Input(1, 最大幅右)
                    Input(1, タイトル)
                    Input(1, タイトル1)
                    Input(1, タイトル2)
                    Input(1, タイトル3)
                    Input(1, タイトル4)
                    Input(1, タイトル5)
                    Input(1, タイトル6)
                    Input(1, タイトル7)
                    Input(1, タイトル8)
                    Input(1, Ｍ設定1)
                    Input(1, Ｍ設定2)
                    Input(1, Ｍ設定3)
                    Input(1, Ｍ設定4)
                    Input(1, Ｍ設定5)
                    Input(1, Ｍ設定6)
                    Input(1, Ｍ設定7)
                    Input(1, Ｍ設定8)
                    Input(1, Ｍ設定8)
                    Input(1, Ｍ設定9)
                    Input(1, ボタン11)
                    Input(1, 座標3)
                    Input(1, 座標4)
                    Input(1, HOM1)
                    Input(1, HOM2)
                    Input(1, HOM3)
                    Input(1, HOM4)
                    Input(1, HOM5)
                    Input(1, HOM6)
                    Input(1, HOM11)
                    Input(1, HOM12)
                    Input(1, HOM13)
                    ' The file stores HOM15 before HOM14. Row 10 below still places them at
                    ' subitems 14 and 15 by name.
                    Input(1, HOM15)
                    Input(1, HOM14)
                    Input(1, テキスト12)

                    With frmData
                        ' Row 1 takes the nine titles from the file. Its remaining columns get
                        ' fixed defaults that the file does not carry.
                        .LVＨ基本.Items(1).SubItems(1).Text = タイトル
                        .LVＨ基本.Items(1).SubItems(2).Text = タイトル1
                        .LVＨ基本.Items(1).SubItems(3).Text = タイトル2
                        .LVＨ基本.Items(1).SubItems(4).Text = タイトル3
                        .LVＨ基本.Items(1).SubItems(5).Text = タイトル4
                        .LVＨ基本.Items(1).SubItems(6).Text = タイトル5
                        .LVＨ基本.Items(1).SubItems(7).Text = タイトル6
                        .LVＨ基本.Items(1).SubItems(8).Text = タイトル7
                        .LVＨ基本.Items(1).SubItems(9).Text = タイトル8
                        .LVＨ基本.Items(1).SubItems(10).Text = "図示"
                        .LVＨ基本.Items(1).SubItems(11).Text = "A1"
                        .LVＨ基本.Items(1).SubItems(12).Text = "50"
                        .LVＨ基本.Items(1).SubItems(13).Text = "50"
                        ' Row 2 is filled with constants only, including the "1A" code and the
                        ' first drawing's name.
                        .LVＨ基本.Items(2).SubItems(1).Text = "1"
                        .LVＨ基本.Items(2).SubItems(2).Text = "0"
                        .LVＨ基本.Items(2).SubItems(3).Text = "0"
                        .LVＨ基本.Items(2).SubItems(4).Text = "0"
                        .LVＨ基本.Items(2).SubItems(5).Text = "0"
                        .LVＨ基本.Items(2).SubItems(6).Text = "0"
                        .LVＨ基本.Items(2).SubItems(7).Text = "0"
                        .LVＨ基本.Items(2).SubItems(8).Text = "0"
                        .LVＨ基本.Items(2).SubItems(9).Text = "0"
                        .LVＨ基本.Items(2).SubItems(10).Text = "1A"
                        .LVＨ基本.Items(2).SubItems(11).Text = "展開図(１)"
                        ' Row 3 is reset to fixed flags and zeros, whatever the sheet held before.
                        .LVＨ基本.Items(3).SubItems(1).Text = "1"
                        .LVＨ基本.Items(3).SubItems(2).Text = "1"
                        .LVＨ基本.Items(3).SubItems(3).Text = "1"
                        .LVＨ基本.Items(3).SubItems(4).Text = "1"
                        .LVＨ基本.Items(3).SubItems(5).Text = "1"
                        .LVＨ基本.Items(3).SubItems(6).Text = "1"
                        .LVＨ基本.Items(3).SubItems(7).Text = "1"
                        .LVＨ基本.Items(3).SubItems(8).Text = "1"
                        .LVＨ基本.Items(3).SubItems(9).Text = "1"
                        .LVＨ基本.Items(3).SubItems(10).Text = "0"
                        .LVＨ基本.Items(3).SubItems(11).Text = "0"
                        .LVＨ基本.Items(3).SubItems(12).Text = "0"
                        .LVＨ基本.Items(3).SubItems(13).Text = "0"
                        .LVＨ基本.Items(3).SubItems(14).Text = "0"
                        .LVＨ基本.Items(3).SubItems(15).Text = "0"
                        .LVＨ基本.Items(3).SubItems(16).Text = "0"
                        .LVＨ基本.Items(3).SubItems(17).Text = "0"
                        .LVＨ基本.Items(3).SubItems(18).Text = "0"
                        .LVＨ基本.Items(3).SubItems(19).Text = "0"
                        .LVＨ基本.Items(3).SubItems(20).Text = "0"
                        .LVＨ基本.Items(3).SubItems(21).Text = "0"
                        .LVＨ基本.Items(3).SubItems(22).Text = "0"
                        .LVＨ基本.Items(3).SubItems(23).Text = "0"
                        .LVＨ基本.Items(3).SubItems(24).Text = "0"

                        .LVＨ基本.Items(3).SubItems(25).Text = "0"
                        .LVＨ基本.Items(3).SubItems(26).Text = "0"
                        .LVＨ基本.Items(3).SubItems(27).Text = "0"
                        ' Row 5 takes the nine settings from the file into subitems 1 to 9.
                        ' Subitems 10 to 16 are fixed.
                        .LVＨ基本.Items(5).SubItems(1).Text = Ｍ設定1
                        .LVＨ基本.Items(5).SubItems(2).Text = Ｍ設定2
                        .LVＨ基本.Items(5).SubItems(3).Text = Ｍ設定3
                        .LVＨ基本.Items(5).SubItems(4).Text = Ｍ設定4
                        .LVＨ基本.Items(5).SubItems(5).Text = Ｍ設定5
                        .LVＨ基本.Items(5).SubItems(6).Text = Ｍ設定6
                        .LVＨ基本.Items(5).SubItems(7).Text = Ｍ設定7
                        .LVＨ基本.Items(5).SubItems(8).Text = Ｍ設定8
                        .LVＨ基本.Items(5).SubItems(9).Text = Ｍ設定9
                        .LVＨ基本.Items(5).SubItems(10).Text = "1"
                        .LVＨ基本.Items(5).SubItems(11).Text = "1"
                        .LVＨ基本.Items(5).SubItems(12).Text = "1"
                        .LVＨ基本.Items(5).SubItems(13).Text = "5"
                        .LVＨ基本.Items(5).SubItems(14).Text = "3"
                        .LVＨ基本.Items(5).SubItems(15).Text = "2"
                        .LVＨ基本.Items(5).SubItems(16).Text = "1"

                        .LVＨ基本.Items(7).SubItems(1).Text = "展開図"
                        .LVＨ基本.Items(7).SubItems(2).Text = "平積計算書1"
                        .LVＨ基本.Items(7).SubItems(3).Text = "2"
                        .LVＨ基本.Items(7).SubItems(4).Text = "1"
                        .LVＨ基本.Items(7).SubItems(5).Text = "5"
                        .LVＨ基本.Items(7).SubItems(6).Text = "3"
                        .LVＨ基本.Items(7).SubItems(7).Text = "100"
                        '''''              図形基本データ移行

                        .LVＨ基本.Items(8).SubItems(1).Text = M測点数
                        .LVＨ基本.Items(8).SubItems(2).Text = M測点記号
                        .LVＨ基本.Items(8).SubItems(3).Text = M測点間距離
                        .LVＨ基本.Items(8).SubItems(4).Text = "0"
                        .LVＨ基本.Items(8).SubItems(5).Text = "0"
                        .LVＨ基本.Items(8).SubItems(6).Text = M縮尺横
                        .LVＨ基本.Items(8).SubItems(7).Text = M縮尺縦
                        .LVＨ基本.Items(8).SubItems(8).Text = M倍率横
                        .LVＨ基本.Items(8).SubItems(9).Text = M倍率縦
                        ' Columns 10, 11 and 13 of row 8 get fixed values instead of anything from
                        ' the file. Columns 1 to 3 and 6 to 9 come from the header.
                        .LVＨ基本.Items(8).SubItems(10).Text = "300"
                        .LVＨ基本.Items(8).SubItems(11).Text = "1700"
                        .LVＨ基本.Items(8).SubItems(12).Text = 最大幅右
                        .LVＨ基本.Items(8).SubItems(13).Text = "15"
                        ' This is derived from the file's 最大幅右; for example, 6.5 × 155.357 =
                        ' 1009.8205. An empty or non-numeric value makes CDbl throw, and the
                        ' conversion ends with a message through エラー処理.
                        .LVＨ基本.Items(8).SubItems(14).Text = CStr(CDbl(最大幅右) * 155.357)
                        ' Row 6 is filled with constants only.
                        .LVＨ基本.Items(6).SubItems(1).Text = "0"
                        .LVＨ基本.Items(6).SubItems(2).Text = "2"
                        .LVＨ基本.Items(6).SubItems(3).Text = "0"
                        .LVＨ基本.Items(6).SubItems(4).Text = "0"
                        .LVＨ基本.Items(6).SubItems(5).Text = "100"
                        .LVＨ基本.Items(6).SubItems(6).Text = "100"
                        .LVＨ基本.Items(6).SubItems(7).Text = "0"
                        .LVＨ基本.Items(6).SubItems(8).Text = "500"
                        .LVＨ基本.Items(6).SubItems(9).Text = "100"
                        .LVＨ基本.Items(6).SubItems(10).Text = "0"
                        .LVＨ基本.Items(6).SubItems(11).Text = "900"
                        .LVＨ基本.Items(6).SubItems(12).Text = "100"
                        .LVＨ基本.Items(6).SubItems(13).Text = "0"
                        ' Row 10 mixes file values (HOM1 to HOM6 and HOM11 to HOM15) with fixed
                        ' values in the other subitems.
                        .LVＨ基本.Items(10).SubItems(1).Text = HOM1
                        .LVＨ基本.Items(10).SubItems(2).Text = HOM2
                        .LVＨ基本.Items(10).SubItems(3).Text = HOM3
                        .LVＨ基本.Items(10).SubItems(4).Text = HOM4
                        .LVＨ基本.Items(10).SubItems(5).Text = HOM5
                        .LVＨ基本.Items(10).SubItems(6).Text = HOM6
                        .LVＨ基本.Items(10).SubItems(7).Text = "3"
                        .LVＨ基本.Items(10).SubItems(8).Text = "1"
                        .LVＨ基本.Items(10).SubItems(9).Text = "4"
                        .LVＨ基本.Items(10).SubItems(10).Text = "1"
                        .LVＨ基本.Items(10).SubItems(11).Text = HOM11
                        .LVＨ基本.Items(10).SubItems(12).Text = HOM12
                        .LVＨ基本.Items(10).SubItems(13).Text = HOM13
                        .LVＨ基本.Items(10).SubItems(14).Text = HOM14
                        .LVＨ基本.Items(10).SubItems(15).Text = HOM15
                        .LVＨ基本.Items(10).SubItems(16).Text = "3.0"
                        .LVＨ基本.Items(10).SubItems(17).Text = "3.0"
                        .LVＨ基本.Items(10).SubItems(18).Text = "3.0"
                        .LVＨ基本.Items(10).SubItems(19).Text = "3.0"
                        .LVＨ基本.Items(10).SubItems(20).Text = "3.5"
                        .LVＨ基本.Items(10).SubItems(21).Text = "3.5"
                        .LVＨ基本.Items(10).SubItems(22).Text = "8.0"
                        .LVＨ基本.Items(10).SubItems(23).Text = "8.0"
                        .LVＨ基本.Items(10).SubItems(24).Text = "4.0"
                        .LVＨ基本.Items(10).SubItems(25).Text = "4.0"

                        '---------------------
                        ' ファイルから値の入力
                        '---------------------

                        '項目(TextFieldに表示されている)
                        For item = 0 To CInt(M測点数) - 1        '<---------測点分くり返し"
                            ' Each point record has 26 fields, and all of them must be read to
                            ' stay aligned. Several fields, such as 面積, 図面記号 and the 差 values, are
                            ' read only to move past them and are never shown. CInt(M測点数) sets the
                            ' number of passes: "0" gives none, a non-numeric value throws, and a
                            ' file with fewer records fails at end of file.
                            Input(1, 行番号)
                            Input(1, ＮＯ)
                            Input(1, 符号1)
                            Input(1, 測点)
                            Input(1, 符号2)
                            Input(1, 距離)
                            Input(1, 単距離)
                            Input(1, 幅左)
                            Input(1, 幅右)
                            Input(1, 中分L)
                            Input(1, 中分R)
                            Input(1, 面積)
                            Input(1, 追加座標)
                            Input(1, 図面記号)
                            Input(1, 数量表)
                            Input(1, 線の反転)
                            Input(1, 実測距離)
                            Input(1, 差距離)
                            Input(1, 実測幅左)
                            Input(1, 差幅左)
                            Input(1, 実測幅右)
                            Input(1, 差幅右)
                            Input(1, 実測全幅)
                            Input(1, 差全幅)
                            Input(1, 実測平均幅)
                            Input(1, 実測面積)

                            '''''''''''''表データ移行


                            lvwitem = .ListView3.Items.Add(行番号)

                            ' The row text is 行番号, and the 54 subitems follow the layout of the
                            ' new-sheet rows. 線の反転 goes to subitem 2, even though the file stores
                            ' it after 数量表. Subitems 9 to 12 are forced to "0", so values computed
                            ' elsewhere, such as 面積, start from zero.
                            lvwitem.SubItems.Add(ＮＯ)
                            lvwitem.SubItems.Add(線の反転)
                            lvwitem.SubItems.Add(測点)
                            lvwitem.SubItems.Add(符号2)
                            lvwitem.SubItems.Add(距離)
                            lvwitem.SubItems.Add(単距離)
                            lvwitem.SubItems.Add(幅左)
                            lvwitem.SubItems.Add(幅右)

                            lvwitem.SubItems.Add("0")
                            lvwitem.SubItems.Add("0")
                            lvwitem.SubItems.Add("0")
                            lvwitem.SubItems.Add("0")

                            lvwitem.SubItems.Add(実測距離)
                            lvwitem.SubItems.Add(実測幅左)
                            lvwitem.SubItems.Add(実測幅右)

                            lvwitem.SubItems.Add("0")
                            lvwitem.SubItems.Add("0")
                            lvwitem.SubItems.Add("0")
                            lvwitem.SubItems.Add("0")
                            lvwitem.SubItems.Add("0")

                            lvwitem.SubItems.Add("0")
                            lvwitem.SubItems.Add("0")
                            lvwitem.SubItems.Add("0")
                            lvwitem.SubItems.Add("0")
                            lvwitem.SubItems.Add("0")

                            lvwitem.SubItems.Add(追加座標)
                            ' Subitem 27 is always "1", matching both new-sheet rows.
                            lvwitem.SubItems.Add("1")

                            ' Only the first point gets 300 and 450 in subitems 28 and 29. Later
                            ' points leave them blank, as row 2 of a new sheet does.
                            If item = 0 Then
                                lvwitem.SubItems.Add("300")
                                lvwitem.SubItems.Add("450")
                            Else
                                lvwitem.SubItems.Add("")
                                lvwitem.SubItems.Add("")
                            End If
                            '最高レベル
                            lvwitem.SubItems.Add("0")
                            lvwitem.SubItems.Add("0")
                            lvwitem.SubItems.Add("0")
                            lvwitem.SubItems.Add("0")
                            lvwitem.SubItems.Add("0")
                            lvwitem.SubItems.Add("0")
                            lvwitem.SubItems.Add("0")
                            lvwitem.SubItems.Add("1")

                            lvwitem.SubItems.Add("0")
                            lvwitem.SubItems.Add("0")
                            lvwitem.SubItems.Add("0")
                            lvwitem.SubItems.Add("0")
                            lvwitem.SubItems.Add("0")

                            lvwitem.SubItems.Add("0")
                            lvwitem.SubItems.Add("0")
                            lvwitem.SubItems.Add("0")
                            lvwitem.SubItems.Add("0")
                            lvwitem.SubItems.Add("0")


                            ' 中分L and 中分R land in subitems 48 and 49, after two blocks of ten
                            ' zeros.
                            lvwitem.SubItems.Add(中分L)
                            lvwitem.SubItems.Add(中分R)
                            lvwitem.SubItems.Add("0")
                            lvwitem.SubItems.Add("0")
                            lvwitem.SubItems.Add("0")
                            lvwitem.SubItems.Add("0")
                            lvwitem.SubItems.Add("0")

                        Next item

                        ' The sheet label takes the source .hsa path. On the save path above, the
                        ' same label is compared with ファイル名 to tell whether a save happened.
                        .Label60.Text = OpenFileDialog1.FileName
                    End With

                    ' Passing an array holding 1 closes file number 1, the same as FileClose(1).
                    Dim Tmp(0) As Integer
                    Tmp(0) = 1
                    FileClose(Tmp)
                    Call ﾂｰﾙﾊﾞｰ図番表示()
                    ' Each ratio works out to width ÷ 3500 and height ÷ 2600. For example, a width
                    ' of 1400 gives 1 / (3500 / 1400) = 0.4. A width of 0 gives Double infinity
                    ' inside the division, so the ratio becomes 0 rather than raising an error.
                    a3 = frmData.Width
                    b4 = frmData.Height
                    ' 縮尺横・縦の設定

                    frmData.LVＨ基本.Items(4).SubItems(1).Text = CStr(1 / (3500 / a3))
                    frmData.LVＨ基本.Items(4).SubItems(2).Text = CStr(1 / (2600 / b4))

                Else
                    MessageBox.Show("面積展開図ファイルを指定してください !", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Else
                ' A cancelled dialog drops the unused sheet.
                frmData.Dispose()
                Exit Sub
            End If
        End With

        ' This runs the Click handler of Btn決定WL once, after the sheet is filled and file 1 is
        ' closed, then closes the temporary form. Show comes first because PerformClick raises
        ' Click only when the button can be selected, meaning it is visible and enabled. The
        ' toolbar then shows the drawing count that 決定 made.
        Dim Form1 = New frmデータ入力

        Form1.Show()

        Form1.Btn決定WL.PerformClick()
        Form1.Close()
        Call ﾂｰﾙﾊﾞｰ図番表示()

        ' Ends the successful path so it does not fall into エラー処理.
        Exit Sub

エラー処理:
        ' This can run after the sheet is already shown and partly filled. Disposing it removes
        ' the incomplete sheet, and the message adds the run-time error text.
        FileClose(1)
        frmData.Dispose()
        MessageBox.Show("ファイルの変換中にエラーが発生しました。" & ControlChars.CrLf & Err.Description, "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)

    End Sub
    ''' <summary>
    ''' Toolbar entry for opening a file; like TSB新規_Click, it forwards to the menu handler.
    ''' </summary>
    Private Sub TSB開く_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB開く.Click
        On Error GoTo Err_TSB開く_Click
        ' An error that escapes ファイルを開く1_Click jumps to the label below and ends the method
        ' without a message.
        Call ファイルを開く1_Click(ファイルを開く1, New System.EventArgs())
Err_TSB開く_Click:
        Exit Sub
    End Sub

#End Region

End Class
