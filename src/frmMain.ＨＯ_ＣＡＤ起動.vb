' Starts drawing in an external CAD program from the main MDI form, in two variants reached from
' toolbar buttons and menu items. Each toolbar handler forwards to its menu handler and swallows
' any error raised there. The menu handlers need an active MDI child, then read a per-user
' registry flag that marks the variant as installed. The plain variant hands a new HocApp COM
' object to ＨＯ作図; the pao variant first asks whether the program is running, can start it from a
' template, and then draws through the same path.
Imports System.Text.Encoding
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices
Imports System.ComponentModel.TypeDescriptor
Imports Microsoft.Win32
Imports System.Drawing.Printing 'ﾌﾟﾘﾝﾀｰ用
Imports System.Drawing.Imaging   'ﾋﾞｯﾄﾏｯﾌﾟ用

Partial Public Class frmMain
    Inherits Form

#Region " フォームイベント "


    'ＨＯ_ＣＡＤﾎﾞﾀﾝクリック---------------------------------------------------------------------------------------
    Private Sub ＨＯＣad_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ＨＯＣad.Click

        ' Any error from the menu handler, such as a failed COM creation, jumps to Skip, so the
        ' button click then ends silently.
        On Error GoTo Skip
        ＨＯ_ＣＡＤ作図1_Click(ＨＯ_ＣＡＤ作図1, New EventArgs())

