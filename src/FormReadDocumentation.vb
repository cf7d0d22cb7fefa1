' Shows a small modal dialog that opens one of two PDF guides stored beside the executable. The
' shared main shows it with ShowDialog, and Load fills in the caption and labels from the device
' name. OK builds the chosen guide's path and hands it to the shell to open, then closes the form.
Imports System.IO

Imports System.ComponentModel

Public Class FormReadDocumentation
    ' Document names
    Private Const QUICK_GUIDE_FILE_NAME As String = "Quick Start Guide.pdf"
    Private Const FULL_USERS_GUIDE_FILE_NAME As String = "Calmeren User Guide.pdf"
    Private Const DEVICE_NAME As String = "Calmeren"

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim sFilePath As String

        Try
            If optViewQuickGuide.Checked Then
                sFilePath = Path.GetDirectoryName(Application.ExecutablePath) & "\" & QUICK_GUIDE_FILE_NAME
            ElseIf optViewFullUsersGuide.Checked Then
                sFilePath = Path.GetDirectoryName(Application.ExecutablePath) & "\" & FULL_USERS_GUIDE_FILE_NAME
            Else
                ' With neither option checked, nothing is opened, but Finally still closes the
                ' form.
                sFilePath = ""
            End If

            If sFilePath <> "" Then
                ' Process.Start opens the file through its shell file association, so the default
                ' PDF viewer is launched.
                Process.Start(sFilePath)
            End If
        Catch ex As Exception
            If TypeOf ex Is Win32Exception Then
                Dim ex32 As Win32Exception = CType(ex, Win32Exception)
                ' Win32 error 1155 means no application is associated with the file type; any
                ' other error just shows its message.
                If ex32.NativeErrorCode = 1155 Then
                    ' Adobe Reader not installed.
                    Dim sMsg As String = "Adobe Reader is required to view documentation. " & vbCrLf & vbCrLf & _
                           "Please visit Adobe's website at http://www.adobe.com to download Adobe Reader after the installation is complete." & vbCrLf
                    MsgBox(sMsg, MsgBoxStyle.Exclamation, Text)
                Else
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Calmeren Setup")
                End If
            Else
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Calmeren Setup")
            End If
        Finally
            ' Finally closes the form after success or any caught error.
            Me.Close()
        End Try
    End Sub

    <STAThread()> _
    Public Shared Sub main()
        Dim ReadDocForm As FormReadDocumentation = New FormReadDocumentation
        ReadDocForm.ShowDialog()

    End Sub


    Private Sub FormReadDocumentation_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        ' Each loss of focus makes the form topmost again and takes focus back, keeping it in
        ' front.
        Me.TopMost = True
        Me.Focus()
    End Sub

    Private Sub FormReadDocumentation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = DEVICE_NAME & " Setup"
        lblMessage.Text = "Do you want to view the Quick Start Guide or " & DEVICE_NAME & " User Guide?"
        ' The ampersand makes the device name's first letter the option's access key.
        optViewFullUsersGuide.Text = "View &" & DEVICE_NAME & " User Guide"
    End Sub

End Class
