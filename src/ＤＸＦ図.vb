''' <summary>
''' The target ＤＸＦ保存 hands to ＨＯ作図: it takes the calls ＨＯ作図 makes to HO_CAD and keeps them
''' as the lines of an ASCII DXF file (group code, value). Each group name becomes a LAYER, DrawLine a
''' LINE, DrawTextEx a TEXT, DrawArc a CIRCLE (a full turn) or an ARC. Coordinates, text heights and
''' radii are multiplied by 倍率 and written with 桁 decimals; angles are written as sent.
''' </summary>
Friend Class ＤＸＦ図
    Implements HO_CAD.HocApp

    Private ReadOnly 倍率 As Double
    Private ReadOnly 桁 As Integer
    Private ReadOnly 画層 As New SortedDictionary(Of Short, String)
    Private ReadOnly 図形 As New List(Of String)

    Public Sub New(ByVal 倍率 As Double, ByVal 桁 As Integer)
        Me.倍率 = 倍率
        Me.桁 = 桁
    End Sub

    Private Function 値(ByVal v As Double) As String
        Return (v * 倍率).ToString("F" & 桁, Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Function 角(ByVal v As Double) As String
        Return v.ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>Every line of the file: HEADER, TABLES with the layers, ENTITIES, EOF.</summary>
    Public Function 行() As List(Of String)
        Dim l As New List(Of String) From {"0", "SECTION", "2", "HEADER", "9", "$ACADVER", "1", "AC1009", "0", "ENDSEC",
                                           "0", "SECTION", "2", "TABLES", "0", "TABLE", "2", "LAYER", "70", CStr(画層.Count)}
        For Each 名前 As String In 画層.Values
            l.AddRange({"0", "LAYER", "2", 名前, "70", "0", "62", "7", "6", "CONTINUOUS"})
        Next
        l.AddRange({"0", "ENDTAB", "0", "ENDSEC", "0", "SECTION", "2", "ENTITIES"})
        l.AddRange(図形)
        l.AddRange({"0", "ENDSEC", "0", "EOF"})
        Return l
    End Function

    ' A DXF layer carries no scale: the sheet's scale stands in the scale text ＨＯ作図 draws.
    Public Sub SetGroupScale(ByVal グループ As Short, ByVal 縮尺 As Single) Implements HO_CAD.HocApp.SetGroupScale
    End Sub

    Public Sub SetGroupName(ByVal グループ As Short, ByVal 名前 As String) Implements HO_CAD.HocApp.SetGroupName
        画層(グループ) = 名前
    End Sub

    Public Sub DrawLine(ByVal X1 As Double, ByVal Y1 As Double, ByVal X2 As Double, ByVal Y2 As Double, ByVal グループ As Short, ByVal 属性 As Short, ByVal 色 As Short, ByVal 線種 As Short) Implements HO_CAD.HocApp.DrawLine
        図形.AddRange({"0", "LINE", "8", 画層(グループ), "10", 値(X1), "20", 値(Y1), "11", 値(X2), "21", 値(Y2)})
    End Sub

    ' 配置 2 and 3 centre and right-align the text on its point, as the tables use them; the other
    ' placements start the text at its point.
    Public Sub DrawTextEx(ByVal 文字 As String, ByVal X As Double, ByVal Y As Double, ByVal 角度 As Double, ByVal グループ As Short, ByVal 属性 As Short, ByVal 色 As Short, ByVal 引数8 As Short, ByVal 配置 As Short,
                          ByVal 幅 As Single, ByVal 高さ As Single, ByVal 字間 As Single, ByVal フォント名 As String, ByVal 引数14 As Short, ByVal 引数15 As Short, ByVal 引数16 As Short, ByVal 引数17 As Short, ByVal 引数18 As Short) Implements HO_CAD.HocApp.DrawTextEx
        図形.AddRange({"0", "TEXT", "8", 画層(グループ), "10", 値(X), "20", 値(Y), "40", 値(高さ), "1", 文字, "50", 角(角度)})
        If 配置 = 2 Or 配置 = 3 Then
            図形.AddRange({"72", CStr(配置 - 1), "11", 値(X), "21", 値(Y)})
        End If
    End Sub

    Public Sub DrawArc(ByVal X As Double, ByVal Y As Double, ByVal 半径X As Double, ByVal 半径Y As Double, ByVal 開始角 As Double, ByVal 終了角 As Double, ByVal 傾き As Double, ByVal グループ As Short, ByVal 属性 As Short, ByVal 色 As Short, ByVal 線種 As Short) Implements HO_CAD.HocApp.DrawArc
        If 終了角 - 開始角 >= 360 Then
            図形.AddRange({"0", "CIRCLE", "8", 画層(グループ), "10", 値(X), "20", 値(Y), "40", 値(半径X)})
        Else
            図形.AddRange({"0", "ARC", "8", 画層(グループ), "10", 値(X), "20", 値(Y), "40", 値(半径X), "50", 角(開始角), "51", 角(終了角)})
        End If
    End Sub

    ' Nothing to bring forward: ＤＸＦ保存 writes the file once ＨＯ作図 has finished.
    Public Sub BringFront() Implements HO_CAD.HocApp.BringFront
    End Sub
End Class
