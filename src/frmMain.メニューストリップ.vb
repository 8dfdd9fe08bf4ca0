Imports System.Drawing
Imports System.Windows.Forms
Imports System.Math
Imports VB = Microsoft.VisualBasic

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "メニューストリップ イベント＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝"


#End Region

End Class
