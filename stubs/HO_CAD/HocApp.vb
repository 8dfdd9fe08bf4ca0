' Stand-in for HO_CAD, the CAD program that ＨＳ面積・展開図２ draws into through COM; it is not HO_CAD.
' It declares only the members the program calls (frmMain.ＨＯ作図.vb), with the types of those calls,
' under the COM class id of HO_CAD's application object, as an interop assembly would. Instead of
' drawing, it writes every call it receives as one line (member name and arguments, tab-separated)
' at the end of the text file HO_CAD.txt in the temp folder, where a person can read what was sent.
Imports System.IO
Imports System.Runtime.InteropServices

<ComImport, Guid("3DBBD861-679F-4C6F-9948-800C93300054"), CoClass(GetType(HocAppClass))>
Public Interface HocApp
    Sub SetGroupScale(ByVal グループ As Short, ByVal 縮尺 As Single)
    Sub SetGroupName(ByVal グループ As Short, ByVal 名前 As String)
    Sub DrawLine(ByVal X1 As Double, ByVal Y1 As Double, ByVal X2 As Double, ByVal Y2 As Double, ByVal グループ As Short, ByVal 属性 As Short, ByVal 色 As Short, ByVal 線種 As Short)
    Sub DrawTextEx(ByVal 文字 As String, ByVal X As Double, ByVal Y As Double, ByVal 角度 As Double, ByVal グループ As Short, ByVal 属性 As Short, ByVal 色 As Short, ByVal 引数8 As Short, ByVal 配置 As Short,
                   ByVal 幅 As Single, ByVal 高さ As Single, ByVal 字間 As Single, ByVal フォント名 As String, ByVal 引数14 As Short, ByVal 引数15 As Short, ByVal 引数16 As Short, ByVal 引数17 As Short, ByVal 引数18 As Short)
    Sub DrawArc(ByVal X As Double, ByVal Y As Double, ByVal 半径X As Double, ByVal 半径Y As Double, ByVal 開始角 As Double, ByVal 終了角 As Double, ByVal 傾き As Double, ByVal グループ As Short, ByVal 属性 As Short, ByVal 色 As Short, ByVal 線種 As Short)
    Sub BringFront()
End Interface

<Guid("531E4DC4-AA0D-11D6-9264-0050BF09808A")>
Public Class HocAppClass
    Implements HocApp

    Private Sub 記録(ParamArray ByVal 値() As Object)
        File.AppendAllText(Path.Combine(Path.GetTempPath(), "HO_CAD.txt"), String.Join(vbTab, 値) & vbCrLf)
    End Sub

    Public Sub SetGroupScale(ByVal グループ As Short, ByVal 縮尺 As Single) Implements HocApp.SetGroupScale
        記録("SetGroupScale", グループ, 縮尺)
    End Sub

    Public Sub SetGroupName(ByVal グループ As Short, ByVal 名前 As String) Implements HocApp.SetGroupName
        記録("SetGroupName", グループ, 名前)
    End Sub

    Public Sub DrawLine(ByVal X1 As Double, ByVal Y1 As Double, ByVal X2 As Double, ByVal Y2 As Double, ByVal グループ As Short, ByVal 属性 As Short, ByVal 色 As Short, ByVal 線種 As Short) Implements HocApp.DrawLine
        記録("DrawLine", X1, Y1, X2, Y2, グループ, 属性, 色, 線種)
    End Sub

    Public Sub DrawTextEx(ByVal 文字 As String, ByVal X As Double, ByVal Y As Double, ByVal 角度 As Double, ByVal グループ As Short, ByVal 属性 As Short, ByVal 色 As Short, ByVal 引数8 As Short, ByVal 配置 As Short,
                          ByVal 幅 As Single, ByVal 高さ As Single, ByVal 字間 As Single, ByVal フォント名 As String, ByVal 引数14 As Short, ByVal 引数15 As Short, ByVal 引数16 As Short, ByVal 引数17 As Short, ByVal 引数18 As Short) Implements HocApp.DrawTextEx
        記録("DrawTextEx", 文字, X, Y, 角度, グループ, 属性, 色, 引数8, 配置, 幅, 高さ, 字間, フォント名, 引数14, 引数15, 引数16, 引数17, 引数18)
    End Sub

    Public Sub DrawArc(ByVal X As Double, ByVal Y As Double, ByVal 半径X As Double, ByVal 半径Y As Double, ByVal 開始角 As Double, ByVal 終了角 As Double, ByVal 傾き As Double, ByVal グループ As Short, ByVal 属性 As Short, ByVal 色 As Short, ByVal 線種 As Short) Implements HocApp.DrawArc
        記録("DrawArc", X, Y, 半径X, 半径Y, 開始角, 終了角, 傾き, グループ, 属性, 色, 線種)
    End Sub

    Public Sub BringFront() Implements HocApp.BringFront
        記録("BringFront")
    End Sub
End Class
