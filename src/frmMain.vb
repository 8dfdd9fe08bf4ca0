' Declares the main window as a Windows Forms form with its menu bar, two tool strips, status bar,
' help and tooltip providers, open, save, print, page-setup and preview dialogs, a PrintDocument
' and a Process component. Every control field is WithEvents, so any method of frmMain can bind to
' its events with a Handles clause. After the controls comes a long run of class-level fields that
' hold the form's working values. These fields persist between event handlers for the life of the
' form and are shared by every method of the class. Most of them are String, with smaller groups
' of Double and Integer, so numeric work on them needs explicit conversion.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer


    ''' <summary>
    ''' Each control field from here on is declared WithEvents. A method of this class can bind to
    ''' its events with a Handles clause, and assigning a different instance to the field detaches
    ''' those handlers from the old object and attaches them to the new one.
    ''' </summary>
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' ToolBarButton is the button type of the older ToolBar control and is not a ToolStripItem, so
    ''' it cannot be placed on ToolStrip1 or ToolBar図番1.
    ''' </summary>
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' MenuStrip1 hosts ToolStripMenuItem fields. Which item sits under which is set through each
    ''' item's DropDownItems, not by the order of these declarations.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ファイルMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 新規1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ファイルを開く1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 閉じる1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 切削ファイル変換 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 上書保存1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 名前保存1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DXF形式で保存ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HODXF1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutoDXF1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 終了1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 印刷Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 印刷1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents プレビュー1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ﾍﾟｰｼﾞ設定1 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' PrintDocument1 raises PrintPage once per page and keeps printing while the handler sets
    ''' HasMorePages to True. The dialogs below reach a document only through their Document
    ''' property, so page settings chosen in PageSetupDialog1 affect output only when it and the
    ''' print and preview dialogs point at this same instance.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    ''' <summary>
    ''' ShowDialog on OpenFileDialog1 and SaveFileDialog1 returns a DialogResult. FileName holds a
    ''' chosen path only after an OK result, so it should be read only after checking that result.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents データ入力Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents データ入力1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 図面設定Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 再表示Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ＨOＣＡＤMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 表示Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ウインドウMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ライセンス認証Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ヘルプMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 図面設定1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 線反転1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 展開図表示1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Excel数量表1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 数量表表示1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ＨＯ_ＣＡＤpao作図1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ＨＯ_ＣＡＤ作図1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ﾂｰﾙﾊﾞｰ図番1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ｽﾃｰﾀｽﾊﾞｰ1 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' StatusStrip1 carries three separate ToolStripStatusLabel fields, and each shows whatever
    ''' text was last assigned to it.
    ''' </summary>
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents 重ね表示1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 上下表示1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 左右表示1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ヘルプファイル1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents サポート1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ﾊﾟｽﾜｰﾄﾞ確認1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents バージョン1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ライセンス期限1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 操作説明1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSB新規 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSB開く As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSB保存 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSB印刷 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSBビュー As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSB入力 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSB設定 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSB線反転 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSB展開図 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSBエクセル As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSB数量表 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSBバージョン As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSBヘルプ As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSBＤＸＦ As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ＤＸＦJWW As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ＤＸＦAuto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSBＣＡＤ As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents HOCADpao As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ＨＯＣad As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' ToolBar図番1 is a second ToolStrip, separate from ToolStrip1, so showing, hiding or docking
    ''' one leaves the other unchanged.
    ''' </summary>
    Friend WithEvents ToolBar図番1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSB最前へ As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSB前へ As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' TB番号1 is a ToolStripTextBox, so whatever is typed arrives as free text in its Text property.
    ''' A value read from it must be parsed and checked first, because empty or non-numeric input
    ''' cannot be converted to a number.
    ''' </summary>
    Friend WithEvents TB番号1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSB次へ As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSB最終へ As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSB拡大 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSB縮小 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSBズーム As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CM自動A As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CM200A As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CM150A As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CM100A As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CM75A As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CM50A As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CM25A As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents L図面数1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Despite their names, ToolStripLabel3 is a ToolStripDropDownButton and ToolStripButton1 is a
    ''' ToolStripComboBox. Code must use them through these declared types.
    ''' </summary>
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TSB実測値 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents TSB実測値無し As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSB実測値_赤 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSB実測値_青 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSB展開数量 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents TSB展開図と数量表 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSB展開図のみ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSB数量表のみ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSB左右全 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents TSB左右幅表示 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSB全幅員表示 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSB控除数量表 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSLabel文字サイズ As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' TSB文字サイズ, TSB数量表サイズ and TSB表題サイズ are ToolStripComboBox controls. A chosen size is read as
    ''' Text or SelectedItem and must be converted before use as a number, and SelectedIndex is -1
    ''' while nothing is selected.
    ''' </summary>
    Friend WithEvents TSB文字サイズ As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSLabel数量表サイズ As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TSB数量表サイズ As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents Separator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TSLabel表題サイズ As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TSB表題サイズ As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 印刷倍率 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSBﾍﾟｰｼﾞ設定 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Process1 is a Process component. It runs nothing until its StartInfo names a program and
    ''' Start is called.
    ''' </summary>
    Friend WithEvents Process1 As System.Diagnostics.Process
    Friend WithEvents TSL申請書 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TSB実測値_緑 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSB設計値かっこ As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents TSB設計かっこ有り As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSB設計かっこ無し As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSB実測値かっこ As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSB実測かっこ有り As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSB実測かっこ無し As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
