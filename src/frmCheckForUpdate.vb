Imports System.IO
Public Class frmCheckForUpdate

    Private Sub frmCheckForUpdate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        With Me
            .Text = "Checking for update"
            .lblMessage.Text = "Checking for new version.         " & vbNewLine & "Please wait..."
            .picProgress.Visible = True
            .btnClose.Location = New Point(317, 136)
            .btnClose.Visible = False
            .btnDownload.Visible = False
            .btnLater.Visible = False
        End With

        ' Center the box
        Dim desktopSize As Rectangle
        desktopSize = Screen.PrimaryScreen.WorkingArea()
        Me.Top = desktopSize.Height / 2 - Me.Height / 2
        Me.Left = desktopSize.Width / 2 - Me.Width / 2

        ' Call the function that does the work
        CheckForNewVersionOfDITATools(currentVersion:=Application.ProductVersion, newVersionDownloadLink:="http://docs.example/Help/SelvoTix_Tools/RalleVan/release/setup.exe", versionInfoLink:="http://docs.example/Help/SelvoTix_Tools/RalleVan/release/versioninfo.txt", versionInfoDownloadLocation:="C:\temp\versioninfo.txt")

    End Sub


    Private Sub CheckForNewVersionOfDITATools(ByRef currentVersion As String, ByRef newVersionDownloadLink As String, ByRef versionInfoLink As String, ByRef versionInfoDownloadLocation As String)
        On Error GoTo ErrorHandler
        ' Summary:
        ' This function checks for a new version of SelvoTix Dita Tools. It compares the
        ' current version of the software as stored in a versioninfo.txt file on the 
        ' server with the currently running software.

        ' If a new version is available, the user is asked if they want to download it
        ' and prompted to enter a location for the download and the download is performed.

        Dim sLine As String, nResponse As Integer, folderBrowser As FolderBrowserDialog


        ' Download the file to a temp folder.
        My.Computer.Network.DownloadFile(versionInfoLink, versionInfoDownloadLocation)

        ' Check for new version
        Using objReader As New StreamReader(versionInfoDownloadLocation)
            Do
                sLine = objReader.ReadLine()
                If Not sLine = currentVersion And Not sLine = "" Then
                    With Me
                        .lblMessage.Text = "New version available:" & sLine & vbNewLine & "Do you wish to download it?"
                        .picProgress.Visible = False
                    End With
                    nResponse = MsgBox("New version available: " & sLine & vbNewLine & "Do you wish to download it?", MsgBoxStyle.YesNo)
                    If nResponse = vbYes Then
                        folderBrowser = New FolderBrowserDialog
                        folderBrowser.ShowDialog()
                        If Not folderBrowser.SelectedPath = "" Then
                            My.Computer.Network.DownloadFile(newVersionDownloadLink, folderBrowser.SelectedPath & "\program" & sLine.Replace(".", "_") & ".exe")
                        End If
                    End If
                ElseIf sLine = currentVersion Then
                    With Me
                        .lblMessage.Text = "Congratulations!" & vbNewLine & "You currently have the latest version" & vbNewLine & " of SelvoTix DITA Tools!"
                        .picProgress.Visible = False
                        .btnClose.Visible = True
                    End With
                End If
            Loop Until sLine Is Nothing

        End Using

        ' Delete temp file
        My.Computer.FileSystem.DeleteFile(versionInfoDownloadLocation)

        Exit Sub

ErrorHandler:
        Select Case Err.Number
            Case 0
                Resume Next
            Case 20
                Resume Next
            Case 53
                Resume Next
            Case 5
                MsgBox("Timeout connecting to server. Please try again later." & vbNewLine & vbNewLine & "If this error persists, please contact Alex Morgan.")
            Case 57
                ' A version file left from an earlier run is deleted and the download made again.
                My.Computer.FileSystem.DeleteFile(versionInfoDownloadLocation)
                Resume
            Case Else
                MsgBox(Err.Number & ": " & Err.Description & vbNewLine & vbNewLine & "If this error persists, please contact Alex Morgan and provide the error number and description.")
        End Select

        Exit Sub

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
