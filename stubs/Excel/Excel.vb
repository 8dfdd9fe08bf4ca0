' Stand-in for Excel (not Excel, nor its interop assembly): the few types and members of
' Microsoft.Office.Interop.Excel that the program calls to build its area report. It keeps the
' cells it receives (values and formulas) and, while the Application is Visible, writes each book
' after every change to <temp folder>/Excel-<process id>-Book<n>.txt, one section per sheet,
' one "address<TAB>content" line per cell. Formats, borders, sizes and margins are only accepted.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace Global.Microsoft.Office.Interop.Excel
    Public Enum XlBordersIndex
        xlEdgeLeft = 7
        xlEdgeTop = 8
        xlEdgeBottom = 9
        xlEdgeRight = 10
    End Enum

    <ProgId("Excel.Application")>
    Public Class Application
        Public SheetsInNewWorkbook As Integer = 3
        Public ReadOnly Workbooks As New Workbooks(Me)
        Private 表示 As Boolean
        Public Property Visible As Boolean
            Get
                Return 表示
            End Get
            Set(value As Boolean)
                表示 = value
                For Each b In Workbooks.一覧
                    b.書く()
                Next
            End Set
        End Property
    End Class

    Public Class Workbooks
        Private Shared 番号 As Integer
        Private ReadOnly 親 As Application
        Friend ReadOnly 一覧 As New List(Of Workbook)
        Friend Sub New(app As Application)
            親 = app
        End Sub
        Public Function Add() As Workbook
            番号 += 1
            Dim b As New Workbook(親, Path.Combine(Path.GetTempPath(), "Excel-" & Process.GetCurrentProcess().Id & "-Book" & 番号 & ".txt"))
            一覧.Add(b)
            b.書く()
            Return b
        End Function
    End Class

    Public Class Workbook
        Friend ReadOnly 親 As Application
        Private ReadOnly ファイル As String
        Private ReadOnly シート As New List(Of Worksheet)
        Friend Sub New(app As Application, f As String)
            親 = app
            ファイル = f
            For i = 1 To app.SheetsInNewWorkbook
                シート.Add(New Worksheet(Me, "Sheet" & i))
            Next
        End Sub
        Public ReadOnly Property Worksheets(Index As Object) As Worksheet
            Get
                Return シート(CInt(Index) - 1)
            End Get
        End Property
        Friend Sub 書く()
            If Not 親.Visible Then Exit Sub
            Dim s As New Text.StringBuilder
            For Each sh In シート
                s.AppendLine("[" & sh.名前 & "]")
                For Each c In sh.セル
                    s.AppendLine(列名(c.Key Mod 16384) & (c.Key \ 16384) & vbTab & CStr(c.Value))
                Next
            Next
            File.WriteAllText(ファイル, s.ToString())
        End Sub
        Private Shared Function 列名(c As Integer) As String
            列名 = ""
            Do While c > 0
                列名 = Chr(65 + (c - 1) Mod 26) & 列名
                c = (c - 1) \ 26
            Loop
        End Function
    End Class

    Public Class PageSetup
        Public LeftMargin, RightMargin, TopMargin, BottomMargin, HeaderMargin, FooterMargin As Double
    End Class

    Public Class Worksheet
        Private ReadOnly 本 As Workbook
        Friend 名前 As String
        ' Key row * 16384 + column, so the cells come out row by row.
        Friend ReadOnly セル As New SortedDictionary(Of Integer, Object)
        Public ReadOnly PageSetup As New PageSetup
        Friend Sub New(b As Workbook, n As String)
            本 = b
            名前 = n
        End Sub
        Public ReadOnly Property Application As Application
            Get
                Return 本.親
            End Get
        End Property
        Public Property Name As String
            Get
                Return 名前
            End Get
            Set(value As String)
                名前 = value
                本.書く()
            End Set
        End Property
        Public Sub [Select]()
        End Sub
        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 0)
            End Get
        End Property
        ' Cell1 is one address ("P37") or a block ("B2:I3"); a block's first cell is its key.
        Public ReadOnly Property Range(Cell1 As Object) As Range
            Get
                Dim a As String = Split(CStr(Cell1), ":")(0)
                Dim c As Integer = 0
                Dim i As Integer = 0
                Do While Char.IsLetter(a(i))
                    c = c * 26 + Asc(a(i)) - 64
                    i += 1
                Loop
                Return New Range(Me, CInt(a.Substring(i)) * 16384 + c)
            End Get
        End Property
        Friend Sub 入れる(k As Integer, v As Object)
            セル(k) = v
            本.書く()
        End Sub
    End Class

    Public Class Range
        Private ReadOnly 表 As Worksheet
        Private ReadOnly 位置 As Integer
        Public NumberFormat, RowHeight, ColumnWidth As Object
        Public ReadOnly Font As New Font
        Public ReadOnly Borders As New Borders
        Friend Sub New(s As Worksheet, k As Integer)
            表 = s
            位置 = k
        End Sub
        Default Public Property Item(RowIndex As Object, ColumnIndex As Object) As Object
            Get
                Dim v As Object = Nothing
                表.セル.TryGetValue(CInt(RowIndex) * 16384 + CInt(ColumnIndex), v)
                Return v
            End Get
            Set(value As Object)
                表.入れる(CInt(RowIndex) * 16384 + CInt(ColumnIndex), value)
            End Set
        End Property
        Public WriteOnly Property Formula As Object
            Set(value As Object)
                表.入れる(位置, value)
            End Set
        End Property
        Public Sub [Select]()
        End Sub
    End Class

    Public Class Font
        Public Size, Color, ColorIndex As Object
    End Class

    Public Class Borders
        Public LineStyle As Object
        Default Public ReadOnly Property Item(Index As XlBordersIndex) As Border
            Get
                Return New Border
            End Get
        End Property
    End Class

    Public Class Border
        Public LineStyle As Object
    End Class
End Namespace
