' Declares the state held by the frmデータシート form: the WithEvents controls it uses, references to
' three other forms, a bank of System.Drawing pens and fonts, and form-level scratch values and
' running totals. Every field is Private or Friend and is shared by all parts of this partial
' class, so a value written in one method stays visible to every other method until it is
' overwritten. No field is initialized here, so object references and strings start as Nothing and
' numeric fields start as zero until some method assigns them.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Partial Public Class frmデータシート
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind methods to these controls. Assigning a new object to
    ''' such a field moves those handlers to the new object and detaches them from the old one.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Header numbers are not in sequence here (for example 102–107, then 85–92, then 120–122, 197
    ''' and 198), so declaration order says nothing about column order in any list.
    ''' </summary>
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader24 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader25 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' ContextMenu and MenuItem are the older Windows Forms menu classes, not ContextMenuStrip and
    ''' ToolStripMenuItem, so their Click events come from MenuItem.
    ''' </summary>
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents Cmnuデータ入力 As System.Windows.Forms.MenuItem
    Friend WithEvents Cmnu作図詳細 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A single ToolTip component can carry tip text for many controls through SetToolTip.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Cmnu数量表 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents Cmnu展開図 As System.Windows.Forms.MenuItem
    Friend WithEvents Cmnu線反転 As System.Windows.Forms.MenuItem
    Friend WithEvents ColumnHeader26 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' This field is written with the fully qualified type name, but it is the same
    ''' System.Windows.Forms.ListView type as the unqualified ListView fields below.
    ''' </summary>
    Friend WithEvents LVM控除 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader102 As ColumnHeader
    Friend WithEvents ColumnHeader103 As ColumnHeader
    Friend WithEvents ColumnHeader104 As ColumnHeader
    Friend WithEvents ColumnHeader105 As ColumnHeader
    Friend WithEvents ColumnHeader106 As ColumnHeader
    Friend WithEvents ColumnHeader107 As ColumnHeader
    Friend WithEvents LV数量表 As ListView
    Friend WithEvents ColumnHeader85 As ColumnHeader
    Friend WithEvents ColumnHeader86 As ColumnHeader
    Friend WithEvents ColumnHeader87 As ColumnHeader
    Friend WithEvents ColumnHeader88 As ColumnHeader
    Friend WithEvents ColumnHeader89 As ColumnHeader
    Friend WithEvents ColumnHeader90 As ColumnHeader
    Friend WithEvents ColumnHeader91 As ColumnHeader
    Friend WithEvents ColumnHeader92 As ColumnHeader
    Friend WithEvents ColumnHeader120 As ColumnHeader
    Friend WithEvents ColumnHeader121 As ColumnHeader
    Friend WithEvents ColumnHeader122 As ColumnHeader
    Friend WithEvents ColumnHeader197 As ColumnHeader
    Friend WithEvents ColumnHeader198 As ColumnHeader
    Friend WithEvents LVDXF As ListView
    Friend WithEvents ListView3 As ListView
    Friend WithEvents ColumnHeader146 As ColumnHeader
    Friend WithEvents ColumnHeader147 As ColumnHeader
    Friend WithEvents ColumnHeader148 As ColumnHeader
    Friend WithEvents ColumnHeader149 As ColumnHeader
    Friend WithEvents ColumnHeader150 As ColumnHeader
    Friend WithEvents ColumnHeader151 As ColumnHeader
    Friend WithEvents ColumnHeader152 As ColumnHeader
    Friend WithEvents ColumnHeader153 As ColumnHeader
    Friend WithEvents ColumnHeader154 As ColumnHeader
    Friend WithEvents ColumnHeader155 As ColumnHeader
    Friend WithEvents ColumnHeader156 As ColumnHeader
    Friend WithEvents ColumnHeader157 As ColumnHeader
    Friend WithEvents ColumnHeader158 As ColumnHeader
    Friend WithEvents ColumnHeader159 As ColumnHeader
    Friend WithEvents ColumnHeader160 As ColumnHeader
    Friend WithEvents ColumnHeader161 As ColumnHeader
    Friend WithEvents ColumnHeader162 As ColumnHeader
    Friend WithEvents ColumnHeader163 As ColumnHeader
    Friend WithEvents ColumnHeader164 As ColumnHeader
    Friend WithEvents ColumnHeader165 As ColumnHeader
    Friend WithEvents ColumnHeader166 As ColumnHeader
    Friend WithEvents ColumnHeader167 As ColumnHeader
    Friend WithEvents ColumnHeader168 As ColumnHeader
    Friend WithEvents ColumnHeader169 As ColumnHeader
    Friend WithEvents ColumnHeader170 As ColumnHeader
    Friend WithEvents ColumnHeader171 As ColumnHeader
    Friend WithEvents ColumnHeader172 As ColumnHeader
    Friend WithEvents ColumnHeader173 As ColumnHeader
    Friend WithEvents ColumnHeader79 As ColumnHeader
    Friend WithEvents ColumnHeader80 As ColumnHeader
    Friend WithEvents ColumnHeader190 As ColumnHeader
    Friend WithEvents ColumnHeader191 As ColumnHeader
    Friend WithEvents ColumnHeader192 As ColumnHeader
    Friend WithEvents ColumnHeader193 As ColumnHeader
    Friend WithEvents ColumnHeader194 As ColumnHeader
    Friend WithEvents ColumnHeader195 As ColumnHeader
    Friend WithEvents ColumnHeader196 As ColumnHeader
    Friend WithEvents ColumnHeader27 As ColumnHeader
    Friend WithEvents ColumnHeader28 As ColumnHeader
    Friend WithEvents ColumnHeader29 As ColumnHeader
    Friend WithEvents ColumnHeader30 As ColumnHeader
    Friend WithEvents ColumnHeader31 As ColumnHeader
    Friend WithEvents ColumnHeader32 As ColumnHeader
    Friend WithEvents ColumnHeader33 As ColumnHeader
    Friend WithEvents ColumnHeader34 As ColumnHeader
    Friend WithEvents ColumnHeader35 As ColumnHeader
    Friend WithEvents ColumnHeader36 As ColumnHeader
    Friend WithEvents ColumnHeader37 As ColumnHeader
    Friend WithEvents ListView1 As ListView
    Friend WithEvents ColumnHeader38 As ColumnHeader
    Friend WithEvents ColumnHeader39 As ColumnHeader
    Friend WithEvents ColumnHeader40 As ColumnHeader
    Friend WithEvents ColumnHeader41 As ColumnHeader
    Friend WithEvents ColumnHeader42 As ColumnHeader
    Friend WithEvents ColumnHeader43 As ColumnHeader
    ''' <summary>
    ''' The Ｈ in LVＨ基本 is the full-width letter, not ASCII H. Code that names this field must use
    ''' that exact character, or the name will not resolve.
    ''' </summary>
    Friend WithEvents LVＨ基本 As ListView
    Friend WithEvents Panel2 As Panel
    Friend WithEvents ColumnHeader44 As ColumnHeader

#Region "変数宣言部"
    ''' <summary>
    ''' Each of these holds another form of the program. Because it is a field, the reference stays
    ''' reachable between method calls, and each one is Nothing until assigned.
    ''' </summary>
    Private f設定 As frm図面詳細設定
    Private f入力 As frmデータ入力
    Private f反転 As frm線反転

    ''' <summary>
    ''' Pens come in four sets of eleven. Each set lists the same prefixes in the same order, from 黒
    ''' to 白, and the sets differ only by suffix: 1, 2, 1Dot and 1DDot. A Pen wraps a GDI+ resource
    ''' that Dispose releases.
    ''' </summary>
    Private 黒線1 As Pen
    Private 赤線1 As Pen
    Private 青線1 As Pen
    Private 黄線1 As Pen
    Private 緑線1 As Pen
    Private 茶線1 As Pen
    Private 紫線1 As Pen
    Private 鼠線1 As Pen
    Private 金線1 As Pen
    Private 水線1 As Pen
    Private 白線1 As Pen

    Private 黒線2 As Pen
    Private 赤線2 As Pen
    Private 青線2 As Pen
    Private 黄線2 As Pen
    Private 緑線2 As Pen
    Private 茶線2 As Pen
    Private 紫線2 As Pen
    Private 鼠線2 As Pen
    Private 金線2 As Pen
    Private 水線2 As Pen
    Private 白線2 As Pen

    ''' <summary>
    ''' The Dot and DDot sets are still plain Pen objects. Any dash pattern comes from the DashStyle
    ''' or DashPattern set on each pen, not from its type.
    ''' </summary>
    Private 黒線1Dot As Pen
    Private 赤線1Dot As Pen
    Private 青線1Dot As Pen
    Private 黄線1Dot As Pen
    Private 緑線1Dot As Pen
    Private 茶線1Dot As Pen
    Private 紫線1Dot As Pen
    Private 鼠線1Dot As Pen
    Private 金線1Dot As Pen
    Private 水線1Dot As Pen
    Private 白線1Dot As Pen

    Private 黒線1DDot As Pen
    Private 赤線1DDot As Pen
    Private 青線1DDot As Pen
    Private 黄線1DDot As Pen
    Private 緑線1DDot As Pen
    Private 茶線1DDot As Pen
    Private 紫線1DDot As Pen
    Private 鼠線1DDot As Pen
    Private 金線1DDot As Pen
    Private 水線1DDot As Pen
    Private 白線1DDot As Pen

    ''' <summary>
    ''' Thirty-eight G fonts run from 40 down to 3 in steps of one. The numbers are only part of the
    ''' names, since nothing here fixes a size. Like Pen, Font holds a GDI+ resource released by
    ''' Dispose.
    ''' </summary>
    Private ﾌｫﾝﾄ40G As Font
    Private ﾌｫﾝﾄ39G As Font
    Private ﾌｫﾝﾄ38G As Font
    Private ﾌｫﾝﾄ37G As Font
    Private ﾌｫﾝﾄ36G As Font
    Private ﾌｫﾝﾄ35G As Font
    Private ﾌｫﾝﾄ34G As Font
    Private ﾌｫﾝﾄ33G As Font
    Private ﾌｫﾝﾄ32G As Font
    Private ﾌｫﾝﾄ31G As Font
    Private ﾌｫﾝﾄ30G As Font
    Private ﾌｫﾝﾄ29G As Font
    Private ﾌｫﾝﾄ28G As Font
    Private ﾌｫﾝﾄ27G As Font
    Private ﾌｫﾝﾄ26G As Font
    Private ﾌｫﾝﾄ25G As Font
    Private ﾌｫﾝﾄ24G As Font
    Private ﾌｫﾝﾄ23G As Font
    Private ﾌｫﾝﾄ22G As Font
    Private ﾌｫﾝﾄ21G As Font
    Private ﾌｫﾝﾄ20G As Font
    Private ﾌｫﾝﾄ19G As Font
    Private ﾌｫﾝﾄ18G As Font
    Private ﾌｫﾝﾄ17G As Font
    Private ﾌｫﾝﾄ16G As Font
    Private ﾌｫﾝﾄ15G As Font
    Private ﾌｫﾝﾄ14G As Font
    Private ﾌｫﾝﾄ13G As Font
    Private ﾌｫﾝﾄ12G As Font
    Private ﾌｫﾝﾄ11G As Font
    Private ﾌｫﾝﾄ10G As Font
    Private ﾌｫﾝﾄ9G As Font
    Private ﾌｫﾝﾄ8G As Font
    Private ﾌｫﾝﾄ7G As Font
    Private ﾌｫﾝﾄ6G As Font
    Private ﾌｫﾝﾄ5G As Font
    Private ﾌｫﾝﾄ4G As Font
    Private ﾌｫﾝﾄ3G As Font
    ''' <summary>
    ''' A second series of thirteen M fonts runs from 20 down to 8.
    ''' </summary>
    Private ﾌｫﾝﾄ20M As Font
    Private ﾌｫﾝﾄ19M As Font
    Private ﾌｫﾝﾄ18M As Font
    Private ﾌｫﾝﾄ17M As Font
    Private ﾌｫﾝﾄ16M As Font
    Private ﾌｫﾝﾄ15M As Font
    Private ﾌｫﾝﾄ14M As Font
    Private ﾌｫﾝﾄ13M As Font
    Private ﾌｫﾝﾄ12M As Font
    Private ﾌｫﾝﾄ11M As Font
    Private ﾌｫﾝﾄ10M As Font
    Private ﾌｫﾝﾄ9M As Font
    Private ﾌｫﾝﾄ8M As Font

    ''' <summary>
    ''' These are form-level scratch coordinates shared by every method of the class. If one method
    ''' sets X and then calls another method that also writes X, the caller sees the overwritten
    ''' value.
    ''' </summary>
    Private X As Single
    Private Y As Single
    Private X1 As Single
    Private Y1 As Single
    Private X2 As Single
    Private Y2 As Single
    ''' <summary>
    ''' i is a field, not a local. A For i loop in one method and another For i loop in a method it
    ''' calls therefore share one counter.
    ''' </summary>
    Private n As Integer
    Private i As Integer
    Private Z As Integer
    Private Z2 As Integer
    Private h As Integer

    ''' <summary>
    ''' Single keeps about seven significant digits. Near 12345, adjacent Single values are 2^-10
    ''' (about 0.00098) apart, so these values hold roughly three decimal places at that size.
    ''' </summary>
    Private 測点A As Single
    Private 距離A As Single
    Private 測点 As Single
    Private 距離 As Single
    Private 単距離 As Single
    Private 単距離B As Single
    Private 距離計 As Single
    Private 幅左 As Single
    Private 幅右 As Single
    Private 最大幅右 As Single
    Private 幅左A As Single
    Private 幅右A As Single
    Private 幅左B As Single
    Private 幅右B As Single
    ''' <summary>
    ''' This is the only Integer in this group of Singles. Assigning a Single to it rounds half to
    ''' even, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Private 追加座標A As Integer
    ''' <summary>
    ''' These are held as text, so any numeric use needs an explicit conversion.
    ''' </summary>
    Private sokuten As String
    Private sokuten2 As String
    Private NO As String

    ''' <summary>
    ''' This group follows the same plain, A and B suffix pattern as the 幅左 and 幅右 fields above.
    ''' </summary>
    Private 中分左 As Single
    Private 中分右 As Single
    Private 中分左A As Single
    Private 中分右A As Single
    Private 中分左B As Single
    Private 中分右B As Single

    ''' <summary>
    ''' These are single Pen slots whose suffixes match the four pen sets. Pen is a reference type,
    ''' so assigning one of the set pens here shares that object, and disposing it through either
    ''' field disposes it for both.
    ''' </summary>
    Private 線1 As Pen
    Private 線2 As Pen
    Private 線1Dot As Pen
    Private 線1DDot As Pen
    ''' <summary>
    ''' These hold Integer, not Color, so they carry no colour value by themselves.
    ''' </summary>
    Private 線色 As Integer
    Private 図線色 As Integer
    Private 表線色 As Integer
    Private 枠線色 As Integer
    Private Mn As Integer
    ''' <summary>
    ''' Widths and lengths are kept as String. Arithmetic on them needs conversion, and each starts
    ''' as Nothing.
    ''' </summary>
    Private 左幅員 As String
    Private 右幅員 As String
    Private 全幅員 As String
    Private 実測左幅員 As String
    Private 実測右幅員 As String
    Private 実測全幅 As String
    Private 延長 As String
    Private 実測延長 As String
    ''' <summary>
    ''' With Integer operands, / yields a Double while \ truncates. For example, 250 / 100 gives
    ''' 2.5, but 250 \ 100 gives 2.
    ''' </summary>
    Private 縮尺 As Integer
    Private 数量表行数 As Integer
    Private A As Integer
    Private T As Integer
    Private ZuX As Integer
    Private ZuY As Integer

    ''' <summary>
    ''' L, JL, SS, JSS, SSR and JSSR, together with their 累計 partners, are String. The MK family
    ''' below is Double. Each name has a J-prefixed counterpart of the same type.
    ''' </summary>
    Private L As String
    Private JL As String
    Private SS As String
    Private JSS As String
    Private L累計 As String
    Private JL累計 As String
    Private SS累計 As String
    Private JSS累計 As String
    Private SSR As String
    Private JSSR As String
    Private SSR累計 As String
    Private JSSR累計 As String
    ''' <summary>
    ''' Double fields start at 0.0, so accumulating with += needs no prior initialization the first
    ''' time.
    ''' </summary>
    Private MK As Double
    Private JMK As Double
    Private MKR As Double
    Private JMKR As Double
    Private MKL As Double
    Private JMKL As Double
    ''' <summary>
    ''' Because they are fields, these totals keep their values across calls. They keep growing
    ''' until something assigns 0 again before a new total begins.
    ''' </summary>
    Private MKL累計 As Double
    Private JMKL累計 As Double
    Private MKR累計 As Double
    Private JMKR累計 As Double
#End Region

End Class
