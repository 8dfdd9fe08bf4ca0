' Holds the fields behind a Windows Forms window: three untyped-purpose values (i, X, Y), a
' component container, and the window's controls, which are list-view column headers, buttons, a
' combo box, a tab control with three pages, group boxes, labels, seven picture boxes, a radio
' button and a text box. Every control field is Friend and WithEvents, so any code in the assembly
' can reach it, and methods of this class can bind to its events with Handles clauses. The fields
' only declare references; each stays Nothing until something assigns it.
Partial Public Class frmデータ入力
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Dim at class level makes this Private, and as a field it keeps its value between method
    ''' calls, so every method of the class that uses i shares the same variable.
    ''' </summary>
    Dim i As Integer
    ''' <summary>
    ''' Single-precision fields, Private by the Dim default, shared by all methods of the class in
    ''' the same way as i.
    ''' </summary>
    Dim X As Single
    Dim Y As Single
    ''' <summary>
    ''' Typed as the IContainer interface, so any container implementation can be assigned; it is
    ''' Nothing until set.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' A ColumnHeader only appears once it is added to a ListView's Columns collection, and it
    ''' shows as a column only while that ListView is in Details view.
    ''' </summary>
    Friend WithEvents ColumnHeader156 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader157 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader158 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader159 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader160 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader161 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader162 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader163 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader164 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader165 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' With WithEvents, assigning a new Button to this field moves any Handles-bound event handlers
    ''' from the old object to the new one, and setting it to Nothing unhooks them.
    ''' </summary>
    Friend WithEvents Btn閉じる As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Friend access lets other code in the same assembly read or change this combo box's items and
    ''' selection directly.
    ''' </summary>
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn図番解除 As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' The three TabPage fields below are shown as tabs only after they are added to this control's
    ''' TabPages collection.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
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
    Friend WithEvents ColumnHeader24 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader25 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' RadioButtons that share a parent container uncheck one another by default (AutoCheck), so
    ''' which container RadioButton2 sits in decides what it is exclusive with.
    ''' </summary>
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Lblカウント As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    ''' <summary>
    ''' The seven PictureBox fields PBoxH1 to PBoxH7 are declared out of numeric order, so
    ''' declaration order says nothing about their numbering.
    ''' </summary>
    Friend WithEvents PBoxH1 As System.Windows.Forms.PictureBox
    Friend WithEvents PBoxH3 As System.Windows.Forms.PictureBox
    Friend WithEvents PBoxH6 As System.Windows.Forms.PictureBox
    Friend WithEvents PBoxH5 As System.Windows.Forms.PictureBox
    Friend WithEvents PBoxH4 As System.Windows.Forms.PictureBox
    Friend WithEvents PBoxH2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents PBoxH7 As System.Windows.Forms.PictureBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents BtnK削除 As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    ''' <summary>
    ''' Like every control field here, this TextBox reference is Nothing until assigned, so touching
    ''' it before then raises a NullReferenceException.
    ''' </summary>
    Friend WithEvents TB中分L As System.Windows.Forms.TextBox
End Class
