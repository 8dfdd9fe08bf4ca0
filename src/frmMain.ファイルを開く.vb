' Loads an .hsj or .hsb file into a new MDI child data sheet, after first offering to save or
' discard the sheet that is already open. The one click handler reads the file through file number
' 1, strictly in the order the fields were written. A fixed header fills rows of the sheet's LVＨ基本
' grid, then a block of M測点数 per-point rows goes into ListView3. For .hsb only, a second per-point
' block goes into ListView1, and a block of KM測点数 rows always goes into LVM控除. After the last read
' the path goes into Label60 and two values in row 4 are derived from the sheet's height, while
' any error on the way lands in one handler that closes the file and the partly filled sheet.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Drawing.Text
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "メニューバー"
    ''' <summary>
    ''' Runs when the open menu item is clicked. It leaves its results in the new sheet's grids and
    ''' Label60, and in the header and row variables it reads into, which it does not declare
    ''' itself.
    ''' </summary>
    Private Sub ファイルを開く1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ファイルを開く1.Click
        ' The new sheet is created before the save prompt, but it is not shown until the file
        ' dialog returns OK. So ActiveMdiChild below still refers to the sheet that was already
        ' open, not to this one.
        Dim childForm As New frmデータシート
        childForm.MdiParent = Me
        Dim 入力区分 As String

        ' Any runtime error from here on jumps to L0, which closes the file and the new sheet and
        ' then shows a message. This includes a short or malformed file, a non-numeric count, or a
        ' missing grid row. The sheet, which may already be shown and only partly filled, is closed.
        On Error GoTo L0

        ' With no sheet open the empty Then branch skips the prompt entirely and goes straight to
        ' the file dialog.
        If Me.ActiveMdiChild Is Nothing Then
        Else
            ' The question asks whether it is fine not to save, so Yes closes the open sheet
            ' without saving, and No runs the save-as handler first and then closes the sheet.
            ' 保存 names the sheet in Label60 only once the whole file is written, so a cancelled
            ' or failed save keeps the sheet open and abandons the open, as Cancel does.
            Select Case MessageBox.Show("現在オープンしているのファイルを保存しなくていいですね？", "ＨＳ面積・展開図２", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Case Windows.Forms.DialogResult.Yes
                    '(Ｙ)ボタンクリック時の処理
                    Me.ActiveMdiChild.Close()
                Case Windows.Forms.DialogResult.No
                    '(Ｎ)ボタンクリック時の処理
                    ファイル名 = Nothing
                    名前保存1_Click(名前保存1, New System.EventArgs())
                    If fＨデータ.Label60.Text <> ファイル名 Then Exit Sub
                    Me.ActiveMdiChild.Close()
                Case Windows.Forms.DialogResult.Cancel
                    Exit Sub
            End Select
        End If

        ' Clearing FileName keeps the dialog from offering the path chosen on an earlier open.
        Me.OpenFileDialog1.FileName = Nothing
        Dim LVI As ListViewItem
        Dim I As Integer

        With OpenFileDialog1
            ' CheckFileExists makes the dialog refuse a typed name that does not exist. A file
            ' that exists but cannot be opened still fails at FileOpen and goes to L0.
            .CheckFileExists = True
            ' With RestoreDirectory False the process's current directory is left at the folder
            ' the user picked once the dialog closes.
            .RestoreDirectory = False
            ' If the user types a name with some other extension, 入力区分 matches neither layout. The
            ' per-point loop then reads no extra fields, ListView3 rows get no trailing columns,
            ' and no ListView1 block is read.
            .Filter = "面積展開図ファイル|*.hsj;*.hsb"
            .Title = "面積展開図ファイルを開く"

            ' On OK the layout is chosen from the last three characters of the chosen file name.
            ' The characters are lowered first, so "hsj" or "hsb" in any case selects either
            ' layout.
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                入力区分 = LCase(Microsoft.VisualBasic.Right(OpenFileDialog1.FileName, 3))

                ' The sheet becomes visible before any field is read, so a failed read shows it
                ' briefly until L0 closes it.
                childForm.Show()

                ' File number 1 is fixed, and both the success path and L0 close that same number,
                ' so they must stay in step if it changes.
                FileOpen(1, OpenFileDialog1.FileName, OpenMode.Input) '開く

                ' Each Input call consumes one delimited field, so every read must sit in exactly
                ' the position the field was written. One missing or extra Input shifts all later
                ' values, including the counts M測点数 and KM測点数 that size the loops below.
                Input(1, タイトル)
                Input(1, タイトル1)
                Input(1, タイトル2)
                Input(1, タイトル3)
                Input(1, タイトル4)
                Input(1, タイトル5)
                Input(1, タイトル6)
                Input(1, タイトル7)
                Input(1, タイトル8)
                Input(1, タイトル9)
                Input(1, タイトル10)
                Input(1, 図番1)
                Input(1, 図番2)
                Input(1, 図番3)
                Input(1, 図番4)
                Input(1, 図番5)
                Input(1, 図番6)
                Input(1, 図番7)
                Input(1, 図番8)
                Input(1, 図番9)
                Input(1, 図番10)
                Input(1, 図番11)
                Input(1, 表示1)
                Input(1, 表示2)
                Input(1, 表示3)
                Input(1, 表示4)
                Input(1, 表示5)
                Input(1, 表示6)
                Input(1, 表示7)
                Input(1, 表示8)
                Input(1, 表示9)
                Input(1, 表示10)
                Input(1, 表示11)
                Input(1, 表示12)
                Input(1, 表示13)
                Input(1, 表示14)
                Input(1, 表示15)
                Input(1, 表示16)
                Input(1, 表示17)
                Input(1, 表示18)
                Input(1, 表示19)
                Input(1, 表示20)
                Input(1, 表示21)
                Input(1, 表示22)
                Input(1, 表示23)
                Input(1, 表示24)
                Input(1, 表示25)
                Input(1, 表示26)
                Input(1, 表示27)
                Input(1, Ｍ設定1)
                Input(1, Ｍ設定2)
                Input(1, Ｍ設定3)
                Input(1, Ｍ設定4)
                Input(1, Ｍ設定5)
                Input(1, Ｍ設定6)
                Input(1, Ｍ設定7)
                Input(1, Ｍ設定8)
                Input(1, Ｍ設定9)
                Input(1, Ｍ設定10)
                Input(1, Ｍ設定11)
                Input(1, Ｍ設定12)
                Input(1, Ｍ設定13)
                Input(1, Ｍ設定14)
                Input(1, Ｍ設定15)
                Input(1, Ｍ設定16)
                Input(1, テキスト1)
                Input(1, テキスト2)
                Input(1, テキスト3)
                Input(1, テキスト4)
                Input(1, テキスト5)
                Input(1, テキスト6)
                Input(1, テキスト7)
                ' M測点数 is both copied to row 8 and later passed through CInt to set how many rows
                ' each per-point block holds.
                Input(1, M測点数)
                Input(1, M測点記号)
                Input(1, M測点間距離)
                Input(1, M座標X)
                Input(1, M座標Y)
                Input(1, M縮尺横)
                Input(1, M縮尺縦)
                Input(1, M倍率横)
                Input(1, M倍率縦)
                Input(1, M数量表X)
                Input(1, M数量表Y)
                Input(1, 最大幅右)
                Input(1, 数量表行数)
                Input(1, 最大Ｘ座標)

                ' Of these four counts only KM測点数 drives a read loop here. All four are just
                ' copied into row 6.
                Input(1, S測点数)
                Input(1, KH測点数)
                Input(1, KM測点数)
                Input(1, KHS測点数)

                Input(1, 控除H1)
                Input(1, 控除H2)
                Input(1, 控除H3)
                Input(1, 控除M1)
                Input(1, 控除M2)
                Input(1, 控除M3)
                Input(1, 控除HM1)
                Input(1, 控除HM2)
                Input(1, 控除HM3)

                Input(1, HOM1)
                Input(1, HOM2)
                Input(1, HOM3)
                Input(1, HOM4)
                Input(1, HOM5)
                Input(1, HOM6)
                Input(1, HOM7)
                Input(1, HOM8)
                Input(1, HOM9)
                Input(1, HOM10)
                Input(1, HOM11)
                Input(1, HOM12)
                Input(1, HOM13)
                Input(1, HOM14)
                Input(1, HOM15)
                Input(1, HOM16)
                Input(1, HOM17)
                Input(1, HOM18)
                Input(1, HOM19)
                Input(1, HOM20)
                Input(1, HOM21)
                Input(1, HOM22)
                Input(1, HOM23)
                Input(1, HOM24)
                Input(1, HOM25)

                ' The header goes into fixed rows by index: row 1 gets the titles, row 2 図番, row 3
                ' 表示, row 5 Ｍ設定, row 7 テキスト, row 8 the M values, row 6 the counts and 控除, and row
                ' 10 HOM. Subitem 0 of each row is left as it was, and rows 0 and 9 are untouched.
                ' The sheet must already hold these rows and subitems, or the index error jumps to
                ' L0.
                childForm.LVＨ基本.Items(1).SubItems.Item(1).Text = タイトル
                childForm.LVＨ基本.Items(1).SubItems.Item(2).Text = タイトル1
                childForm.LVＨ基本.Items(1).SubItems.Item(3).Text = タイトル2
                childForm.LVＨ基本.Items(1).SubItems.Item(4).Text = タイトル3
                childForm.LVＨ基本.Items(1).SubItems.Item(5).Text = タイトル4
                childForm.LVＨ基本.Items(1).SubItems.Item(6).Text = タイトル5
                childForm.LVＨ基本.Items(1).SubItems.Item(7).Text = タイトル6
                childForm.LVＨ基本.Items(1).SubItems.Item(8).Text = タイトル7
                childForm.LVＨ基本.Items(1).SubItems.Item(9).Text = タイトル8
                childForm.LVＨ基本.Items(1).SubItems.Item(10).Text = タイトル9
                childForm.LVＨ基本.Items(1).SubItems.Item(11).Text = タイトル10
                childForm.LVＨ基本.Items(2).SubItems.Item(1).Text = 図番1
                childForm.LVＨ基本.Items(2).SubItems.Item(2).Text = 図番2
                childForm.LVＨ基本.Items(2).SubItems.Item(3).Text = 図番3
                childForm.LVＨ基本.Items(2).SubItems.Item(4).Text = 図番4
                childForm.LVＨ基本.Items(2).SubItems.Item(5).Text = 図番5
                childForm.LVＨ基本.Items(2).SubItems.Item(6).Text = 図番6
                childForm.LVＨ基本.Items(2).SubItems.Item(7).Text = 図番7
                childForm.LVＨ基本.Items(2).SubItems.Item(8).Text = 図番8
                childForm.LVＨ基本.Items(2).SubItems.Item(9).Text = 図番9
                childForm.LVＨ基本.Items(2).SubItems.Item(10).Text = 図番10
                childForm.LVＨ基本.Items(2).SubItems.Item(11).Text = 図番11

                childForm.LVＨ基本.Items(3).SubItems.Item(1).Text = 表示1
                childForm.LVＨ基本.Items(3).SubItems.Item(2).Text = 表示2
                childForm.LVＨ基本.Items(3).SubItems.Item(3).Text = 表示3
                childForm.LVＨ基本.Items(3).SubItems.Item(4).Text = 表示4
                childForm.LVＨ基本.Items(3).SubItems.Item(5).Text = 表示5
                childForm.LVＨ基本.Items(3).SubItems.Item(6).Text = 表示6
                childForm.LVＨ基本.Items(3).SubItems.Item(7).Text = 表示7
                childForm.LVＨ基本.Items(3).SubItems.Item(8).Text = 表示8
                childForm.LVＨ基本.Items(3).SubItems.Item(9).Text = 表示9
                ' Only the exact string "0" is replaced. 表示10 read as "0" is shown as "2", and
                ' 表示11 read as "0" is shown as "1". Any other text, such as "3", passes through
                ' unchanged.
                If 表示10 = "0" Then
                    childForm.LVＨ基本.Items(3).SubItems.Item(10).Text = "2"
                Else
                    childForm.LVＨ基本.Items(3).SubItems.Item(10).Text = 表示10
                End If
                If 表示11 = "0" Then
                    childForm.LVＨ基本.Items(3).SubItems.Item(11).Text = "1"
                Else
                    childForm.LVＨ基本.Items(3).SubItems.Item(11).Text = 表示11
                End If

                childForm.LVＨ基本.Items(3).SubItems.Item(12).Text = 表示12
                childForm.LVＨ基本.Items(3).SubItems.Item(13).Text = 表示13
                childForm.LVＨ基本.Items(3).SubItems.Item(14).Text = 表示14
                childForm.LVＨ基本.Items(3).SubItems.Item(15).Text = 表示15
                childForm.LVＨ基本.Items(3).SubItems.Item(16).Text = 表示16
                childForm.LVＨ基本.Items(3).SubItems.Item(17).Text = 表示17
                childForm.LVＨ基本.Items(3).SubItems.Item(18).Text = 表示18
                childForm.LVＨ基本.Items(3).SubItems.Item(19).Text = 表示19
                childForm.LVＨ基本.Items(3).SubItems.Item(20).Text = 表示20
                childForm.LVＨ基本.Items(3).SubItems.Item(21).Text = 表示21
                childForm.LVＨ基本.Items(3).SubItems.Item(22).Text = 表示22
                childForm.LVＨ基本.Items(3).SubItems.Item(23).Text = 表示23
                childForm.LVＨ基本.Items(3).SubItems.Item(24).Text = 表示24
                childForm.LVＨ基本.Items(3).SubItems.Item(25).Text = 表示25
                childForm.LVＨ基本.Items(3).SubItems.Item(26).Text = 表示26
                childForm.LVＨ基本.Items(3).SubItems.Item(27).Text = 表示27

                childForm.LVＨ基本.Items(5).SubItems.Item(1).Text = Ｍ設定1
                childForm.LVＨ基本.Items(5).SubItems.Item(2).Text = Ｍ設定2
                childForm.LVＨ基本.Items(5).SubItems.Item(3).Text = Ｍ設定3
                childForm.LVＨ基本.Items(5).SubItems.Item(4).Text = Ｍ設定4
                childForm.LVＨ基本.Items(5).SubItems.Item(5).Text = Ｍ設定5
                childForm.LVＨ基本.Items(5).SubItems.Item(6).Text = Ｍ設定6
                childForm.LVＨ基本.Items(5).SubItems.Item(7).Text = Ｍ設定7
                childForm.LVＨ基本.Items(5).SubItems.Item(8).Text = Ｍ設定8
                childForm.LVＨ基本.Items(5).SubItems.Item(9).Text = Ｍ設定9
                childForm.LVＨ基本.Items(5).SubItems.Item(10).Text = Ｍ設定10
                childForm.LVＨ基本.Items(5).SubItems.Item(11).Text = Ｍ設定11
                childForm.LVＨ基本.Items(5).SubItems.Item(12).Text = Ｍ設定12
                childForm.LVＨ基本.Items(5).SubItems.Item(13).Text = Ｍ設定13
                childForm.LVＨ基本.Items(5).SubItems.Item(14).Text = Ｍ設定14
                childForm.LVＨ基本.Items(5).SubItems.Item(15).Text = Ｍ設定15
                childForm.LVＨ基本.Items(5).SubItems.Item(16).Text = Ｍ設定16

                ' テキスト1 ends up in row 7, subitem 1, which is the cell tested at the end to choose
                ' which scale divisors apply.
                childForm.LVＨ基本.Items(7).SubItems.Item(1).Text = テキスト1
                childForm.LVＨ基本.Items(7).SubItems.Item(2).Text = テキスト2
                childForm.LVＨ基本.Items(7).SubItems.Item(3).Text = テキスト3
                childForm.LVＨ基本.Items(7).SubItems.Item(4).Text = テキスト4
                childForm.LVＨ基本.Items(7).SubItems.Item(5).Text = テキスト5
                childForm.LVＨ基本.Items(7).SubItems.Item(6).Text = テキスト6
                childForm.LVＨ基本.Items(7).SubItems.Item(7).Text = テキスト7

                childForm.LVＨ基本.Items(8).SubItems.Item(1).Text = M測点数
                childForm.LVＨ基本.Items(8).SubItems.Item(2).Text = M測点記号
                childForm.LVＨ基本.Items(8).SubItems.Item(3).Text = M測点間距離
                childForm.LVＨ基本.Items(8).SubItems.Item(4).Text = M座標X
                childForm.LVＨ基本.Items(8).SubItems.Item(5).Text = M座標Y
                childForm.LVＨ基本.Items(8).SubItems.Item(6).Text = M縮尺横
                childForm.LVＨ基本.Items(8).SubItems.Item(7).Text = M縮尺縦
                childForm.LVＨ基本.Items(8).SubItems.Item(8).Text = M倍率横
                childForm.LVＨ基本.Items(8).SubItems.Item(9).Text = M倍率縦
                childForm.LVＨ基本.Items(8).SubItems.Item(10).Text = M数量表X
                childForm.LVＨ基本.Items(8).SubItems.Item(11).Text = M数量表Y
                childForm.LVＨ基本.Items(8).SubItems.Item(12).Text = 最大幅右
                childForm.LVＨ基本.Items(8).SubItems.Item(13).Text = 数量表行数
                childForm.LVＨ基本.Items(8).SubItems.Item(14).Text = 最大Ｘ座標

                ' Row 6 holds the four counts in subitems 1 to 4 and the nine 控除 values in
                ' subitems 5 to 13.
                childForm.LVＨ基本.Items(6).SubItems.Item(1).Text = S測点数
                childForm.LVＨ基本.Items(6).SubItems.Item(2).Text = KH測点数
                childForm.LVＨ基本.Items(6).SubItems.Item(3).Text = KM測点数
                childForm.LVＨ基本.Items(6).SubItems.Item(4).Text = KHS測点数

                childForm.LVＨ基本.Items(6).SubItems.Item(5).Text = 控除H1
                childForm.LVＨ基本.Items(6).SubItems.Item(6).Text = 控除H2
                childForm.LVＨ基本.Items(6).SubItems.Item(7).Text = 控除H3
                childForm.LVＨ基本.Items(6).SubItems.Item(8).Text = 控除M1
                childForm.LVＨ基本.Items(6).SubItems.Item(9).Text = 控除M2
                childForm.LVＨ基本.Items(6).SubItems.Item(10).Text = 控除M3
                childForm.LVＨ基本.Items(6).SubItems.Item(11).Text = 控除HM1
                childForm.LVＨ基本.Items(6).SubItems.Item(12).Text = 控除HM2
                childForm.LVＨ基本.Items(6).SubItems.Item(13).Text = 控除HM3

                childForm.LVＨ基本.Items(10).SubItems.Item(1).Text = HOM1
                childForm.LVＨ基本.Items(10).SubItems.Item(2).Text = HOM2
                childForm.LVＨ基本.Items(10).SubItems.Item(3).Text = HOM3
                childForm.LVＨ基本.Items(10).SubItems.Item(4).Text = HOM4
                childForm.LVＨ基本.Items(10).SubItems.Item(5).Text = HOM5
                childForm.LVＨ基本.Items(10).SubItems.Item(6).Text = HOM6
                childForm.LVＨ基本.Items(10).SubItems.Item(7).Text = HOM7
                childForm.LVＨ基本.Items(10).SubItems.Item(8).Text = HOM8
                childForm.LVＨ基本.Items(10).SubItems.Item(9).Text = HOM9
                childForm.LVＨ基本.Items(10).SubItems.Item(10).Text = HOM10
                childForm.LVＨ基本.Items(10).SubItems.Item(11).Text = HOM11
                childForm.LVＨ基本.Items(10).SubItems.Item(12).Text = HOM12
                childForm.LVＨ基本.Items(10).SubItems.Item(13).Text = HOM13
                childForm.LVＨ基本.Items(10).SubItems.Item(14).Text = HOM14
                childForm.LVＨ基本.Items(10).SubItems.Item(15).Text = HOM15
                childForm.LVＨ基本.Items(10).SubItems.Item(16).Text = HOM16
                childForm.LVＨ基本.Items(10).SubItems.Item(17).Text = HOM17
                childForm.LVＨ基本.Items(10).SubItems.Item(18).Text = HOM18
                childForm.LVＨ基本.Items(10).SubItems.Item(19).Text = HOM19
                childForm.LVＨ基本.Items(10).SubItems.Item(20).Text = HOM20
                childForm.LVＨ基本.Items(10).SubItems.Item(21).Text = HOM21
                childForm.LVＨ基本.Items(10).SubItems.Item(22).Text = HOM22
                childForm.LVＨ基本.Items(10).SubItems.Item(23).Text = HOM23
                childForm.LVＨ基本.Items(10).SubItems.Item(24).Text = HOM24
                childForm.LVＨ基本.Items(10).SubItems.Item(25).Text = HOM25


                ' The loop runs CInt(M測点数) times. "0" or a negative count reads no rows, while an
                ' empty or non-numeric count raises an error that goes to L0. CInt rounds a
                ' fractional count, so "2.5" gives 2 rows.
                For I = 0 To CInt(M測点数) - 1
                    ' These variables are reused for every row. Each row's fields must therefore
                    ' all be read before the row is added to the grid, or values from the previous
                    ' row would show up in it.
                    Input(1, 行番号)
                    Input(1, ＮＯ)
                    Input(1, 符号1)
                    Input(1, 測点)
                    Input(1, 符号2)
                    Input(1, 距離)
                    Input(1, 単距離)
                    Input(1, 幅左)
                    Input(1, 幅右)
                    Input(1, L平均幅)
                    Input(1, R平均幅)
                    Input(1, L面積)
                    Input(1, R面積)
                    Input(1, 実測距離)
                    Input(1, 実測幅左)
                    Input(1, 実測幅右)
                    Input(1, L実測平均幅)
                    Input(1, R実測平均幅)
                    Input(1, L実測面積)
                    Input(1, R実測面積)
                    Input(1, 接続角左)
                    Input(1, 接続角右)


                    Input(1, AX座標左)
                    Input(1, AY座標左)
                    Input(1, AX座標右)
                    Input(1, AY座標右)
                    Input(1, 追加座標)
                    Input(1, 数量表)

                    Input(1, 座標X)
                    Input(1, 座標Y)

                    Input(1, HOＢ辺接続角)
                    Input(1, HOＣ辺接続角)

                    Input(1, HOAX1座標)
                    Input(1, HOAY1座標)
                    Input(1, HOBX1座標)
                    Input(1, HOBY1座標)
                    Input(1, HOCX1座標)

                    Input(1, 図番)

                    Input(1, 差距離)
                    Input(1, 差幅左)
                    Input(1, 差幅右)
                    Input(1, 差全幅)
                    Input(1, 全幅員)
                    Input(1, 実測全幅)
                    Input(1, 平均全幅員)
                    Input(1, 実測平均全幅)
                    Input(1, 全面積)
                    Input(1, 実測全面積)
                    ' Only .hsj rows carry these seven extra fields. An .hsb row ends at 実測全面積, so
                    ' reading them for .hsb would consume the first fields of the next row.
                    If 入力区分 = "hsj" Then
                        Input(1, 中分幅Ｌ)
                        Input(1, 中分幅Ｒ)
                        Input(1, 予備1)
                        Input(1, 予備2)
                        Input(1, 予備3)
                        Input(1, 予備4)
                        Input(1, 予備5)
                    ElseIf 入力区分 = "hsb" Then
                    End If

                    '表示部
                    LVI = childForm.ListView3.Items.Add(行番号)
                    ' Items.Add puts 行番号 in column 0, and the subitems are added in read order, so
                    ' ListView3's column order mirrors the field order in the file.
                    LVI.SubItems.Add(ＮＯ)
                    LVI.SubItems.Add(符号1)
                    LVI.SubItems.Add(測点)
                    LVI.SubItems.Add(符号2)
                    LVI.SubItems.Add(距離)
                    LVI.SubItems.Add(単距離)
                    LVI.SubItems.Add(幅左)
                    LVI.SubItems.Add(幅右)
                    LVI.SubItems.Add(L平均幅)
                    LVI.SubItems.Add(R平均幅)
                    LVI.SubItems.Add(L面積)
                    LVI.SubItems.Add(R面積)
                    LVI.SubItems.Add(実測距離)
                    LVI.SubItems.Add(実測幅左)
                    LVI.SubItems.Add(実測幅右)
                    LVI.SubItems.Add(L実測平均幅)
                    LVI.SubItems.Add(R実測平均幅)
                    LVI.SubItems.Add(L実測面積)
                    LVI.SubItems.Add(R実測面積)
                    LVI.SubItems.Add(接続角左)
                    LVI.SubItems.Add(接続角右)

                    LVI.SubItems.Add(AX座標左)
                    LVI.SubItems.Add(AY座標左)
                    LVI.SubItems.Add(AX座標右)
                    LVI.SubItems.Add(AY座標右)
                    LVI.SubItems.Add(追加座標)
                    LVI.SubItems.Add(数量表)

                    LVI.SubItems.Add(座標X)
                    LVI.SubItems.Add(座標Y)

                    LVI.SubItems.Add(HOＢ辺接続角)
                    LVI.SubItems.Add(HOＣ辺接続角)

                    LVI.SubItems.Add(HOAX1座標)
                    LVI.SubItems.Add(HOAY1座標)
                    LVI.SubItems.Add(HOBX1座標)
                    LVI.SubItems.Add(HOBY1座標)
                    LVI.SubItems.Add(HOCX1座標)

                    LVI.SubItems.Add(図番)

                    LVI.SubItems.Add(差距離)
                    LVI.SubItems.Add(差幅左)
                    LVI.SubItems.Add(差幅右)
                    LVI.SubItems.Add(差全幅)
                    LVI.SubItems.Add(全幅員)
                    LVI.SubItems.Add(実測全幅)
                    LVI.SubItems.Add(平均全幅員)
                    LVI.SubItems.Add(実測平均全幅)
                    LVI.SubItems.Add(全面積)
                    LVI.SubItems.Add(実測全面積)

                    ' For .hsb the seven "0" columns stand in for the fields that .hsj rows hold.
                    ' This gives ListView3 rows the same column count in both layouts.
                    If 入力区分 = "hsj" Then
                        LVI.SubItems.Add(中分幅Ｌ)
                        LVI.SubItems.Add(中分幅Ｒ)
                        LVI.SubItems.Add(予備1)
                        LVI.SubItems.Add(予備2)
                        LVI.SubItems.Add(予備3)
                        LVI.SubItems.Add(予備4)
                        LVI.SubItems.Add(予備5)
                    ElseIf 入力区分 = "hsb" Then
                        LVI.SubItems.Add("0")
                        LVI.SubItems.Add("0")
                        LVI.SubItems.Add("0")
                        LVI.SubItems.Add("0")
                        LVI.SubItems.Add("0")
                        LVI.SubItems.Add("0")
                        LVI.SubItems.Add("0")
                    End If

                Next

                ' Only .hsb files hold a second per-point block after the first one. It has its
                ' own 26-field layout and goes into ListView1, so nothing is read here for .hsj.
                If 入力区分 = "hsj" Then
                ElseIf 入力区分 = "hsb" Then
                    ' The same count M測点数 is used again, so an .hsb file whose second block is
                    ' shorter reaches end of file and goes to L0.
                    For I = 0 To CInt(M測点数) - 1

                        ' Reusing 行番号, ＮＯ, 距離 and the other shared names overwrites the first
                        ' block's values. Those rows are already in ListView3, so nothing is lost.
                        Input(1, 行番号)
                        Input(1, ＮＯ)
                        Input(1, 符号1)
                        Input(1, 測点)
                        Input(1, 符号2)
                        Input(1, 距離)
                        Input(1, 単距離)
                        Input(1, 幅左)
                        Input(1, 幅右)
                        Input(1, 全幅員)
                        Input(1, 平均幅員)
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
                        '表示部

                        LVI = childForm.ListView1.Items.Add(行番号)
                        ' Column order in ListView1 follows this block's read order, which differs
                        ' from ListView3's. For example, 全幅員 is column 9 here.
                        LVI.SubItems.Add(ＮＯ)
                        LVI.SubItems.Add(符号1)
                        LVI.SubItems.Add(測点)
                        LVI.SubItems.Add(符号2)
                        LVI.SubItems.Add(距離)
                        LVI.SubItems.Add(単距離)
                        LVI.SubItems.Add(幅左)
                        LVI.SubItems.Add(幅右)
                        LVI.SubItems.Add(全幅員)
                        LVI.SubItems.Add(平均幅員)
                        LVI.SubItems.Add(面積)
                        LVI.SubItems.Add(追加座標)
                        LVI.SubItems.Add(図面記号)
                        LVI.SubItems.Add(数量表)

                        LVI.SubItems.Add(線の反転)
                        LVI.SubItems.Add(実測距離)
                        LVI.SubItems.Add(差距離)
                        LVI.SubItems.Add(実測幅左)
                        LVI.SubItems.Add(差幅左)
                        LVI.SubItems.Add(実測幅右)
                        LVI.SubItems.Add(差幅右)
                        LVI.SubItems.Add(実測全幅)
                        LVI.SubItems.Add(差全幅)
                        LVI.SubItems.Add(実測平均幅)
                        LVI.SubItems.Add(実測面積)
                    Next
                End If

                ' Each of the KM測点数 rows has six fields and becomes one row of LVM控除, again with
                ' 行番号 as column 0. Zero or a negative count adds nothing.
                For I = 0 To CInt(KM測点数) - 1
                    Input(1, 行番号)
                    ' This overwrites タイトル and ＮＯ from the header. That is harmless only because
                    ' the header's タイトル was already copied into row 1 before this loop.
                    Input(1, タイトル)
                    Input(1, 数量表No)
                    Input(1, ＮＯ)
                    Input(1, 測点数)
                    Input(1, 数量表X)
                    LVI = childForm.LVM控除.Items.Add(行番号)
                    LVI.SubItems.Add(タイトル)
                    LVI.SubItems.Add(数量表No)
                    LVI.SubItems.Add(ＮＯ)
                    LVI.SubItems.Add(測点数)
                    LVI.SubItems.Add(数量表X)
                Next

                ' Label60 receives the full path only after every block has been read, so a sheet
                ' that failed partway never carries a file name.
                childForm.Label60.Text = OpenFileDialog1.FileName
                ' The file is closed here on success. The error path closes it at L0.
                FileClose(1)

                ﾂｰﾙﾊﾞｰ図番表示()


                Dim WS As Double
                Dim OBTARIX As Double

                WS = childForm.Width
                ' OBTARIX holds the new sheet's Height, which is the only input to the two values
                ' set below.
                OBTARIX = childForm.Height

                ' The cell compared is テキスト1 from the file, and only the exact text "展開図" selects
                ' the first pair of divisors.
                If childForm.LVＨ基本.Items(7).SubItems(1).Text = "展開図" Then
                    ' 1 / (2500 / H) equals H / 2500. With a height of 650 this sets 0.26 here and
                    ' 0.25 for the 2600 divisor. Option Strict Off lets the Double go straight
                    ' into Text as a string. A height of 0 makes 2500 / 0 infinite, and the result
                    ' is 0.
                    childForm.LVＨ基本.Items(4).SubItems(1).Text = 1 / (2500 / OBTARIX)
                    childForm.LVＨ基本.Items(4).SubItems(2).Text = 1 / (2600 / OBTARIX)
                Else
                    ' In every other case both cells get H / 1300, so a height of 650 gives 0.5
                    ' for each.
                    childForm.LVＨ基本.Items(4).SubItems(1).Text = 1 / (1300 / OBTARIX)
                    childForm.LVＨ基本.Items(4).SubItems(2).Text = 1 / (1300 / OBTARIX)
                End If

            Else
                ' Cancelling the dialog ends here without showing the new sheet. A sheet already
                ' closed by the earlier Yes or No choice stays closed.
                MessageBox.Show("面積展開図ファイルを指定してください !", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End With
        ' This Exit Sub stops the success path from falling through into the error block.
        Exit Sub

' Every error ends here.
L0:
        ' Closing file number 1 here releases the file whatever read failed, even one in the
        ' middle of a row.
        FileClose(1)
        ' Only the new sheet is closed, discarding whatever grids were partly filled. A sheet
        ' closed by the save prompt is not reopened.
        childForm.Close()
        ' The same message is shown for every kind of failure, whether a bad count, a short file
        ' or a missing grid row, because the error details are not passed on.
        MessageBox.Show("面積展開図ファイルを読み込めませんでした。", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

#End Region

End Class
