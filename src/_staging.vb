' 仮置き: 作業用の一時的な置き場（main には入れない）。各担当が本物を書いたら該当部分を消す。
Public Class frm線反転
    Inherits Form
End Class
Partial Public Class frmデータ入力
    Sub 自動段変用()
    End Sub
End Class
Namespace Global.Microsoft.Office.Interop.Excel
    Public Enum XlBordersIndex
        xlEdgeLeft = 7
        xlEdgeTop = 8
        xlEdgeBottom = 9
        xlEdgeRight = 10
    End Enum
    Public Class Application
        Public SheetsInNewWorkbook As Object, Workbooks As Object, Visible As Object
    End Class
    Public Class Workbook
        Public Function Worksheets(i As Object) As Object
            Return Nothing
        End Function
    End Class
    Public Class PageSetup
        Public BottomMargin, FooterMargin, HeaderMargin, LeftMargin, RightMargin, TopMargin As Object
    End Class
    Public Class Worksheet
        Public Application, Name, PageSetup As Object
        Public Property Cells(a As Object, b As Object) As Object
            Get
                Return Nothing
            End Get
            Set(value As Object)
            End Set
        End Property
        Public Function Range(a As Object) As Object
            Return Nothing
        End Function
        Public Sub [Select]()
        End Sub
    End Class
End Namespace
Partial Public Class frmMain
    ' 仮置き: frmMain.12.vb（HO_CAD）が入るまで frmMain.17.vb の呼び先。
    Private Sub ＨＯ_ＣＡＤpao作図1_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub ＨＯ_ＣＡＤ作図1_Click(sender As Object, e As EventArgs)
    End Sub
End Class
