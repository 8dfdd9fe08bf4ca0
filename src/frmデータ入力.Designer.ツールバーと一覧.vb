Partial Class frmデータ入力
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' The WithEvents fields below hold the first toolbar and its items; because they are
    ''' WithEvents, a Handles clause on them binds to whatever instance is assigned, and assigning a
    ''' new object to a field detaches those handlers from the previous one.
    ''' </summary>
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TB最前へD1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TB前へD1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' ToolStripSeparator items only draw a divider between their neighbouring items on the strip.
    ''' </summary>
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TB次へD1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TB最終へD1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' TB番号D1 is a ToolStripTextBox, so its Text is free input; code that treats it as a number has
    ''' to parse and range-check it, because an empty or non-numeric string can be typed.
    ''' </summary>
    Friend WithEvents TB番号D1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' L図面数D1 is a label, so it only shows text that code writes into it and the user cannot edit
    ''' it.
    ''' </summary>
    Friend WithEvents L図面数D1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TB新規追加D1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TB１行挿入D1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TB１行削除D1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TB入力方法D1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TB閉じるD1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' ToolStrip2 carries only the D2 counterparts of 最前へ, 前へ, 番号, 次へ, 最終へ and 図面数; the D1 items
    ''' 新規追加, １行挿入, １行削除, 入力方法 and 閉じる have no D2 twin.
    ''' </summary>
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TB最前へD2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TB前へD2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TB番号D2 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TB次へD2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TB最終へD2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents L図面数D2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator

    ''' <summary>
    ''' The constructor only calls InitializeComponent; until that call returns, the WithEvents
    ''' control fields are still Nothing, so nothing that reads them may run earlier in New.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Dispose(Boolean) follows the Windows Forms pattern: disposing is True when reached through
    ''' Dispose() and False when reached from the finalizer.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' components is released only on the disposing path, because during finalization other
            ' managed objects may already be finalized; the Nothing check covers a form whose
            ' container was never created.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' MyBase.Dispose runs on both paths, so the base Form cleanup happens even when disposing
        ' is False.
        MyBase.Dispose(disposing)
    End Sub
    ''' <summary>
    ''' The file dialogs are modal: ShowDialog blocks until the user closes them and returns a
    ''' DialogResult that callers check before reading FileName.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox71 As System.Windows.Forms.GroupBox
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents ComboM7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents ComboM6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboM5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents GroupBox26 As System.Windows.Forms.GroupBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents GroupBox25 As System.Windows.Forms.GroupBox
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents Btn決定WL As System.Windows.Forms.Button
    Friend WithEvents GroupBox24 As System.Windows.Forms.GroupBox
    Friend WithEvents Label143T As System.Windows.Forms.Label
    Friend WithEvents Label125T As System.Windows.Forms.Label
    Friend WithEvents Label127T As System.Windows.Forms.Label
    Friend WithEvents Label128T As System.Windows.Forms.Label
    Friend WithEvents Label133T As System.Windows.Forms.Label
    Friend WithEvents Label134T As System.Windows.Forms.Label
    Friend WithEvents Label136T As System.Windows.Forms.Label
    Friend WithEvents Label138T As System.Windows.Forms.Label
    Friend WithEvents Label1M As System.Windows.Forms.Label
    Friend WithEvents Label140T As System.Windows.Forms.Label
    Friend WithEvents Btn設計実測WL As System.Windows.Forms.Button
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1M As System.Windows.Forms.ComboBox
    Friend WithEvents Label141T As System.Windows.Forms.Label
    Friend WithEvents Label142T As System.Windows.Forms.Label
    ''' <summary>
    ''' ListView3 shows its columns in the order of its Columns collection, not the order these
    ''' ColumnHeader fields are declared, and each ListViewItem's SubItems index has to line up with
    ''' that column order.
    ''' </summary>
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader146 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader27 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader28 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader147 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader148 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader149 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader150 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader151 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader152 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader153 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader154 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader155 As System.Windows.Forms.ColumnHeader

End Class