Skip:

    End Sub

    'ＨＯ_ＣＡＤ作図1クリック------------------------------------------------------------------------------------
    Private Sub ＨＯ_ＣＡＤ作図1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ＨＯ_ＣＡＤ作図1.Click

        ' The empty Then branch sends the no-active-sheet case down to the error message after End
        ' If.
        If ActiveMdiChild Is Nothing Then
        Else
            Dim reghs As RegistryKey = Registry.CurrentUser
            Dim selectkey As RegistryKey = reghs.OpenSubKey("Software\OBTARIX Office\tenkaizu2")
            Dim stringHOC As String = Nothing
            ' When the key is missing, stringHOC stays Nothing; VB compares Nothing as an empty
            ' string, so the "1" test fails and the install prompt appears.
            If selectkey IsNot Nothing Then
                stringHOC = selectkey.GetValue("HOC")
                selectkey.Close()
            End If

            If stringHOC = "1" Then
                ' HO_CAD.HocApp names HO_CAD's COM class 531E4DC4-AA0D-11D6-9264-0050BF09808A. If
                ' nothing is registered under it, the New throws and nothing is drawn.
                ＨＯ作図(New HO_CAD.HocApp)
            Else
                ' Yes opens the download page with Process.Start; both answers then leave the
                ' handler.
                Select Case MessageBox.Show("ＨＯ_ＣＡＤがインストールされていません" & vbCr & vbCr & vbCr & _
                                             "ＨＯ_ＣＡＤ Ver.2.70をインストールしますか？  " & vbCr, _
                                             "ＨＳ面積・展開図２", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    Case Windows.Forms.DialogResult.Yes
                        System.Diagnostics.Process.Start("http://download.example/Download.htm")
                        Exit Sub
                    Case Windows.Forms.DialogResult.No
                        Exit Sub
                End Select

            End If

            ' Without this exit, a handled request would also show the no-sheet message below.
            Exit Sub

        End If

        Call MessageBox.Show("表示するデータシートは選択されていません" _
                             , "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)

    End Sub

    'ＨＯ_ＣＡＤpao作図1クリック(pao)------------------------------------------------------------------------------
    Private Sub HOCADpao_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HOCADpao.Click

        On Error GoTo Skip
        ＨＯ_ＣＡＤpao作図1_Click(ＨＯ_ＣＡＤpao作図1, New EventArgs())

Skip:

    End Sub

    'ＨＯ_ＣＡＤpao作図1クリック(pao)------------------------------------------------------------------------------
    Private Sub ＨＯ_ＣＡＤpao作図1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ＨＯ_ＣＡＤpao作図1.Click

        ' The same pattern as the plain handler: with no active MDI child, control falls through
        ' to the message at the end.
        If ActiveMdiChild Is Nothing Then
        Else
            Dim reghs As RegistryKey = Registry.CurrentUser
            Dim selectkey As RegistryKey = reghs.OpenSubKey("Software\OBTARIX Office\tenkaizu2")
            Dim stringHOCpao As String = Nothing
            If selectkey IsNot Nothing Then
                stringHOCpao = selectkey.GetValue("HOCpao")
                selectkey.Close()
            End If

            ' Any value other than "1", including a missing key, skips this block and reaches the
            ' not-installed message.
            If stringHOCpao = "1" Then
                Select Case MessageBox.Show("ＨＯ_ＣＡＤpao（正規版）は先に起動する必要があります" & vbCr & vbCr & _
                                            "ＨＯ_ＣＡＤpao（正規版）は起動していますか？" & vbCr & vbCr & vbCr & _
                                            "《注》ＨＯ_ＣＡＤpao ベータ版（試供版）は作図できません", _
                                            "ＨＳ面積・展開図２", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                    Case Windows.Forms.DialogResult.Yes
                        ＨＯpao作図()
                        Exit Sub

                    ' Answering No offers to start the program first and then draw into its new
                    ' untitled sheet.
                    Case Windows.Forms.DialogResult.No
                        Select Case MessageBox.Show("ＨＯ_ＣＡＤpao（正規版）を起動し作図します" & vbCr & vbCr & vbCr & _
                                                    "作図後に本ソフトに戻り、再度ＨＯ_ＣＡＤを表示させてください" & vbCr & _
                                                    "「無題０」に作図されます。", _
                                                    "ＨＳ面積・展開図２", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                            Case Windows.Forms.DialogResult.Yes
                                ＨＯpao起動()
                                ＨＯpao作図()
                                Exit Sub
                            Case Windows.Forms.DialogResult.No
                                Exit Sub
                        End Select
                        ' This exit keeps the No branch from reaching the not-installed message.
                        Exit Sub

                    Case Else
                        Exit Sub
                End Select

            End If

            MessageBox.Show("ＨＯ_ＣＡＤpao（正規版）がインストールされていません" & vbCr & vbCr, _
                            "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Question)
            Exit Sub

        End If

        Call MessageBox.Show("表示するデータシートは選択されていません" _
                             , "ＨＳ面積・展開図２", MessageBoxButtons.OK, MessageBoxIcon.Error)

    End Sub

    '"ＨＯ_ＣＡＤPao.exe" 起動-----------------------------------------------------------------------------
    Private Sub ＨＯpao起動()

        ' Every failure here ends in the not-installed message, including a missing registry key,
        ' which makes selectkey Nothing and GetValue throw.
        On Error GoTo ErrorHandler

        Dim appPass As String
        Dim reghs As RegistryKey = Registry.CurrentUser
        Dim selectkey As RegistryKey = reghs.OpenSubKey("Software\OBTARIX Office\tenkaizu2")
        appPass = selectkey.GetValue("appPass")
        selectkey.Close()

        ' appPass holds a folder; for "C:\Pao" the file started is "C:\Pao\Pao標準テンプレート.hoc".
        Process1.StartInfo.FileName = appPass + "\Pao標準テンプレート.hoc"
        Process1.Start()
        Exit Sub

ErrorHandler:

        MessageBox.Show("ＨＯ_ＣＡＤｐａｏ（正規版）がインストールされていません", "HS切削＆オーバーレイ", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Exit Sub

    End Sub

    'ＨＯ_ＣＡＤpao作図-----------------------------------------------------------------------------------
    ' The same drawing as ＨＯ作図, through the same COM class, into the running pao and its sheet "無題０".
    Private Sub ＨＯpao作図()
        ＨＯ作図(New HO_CAD.HocApp)
    End Sub


#End Region


End Class