#End Region

    '色定義


    'フォント定義

    Dim 座標3 As String
    ''' <summary>
    ''' Dim at class level makes each field from here on Private to frmMain. Its value lives as long
    ''' as the form and is seen by every method of the class, so a value set in one event handler is
    ''' still there when another runs unless something overwrites it.
    ''' </summary>
    Dim 座標4 As String
    Dim カウント1 As String
    Dim カウント2 As String
    Dim 印刷種別 As String
    Dim ボタン10 As String
    Dim ボタン11 As String
    '解析ウインドウ
    Dim テキスト1 As String
    ''' <summary>
    ''' テキスト1 to テキスト12 are twelve separate String fields rather than an array, so code that fills
    ''' or clears them as a group has to name each one.
    ''' </summary>
    Dim テキスト2 As String
    Dim テキスト3 As String
    Dim テキスト4 As String
    Dim テキスト5 As String
    Dim テキスト6 As String
    Dim テキスト7 As String
    Dim テキスト8 As String
    Dim テキスト9 As String
    Dim テキスト10 As String
    Dim テキスト11 As String
    Dim テキスト12 As String


    Dim Z As Integer

    ''' <summary>
    ''' The fields from ファイル名 to 線の反転 are all String except the Integer 追加座標A. A String field holds
    ''' Nothing until assigned, and arithmetic on one needs a conversion such as CDbl, which throws
    ''' InvalidCastException for text that is not a number.
    ''' </summary>
    Dim ファイル名 As String  'ファイル名
    Dim 行番号 As String  '行番号
    Dim ＮＯ As String 'D
    Dim 測点 As String  '座標
    Dim 符号1 As String  'label1,edit1
    Dim 符号2 As String  'edit2
    Dim 距離 As String
    Dim 単距離 As String
    Dim 単距離計 As String
    Dim 幅左 As String
    Dim 幅右 As String
    Dim 全幅員 As String
    Dim 平均幅員 As String
    Dim 面積 As String
    Dim 面積計 As String
    Dim 測点数 As String
    Dim 測点記号 As String
    Dim 測点間距離 As String
    Dim 追加座標 As String
    Dim 図面記号 As String
    ''' <summary>
    ''' 追加座標A is a separate Integer field with no link to the String 追加座標, so assigning one leaves
    ''' the other unchanged.
    ''' </summary>
    Dim 追加座標A As Integer
    Dim 数量表 As String
    Dim 線の反転 As String
    '実測値
    Dim 実測距離 As String
    ''' <summary>
    ''' Like the fields before them, the 実測 and 差 fields are String. They must be converted to
    ''' numbers before any difference or total is computed, and converted back to text to be stored
    ''' here.
    ''' </summary>
    Dim 実測距離計 As String
    Dim 実測幅右 As String
    Dim 実測幅左 As String
    Dim 実測全幅 As String
    Dim 差距離 As String
    Dim 差幅右 As String
    Dim 差幅左 As String
    Dim 差全幅 As String
    Dim 実測平均幅 As String
    Dim 実測面積 As String
    Dim 実測面積計 As String

    Dim 最大幅右 As String
    Dim 最大Ｘ座標 As String
    '全体
    Dim L平均幅 As String
    ''' <summary>
    ''' Each left and right value here is its own String field, so code that handles both sides must
    ''' update both names.
    ''' </summary>
    Dim R平均幅 As String
    Dim L面積 As String
    Dim R面積 As String
    Dim L実測平均幅 As String
    Dim R実測平均幅 As String
    Dim L実測面積 As String
    Dim R実測面積 As String
    Dim 接続角左 As String
    Dim 接続角右 As String
    Dim AX座標左 As String
    Dim AY座標左 As String
    Dim AX座標右 As String
    Dim AY座標右 As String
    Dim HOＢ辺接続角 As String
    Dim HOＣ辺接続角 As String
    Dim HOAX1座標 As String
    Dim HOAY1座標 As String
    Dim HOBX1座標 As String
    Dim HOBY1座標 As String
    Dim HOCX1座標 As String
    ''' <summary>
    ''' 図番 is a single String separate from the numbered 図番1 to 図番11 below, and setting it touches
    ''' none of them.
    ''' </summary>
    Dim 図番 As String

    '変数の宣言
    Dim Mn As Integer '同一符号数を加算する
    Dim Kn As Integer
    Dim i As Integer

    ''' <summary>
    ''' 測点A to 幅右B are Double and start at 0.0. They are distinct from the String fields 測点, 距離, 幅左
    ''' and 幅右, so a value set here reaches those fields only through an explicit assignment and
    ''' conversion.
    ''' </summary>
    Dim 測点A As Double
    Dim 距離A As Double
    ''' <summary>
    ''' 距離計 is Double while 単距離計 and 実測距離計 are String, so moving a total between them needs a
    ''' conversion.
    ''' </summary>
    Dim 距離計 As Double
    Dim 幅左A As Double
    Dim 幅右A As Double
    Dim 幅左B As Double
    Dim 幅右B As Double

    Dim sokuten As String
    Dim sokuten2 As String
    Dim NO As String

    ''' <summary>
    ''' In VB.NET the As clause covers every name in the list, so 図線色, 表線色 and 枠線色 are all Integer
    ''' and each starts at 0 until assigned.
    ''' </summary>
    Dim 図線色, 表線色, 枠線色 As Integer 'SaveSetting
    '記号設定
    '中分
    Dim 中分左 As Double
    ''' <summary>
    ''' 中分左 through 中分右B are Double and start at 0.0, while 中分L and 中分R are String, so a value
    ''' passed between the two groups needs an explicit conversion.
    ''' </summary>
    Dim 中分右 As Double
    Dim 中分左A As Double
    Dim 中分右A As Double
    Dim 中分左B As Double
    Dim 中分右B As Double
    Dim 中分L As String
    Dim 中分R As String
    '２号修正

    Dim 数量表No As String '右記No
    Dim 座標X As String
    Dim 座標Y As String
    Dim 始点基準角 As String

    Dim 数量表X As String
    Dim 数量表Y As String
    Dim 数量表行数 As String
    Dim ﾀｲﾄﾙ横移動 As String
    Dim ﾀｲﾄﾙ縦移動 As String

    ''' <summary>
    ''' The M-prefixed fields mirror names such as 測点数, 座標X and 数量表X but are separate Strings.
    ''' Changing an unprefixed field leaves its M counterpart unchanged, so any copy between the two
    ''' sets has to be written out.
    ''' </summary>
    Dim M測点数 As String
    Dim M測点記号 As String
    Dim M測点間距離 As String
    Dim M座標X As String
    Dim M座標Y As String
    Dim M縮尺横 As String
    Dim M縮尺縦 As String
    Dim M倍率横 As String
    Dim M倍率縦 As String
    Dim M数量表X As String
    Dim M数量表Y As String
    Dim KHS測点数 As String
    Dim KH測点数 As String
    Dim S測点数 As String
    Dim KM測点数 As String
    ''' <summary>
    ''' 控除H1 to 控除HM3 are nine separate Strings, three for each of the H, M and HM prefixes. With no
    ''' array behind them, each of the nine must be named wherever they are read or written.
    ''' </summary>
    Dim 控除H1 As String
    Dim 控除H2 As String
    Dim 控除H3 As String
    Dim 控除M1 As String
    Dim 控除M2 As String
    Dim 控除M3 As String
    Dim 控除HM1 As String
    Dim 控除HM2 As String
    Dim 控除HM3 As String
    ''' <summary>
    ''' タイトル is separate from タイトル1 to タイトル10, and each numbered run that follows, 図番1 to 図番11, 表示1
    ''' to 表示27, Ｍ設定1 to Ｍ設定16 and HOM1 to HOM25, is made of individual String fields. A loop cannot
    ''' index them, and adding one means a new declaration.
    ''' </summary>
    Dim タイトル As String
    Dim タイトル1 As String
    Dim タイトル2 As String
    Dim タイトル3 As String
    Dim タイトル4 As String
    Dim タイトル5 As String
    Dim タイトル6 As String
    Dim タイトル7 As String
    Dim タイトル8 As String
    Dim タイトル9 As String
    Dim タイトル10 As String
    Dim 図番1 As String
    Dim 図番2 As String
    Dim 図番3 As String
    Dim 図番4 As String
    Dim 図番5 As String
    Dim 図番6 As String
    Dim 図番7 As String
    Dim 図番8 As String
    Dim 図番9 As String
    Dim 図番10 As String
    Dim 図番11 As String
    Dim 表示1 As String
    Dim 表示2 As String
    Dim 表示3 As String
    Dim 表示4 As String
    Dim 表示5 As String
    Dim 表示6 As String
    Dim 表示7 As String
    Dim 表示8 As String
    Dim 表示9 As String
    Dim 表示10 As String
    Dim 表示11 As String
    Dim 表示12 As String
    Dim 表示13 As String
    Dim 表示14 As String
    Dim 表示15 As String
    Dim 表示16 As String
    Dim 表示17 As String
    Dim 表示18 As String
    Dim 表示19 As String
    Dim 表示20 As String
    Dim 表示21 As String
    Dim 表示22 As String
    Dim 表示23 As String
    Dim 表示24 As String
    Dim 表示25 As String
    Dim 表示26 As String
    Dim 表示27 As String
    Dim Ｍ設定1 As String
    Dim Ｍ設定2 As String
    Dim Ｍ設定3 As String
    Dim Ｍ設定4 As String
    Dim Ｍ設定5 As String
    Dim Ｍ設定6 As String
    Dim Ｍ設定7 As String
    Dim Ｍ設定8 As String
    Dim Ｍ設定9 As String
    Dim Ｍ設定10 As String
    Dim Ｍ設定11 As String
    Dim Ｍ設定12 As String
    Dim Ｍ設定13 As String
    Dim Ｍ設定14 As String
    Dim Ｍ設定15 As String
    Dim Ｍ設定16 As String

    Dim HOM1 As String
    Dim HOM2 As String
    Dim HOM3 As String
    Dim HOM4 As String
    Dim HOM5 As String
    Dim HOM6 As String
    Dim HOM7 As String
    Dim HOM8 As String
    Dim HOM9 As String
    Dim HOM10 As String
    Dim HOM11 As String
    Dim HOM12 As String
    Dim HOM13 As String
    Dim HOM14 As String
    Dim HOM15 As String
    Dim HOM16 As String
    Dim HOM17 As String
    Dim HOM18 As String
    Dim HOM19 As String
    Dim HOM20 As String
    Dim HOM21 As String
    Dim HOM22 As String
    Dim HOM23 As String
    Dim HOM24 As String
    Dim HOM25 As String

    ''' <summary>
    ''' 中分幅Ｌ and 中分幅Ｒ are String fields distinct from the String 中分L and 中分R and from the Double 中分左
    ''' and 中分右.
    ''' </summary>
    Dim 中分幅Ｌ As String
    Dim 中分幅Ｒ As String

    Dim 予備1 As String
    Dim 予備2 As String
    Dim 予備3 As String
    Dim 予備4 As String
    Dim 予備5 As String

    ''' <summary>
    ''' 延長 through 実測平均全幅 are Strings, separate from 距離計 and the other Double fields, so a figure
    ''' kept both as a number and as text needs both updated.
    ''' </summary>
    Dim 延長 As String
    Dim 左幅員 As String
    Dim 右幅員 As String
    Dim 実測左幅員 As String
    Dim 実測右幅員 As String
    Dim 縮尺 As String
    Dim 実測延長 As String
    Dim 平均全幅員 As String
    Dim 全面積 As String
    Dim 実測全面積 As String
    Dim 実測平均全幅 As String
    Dim A As Integer
    Dim h As Integer
    Dim T As Integer

    Dim L As String
    Dim JL As String

    Dim SS As String
    Dim JSS As String
    Dim SSR As String
    Dim JSSR As String

    ''' <summary>
    ''' L計 through JSSR累計 are String, while the fields from MK to JMKR累計 below are Double, so values
    ''' moved between the two groups must be converted.
    ''' </summary>
    Dim L計 As String
    Dim JL計 As String
    Dim L累計 As String
    Dim JL累計 As String
    Dim SS累計 As String
    Dim JSS累計 As String
    Dim SSR累計 As String
    Dim JSSR累計 As String

    Dim MK As Double
    Dim JMK As Double
    Dim MKR As Double
    Dim JMKR As Double

    ''' <summary>
    ''' Class-level Double fields start at 0.0 only once, when the form is created. A sum added into
    ''' MKL累計 or the other fields here carries over into the next pass unless it is set back to 0
    ''' first.
    ''' </summary>
    Dim MKL As Double
    Dim JMKL As Double
    Dim MKL累計 As Double
    Dim JMKL累計 As Double
    Dim MKR累計 As Double
    Dim JMKR累計 As Double
End Class
