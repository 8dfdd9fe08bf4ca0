<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmデータシート
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()

        'ペンとフォント（frmMain と同じもの）
        黒線1 = New Pen(Color.Black, 1)
        赤線1 = New Pen(Color.Red, 1)
        青線1 = New Pen(Color.Blue, 1)
        黄線1 = New Pen(Color.Yellow, 1)
        緑線1 = New Pen(Color.Green, 1)
        茶線1 = New Pen(Color.Brown, 1)
        紫線1 = New Pen(Color.DarkViolet, 1)
        鼠線1 = New Pen(Color.Gainsboro, 1)
        金線1 = New Pen(Color.Gold, 1)
        水線1 = New Pen(Color.Aqua, 1)
        白線1 = New Pen(Color.White, 1)
        黒線2 = New Pen(Color.Black, 2)
        赤線2 = New Pen(Color.Red, 2)
        青線2 = New Pen(Color.Blue, 2)
        黄線2 = New Pen(Color.Yellow, 2)
        緑線2 = New Pen(Color.Green, 2)
        茶線2 = New Pen(Color.Brown, 2)
        紫線2 = New Pen(Color.DarkViolet, 2)
        鼠線2 = New Pen(Color.Gainsboro, 2)
        金線2 = New Pen(Color.Gold, 2)
        水線2 = New Pen(Color.Aqua, 2)
        白線2 = New Pen(Color.White, 2)
        黒線1Dot = New Pen(Color.Black, 1)
        赤線1Dot = New Pen(Color.Red, 1)
        青線1Dot = New Pen(Color.Blue, 1)
        黄線1Dot = New Pen(Color.Yellow, 1)
        緑線1Dot = New Pen(Color.Green, 1)
        茶線1Dot = New Pen(Color.Brown, 1)
        紫線1Dot = New Pen(Color.DarkViolet, 1)
        鼠線1Dot = New Pen(Color.Gainsboro, 1)
        金線1Dot = New Pen(Color.Gold, 1)
        水線1Dot = New Pen(Color.Aqua, 1)
        白線1Dot = New Pen(Color.White, 1)
        黒線1DDot = New Pen(Color.Black, 1)
        赤線1DDot = New Pen(Color.Red, 1)
        青線1DDot = New Pen(Color.Blue, 1)
        黄線1DDot = New Pen(Color.Yellow, 1)
        緑線1DDot = New Pen(Color.Green, 1)
        茶線1DDot = New Pen(Color.Brown, 1)
        紫線1DDot = New Pen(Color.DarkViolet, 1)
        鼠線1DDot = New Pen(Color.Gainsboro, 1)
        金線1DDot = New Pen(Color.Gold, 1)
        水線1DDot = New Pen(Color.Aqua, 1)
        白線1DDot = New Pen(Color.White, 1)
        ﾌｫﾝﾄ40G = New Font("ＭＳ Ｐゴシック", 40)
        ﾌｫﾝﾄ39G = New Font("ＭＳ Ｐゴシック", 39)
        ﾌｫﾝﾄ38G = New Font("ＭＳ Ｐゴシック", 38)
        ﾌｫﾝﾄ37G = New Font("ＭＳ Ｐゴシック", 37)
        ﾌｫﾝﾄ36G = New Font("ＭＳ Ｐゴシック", 36)
        ﾌｫﾝﾄ35G = New Font("ＭＳ Ｐゴシック", 35)
        ﾌｫﾝﾄ34G = New Font("ＭＳ Ｐゴシック", 34)
        ﾌｫﾝﾄ33G = New Font("ＭＳ Ｐゴシック", 33)
        ﾌｫﾝﾄ32G = New Font("ＭＳ Ｐゴシック", 32)
        ﾌｫﾝﾄ31G = New Font("ＭＳ Ｐゴシック", 31)
        ﾌｫﾝﾄ30G = New Font("ＭＳ Ｐゴシック", 30)
        ﾌｫﾝﾄ29G = New Font("ＭＳ Ｐゴシック", 29)
        ﾌｫﾝﾄ28G = New Font("ＭＳ Ｐゴシック", 28)
        ﾌｫﾝﾄ27G = New Font("ＭＳ Ｐゴシック", 27)
        ﾌｫﾝﾄ26G = New Font("ＭＳ Ｐゴシック", 26)
        ﾌｫﾝﾄ25G = New Font("ＭＳ Ｐゴシック", 25)
        ﾌｫﾝﾄ24G = New Font("ＭＳ Ｐゴシック", 24)
        ﾌｫﾝﾄ23G = New Font("ＭＳ Ｐゴシック", 23)
        ﾌｫﾝﾄ22G = New Font("ＭＳ Ｐゴシック", 22)
        ﾌｫﾝﾄ21G = New Font("ＭＳ Ｐゴシック", 21)
        ﾌｫﾝﾄ20G = New Font("ＭＳ Ｐゴシック", 20)
        ﾌｫﾝﾄ19G = New Font("ＭＳ Ｐゴシック", 19)
        ﾌｫﾝﾄ18G = New Font("ＭＳ Ｐゴシック", 18)
        ﾌｫﾝﾄ17G = New Font("ＭＳ Ｐゴシック", 17)
        ﾌｫﾝﾄ16G = New Font("ＭＳ Ｐゴシック", 16)
        ﾌｫﾝﾄ15G = New Font("ＭＳ Ｐゴシック", 15)
        ﾌｫﾝﾄ14G = New Font("ＭＳ Ｐゴシック", 14)
        ﾌｫﾝﾄ13G = New Font("ＭＳ Ｐゴシック", 13)
        ﾌｫﾝﾄ12G = New Font("ＭＳ Ｐゴシック", 12)
        ﾌｫﾝﾄ11G = New Font("ＭＳ Ｐゴシック", 11)
        ﾌｫﾝﾄ10G = New Font("ＭＳ Ｐゴシック", 10)
        ﾌｫﾝﾄ9G = New Font("ＭＳ Ｐゴシック", 9)
        ﾌｫﾝﾄ8G = New Font("ＭＳ Ｐゴシック", 8)
        ﾌｫﾝﾄ7G = New Font("ＭＳ Ｐゴシック", 7)
        ﾌｫﾝﾄ6G = New Font("ＭＳ Ｐゴシック", 6)
        ﾌｫﾝﾄ5G = New Font("ＭＳ Ｐゴシック", 5)
        ﾌｫﾝﾄ4G = New Font("ＭＳ Ｐゴシック", 4)
        ﾌｫﾝﾄ3G = New Font("ＭＳ Ｐゴシック", 3)
        ﾌｫﾝﾄ20M = New Font("ＭＳ Ｐ明朝", 20)
        ﾌｫﾝﾄ19M = New Font("ＭＳ Ｐ明朝", 19)
        ﾌｫﾝﾄ18M = New Font("ＭＳ Ｐ明朝", 18)
        ﾌｫﾝﾄ17M = New Font("ＭＳ Ｐ明朝", 17)
        ﾌｫﾝﾄ16M = New Font("ＭＳ Ｐ明朝", 16)
        ﾌｫﾝﾄ15M = New Font("ＭＳ Ｐ明朝", 15)
        ﾌｫﾝﾄ14M = New Font("ＭＳ Ｐ明朝", 14)
        ﾌｫﾝﾄ13M = New Font("ＭＳ Ｐ明朝", 13)
        ﾌｫﾝﾄ12M = New Font("ＭＳ Ｐ明朝", 12)
        ﾌｫﾝﾄ11M = New Font("ＭＳ Ｐ明朝", 11)
        ﾌｫﾝﾄ10M = New Font("ＭＳ Ｐ明朝", 10)
        ﾌｫﾝﾄ9M = New Font("ＭＳ Ｐ明朝", 9)
        ﾌｫﾝﾄ8M = New Font("ＭＳ Ｐ明朝", 8)
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If components IsNot Nothing Then components.Dispose()
                For Each 線 As Pen In New Pen() {黒線1, 赤線1, 青線1, 黄線1, 緑線1, 茶線1, _
                        紫線1, 鼠線1, 金線1, 水線1, 白線1, 黒線2, _
                        赤線2, 青線2, 黄線2, 緑線2, 茶線2, 紫線2, _
                        鼠線2, 金線2, 水線2, 白線2, 黒線1Dot, 赤線1Dot, _
                        青線1Dot, 黄線1Dot, 緑線1Dot, 茶線1Dot, 紫線1Dot, 鼠線1Dot, _
                        金線1Dot, 水線1Dot, 白線1Dot, 黒線1DDot, 赤線1DDot, 青線1DDot, _
                        黄線1DDot, 緑線1DDot, 茶線1DDot, 紫線1DDot, 鼠線1DDot, 金線1DDot, _
                        水線1DDot, 白線1DDot}
                    線.Dispose()
                Next
                For Each 字 As Font In New Font() {ﾌｫﾝﾄ40G, ﾌｫﾝﾄ39G, ﾌｫﾝﾄ38G, ﾌｫﾝﾄ37G, ﾌｫﾝﾄ36G, ﾌｫﾝﾄ35G, ﾌｫﾝﾄ34G, ﾌｫﾝﾄ33G, _
                        ﾌｫﾝﾄ32G, ﾌｫﾝﾄ31G, ﾌｫﾝﾄ30G, ﾌｫﾝﾄ29G, ﾌｫﾝﾄ28G, ﾌｫﾝﾄ27G, ﾌｫﾝﾄ26G, ﾌｫﾝﾄ25G, _
                        ﾌｫﾝﾄ24G, ﾌｫﾝﾄ23G, ﾌｫﾝﾄ22G, ﾌｫﾝﾄ21G, ﾌｫﾝﾄ20G, ﾌｫﾝﾄ19G, ﾌｫﾝﾄ18G, ﾌｫﾝﾄ17G, _
                        ﾌｫﾝﾄ16G, ﾌｫﾝﾄ15G, ﾌｫﾝﾄ14G, ﾌｫﾝﾄ13G, ﾌｫﾝﾄ12G, ﾌｫﾝﾄ11G, ﾌｫﾝﾄ10G, ﾌｫﾝﾄ9G, _
                        ﾌｫﾝﾄ8G, ﾌｫﾝﾄ7G, ﾌｫﾝﾄ6G, ﾌｫﾝﾄ5G, ﾌｫﾝﾄ4G, ﾌｫﾝﾄ3G, ﾌｫﾝﾄ20M, ﾌｫﾝﾄ19M, _
                        ﾌｫﾝﾄ18M, ﾌｫﾝﾄ17M, ﾌｫﾝﾄ16M, ﾌｫﾝﾄ15M, ﾌｫﾝﾄ14M, ﾌｫﾝﾄ13M, ﾌｫﾝﾄ12M, ﾌｫﾝﾄ11M, _
                        ﾌｫﾝﾄ10M, ﾌｫﾝﾄ9M, ﾌｫﾝﾄ8M}
                    字.Dispose()
                Next
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"0"}, -1)
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"1", "面　積　展　開　図", "平成○○年度　△△△△線　　", "舗装修繕工事", "切削オーバーレイ工", "○○市□□地内", "面積展開図", "", "", "○○県△△土木事務所", "図示", "A1", "50", "50", "100", "2"}, -1)
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"2", "1", "0", "0", "0", "0", "0", "0", "0", "0", "1A", "1"}, -1)
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"3", "1", "1", "1", "1", "1", "1", "1", "1", "1", "2", "1", "0", "0", "0", "0", "0", "0", "0", "0", "0", "0", "0", "0", "0", "0", "0", "0"}, -1)
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"4", "0.25", "0.25", "1", "1", "1"}, -1)
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"5", "1", "1", "1", "1", "1", "1", "2", "2", "1", "1", "1", "1", "5", "3", "2", "1"}, -1)
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"6", "0", "2", "0", "0", "100", "50", "0", "2500", "1600", "0", "0", "0", "0"}, -1)
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"7", "展開図", "平積計算書1", "2", "1", "2", "1", "1"}, -1)
        Dim ListViewItem9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"8", "2", "No.", "20", "0", "0", "200", "200", "2.5", "2.5", "1000", "1600", "6.5", "25", "593.75"}, -1)
        Dim ListViewItem10 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"9", "0", "0", "0", "0", "3", "1", "0", "0", "0", "0", "0", "4"}, -1)
        Dim ListViewItem11 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"10", "2", "5", "2", "2", "4", "1", "3", "1", "4", "1", "2", "2", "4", "4", "2", "3.0", "3.0", "3.0", "3.0", "3.5", "3.5", "8.0", "8.0", "4.0", "4.0"}, -1)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.Cmnuデータ入力 = New System.Windows.Forms.MenuItem()
        Me.Cmnu作図詳細 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.Cmnu展開図 = New System.Windows.Forms.MenuItem()
        Me.Cmnu数量表 = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.Cmnu線反転 = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.ListView3 = New System.Windows.Forms.ListView()
        Me.ColumnHeader146 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader147 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader148 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader149 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader150 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader151 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader152 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader153 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader154 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader155 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader156 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader157 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader158 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader159 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader160 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader161 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader162 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader163 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader164 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader165 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader166 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader167 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader168 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader169 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader170 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader171 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader172 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader173 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader79 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader80 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader190 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader191 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader192 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader193 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader194 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader195 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader196 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader27 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader28 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader29 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader30 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader31 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader32 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader33 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader34 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader35 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader36 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader37 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader38 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader39 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader40 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader41 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader42 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader43 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader44 = New System.Windows.Forms.ColumnHeader()
        Me.LVM控除 = New System.Windows.Forms.ListView()
        Me.ColumnHeader102 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader103 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader104 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader105 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader106 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader107 = New System.Windows.Forms.ColumnHeader()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader24 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader25 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader26 = New System.Windows.Forms.ColumnHeader()
        Me.LV数量表 = New System.Windows.Forms.ListView()
        Me.ColumnHeader85 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader86 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader87 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader88 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader89 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader90 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader91 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader92 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader120 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader121 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader122 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader197 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader198 = New System.Windows.Forms.ColumnHeader()
        Me.LVDXF = New System.Windows.Forms.ListView()
        Me.LVＨ基本 = New System.Windows.Forms.ListView()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.ContextMenu = Me.ContextMenu1
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1000, 650)
        Me.Panel1.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.Panel1, "左クリックで縮小／等倍表示、右クリックでメニュー")
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Cmnuデータ入力, Me.MenuItem4, Me.Cmnu作図詳細, Me.MenuItem2, Me.Cmnu展開図, Me.Cmnu数量表, Me.MenuItem3, Me.Cmnu線反転})
        '
        'Cmnuデータ入力
        '
        Me.Cmnuデータ入力.Index = 0
        Me.Cmnuデータ入力.Text = "データ入力"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 1
        Me.MenuItem4.Text = "-"
        '
        'Cmnu作図詳細
        '
        Me.Cmnu作図詳細.Index = 2
        Me.Cmnu作図詳細.Text = "図面詳細設定"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 3
        Me.MenuItem2.Text = "-"
        '
        'Cmnu展開図
        '
        Me.Cmnu展開図.Index = 4
        Me.Cmnu展開図.Text = "展開図表示"
        '
        'Cmnu数量表
        '
        Me.Cmnu数量表.Index = 5
        Me.Cmnu数量表.Text = "面積計算書（本体）"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 6
        Me.MenuItem3.Text = "-"
        '
        'Cmnu線反転
        '
        Me.Cmnu線反転.Index = 7
        Me.Cmnu線反転.Text = "斜線の反転"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.ContextMenu = Me.ContextMenu1
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1000, 650)
        Me.Panel3.TabIndex = 1
        Me.Panel3.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label60)
        Me.Panel2.Controls.Add(Me.ListView3)
        Me.Panel2.Controls.Add(Me.LVM控除)
        Me.Panel2.Controls.Add(Me.ListView1)
        Me.Panel2.Controls.Add(Me.LV数量表)
        Me.Panel2.Controls.Add(Me.LVDXF)
        Me.Panel2.Controls.Add(Me.LVＨ基本)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(600, 200)
        Me.Panel2.TabIndex = 2
        Me.Panel2.Visible = False
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(0, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.TabIndex = 0
        Me.Label60.Text = "C:\HS展開データ\新規ファイル"
        '
        'ListView3
        '
        Me.ListView3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader146, Me.ColumnHeader147, Me.ColumnHeader148, Me.ColumnHeader149, Me.ColumnHeader150, Me.ColumnHeader151, Me.ColumnHeader152, Me.ColumnHeader153, Me.ColumnHeader154, Me.ColumnHeader155, Me.ColumnHeader156, Me.ColumnHeader157, Me.ColumnHeader158, Me.ColumnHeader159, Me.ColumnHeader160, Me.ColumnHeader161, Me.ColumnHeader162, Me.ColumnHeader163, Me.ColumnHeader164, Me.ColumnHeader165, Me.ColumnHeader166, Me.ColumnHeader167, Me.ColumnHeader168, Me.ColumnHeader169, Me.ColumnHeader170, Me.ColumnHeader171, Me.ColumnHeader172, Me.ColumnHeader173, Me.ColumnHeader79, Me.ColumnHeader80, Me.ColumnHeader190, Me.ColumnHeader191, Me.ColumnHeader192, Me.ColumnHeader193, Me.ColumnHeader194, Me.ColumnHeader195, Me.ColumnHeader196, Me.ColumnHeader27, Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader31, Me.ColumnHeader32, Me.ColumnHeader33, Me.ColumnHeader34, Me.ColumnHeader35, Me.ColumnHeader36, Me.ColumnHeader37, Me.ColumnHeader38, Me.ColumnHeader39, Me.ColumnHeader40, Me.ColumnHeader41, Me.ColumnHeader42, Me.ColumnHeader43, Me.ColumnHeader44})
        Me.ListView3.Location = New System.Drawing.Point(0, 20)
        Me.ListView3.Name = "ListView3"
        Me.ListView3.TabIndex = 1
        Me.ListView3.View = System.Windows.Forms.View.Details
        '
        'LVM控除
        '
        Me.LVM控除.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader102, Me.ColumnHeader103, Me.ColumnHeader104, Me.ColumnHeader105, Me.ColumnHeader106, Me.ColumnHeader107})
        Me.LVM控除.Location = New System.Drawing.Point(0, 40)
        Me.LVM控除.Name = "LVM控除"
        Me.LVM控除.TabIndex = 2
        Me.LVM控除.View = System.Windows.Forms.View.Details
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader21, Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24, Me.ColumnHeader25, Me.ColumnHeader26})
        Me.ListView1.Location = New System.Drawing.Point(0, 60)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.TabIndex = 3
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'LV数量表
        '
        Me.LV数量表.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader85, Me.ColumnHeader86, Me.ColumnHeader87, Me.ColumnHeader88, Me.ColumnHeader89, Me.ColumnHeader90, Me.ColumnHeader91, Me.ColumnHeader92, Me.ColumnHeader120, Me.ColumnHeader121, Me.ColumnHeader122, Me.ColumnHeader197, Me.ColumnHeader198})
        Me.LV数量表.Location = New System.Drawing.Point(0, 80)
        Me.LV数量表.Name = "LV数量表"
        Me.LV数量表.TabIndex = 4
        Me.LV数量表.View = System.Windows.Forms.View.Details
        '
        'LVDXF
        '
        Me.LVDXF.Location = New System.Drawing.Point(0, 100)
        Me.LVDXF.Name = "LVDXF"
        Me.LVDXF.TabIndex = 5
        Me.LVDXF.View = System.Windows.Forms.View.Details
        '
        'LVＨ基本
        '
        Me.LVＨ基本.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6, ListViewItem7, ListViewItem8, ListViewItem9, ListViewItem10, ListViewItem11})
        Me.LVＨ基本.Location = New System.Drawing.Point(0, 120)
        Me.LVＨ基本.Name = "LVＨ基本"
        Me.LVＨ基本.TabIndex = 6
        Me.LVＨ基本.View = System.Windows.Forms.View.Details
        '
        'frmデータシート
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 650)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "frmデータシート"
        Me.Text = "frmデータシート"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
