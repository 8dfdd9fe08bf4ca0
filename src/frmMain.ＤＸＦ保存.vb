Option Strict Off
Option Explicit On
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "ＤＸＦファイル作成処理"

    Private Sub ＤＸＦJWW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ＤＸＦJWW.Click
        On Error GoTo ErrorHandler
        ' Errors the shared handler lets through, raised before its own handler, end here silently.
        Call HODXF1_Click(HODXF1, New System.EventArgs())
ErrorHandler:
    End Sub

    Private Sub HODXF1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HODXF1.Click
        If Me.ActiveMdiChild Is Nothing Then
            MessageBox.Show("保存するデータシートは選択されていません", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Row 2, columns 15 and 16 (one-based, hence the minus one) get the JW CAD values; they
        ' are written before the dialog, so they stay set whatever the dialog returns.
        fＨデータ.LVＨ基本.Items(2 - 1).SubItems(15 - 1).Text = "100"
        fＨデータ.LVＨ基本.Items(2 - 1).SubItems(16 - 1).Text = "2"

        ' From here an error ends the sub with an error message and no save; an error on the lines
        ' above reaches the caller.
        On Error GoTo ErrorHandler
        If Me.ActiveMdiChild.Name = "frmデータシート" Then
            With SaveFileDialog1
                .Filter = "面積展開図ファイル (*.DXF)|*.DXF"
                .RestoreDirectory = True
                .InitialDirectory = "C:\HS展開データ"
                If .ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
            End With
            ' Strips a .DXF in any case so it is not doubled: C:\a\b.DXF and C:\a\b both give
            ' C:\a\b.DXF.
            If UCase(Microsoft.VisualBasic.Right(SaveFileDialog1.FileName, 4)) = ".DXF" Then
                ファイル名 = Microsoft.VisualBasic.Left(SaveFileDialog1.FileName, Len(SaveFileDialog1.FileName) - 4)
            Else
                ファイル名 = SaveFileDialog1.FileName
            End If
            ファイル名 = ファイル名 & ".DXF"
        End If

        Call ＤＸＦ保存()

        MessageBox.Show("【" & ファイル名 & "】を(JW CAD)ＤＸＦファイル形式で保存しました。", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Exit Sub
ErrorHandler:
        MessageBox.Show(Err.Description, "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub ＤＸＦAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ＤＸＦAuto.Click
        On Error GoTo ErrorHandler
        Call AutoDXF1_Click(AutoDXF1, New System.EventArgs())
ErrorHandler:
    End Sub

    Private Sub AutoDXF1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoDXF1.Click
        If Me.ActiveMdiChild Is Nothing Then
            MessageBox.Show("保存するデータシートは選択されていません", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Same two cells as the JW CAD command, with the AutoCAD values.
        fＨデータ.LVＨ基本.Items(2 - 1).SubItems(15 - 1).Text = "0.1"
        fＨデータ.LVＨ基本.Items(2 - 1).SubItems(16 - 1).Text = "3"

        On Error GoTo ErrorHandler
        If Me.ActiveMdiChild.Name = "frmデータシート" Then
            With SaveFileDialog1
                .Filter = "面積展開図ファイル (*.DXF)|*.DXF"
                .RestoreDirectory = True
                .InitialDirectory = "C:\HS展開データ"
                If .ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
            End With
            If UCase(Microsoft.VisualBasic.Right(SaveFileDialog1.FileName, 4)) = ".DXF" Then
                ファイル名 = Microsoft.VisualBasic.Left(SaveFileDialog1.FileName, Len(SaveFileDialog1.FileName) - 4)
            Else
                ファイル名 = SaveFileDialog1.FileName
            End If
            ファイル名 = ファイル名 & ".DXF"
        End If

        Call ＤＸＦ保存()

        MessageBox.Show("【" & ファイル名 & "】を(AutoCAD)ＤＸＦファイル形式で保存しました。", "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Exit Sub
ErrorHandler:
        MessageBox.Show(Err.Description, "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' Saves the sheet's drawing to ファイル名 as an ASCII DXF file: ＨＯ作図 draws into a ＤＸＦ図, whose
    ''' lines are then written out. Row 2 columns 15 and 16 of LVＨ基本, set by the DXF command, are
    ''' the unit factor for every coordinate and size and the number of decimals (JW_CAD/HO_CAD type
    ''' 100 and 2, AutoCAD type 0.1 and 3).
    ''' </summary>
    Private Sub ＤＸＦ保存()
        Dim dxf As New ＤＸＦ図(CDbl(fＨデータ.LVＨ基本.Items(2 - 1).SubItems(15 - 1).Text), CInt(fＨデータ.LVＨ基本.Items(2 - 1).SubItems(16 - 1).Text))
        Dim 行 As String
        ＨＯ作図(dxf)
        FileOpen(1, ファイル名, OpenMode.Output)
        For Each 行 In dxf.行()
            PrintLine(1, 行)
        Next
        FileClose(1)
    End Sub

#End Region
End Class
