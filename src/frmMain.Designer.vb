Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ファイルMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.新規1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ファイルを開く1 = New System.Windows.Forms.ToolStripMenuItem
        Me.閉じる1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.切削ファイル変換 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.上書保存1 = New System.Windows.Forms.ToolStripMenuItem
        Me.名前保存1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.DXF形式で保存ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HODXF1 = New System.Windows.Forms.ToolStripMenuItem
        Me.AutoDXF1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.終了1 = New System.Windows.Forms.ToolStripMenuItem
        Me.印刷Menu = New System.Windows.Forms.ToolStripMenuItem
        Me.印刷1 = New System.Windows.Forms.ToolStripMenuItem
        Me.プレビュー1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ﾍﾟｰｼﾞ設定1 = New System.Windows.Forms.ToolStripMenuItem
        Me.印刷倍率 = New System.Windows.Forms.ToolStripMenuItem
        Me.データ入力Menu = New System.Windows.Forms.ToolStripMenuItem
        Me.データ入力1 = New System.Windows.Forms.ToolStripMenuItem
        Me.図面設定Menu = New System.Windows.Forms.ToolStripMenuItem
        Me.図面設定1 = New System.Windows.Forms.ToolStripMenuItem
        Me.線反転1 = New System.Windows.Forms.ToolStripMenuItem
        Me.再表示Menu = New System.Windows.Forms.ToolStripMenuItem
        Me.展開図表示1 = New System.Windows.Forms.ToolStripMenuItem
        Me.Excel数量表1 = New System.Windows.Forms.ToolStripMenuItem
        Me.数量表表示1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ＨOＣＡＤMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ＨＯ_ＣＡＤpao作図1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ＨＯ_ＣＡＤ作図1 = New System.Windows.Forms.ToolStripMenuItem
        Me.表示Menu = New System.Windows.Forms.ToolStripMenuItem
        Me.ﾂｰﾙﾊﾞｰ図番1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ｽﾃｰﾀｽﾊﾞｰ1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ウインドウMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.重ね表示1 = New System.Windows.Forms.ToolStripMenuItem
        Me.上下表示1 = New System.Windows.Forms.ToolStripMenuItem
        Me.左右表示1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ライセンス認証Menu = New System.Windows.Forms.ToolStripMenuItem
        Me.ヘルプMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ヘルプファイル1 = New System.Windows.Forms.ToolStripMenuItem
        Me.サポート1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ﾊﾟｽﾜｰﾄﾞ確認1 = New System.Windows.Forms.ToolStripMenuItem
        Me.バージョン1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ライセンス期限1 = New System.Windows.Forms.ToolStripMenuItem
        Me.操作説明1 = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.StatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.StatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.StatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator
        Me.TSB新規 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.TSB開く = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.TSB保存 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.TSBＤＸＦ = New System.Windows.Forms.ToolStripDropDownButton
        Me.ＤＸＦAuto = New System.Windows.Forms.ToolStripMenuItem
        Me.ＤＸＦJWW = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.TSB印刷 = New System.Windows.Forms.ToolStripButton
        Me.TSBビュー = New System.Windows.Forms.ToolStripButton
        Me.TSBﾍﾟｰｼﾞ設定 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.TSB入力 = New System.Windows.Forms.ToolStripButton
        Me.TSB設定 = New System.Windows.Forms.ToolStripButton
        Me.TSB線反転 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.TSB展開図 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.TSBエクセル = New System.Windows.Forms.ToolStripButton
        Me.TSB数量表 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.TSBＣＡＤ = New System.Windows.Forms.ToolStripDropDownButton
        Me.HOCADpao = New System.Windows.Forms.ToolStripMenuItem
        Me.ＨＯＣad = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.TSBバージョン = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.TSBヘルプ = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel
        Me.TSL申請書 = New System.Windows.Forms.ToolStripLabel
        Me.ToolBar図番1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.TSB最前へ = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.TSB前へ = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator
        Me.TB番号1 = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator
        Me.TSB次へ = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator
        Me.TSB最終へ = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel
        Me.L図面数1 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator
        Me.TSB縮小 = New System.Windows.Forms.ToolStripButton
        Me.TSB拡大 = New System.Windows.Forms.ToolStripButton
        Me.TSBズーム = New System.Windows.Forms.ToolStripDropDownButton
        Me.CM自動A = New System.Windows.Forms.ToolStripMenuItem
        Me.CM200A = New System.Windows.Forms.ToolStripMenuItem
        Me.CM150A = New System.Windows.Forms.ToolStripMenuItem
        Me.CM100A = New System.Windows.Forms.ToolStripMenuItem
        Me.CM75A = New System.Windows.Forms.ToolStripMenuItem
        Me.CM50A = New System.Windows.Forms.ToolStripMenuItem
        Me.CM25A = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator
        Me.TSB実測値 = New System.Windows.Forms.ToolStripDropDownButton
        Me.TSB実測値無し = New System.Windows.Forms.ToolStripMenuItem
        Me.TSB実測値_赤 = New System.Windows.Forms.ToolStripMenuItem
        Me.TSB実測値_青 = New System.Windows.Forms.ToolStripMenuItem
        Me.TSB実測値_緑 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator
        Me.TSB展開数量 = New System.Windows.Forms.ToolStripDropDownButton
        Me.TSB展開図と数量表 = New System.Windows.Forms.ToolStripMenuItem
        Me.TSB展開図のみ = New System.Windows.Forms.ToolStripMenuItem
        Me.TSB数量表のみ = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator
        Me.TSB左右全 = New System.Windows.Forms.ToolStripDropDownButton
        Me.TSB左右幅表示 = New System.Windows.Forms.ToolStripMenuItem
        Me.TSB全幅員表示 = New System.Windows.Forms.ToolStripMenuItem
        Me.TSB控除数量表 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator
        Me.TSB設計値かっこ = New System.Windows.Forms.ToolStripDropDownButton
        Me.TSB設計かっこ有り = New System.Windows.Forms.ToolStripMenuItem
        Me.TSB設計かっこ無し = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator
        Me.TSB実測値かっこ = New System.Windows.Forms.ToolStripDropDownButton
        Me.TSB実測かっこ有り = New System.Windows.Forms.ToolStripMenuItem
        Me.TSB実測かっこ無し = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator
        Me.TSLabel文字サイズ = New System.Windows.Forms.ToolStripLabel
        Me.TSB文字サイズ = New System.Windows.Forms.ToolStripComboBox
        Me.Separator1 = New System.Windows.Forms.ToolStripSeparator
        Me.TSLabel数量表サイズ = New System.Windows.Forms.ToolStripLabel
        Me.TSB数量表サイズ = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel
        Me.Separator2 = New System.Windows.Forms.ToolStripSeparator
        Me.TSLabel表題サイズ = New System.Windows.Forms.ToolStripLabel
        Me.TSB表題サイズ = New System.Windows.Forms.ToolStripComboBox
        Me.Separator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripComboBox
        Me.Process1 = New System.Diagnostics.Process
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolBar図番1.SuspendLayout()
        Me.SuspendLayout()
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "..\tenkaizu.chm"
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Name = "ToolBarButton1"
        Me.ToolBarButton1.Text = "Excel"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ファイルMenu, Me.印刷Menu, Me.データ入力Menu, Me.図面設定Menu, Me.再表示Menu, Me.ＨOＣＡＤMenu, Me.表示Menu, Me.ウインドウMenu, Me.ライセンス認証Menu, Me.ヘルプMenu})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.MdiWindowListItem = Me.ウインドウMenu
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1293, 28)
        Me.MenuStrip1.TabIndex = 155
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ファイルMenu
        '
        Me.ファイルMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.新規1, Me.ファイルを開く1, Me.閉じる1, Me.ToolStripSeparator1, Me.切削ファイル変換, Me.ToolStripSeparator2, Me.上書保存1, Me.名前保存1, Me.ToolStripSeparator3, Me.DXF形式で保存ToolStripMenuItem, Me.ToolStripSeparator4, Me.終了1})
        Me.ファイルMenu.Name = "ファイルMenu"
        Me.ファイルMenu.Size = New System.Drawing.Size(67, 24)
        Me.ファイルMenu.Text = "ファイル(&F)"
        '
        '新規1
        '
        Me.新規1.Image = CType(resources.GetObject("新規1.Image"), System.Drawing.Image)
        Me.新規1.Name = "新規1"
        Me.新規1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.新規1.Size = New System.Drawing.Size(242, 22)
        Me.新規1.Text = "新規作成(&N)"
        '
        'ファイルを開く1
        '
        Me.ファイルを開く1.Image = CType(resources.GetObject("ファイルを開く1.Image"), System.Drawing.Image)
        Me.ファイルを開く1.Name = "ファイルを開く1"
        Me.ファイルを開く1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.ファイルを開く1.Size = New System.Drawing.Size(242, 22)
        Me.ファイルを開く1.Text = "ファイルを開く(&O)"
        '
        '閉じる1
        '
        Me.閉じる1.Image = CType(resources.GetObject("閉じる1.Image"), System.Drawing.Image)
        Me.閉じる1.Name = "閉じる1"
        Me.閉じる1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.閉じる1.Size = New System.Drawing.Size(242, 22)
        Me.閉じる1.Text = "ファイルを閉じる(&C)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(239, 6)
        '
        '切削ファイル変換
        '
        Me.切削ファイル変換.Image = CType(resources.GetObject("切削ファイル変換.Image"), System.Drawing.Image)
        Me.切削ファイル変換.Name = "切削ファイル変換"
        Me.切削ファイル変換.Size = New System.Drawing.Size(242, 22)
        Me.切削ファイル変換.Text = "開く（切削＆オーバーレイ展開図）"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(239, 6)
        '
        '上書保存1
        '
        Me.上書保存1.Image = CType(resources.GetObject("上書保存1.Image"), System.Drawing.Image)
        Me.上書保存1.Name = "上書保存1"
        Me.上書保存1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.上書保存1.Size = New System.Drawing.Size(242, 22)
        Me.上書保存1.Text = "上書き保存(&S)"
        '
        '名前保存1
        '
        Me.名前保存1.Image = CType(resources.GetObject("名前保存1.Image"), System.Drawing.Image)
        Me.名前保存1.Name = "名前保存1"
        Me.名前保存1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.名前保存1.Size = New System.Drawing.Size(242, 22)
        Me.名前保存1.Text = "名前を付けて保存(&A)"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(239, 6)
        '
        'DXF形式で保存ToolStripMenuItem
        '
        Me.DXF形式で保存ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HODXF1, Me.AutoDXF1})
        Me.DXF形式で保存ToolStripMenuItem.Name = "DXF形式で保存ToolStripMenuItem"
        Me.DXF形式で保存ToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.DXF形式で保存ToolStripMenuItem.Text = "DXF形式で保存"
        '
        'HODXF1
        '
        Me.HODXF1.Image = CType(resources.GetObject("HODXF1.Image"), System.Drawing.Image)
        Me.HODXF1.Name = "HODXF1"
        Me.HODXF1.Size = New System.Drawing.Size(279, 22)
        Me.HODXF1.Text = "ＤＸＦ保存（JW_CAD、HO_CADﾀｲﾌﾟ）"
        '
        'AutoDXF1
        '
        Me.AutoDXF1.Image = CType(resources.GetObject("AutoDXF1.Image"), System.Drawing.Image)
        Me.AutoDXF1.Name = "AutoDXF1"
        Me.AutoDXF1.Size = New System.Drawing.Size(279, 22)
        Me.AutoDXF1.Text = "ＤＸＦ保存（AutoCADタイプ）"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(239, 6)
        '
        '終了1
        '
        Me.終了1.Image = CType(resources.GetObject("終了1.Image"), System.Drawing.Image)
        Me.終了1.Name = "終了1"
        Me.終了1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.終了1.Size = New System.Drawing.Size(242, 22)
        Me.終了1.Text = "終了(&X)"
        '
        '印刷Menu
        '
        Me.印刷Menu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.印刷1, Me.プレビュー1, Me.ﾍﾟｰｼﾞ設定1, Me.印刷倍率})
        Me.印刷Menu.Name = "印刷Menu"
        Me.印刷Menu.Size = New System.Drawing.Size(58, 24)
        Me.印刷Menu.Text = "印刷(&P)"
        '
        '印刷1
        '
        Me.印刷1.Image = CType(resources.GetObject("印刷1.Image"), System.Drawing.Image)
        Me.印刷1.Name = "印刷1"
        Me.印刷1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.印刷1.Size = New System.Drawing.Size(195, 22)
        Me.印刷1.Text = "印刷(&P)"
        '
        'プレビュー1
        '
        Me.プレビュー1.Image = CType(resources.GetObject("プレビュー1.Image"), System.Drawing.Image)
        Me.プレビュー1.Name = "プレビュー1"
        Me.プレビュー1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.プレビュー1.Size = New System.Drawing.Size(195, 22)
        Me.プレビュー1.Text = "印刷プレビュー(&V)"
        '
        'ﾍﾟｰｼﾞ設定1
        '
        Me.ﾍﾟｰｼﾞ設定1.Image = CType(resources.GetObject("ﾍﾟｰｼﾞ設定1.Image"), System.Drawing.Image)
        Me.ﾍﾟｰｼﾞ設定1.Name = "ﾍﾟｰｼﾞ設定1"
        Me.ﾍﾟｰｼﾞ設定1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.J), System.Windows.Forms.Keys)
        Me.ﾍﾟｰｼﾞ設定1.Size = New System.Drawing.Size(195, 22)
        Me.ﾍﾟｰｼﾞ設定1.Text = "ﾍﾟｰｼﾞ設定(&J)"
        '
        '印刷倍率
        '
        Me.印刷倍率.Name = "印刷倍率"
        Me.印刷倍率.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.印刷倍率.Size = New System.Drawing.Size(195, 22)
        Me.印刷倍率.Text = "印刷倍率(&B)"
        '
        'データ入力Menu
        '
        Me.データ入力Menu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.データ入力1})
        Me.データ入力Menu.Name = "データ入力Menu"
        Me.データ入力Menu.Size = New System.Drawing.Size(85, 24)
        Me.データ入力Menu.Text = "データ入力(&D)"
        '
        'データ入力1
        '
        Me.データ入力1.Image = CType(resources.GetObject("データ入力1.Image"), System.Drawing.Image)
        Me.データ入力1.Name = "データ入力1"
        Me.データ入力1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.データ入力1.Size = New System.Drawing.Size(181, 22)
        Me.データ入力1.Text = "データ入力(&D)"
        '
        '図面設定Menu
        '
        Me.図面設定Menu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.図面設定1, Me.線反転1})
        Me.図面設定Menu.Name = "図面設定Menu"
        Me.図面設定Menu.Size = New System.Drawing.Size(82, 24)
        Me.図面設定Menu.Text = "図面設定(&Z)"
        '
        '図面設定1
        '
        Me.図面設定1.Image = CType(resources.GetObject("図面設定1.Image"), System.Drawing.Image)
        Me.図面設定1.Name = "図面設定1"
        Me.図面設定1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.図面設定1.Size = New System.Drawing.Size(201, 22)
        Me.図面設定1.Text = "図面詳細設定(&Z)"
        '
        '線反転1
        '
        Me.線反転1.Image = CType(resources.GetObject("線反転1.Image"), System.Drawing.Image)
        Me.線反転1.Name = "線反転1"
        Me.線反転1.Size = New System.Drawing.Size(201, 22)
        Me.線反転1.Text = "斜線の反転"
        '
        '再表示Menu
        '
        Me.再表示Menu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.展開図表示1, Me.Excel数量表1, Me.数量表表示1})
        Me.再表示Menu.Name = "再表示Menu"
        Me.再表示Menu.Size = New System.Drawing.Size(75, 24)
        Me.再表示Menu.Text = "再表示(&Ｓ)"
        '
        '展開図表示1
        '
        Me.展開図表示1.Image = CType(resources.GetObject("展開図表示1.Image"), System.Drawing.Image)
        Me.展開図表示1.Name = "展開図表示1"
        Me.展開図表示1.Size = New System.Drawing.Size(182, 22)
        Me.展開図表示1.Text = "展開図表示"
        '
        'Excel数量表1
        '
        Me.Excel数量表1.Image = CType(resources.GetObject("Excel数量表1.Image"), System.Drawing.Image)
        Me.Excel数量表1.Name = "Excel数量表1"
        Me.Excel数量表1.Size = New System.Drawing.Size(182, 22)
        Me.Excel数量表1.Text = "面積計算書(Excel)"
        '
        '数量表表示1
        '
        Me.数量表表示1.Image = CType(resources.GetObject("数量表表示1.Image"), System.Drawing.Image)
        Me.数量表表示1.Name = "数量表表示1"
        Me.数量表表示1.Size = New System.Drawing.Size(182, 22)
        Me.数量表表示1.Text = "面積計算書（本体）"
        '
        'ＨOＣＡＤMenu
        '
        Me.ＨOＣＡＤMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ＨＯ_ＣＡＤpao作図1, Me.ＨＯ_ＣＡＤ作図1})
        Me.ＨOＣＡＤMenu.Name = "ＨOＣＡＤMenu"
        Me.ＨOＣＡＤMenu.Size = New System.Drawing.Size(96, 24)
        Me.ＨOＣＡＤMenu.Text = "ＨO_ＣＡＤ(&C)"
        '
        'ＨＯ_ＣＡＤpao作図1
        '
        Me.ＨＯ_ＣＡＤpao作図1.Image = CType(resources.GetObject("ＨＯ_ＣＡＤpao作図1.Image"), System.Drawing.Image)
        Me.ＨＯ_ＣＡＤpao作図1.Name = "ＨＯ_ＣＡＤpao作図1"
        Me.ＨＯ_ＣＡＤpao作図1.Size = New System.Drawing.Size(224, 22)
        Me.ＨＯ_ＣＡＤpao作図1.Text = "HO_CADpao(正規版)に作図"
        '
        'ＨＯ_ＣＡＤ作図1
        '
        Me.ＨＯ_ＣＡＤ作図1.Image = CType(resources.GetObject("ＨＯ_ＣＡＤ作図1.Image"), System.Drawing.Image)
        Me.ＨＯ_ＣＡＤ作図1.Name = "ＨＯ_ＣＡＤ作図1"
        Me.ＨＯ_ＣＡＤ作図1.Size = New System.Drawing.Size(224, 22)
        Me.ＨＯ_ＣＡＤ作図1.Text = "ＨＯ_Ｃad V2.70(旧版)に作図"
        '
        '表示Menu
        '
        Me.表示Menu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ﾂｰﾙﾊﾞｰ図番1, Me.ｽﾃｰﾀｽﾊﾞｰ1})
        Me.表示Menu.Name = "表示Menu"
        Me.表示Menu.Size = New System.Drawing.Size(58, 24)
        Me.表示Menu.Text = "表示(&V)"
        '
        'ﾂｰﾙﾊﾞｰ図番1
        '
        Me.ﾂｰﾙﾊﾞｰ図番1.Checked = True
        Me.ﾂｰﾙﾊﾞｰ図番1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ﾂｰﾙﾊﾞｰ図番1.Enabled = False
        Me.ﾂｰﾙﾊﾞｰ図番1.Name = "ﾂｰﾙﾊﾞｰ図番1"
        Me.ﾂｰﾙﾊﾞｰ図番1.Size = New System.Drawing.Size(151, 22)
        Me.ﾂｰﾙﾊﾞｰ図番1.Text = "ツールバー(図番)"
        '
        'ｽﾃｰﾀｽﾊﾞｰ1
        '
        Me.ｽﾃｰﾀｽﾊﾞｰ1.Checked = True
        Me.ｽﾃｰﾀｽﾊﾞｰ1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ｽﾃｰﾀｽﾊﾞｰ1.Name = "ｽﾃｰﾀｽﾊﾞｰ1"
        Me.ｽﾃｰﾀｽﾊﾞｰ1.Size = New System.Drawing.Size(151, 22)
        Me.ｽﾃｰﾀｽﾊﾞｰ1.Text = "ステータスﾊﾞｰ(&B)"
        '
        'ウインドウMenu
        '
        Me.ウインドウMenu.AutoToolTip = True
        Me.ウインドウMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.重ね表示1, Me.上下表示1, Me.左右表示1})
        Me.ウインドウMenu.Name = "ウインドウMenu"
        Me.ウインドウMenu.Size = New System.Drawing.Size(82, 24)
        Me.ウインドウMenu.Text = "ウインドウ(&W)"
        '
        '重ね表示1
        '
        Me.重ね表示1.Image = CType(resources.GetObject("重ね表示1.Image"), System.Drawing.Image)
        Me.重ね表示1.Name = "重ね表示1"
        Me.重ね表示1.Size = New System.Drawing.Size(162, 22)
        Me.重ね表示1.Text = "重ねて表示"
        '
        '上下表示1
        '
        Me.上下表示1.Image = CType(resources.GetObject("上下表示1.Image"), System.Drawing.Image)
        Me.上下表示1.Name = "上下表示1"
        Me.上下表示1.Size = New System.Drawing.Size(162, 22)
        Me.上下表示1.Text = "上下に並べて表示"
        '
        '左右表示1
        '
        Me.左右表示1.Image = CType(resources.GetObject("左右表示1.Image"), System.Drawing.Image)
        Me.左右表示1.Name = "左右表示1"
        Me.左右表示1.Size = New System.Drawing.Size(162, 22)
        Me.左右表示1.Text = "左右に並べて表示"
        '
        'ライセンス認証Menu
        '
        Me.ライセンス認証Menu.Name = "ライセンス認証Menu"
        Me.ライセンス認証Menu.Size = New System.Drawing.Size(103, 24)
        Me.ライセンス認証Menu.Text = "ライセンス認証(&R)"
        '
        'ヘルプMenu
        '
        Me.ヘルプMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ヘルプファイル1, Me.サポート1, Me.ToolStripSeparator6, Me.ﾊﾟｽﾜｰﾄﾞ確認1, Me.バージョン1, Me.ToolStripSeparator7, Me.ライセンス期限1, Me.操作説明1})
        Me.ヘルプMenu.Name = "ヘルプMenu"
        Me.ヘルプMenu.Size = New System.Drawing.Size(65, 24)
        Me.ヘルプMenu.Text = "ヘルプ(&H)"
        '
        'ヘルプファイル1
        '
        Me.ヘルプファイル1.Image = CType(resources.GetObject("ヘルプファイル1.Image"), System.Drawing.Image)
        Me.ヘルプファイル1.Name = "ヘルプファイル1"
        Me.ヘルプファイル1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.ヘルプファイル1.Size = New System.Drawing.Size(224, 22)
        Me.ヘルプファイル1.Text = "ヘルプファイルを開く(&H)"
        '
        'サポート1
        '
        Me.サポート1.Image = CType(resources.GetObject("サポート1.Image"), System.Drawing.Image)
        Me.サポート1.Name = "サポート1"
        Me.サポート1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.サポート1.Size = New System.Drawing.Size(224, 22)
        Me.サポート1.Text = "ユーザーサポート(&U)"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(221, 6)
        '
        'ﾊﾟｽﾜｰﾄﾞ確認1
        '
        Me.ﾊﾟｽﾜｰﾄﾞ確認1.Image = CType(resources.GetObject("ﾊﾟｽﾜｰﾄﾞ確認1.Image"), System.Drawing.Image)
        Me.ﾊﾟｽﾜｰﾄﾞ確認1.Name = "ﾊﾟｽﾜｰﾄﾞ確認1"
        Me.ﾊﾟｽﾜｰﾄﾞ確認1.Size = New System.Drawing.Size(224, 22)
        Me.ﾊﾟｽﾜｰﾄﾞ確認1.Text = "パスワードの確認(&P)"
        '
        'バージョン1
        '
        Me.バージョン1.Image = CType(resources.GetObject("バージョン1.Image"), System.Drawing.Image)
        Me.バージョン1.Name = "バージョン1"
        Me.バージョン1.Size = New System.Drawing.Size(224, 22)
        Me.バージョン1.Text = "バージョン情報(&A)"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(221, 6)
        '
        'ライセンス期限1
        '
        Me.ライセンス期限1.Image = CType(resources.GetObject("ライセンス期限1.Image"), System.Drawing.Image)
        Me.ライセンス期限1.Name = "ライセンス期限1"
        Me.ライセンス期限1.Size = New System.Drawing.Size(224, 22)
        Me.ライセンス期限1.Text = "ライセンス有効期限"
        '
        '操作説明1
        '
        Me.操作説明1.Image = CType(resources.GetObject("操作説明1.Image"), System.Drawing.Image)
        Me.操作説明1.Name = "操作説明1"
        Me.操作説明1.Size = New System.Drawing.Size(224, 22)
        Me.操作説明1.Text = "操作説明"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'PageSetupDialog1
        '
        Me.PageSetupDialog1.Document = Me.PrintDocument1
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel1, Me.StatusLabel2, Me.StatusLabel3})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 412)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1293, 24)
        Me.StatusStrip1.TabIndex = 157
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'StatusLabel1
        '
        Me.StatusLabel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.StatusLabel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.StatusLabel1.Name = "StatusLabel1"
        Me.StatusLabel1.Size = New System.Drawing.Size(123, 19)
        Me.StatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'StatusLabel2
        '
        Me.StatusLabel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.StatusLabel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.StatusLabel2.Name = "StatusLabel2"
        Me.StatusLabel2.Size = New System.Drawing.Size(123, 19)
        Me.StatusLabel2.Text = "ToolStripStatusLabel2"
        '
        'StatusLabel3
        '
        Me.StatusLabel3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.StatusLabel3.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.StatusLabel3.Name = "StatusLabel3"
        Me.StatusLabel3.Size = New System.Drawing.Size(123, 19)
        Me.StatusLabel3.Text = "ToolStripStatusLabel3"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator26, Me.TSB新規, Me.ToolStripSeparator5, Me.TSB開く, Me.ToolStripSeparator8, Me.TSB保存, Me.ToolStripSeparator9, Me.TSBＤＸＦ, Me.ToolStripSeparator10, Me.TSB印刷, Me.TSBビュー, Me.TSBﾍﾟｰｼﾞ設定, Me.ToolStripSeparator12, Me.TSB入力, Me.TSB設定, Me.TSB線反転, Me.ToolStripSeparator11, Me.TSB展開図, Me.ToolStripSeparator17, Me.TSBエクセル, Me.TSB数量表, Me.ToolStripSeparator13, Me.TSBＣＡＤ, Me.ToolStripSeparator16, Me.TSBバージョン, Me.ToolStripSeparator14, Me.TSBヘルプ, Me.ToolStripSeparator15, Me.ToolStripLabel1, Me.ToolStripLabel2, Me.TSL申請書})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 28)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1293, 41)
        Me.ToolStrip1.TabIndex = 159
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(6, 41)
        '
        'TSB新規
        '
        Me.TSB新規.AutoSize = False
        Me.TSB新規.Image = CType(resources.GetObject("TSB新規.Image"), System.Drawing.Image)
        Me.TSB新規.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB新規.Name = "TSB新規"
        Me.TSB新規.Size = New System.Drawing.Size(40, 38)
        Me.TSB新規.Text = "新規"
        Me.TSB新規.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TSB新規.ToolTipText = "新規ファイルを開く"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 41)
        '
        'TSB開く
        '
        Me.TSB開く.AutoSize = False
        Me.TSB開く.Image = CType(resources.GetObject("TSB開く.Image"), System.Drawing.Image)
        Me.TSB開く.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB開く.Name = "TSB開く"
        Me.TSB開く.Size = New System.Drawing.Size(40, 38)
        Me.TSB開く.Text = "開く"
        Me.TSB開く.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TSB開く.ToolTipText = "既存ファイルを読み込む"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 41)
        '
        'TSB保存
        '
        Me.TSB保存.AutoSize = False
        Me.TSB保存.Image = CType(resources.GetObject("TSB保存.Image"), System.Drawing.Image)
        Me.TSB保存.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB保存.Name = "TSB保存"
        Me.TSB保存.Size = New System.Drawing.Size(40, 38)
        Me.TSB保存.Text = "保存"
        Me.TSB保存.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TSB保存.ToolTipText = "上書保存"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 41)
        '
        'TSBＤＸＦ
        '
        Me.TSBＤＸＦ.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ＤＸＦAuto, Me.ＤＸＦJWW})
        Me.TSBＤＸＦ.Image = CType(resources.GetObject("TSBＤＸＦ.Image"), System.Drawing.Image)
        Me.TSBＤＸＦ.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBＤＸＦ.Name = "TSBＤＸＦ"
        Me.TSBＤＸＦ.Size = New System.Drawing.Size(41, 38)
        Me.TSBＤＸＦ.Text = "DXF"
        Me.TSBＤＸＦ.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TSBＤＸＦ.ToolTipText = "ＤＸＦ形式で保存" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "JW_CAD　＆　Auto_CADタイプ"
        '
        'ＤＸＦAuto
        '
        Me.ＤＸＦAuto.Image = CType(resources.GetObject("ＤＸＦAuto.Image"), System.Drawing.Image)
        Me.ＤＸＦAuto.Name = "ＤＸＦAuto"
        Me.ＤＸＦAuto.Size = New System.Drawing.Size(204, 22)
        Me.ＤＸＦAuto.Text = "AutoCADタイプにDXF保存"
        '
        'ＤＸＦJWW
        '
        Me.ＤＸＦJWW.Image = CType(resources.GetObject("ＤＸＦJWW.Image"), System.Drawing.Image)
        Me.ＤＸＦJWW.Name = "ＤＸＦJWW"
        Me.ＤＸＦJWW.Size = New System.Drawing.Size(204, 22)
        Me.ＤＸＦJWW.Text = "JW_CADタイプにDXF保存"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 41)
        '
        'TSB印刷
        '
        Me.TSB印刷.AutoSize = False
        Me.TSB印刷.Image = CType(resources.GetObject("TSB印刷.Image"), System.Drawing.Image)
        Me.TSB印刷.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB印刷.Name = "TSB印刷"
        Me.TSB印刷.Size = New System.Drawing.Size(40, 38)
        Me.TSB印刷.Text = "印刷"
        Me.TSB印刷.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TSB印刷.ToolTipText = "印刷・プリンター設定"
        '
        'TSBビュー
        '
        Me.TSBビュー.AutoSize = False
        Me.TSBビュー.Image = CType(resources.GetObject("TSBビュー.Image"), System.Drawing.Image)
        Me.TSBビュー.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBビュー.Name = "TSBビュー"
        Me.TSBビュー.Size = New System.Drawing.Size(40, 38)
        Me.TSBビュー.Text = "View"
        Me.TSBビュー.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TSBビュー.ToolTipText = "印刷プレビュー"
        '
        'TSBﾍﾟｰｼﾞ設定
        '
        Me.TSBﾍﾟｰｼﾞ設定.AutoSize = False
        Me.TSBﾍﾟｰｼﾞ設定.Image = CType(resources.GetObject("TSBﾍﾟｰｼﾞ設定.Image"), System.Drawing.Image)
        Me.TSBﾍﾟｰｼﾞ設定.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBﾍﾟｰｼﾞ設定.Name = "TSBﾍﾟｰｼﾞ設定"
        Me.TSBﾍﾟｰｼﾞ設定.Size = New System.Drawing.Size(40, 38)
        Me.TSBﾍﾟｰｼﾞ設定.Text = "ページ"
        Me.TSBﾍﾟｰｼﾞ設定.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TSBﾍﾟｰｼﾞ設定.ToolTipText = "印刷・ページ設定"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 41)
        '
        'TSB入力
        '
        Me.TSB入力.AutoSize = False
        Me.TSB入力.Image = CType(resources.GetObject("TSB入力.Image"), System.Drawing.Image)
        Me.TSB入力.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB入力.Name = "TSB入力"
        Me.TSB入力.Size = New System.Drawing.Size(40, 38)
        Me.TSB入力.Text = "入力"
        Me.TSB入力.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TSB入力.ToolTipText = "データ入力"
        '
        'TSB設定
        '
        Me.TSB設定.AutoSize = False
        Me.TSB設定.Image = CType(resources.GetObject("TSB設定.Image"), System.Drawing.Image)
        Me.TSB設定.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB設定.Name = "TSB設定"
        Me.TSB設定.Size = New System.Drawing.Size(40, 38)
        Me.TSB設定.Text = "設定"
        Me.TSB設定.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TSB設定.ToolTipText = "図面の詳細設定"
        '
        'TSB線反転
        '
        Me.TSB線反転.AutoSize = False
        Me.TSB線反転.Image = CType(resources.GetObject("TSB線反転.Image"), System.Drawing.Image)
        Me.TSB線反転.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB線反転.Name = "TSB線反転"
        Me.TSB線反転.Size = New System.Drawing.Size(47, 38)
        Me.TSB線反転.Text = "反転"
        Me.TSB線反転.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TSB線反転.ToolTipText = "斜線の反転"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 41)
        '
        'TSB展開図
        '
        Me.TSB展開図.AutoSize = False
        Me.TSB展開図.Image = CType(resources.GetObject("TSB展開図.Image"), System.Drawing.Image)
        Me.TSB展開図.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB展開図.Name = "TSB展開図"
        Me.TSB展開図.Size = New System.Drawing.Size(40, 38)
        Me.TSB展開図.Text = "展図"
        Me.TSB展開図.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TSB展開図.ToolTipText = "展開図表示"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(6, 41)
        '
        'TSBエクセル
        '
        Me.TSBエクセル.AutoSize = False
        Me.TSBエクセル.Image = CType(resources.GetObject("TSBエクセル.Image"), System.Drawing.Image)
        Me.TSBエクセル.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBエクセル.Name = "TSBエクセル"
        Me.TSBエクセル.Size = New System.Drawing.Size(40, 38)
        Me.TSBエクセル.Text = "Excel"
        Me.TSBエクセル.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TSBエクセル.ToolTipText = "エクセルに面積計算書を表示"
        '
        'TSB数量表
        '
        Me.TSB数量表.AutoSize = False
        Me.TSB数量表.Image = CType(resources.GetObject("TSB数量表.Image"), System.Drawing.Image)
        Me.TSB数量表.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB数量表.Name = "TSB数量表"
        Me.TSB数量表.Size = New System.Drawing.Size(40, 38)
        Me.TSB数量表.Text = "数表"
        Me.TSB数量表.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TSB数量表.ToolTipText = "面積計算書を表示"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 41)
        '
        'TSBＣＡＤ
        '
        Me.TSBＣＡＤ.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HOCADpao, Me.ＨＯＣad})
        Me.TSBＣＡＤ.Image = CType(resources.GetObject("TSBＣＡＤ.Image"), System.Drawing.Image)
        Me.TSBＣＡＤ.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBＣＡＤ.Name = "TSBＣＡＤ"
        Me.TSBＣＡＤ.Size = New System.Drawing.Size(56, 38)
        Me.TSBＣＡＤ.Text = "ＣＡＤ"
        Me.TSBＣＡＤ.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TSBＣＡＤ.ToolTipText = "展開図をＨO_ＣＡＤに作図"
        '
        'HOCADpao
        '
        Me.HOCADpao.Image = CType(resources.GetObject("HOCADpao.Image"), System.Drawing.Image)
        Me.HOCADpao.Name = "HOCADpao"
        Me.HOCADpao.Size = New System.Drawing.Size(224, 22)
        Me.HOCADpao.Text = "HO_CADpao(正規版)に作図"
        '
        'ＨＯＣad
        '
        Me.ＨＯＣad.Image = CType(resources.GetObject("ＨＯＣad.Image"), System.Drawing.Image)
        Me.ＨＯＣad.Name = "ＨＯＣad"
        Me.ＨＯＣad.Size = New System.Drawing.Size(224, 22)
        Me.ＨＯＣad.Text = "ＨＯ_Ｃad V2.70(旧版)に作図"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 41)
        '
        'TSBバージョン
        '
        Me.TSBバージョン.AutoSize = False
        Me.TSBバージョン.Image = CType(resources.GetObject("TSBバージョン.Image"), System.Drawing.Image)
        Me.TSBバージョン.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBバージョン.Name = "TSBバージョン"
        Me.TSBバージョン.Size = New System.Drawing.Size(40, 38)
        Me.TSBバージョン.Text = "Ver"
        Me.TSBバージョン.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TSBバージョン.ToolTipText = "バージョン情報"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 41)
        '
        'TSBヘルプ
        '
        Me.TSBヘルプ.AutoSize = False
        Me.TSBヘルプ.Image = CType(resources.GetObject("TSBヘルプ.Image"), System.Drawing.Image)
        Me.TSBヘルプ.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBヘルプ.Name = "TSBヘルプ"
        Me.TSBヘルプ.Size = New System.Drawing.Size(40, 38)
        Me.TSBヘルプ.Text = "ヘルプ"
        Me.TSBヘルプ.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TSBヘルプ.ToolTipText = "ヘルプファイルを開く"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 41)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripLabel1.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(52, 38)
        Me.ToolStripLabel1.Text = "ライセンス"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(43, 38)
        Me.ToolStripLabel2.Text = "残日数"
        '
        'TSL申請書
        '
        Me.TSL申請書.Name = "TSL申請書"
        Me.TSL申請書.Size = New System.Drawing.Size(13, 38)
        Me.TSL申請書.Text = "0"
        Me.TSL申請書.Visible = False
        '
        'ToolBar図番1
        '
        Me.ToolBar図番1.AutoSize = False
        Me.ToolBar図番1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolBar図番1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator18, Me.TSB最前へ, Me.ToolStripSeparator19, Me.TSB前へ, Me.ToolStripSeparator20, Me.TB番号1, Me.ToolStripSeparator21, Me.TSB次へ, Me.ToolStripSeparator22, Me.TSB最終へ, Me.ToolStripSeparator23, Me.ToolStripLabel4, Me.L図面数1, Me.ToolStripSeparator24, Me.TSB縮小, Me.TSB拡大, Me.TSBズーム, Me.ToolStripSeparator25, Me.TSB実測値, Me.ToolStripSeparator28, Me.TSB展開数量, Me.ToolStripSeparator29, Me.TSB左右全, Me.ToolStripSeparator27, Me.TSB設計値かっこ, Me.ToolStripSeparator31, Me.TSB実測値かっこ, Me.ToolStripSeparator30, Me.TSLabel文字サイズ, Me.TSB文字サイズ, Me.Separator1, Me.TSLabel数量表サイズ, Me.TSB数量表サイズ, Me.ToolStripLabel5, Me.Separator2, Me.TSLabel表題サイズ, Me.TSB表題サイズ, Me.Separator3})
        Me.ToolBar図番1.Location = New System.Drawing.Point(0, 69)
        Me.ToolBar図番1.Name = "ToolBar図番1"
        Me.ToolBar図番1.Size = New System.Drawing.Size(1293, 41)
        Me.ToolBar図番1.TabIndex = 161
        Me.ToolBar図番1.Text = "ToolStrip2"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 41)
        '
        'TSB最前へ
        '
        Me.TSB最前へ.AutoSize = False
        Me.TSB最前へ.Image = CType(resources.GetObject("TSB最前へ.Image"), System.Drawing.Image)
        Me.TSB最前へ.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB最前へ.Name = "TSB最前へ"
        Me.TSB最前へ.Size = New System.Drawing.Size(45, 38)
        Me.TSB最前へ.Text = "最前へ"
        Me.TSB最前へ.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TSB最前へ.ToolTipText = "最前ページを表示"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(6, 41)
        '
        'TSB前へ
        '
        Me.TSB前へ.AutoSize = False
        Me.TSB前へ.Image = CType(resources.GetObject("TSB前へ.Image"), System.Drawing.Image)
        Me.TSB前へ.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB前へ.Name = "TSB前へ"
        Me.TSB前へ.Size = New System.Drawing.Size(45, 38)
        Me.TSB前へ.Text = "前へ"
        Me.TSB前へ.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TSB前へ.ToolTipText = "1つ前のページ表示"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(6, 41)
        '
        'TB番号1
        '
        Me.TB番号1.AutoSize = False
        Me.TB番号1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB番号1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TB番号1.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.TB番号1.Name = "TB番号1"
        Me.TB番号1.Size = New System.Drawing.Size(30, 23)
        Me.TB番号1.Text = "1"
        Me.TB番号1.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(6, 41)
        '
        'TSB次へ
        '
        Me.TSB次へ.AutoSize = False
        Me.TSB次へ.Image = CType(resources.GetObject("TSB次へ.Image"), System.Drawing.Image)
        Me.TSB次へ.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB次へ.Name = "TSB次へ"
        Me.TSB次へ.Size = New System.Drawing.Size(45, 38)
        Me.TSB次へ.Text = "次へ"
        Me.TSB次へ.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TSB次へ.ToolTipText = "次のページを表示"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(6, 41)
        '
        'TSB最終へ
        '
        Me.TSB最終へ.AutoSize = False
        Me.TSB最終へ.Image = CType(resources.GetObject("TSB最終へ.Image"), System.Drawing.Image)
        Me.TSB最終へ.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB最終へ.Name = "TSB最終へ"
        Me.TSB最終へ.Size = New System.Drawing.Size(45, 38)
        Me.TSB最終へ.Text = "最終へ"
        Me.TSB最終へ.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TSB最終へ.ToolTipText = "最終ページを表示"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(6, 41)
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(19, 38)
        Me.ToolStripLabel4.Text = "／"
        '
        'L図面数1
        '
        Me.L図面数1.AutoSize = False
        Me.L図面数1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.L図面数1.Name = "L図面数1"
        Me.L図面数1.Size = New System.Drawing.Size(35, 23)
        Me.L図面数1.Text = "3"
        Me.L図面数1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(6, 41)
        '
        'TSB縮小
        '
        Me.TSB縮小.AutoSize = False
        Me.TSB縮小.Image = CType(resources.GetObject("TSB縮小.Image"), System.Drawing.Image)
        Me.TSB縮小.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB縮小.Name = "TSB縮小"
        Me.TSB縮小.Size = New System.Drawing.Size(45, 38)
        Me.TSB縮小.Text = "縮小"
        Me.TSB縮小.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TSB縮小.ToolTipText = "表示図面を10％ずつ縮小"
        '
        'TSB拡大
        '
        Me.TSB拡大.AutoSize = False
        Me.TSB拡大.Image = CType(resources.GetObject("TSB拡大.Image"), System.Drawing.Image)
        Me.TSB拡大.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB拡大.Name = "TSB拡大"
        Me.TSB拡大.Size = New System.Drawing.Size(45, 38)
        Me.TSB拡大.Text = "拡大"
        Me.TSB拡大.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TSB拡大.ToolTipText = "表示図面を10％ずつ拡大"
        '
        'TSBズーム
        '
        Me.TSBズーム.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CM自動A, Me.CM200A, Me.CM150A, Me.CM100A, Me.CM75A, Me.CM50A, Me.CM25A})
        Me.TSBズーム.Image = CType(resources.GetObject("TSBズーム.Image"), System.Drawing.Image)
        Me.TSBズーム.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBズーム.Name = "TSBズーム"
        Me.TSBズーム.Size = New System.Drawing.Size(46, 38)
        Me.TSBズーム.Text = "ズーム"
        Me.TSBズーム.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TSBズーム.ToolTipText = "等倍又は縮小（指定倍率に表示）"
        '
        'CM自動A
        '
        Me.CM自動A.Name = "CM自動A"
        Me.CM自動A.Size = New System.Drawing.Size(108, 22)
        Me.CM自動A.Text = "自動"
        '
        'CM200A
        '
        Me.CM200A.Name = "CM200A"
        Me.CM200A.Size = New System.Drawing.Size(108, 22)
        Me.CM200A.Text = "200%"
        '
        'CM150A
        '
        Me.CM150A.Name = "CM150A"
        Me.CM150A.Size = New System.Drawing.Size(108, 22)
        Me.CM150A.Text = "150%"
        '
        'CM100A
        '
        Me.CM100A.Name = "CM100A"
        Me.CM100A.Size = New System.Drawing.Size(108, 22)
        Me.CM100A.Text = "100%"
        '
        'CM75A
        '
        Me.CM75A.Name = "CM75A"
        Me.CM75A.Size = New System.Drawing.Size(108, 22)
        Me.CM75A.Text = "　75%"
        '
        'CM50A
        '
        Me.CM50A.Name = "CM50A"
        Me.CM50A.Size = New System.Drawing.Size(108, 22)
        Me.CM50A.Text = "　50%"
        '
        'CM25A
        '
        Me.CM25A.Name = "CM25A"
        Me.CM25A.Size = New System.Drawing.Size(108, 22)
        Me.CM25A.Text = "　25%"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(6, 41)
        '
        'TSB実測値
        '
        Me.TSB実測値.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSB実測値無し, Me.TSB実測値_赤, Me.TSB実測値_青, Me.TSB実測値_緑})
        Me.TSB実測値.Image = CType(resources.GetObject("TSB実測値.Image"), System.Drawing.Image)
        Me.TSB実測値.Name = "TSB実測値"
        Me.TSB実測値.Size = New System.Drawing.Size(56, 38)
        Me.TSB実測値.Text = "実測無"
        Me.TSB実測値.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TSB実測値.ToolTipText = "実測値有無の選択"
        '
        'TSB実測値無し
        '
        Me.TSB実測値無し.Checked = True
        Me.TSB実測値無し.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TSB実測値無し.Name = "TSB実測値無し"
        Me.TSB実測値無し.Size = New System.Drawing.Size(130, 22)
        Me.TSB実測値無し.Text = "実測値無し"
        '
        'TSB実測値_赤
        '
        Me.TSB実測値_赤.Checked = True
        Me.TSB実測値_赤.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TSB実測値_赤.ForeColor = System.Drawing.Color.Red
        Me.TSB実測値_赤.Name = "TSB実測値_赤"
        Me.TSB実測値_赤.Size = New System.Drawing.Size(130, 22)
        Me.TSB実測値_赤.Text = "実測値有り"
        '
        'TSB実測値_青
        '
        Me.TSB実測値_青.Checked = True
        Me.TSB実測値_青.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TSB実測値_青.ForeColor = System.Drawing.Color.Blue
        Me.TSB実測値_青.Name = "TSB実測値_青"
        Me.TSB実測値_青.Size = New System.Drawing.Size(130, 22)
        Me.TSB実測値_青.Text = "実測値有り"
        '
        'TSB実測値_緑
        '
        Me.TSB実測値_緑.Checked = True
        Me.TSB実測値_緑.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TSB実測値_緑.ForeColor = System.Drawing.Color.Green
        Me.TSB実測値_緑.Name = "TSB実測値_緑"
        Me.TSB実測値_緑.Size = New System.Drawing.Size(130, 22)
        Me.TSB実測値_緑.Text = "実測値有り"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(6, 41)
        '
        'TSB展開数量
        '
        Me.TSB展開数量.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSB展開図と数量表, Me.TSB展開図のみ, Me.TSB数量表のみ})
        Me.TSB展開数量.Image = CType(resources.GetObject("TSB展開数量.Image"), System.Drawing.Image)
        Me.TSB展開数量.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB展開数量.Name = "TSB展開数量"
        Me.TSB展開数量.Size = New System.Drawing.Size(56, 38)
        Me.TSB展開数量.Text = "展＋数"
        Me.TSB展開数量.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TSB展開数量.ToolTipText = "図面表示種別の選択"
        '
        'TSB展開図と数量表
        '
        Me.TSB展開図と数量表.Checked = True
        Me.TSB展開図と数量表.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TSB展開図と数量表.Name = "TSB展開図と数量表"
        Me.TSB展開図と数量表.Size = New System.Drawing.Size(155, 22)
        Me.TSB展開図と数量表.Text = "展開図と数量表"
        '
        'TSB展開図のみ
        '
        Me.TSB展開図のみ.Checked = True
        Me.TSB展開図のみ.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TSB展開図のみ.Name = "TSB展開図のみ"
        Me.TSB展開図のみ.Size = New System.Drawing.Size(155, 22)
        Me.TSB展開図のみ.Text = "展開図のみ"
        '
        'TSB数量表のみ
        '
        Me.TSB数量表のみ.Checked = True
        Me.TSB数量表のみ.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TSB数量表のみ.Name = "TSB数量表のみ"
        Me.TSB数量表のみ.Size = New System.Drawing.Size(155, 22)
        Me.TSB数量表のみ.Text = "数量表のみ"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(6, 41)
        '
        'TSB左右全
        '
        Me.TSB左右全.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSB左右幅表示, Me.TSB全幅員表示, Me.TSB控除数量表})
        Me.TSB左右全.Image = CType(resources.GetObject("TSB左右全.Image"), System.Drawing.Image)
        Me.TSB左右全.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB左右全.Name = "TSB左右全"
        Me.TSB左右全.Size = New System.Drawing.Size(56, 38)
        Me.TSB左右全.Text = "左右幅"
        Me.TSB左右全.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TSB左右全.ToolTipText = "幅員表示、控除数量の選択"
        '
        'TSB左右幅表示
        '
        Me.TSB左右幅表示.Checked = True
        Me.TSB左右幅表示.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TSB左右幅表示.Name = "TSB左右幅表示"
        Me.TSB左右幅表示.Size = New System.Drawing.Size(155, 22)
        Me.TSB左右幅表示.Text = "左右幅員を表示"
        '
        'TSB全幅員表示
        '
        Me.TSB全幅員表示.Checked = True
        Me.TSB全幅員表示.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TSB全幅員表示.Name = "TSB全幅員表示"
        Me.TSB全幅員表示.Size = New System.Drawing.Size(155, 22)
        Me.TSB全幅員表示.Text = "全幅員を表示"
        '
        'TSB控除数量表
        '
        Me.TSB控除数量表.Checked = True
        Me.TSB控除数量表.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TSB控除数量表.Name = "TSB控除数量表"
        Me.TSB控除数量表.Size = New System.Drawing.Size(155, 22)
        Me.TSB控除数量表.Text = "控除数量表"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(6, 41)
        '
        'TSB設計値かっこ
        '
        Me.TSB設計値かっこ.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSB設計値かっこ.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSB設計かっこ有り, Me.TSB設計かっこ無し})
        Me.TSB設計値かっこ.ForeColor = System.Drawing.Color.Black
        Me.TSB設計値かっこ.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB設計値かっこ.Name = "TSB設計値かっこ"
        Me.TSB設計値かっこ.Size = New System.Drawing.Size(58, 38)
        Me.TSB設計値かっこ.Text = "設計(  )"
        Me.TSB設計値かっこ.ToolTipText = "設計値(  )書き"
        '
        'TSB設計かっこ有り
        '
        Me.TSB設計かっこ有り.Checked = True
        Me.TSB設計かっこ有り.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TSB設計かっこ有り.Name = "TSB設計かっこ有り"
        Me.TSB設計かっこ有り.Size = New System.Drawing.Size(166, 22)
        Me.TSB設計かっこ有り.Text = "設計値（　）有り"
        '
        'TSB設計かっこ無し
        '
        Me.TSB設計かっこ無し.Checked = True
        Me.TSB設計かっこ無し.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TSB設計かっこ無し.Name = "TSB設計かっこ無し"
        Me.TSB設計かっこ無し.Size = New System.Drawing.Size(166, 22)
        Me.TSB設計かっこ無し.Text = "設計値（　）無し"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(6, 41)
        '
        'TSB実測値かっこ
        '
        Me.TSB実測値かっこ.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSB実測値かっこ.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSB実測かっこ有り, Me.TSB実測かっこ無し})
        Me.TSB実測値かっこ.ForeColor = System.Drawing.Color.Green
        Me.TSB実測値かっこ.Image = CType(resources.GetObject("TSB実測値かっこ.Image"), System.Drawing.Image)
        Me.TSB実測値かっこ.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB実測値かっこ.Name = "TSB実測値かっこ"
        Me.TSB実測値かっこ.Size = New System.Drawing.Size(58, 38)
        Me.TSB実測値かっこ.Text = "実測(  )"
        '
        'TSB実測かっこ有り
        '
        Me.TSB実測かっこ有り.Checked = True
        Me.TSB実測かっこ有り.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TSB実測かっこ有り.Name = "TSB実測かっこ有り"
        Me.TSB実測かっこ有り.Size = New System.Drawing.Size(166, 22)
        Me.TSB実測かっこ有り.Text = "実測値（　）有り"
        '
        'TSB実測かっこ無し
        '
        Me.TSB実測かっこ無し.Checked = True
        Me.TSB実測かっこ無し.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TSB実測かっこ無し.Name = "TSB実測かっこ無し"
        Me.TSB実測かっこ無し.Size = New System.Drawing.Size(166, 22)
        Me.TSB実測かっこ無し.Text = "実測値（　）無し"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(6, 41)
        '
        'TSLabel文字サイズ
        '
        Me.TSLabel文字サイズ.AutoSize = False
        Me.TSLabel文字サイズ.Name = "TSLabel文字サイズ"
        Me.TSLabel文字サイズ.Size = New System.Drawing.Size(43, 38)
        Me.TSLabel文字サイズ.Text = "文字サイズ"
        '
        'TSB文字サイズ
        '
        Me.TSB文字サイズ.AutoSize = False
        Me.TSB文字サイズ.DropDownHeight = 300
        Me.TSB文字サイズ.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.TSB文字サイズ.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TSB文字サイズ.IntegralHeight = False
        Me.TSB文字サイズ.Items.AddRange(New Object() {"-5", "-4", "-3", "-2", "-1", "0", "+1", "+2", "+3", "+4", "+5", "+6", "+7", "+8", "+9", "+10", "+11", "+12", "+13", "+14", "+15"})
        Me.TSB文字サイズ.Name = "TSB文字サイズ"
        Me.TSB文字サイズ.Size = New System.Drawing.Size(47, 21)
        Me.TSB文字サイズ.Text = "0"
        '
        'Separator1
        '
        Me.Separator1.Name = "Separator1"
        Me.Separator1.Size = New System.Drawing.Size(6, 41)
        '
        'TSLabel数量表サイズ
        '
        Me.TSLabel数量表サイズ.AutoSize = False
        Me.TSLabel数量表サイズ.Name = "TSLabel数量表サイズ"
        Me.TSLabel数量表サイズ.Size = New System.Drawing.Size(43, 38)
        Me.TSLabel数量表サイズ.Text = "数量表サイズ"
        '
        'TSB数量表サイズ
        '
        Me.TSB数量表サイズ.AutoSize = False
        Me.TSB数量表サイズ.DropDownHeight = 500
        Me.TSB数量表サイズ.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.TSB数量表サイズ.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TSB数量表サイズ.IntegralHeight = False
        Me.TSB数量表サイズ.Items.AddRange(New Object() {"-9", "-8", "-7", "-6", "-5", "-4", "-3", "-2", "-1", "0", "+1", "+2", "+3", "+4", "+5", "+6", "+7", "+8"})
        Me.TSB数量表サイズ.MaxDropDownItems = 30
        Me.TSB数量表サイズ.Name = "TSB数量表サイズ"
        Me.TSB数量表サイズ.Size = New System.Drawing.Size(47, 21)
        Me.TSB数量表サイズ.Text = "0"
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(0, 38)
        '
        'Separator2
        '
        Me.Separator2.Name = "Separator2"
        Me.Separator2.Size = New System.Drawing.Size(6, 41)
        '
        'TSLabel表題サイズ
        '
        Me.TSLabel表題サイズ.AutoSize = False
        Me.TSLabel表題サイズ.Name = "TSLabel表題サイズ"
        Me.TSLabel表題サイズ.Size = New System.Drawing.Size(43, 38)
        Me.TSLabel表題サイズ.Text = "表題サイズ"
        '
        'TSB表題サイズ
        '
        Me.TSB表題サイズ.AutoSize = False
        Me.TSB表題サイズ.DropDownHeight = 500
        Me.TSB表題サイズ.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.TSB表題サイズ.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TSB表題サイズ.IntegralHeight = False
        Me.TSB表題サイズ.Items.AddRange(New Object() {"-9", "-8", "-7", "-6", "-5", "-4", "-3", "-2", "-1", "0", "+1", "+2", "+3"})
        Me.TSB表題サイズ.MaxDropDownItems = 30
        Me.TSB表題サイズ.Name = "TSB表題サイズ"
        Me.TSB表題サイズ.Size = New System.Drawing.Size(47, 21)
        Me.TSB表題サイズ.Text = "0"
        '
        'Separator3
        '
        Me.Separator3.Name = "Separator3"
        Me.Separator3.Size = New System.Drawing.Size(6, 41)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(32, 38)
        Me.ToolStripLabel3.Text = "／"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.AutoSize = False
        Me.ToolStripButton1.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.ToolStripButton1.Font = New System.Drawing.Font("Meiryo UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripButton1.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.ToolStripButton1.MaxDropDownItems = 20
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(45, 27)
        Me.ToolStripButton1.Text = "0"
        '
        'Process1
        '
        Me.Process1.StartInfo.Domain = ""
        Me.Process1.StartInfo.LoadUserProfile = False
        Me.Process1.StartInfo.Password = Nothing
        Me.Process1.StartInfo.StandardErrorEncoding = Nothing
        Me.Process1.StartInfo.StandardOutputEncoding = Nothing
        Me.Process1.StartInfo.UserName = ""
        Me.Process1.SynchronizingObject = Me
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1293, 436)
        Me.Controls.Add(Me.ToolBar図番1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.Text = "HS面積展開図２"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolBar図番1.ResumeLayout(False)
        Me.ToolBar図番1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
