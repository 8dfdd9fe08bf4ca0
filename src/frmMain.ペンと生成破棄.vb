' Holds a shared set of drawing resources for the main form: one page-setup object, 55 pens (11
' colors in each of five width and style groups) and Gothic and Mincho fonts at fixed point sizes.
' All of them are created as field initializers, once per form instance, before the constructor
' body runs. The Dispose override releases the designer's component container and then hands off
' to the base Form.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A single default PageSettings object for the form's lifetime, so any values written to it
    ''' stay on this same object for later use.
    ''' </summary>
    Dim PrintPageSettings As New System.Drawing.Printing.PageSettings
    ''' <summary>
    ''' One-pixel-wide pens, one per color. The same eleven colors repeat in every group below, in
    ''' the same order.
    ''' </summary>
    Dim 黒線1 As New Pen(Color.Black, 1)
    Dim 赤線1 As New Pen(Color.Red, 1)
    Dim 青線1 As New Pen(Color.Blue, 1)
    Dim 黄線1 As New Pen(Color.Yellow, 1)
    Dim 緑線1 As New Pen(Color.Green, 1)
    Dim 茶線1 As New Pen(Color.Brown, 1)
    Dim 紫線1 As New Pen(Color.DarkViolet, 1)
    Dim 鼠線1 As New Pen(Color.Gainsboro, 1)
    Dim 金線1 As New Pen(Color.Gold, 1)
    Dim 水線1 As New Pen(Color.Aqua, 1)
    Dim 白線1 As New Pen(Color.White, 1)

    ''' <summary>
    ''' The same eleven colors at width 2.
    ''' </summary>
    Dim 黒線2 As New Pen(Color.Black, 2)
    Dim 赤線2 As New Pen(Color.Red, 2)
    Dim 青線2 As New Pen(Color.Blue, 2)
    Dim 黄線2 As New Pen(Color.Yellow, 2)
    Dim 緑線2 As New Pen(Color.Green, 2)
    Dim 茶線2 As New Pen(Color.Brown, 2)
    Dim 紫線2 As New Pen(Color.DarkViolet, 2)
    Dim 鼠線2 As New Pen(Color.Gainsboro, 2)
    Dim 金線2 As New Pen(Color.Gold, 2)
    Dim 水線2 As New Pen(Color.Aqua, 2)
    Dim 白線2 As New Pen(Color.White, 2)

    ''' <summary>
    ''' Same colors and widths as the 1-width group. A new Pen draws solid lines until its DashStyle
    ''' is changed, and nothing in this file changes it.
    ''' </summary>
    Dim 黒線1Dot As New Pen(Color.Black, 1)
    Dim 赤線1Dot As New Pen(Color.Red, 1)
    Dim 青線1Dot As New Pen(Color.Blue, 1)
    Dim 黄線1Dot As New Pen(Color.Yellow, 1)
    Dim 緑線1Dot As New Pen(Color.Green, 1)
    Dim 茶線1Dot As New Pen(Color.Brown, 1)
    Dim 紫線1Dot As New Pen(Color.DarkViolet, 1)
    Dim 鼠線1Dot As New Pen(Color.Gainsboro, 1)
    Dim 金線1Dot As New Pen(Color.Gold, 1)
    Dim 水線1Dot As New Pen(Color.Aqua, 1)
    Dim 白線1Dot As New Pen(Color.White, 1)

    ''' <summary>
    ''' A further 1-width set, built the same way as the group above.
    ''' </summary>
    Dim 黒線1DDot As New Pen(Color.Black, 1)
    Dim 赤線1DDot As New Pen(Color.Red, 1)
    Dim 青線1DDot As New Pen(Color.Blue, 1)
    Dim 黄線1DDot As New Pen(Color.Yellow, 1)
    Dim 緑線1DDot As New Pen(Color.Green, 1)
    Dim 茶線1DDot As New Pen(Color.Brown, 1)
    Dim 紫線1DDot As New Pen(Color.DarkViolet, 1)
    Dim 鼠線1DDot As New Pen(Color.Gainsboro, 1)
    Dim 金線1DDot As New Pen(Color.Gold, 1)
    Dim 水線1DDot As New Pen(Color.Aqua, 1)
    Dim 白線1DDot As New Pen(Color.White, 1)

    ''' <summary>
    ''' A 2-width set, built the same way as the solid 2-width group.
    ''' </summary>
    Dim 黒線2Dot As New Pen(Color.Black, 2)
    Dim 赤線2Dot As New Pen(Color.Red, 2)
    Dim 青線2Dot As New Pen(Color.Blue, 2)
    Dim 黄線2Dot As New Pen(Color.Yellow, 2)
    Dim 緑線2Dot As New Pen(Color.Green, 2)
    Dim 茶線2Dot As New Pen(Color.Brown, 2)
    Dim 紫線2Dot As New Pen(Color.DarkViolet, 2)
    Dim 鼠線2Dot As New Pen(Color.Gainsboro, 2)
    Dim 金線2Dot As New Pen(Color.Gold, 2)
    Dim 水線2Dot As New Pen(Color.Aqua, 2)
    Dim 白線2Dot As New Pen(Color.White, 2)
    'ｺﾞｼｯｸﾌｫﾝﾄ 
    Dim ﾌｫﾝﾄ40G As New Font("ＭＳ Ｐゴシック", 40)
    ''' <summary>
    ''' Sizes run down one point at a time, from 40 to 3. Font(String, Single) measures size in
    ''' points, so on a 96-DPI surface a 40-point font has an em height of 40 × 96 / 72 ≈ 53 pixels.
    ''' </summary>
    Dim ﾌｫﾝﾄ39G As New Font("ＭＳ Ｐゴシック", 39)
    Dim ﾌｫﾝﾄ38G As New Font("ＭＳ Ｐゴシック", 38)
    Dim ﾌｫﾝﾄ37G As New Font("ＭＳ Ｐゴシック", 37)
    Dim ﾌｫﾝﾄ36G As New Font("ＭＳ Ｐゴシック", 36)
    Dim ﾌｫﾝﾄ35G As New Font("ＭＳ Ｐゴシック", 35)
    Dim ﾌｫﾝﾄ34G As New Font("ＭＳ Ｐゴシック", 34)
    Dim ﾌｫﾝﾄ33G As New Font("ＭＳ Ｐゴシック", 33)
    Dim ﾌｫﾝﾄ32G As New Font("ＭＳ Ｐゴシック", 32)
    Dim ﾌｫﾝﾄ31G As New Font("ＭＳ Ｐゴシック", 31)
    Dim ﾌｫﾝﾄ30G As New Font("ＭＳ Ｐゴシック", 30)
    Dim ﾌｫﾝﾄ29G As New Font("ＭＳ Ｐゴシック", 29)
    Dim ﾌｫﾝﾄ28G As New Font("ＭＳ Ｐゴシック", 28)
    Dim ﾌｫﾝﾄ27G As New Font("ＭＳ Ｐゴシック", 27)
    Dim ﾌｫﾝﾄ26G As New Font("ＭＳ Ｐゴシック", 26)
    Dim ﾌｫﾝﾄ25G As New Font("ＭＳ Ｐゴシック", 25)
    Dim ﾌｫﾝﾄ24G As New Font("ＭＳ Ｐゴシック", 24)
    Dim ﾌｫﾝﾄ23G As New Font("ＭＳ Ｐゴシック", 23)
    Dim ﾌｫﾝﾄ22G As New Font("ＭＳ Ｐゴシック", 22)
    Dim ﾌｫﾝﾄ21G As New Font("ＭＳ Ｐゴシック", 21)
    Dim ﾌｫﾝﾄ20G As New Font("ＭＳ Ｐゴシック", 20)
    Dim ﾌｫﾝﾄ19G As New Font("ＭＳ Ｐゴシック", 19)
    Dim ﾌｫﾝﾄ18G As New Font("ＭＳ Ｐゴシック", 18)
    Dim ﾌｫﾝﾄ17G As New Font("ＭＳ Ｐゴシック", 17)
    Dim ﾌｫﾝﾄ16G As New Font("ＭＳ Ｐゴシック", 16)
    Dim ﾌｫﾝﾄ15G As New Font("ＭＳ Ｐゴシック", 15)
    Dim ﾌｫﾝﾄ14G As New Font("ＭＳ Ｐゴシック", 14)
    Dim ﾌｫﾝﾄ13G As New Font("ＭＳ Ｐゴシック", 13)
    Dim ﾌｫﾝﾄ12G As New Font("ＭＳ Ｐゴシック", 12)
    Dim ﾌｫﾝﾄ11G As New Font("ＭＳ Ｐゴシック", 11)
    Dim ﾌｫﾝﾄ10G As New Font("ＭＳ Ｐゴシック", 10)
    Dim ﾌｫﾝﾄ9G As New Font("ＭＳ Ｐゴシック", 9)
    Dim ﾌｫﾝﾄ8G As New Font("ＭＳ Ｐゴシック", 8)
    Dim ﾌｫﾝﾄ7G As New Font("ＭＳ Ｐゴシック", 7)
    Dim ﾌｫﾝﾄ6G As New Font("ＭＳ Ｐゴシック", 6)
    Dim ﾌｫﾝﾄ5G As New Font("ＭＳ Ｐゴシック", 5)
    Dim ﾌｫﾝﾄ4G As New Font("ＭＳ Ｐゴシック", 4)
    Dim ﾌｫﾝﾄ3G As New Font("ＭＳ Ｐゴシック", 3)
    'ﾐﾝﾁｮｳﾌｫﾝﾄ 
    Dim ﾌｫﾝﾄ20M As New Font("ＭＳ Ｐ明朝", 20)
    ''' <summary>
    ''' The Mincho fonts cover only sizes 20 down to 8.
    ''' </summary>
    Dim ﾌｫﾝﾄ19M As New Font("ＭＳ Ｐ明朝", 19)
    Dim ﾌｫﾝﾄ18M As New Font("ＭＳ Ｐ明朝", 18)
    Dim ﾌｫﾝﾄ17M As New Font("ＭＳ Ｐ明朝", 17)
    Dim ﾌｫﾝﾄ16M As New Font("ＭＳ Ｐ明朝", 16)
    Dim ﾌｫﾝﾄ15M As New Font("ＭＳ Ｐ明朝", 15)
    Dim ﾌｫﾝﾄ14M As New Font("ＭＳ Ｐ明朝", 14)
    Dim ﾌｫﾝﾄ13M As New Font("ＭＳ Ｐ明朝", 13)
    Dim ﾌｫﾝﾄ12M As New Font("ＭＳ Ｐ明朝", 12)
    Dim ﾌｫﾝﾄ11M As New Font("ＭＳ Ｐ明朝", 11)
    Dim ﾌｫﾝﾄ10M As New Font("ＭＳ Ｐ明朝", 10)
    Dim ﾌｫﾝﾄ9M As New Font("ＭＳ Ｐ明朝", 9)
    Dim ﾌｫﾝﾄ8M As New Font("ＭＳ Ｐ明朝", 8)

    ''' <summary>
    ''' Field initializers run before the constructor body, so this input form already exists when
    ''' InitializeComponent is called.
    ''' </summary>
    Private f入力 As New frmデータ入力

    ''' <summary>
    ''' InitializeComponent builds the designer-defined controls. Form members that use them should
    ''' not run before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, so the managed component container
        ' is released only then and not during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Lets the base Form release its own resources, including its window handle.
        MyBase.Dispose(disposing)
    End Sub

End Class
