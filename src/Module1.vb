''' <summary>
''' Shared form references: frmMain reads fＨデータ's grid and label, and its license and exit handlers
''' set fMain.
''' </summary>
Module Module1
    Public fＨデータ As frmデータシート
    Public fMain As frmMain
End Module
