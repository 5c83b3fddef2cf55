Imports System
Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Imports System.Windows.Forms.Form
Imports System.Windows.Forms.FileDialog

Public Class frmUpdate
    'Get the current version, go to link and check if new version exists.
    ''Get the download link and download the setup file if new version exists.


    Private Shared UpdateLocation As String = "http://documentation.example/Help/SelvoTix_Tools/RalleVan/release/setup.exe"

    Private Sub frmUpdate_Load(sender As Object, e As EventArgs) _
    Handles MyBase.Load
        ' Errors here are ignored, so a failed check still leaves the form usable with the labels
        ' set above.
        On Error Resume Next


        Dim VersionInfoLink As String
        Dim SetupFile As String
        Dim VersionInfoFile As String

        VersionInfoLink = "http://documentation.example/Help/SelvoTix_Tools/RalleVan/release/versioninfo.txt"
        SetupFile = "http://documentation.example/Help/SelvoTix_Tools/RalleVan/release/setup.exe"
        VersionInfoFile = "C:\temp\versioninfo.txt"

        lblLatestVersion.Text = "A new version of SelvoTix DITA Tools is available: "
        pbWait.Visible = False

        With cbOpenDownloadFolder
            .Checked = True
            .Visible = False
        End With

        'Call procedure to check Internet site for new version.
        Me.CheckForNewVersionOfDITATools(Application.ProductVersion, SetupFile, VersionInfoLink, VersionInfoFile)

        Me.StartPosition = FormStartPosition.CenterParent
        Me.CenterToParent()
    End Sub

    ''' <summary>
    ''' Downloads the version text file, compares each of its lines with the running version to set
    ''' the labels and buttons, and then deletes the local copy.
    ''' </summary>
    Public Sub CheckForNewVersionOfDITATools(ByRef currentVersion As String, ByRef newVersionDownloadLink As String, ByRef versionInfoLink As String, ByRef versionInfoDownloadLocation As String)
        On Error GoTo Err_Handler
        Dim latestVersion As String

        ' No user name or password; a progress dialog is shown, the connection times out after
        ' 5000 ms, and any earlier copy is overwritten.
        My.Computer.Network.DownloadFile(versionInfoLink, _
                                         versionInfoDownloadLocation, _
                                         Nothing, _
                                         Nothing, _
                                         True, _
                                         5000, _
                                         True)

        Using VersionInfoFile As New StreamReader(versionInfoDownloadLocation)
            Do
                latestVersion = VersionInfoFile.ReadLine

                newVersionStatic = lblNewVersion.Text
                ' A reader returns Nothing only after the last line, and VB treats Nothing as
                ' equal to an empty string. That final read matches neither branch, so the loop
                ' ends without changing the labels.
                If latestVersion <> currentVersion And latestVersion <> "" Then
                    lblNewVersion.Text = latestVersion
                    lblVersionAvailable.Text = "You have version " & Application.ProductVersion & "."
                ElseIf latestVersion = currentVersion Then
                    lblVersionAvailable.Text = "You currently have the latest version!"
                    lblWouldYouLikeToUpdate.Visible = False
                    lblLatestVersion.Text = "The latest version of SelvoTix DITA Tools is: " & latestVersion
                    lblNewVersion.Text = ""
                    btnLater.Text = "Close"
                    btnUpdate.Visible = False
                End If
            Loop Until latestVersion Is Nothing
        End Using

        My.Computer.FileSystem.DeleteFile(versionInfoDownloadLocation)
        Exit Sub

' Resume Next goes on with the statement after the one that failed.
Err_Handler:
        Select Case Err.Number
            Case 0, 20, 53
                Resume Next
        End Select

        ' Error 5 ends the check without deleting the downloaded file.
        If Err.Number = 5 Then
            MsgBox("Timeout connecting to server. Please try again later." & vbCrLf & vbCrLf & _
                   "If this error persists, please contact Pat Sample.")
            Exit Sub
        ElseIf Err.Number = 57 Then
            'Process persists at this point. Need to close the download info file in order to delete it.
            My.Computer.FileSystem.DeleteFile(versionInfoDownloadLocation)
            Resume Next
        End If

        MsgBox(Err.Number & ": " & Err.Description & vbCrLf & vbCrLf & _
               "If this error persists, please contact Pat Sample and provide the error number and description.")
    End Sub

    Private Sub btnLater_Click(sender As Object, e As EventArgs) _
    Handles btnLater.Click
        On Error Resume Next

        ' The caption reads "Close" only after a finished download or an up-to-date check. On
        ' Error Resume Next lets the form close even if opening the folder fails.
        If btnLater.Text = "Close" Then
            If cbOpenDownloadFolder.Checked = True Then
                Process.Start(DownloadLocation)
            End If
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Set only after a successful download, and btnLater opens it.
    ''' </summary>
    Public DownloadLocation As String
    Public newVersionStatic As String
    ''' <summary>
    ''' Asks for a folder, downloads the setup file under a name built from the version label, and
    ''' then turns the form into a close-only state.
    ''' </summary>
    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) _
    Handles btnUpdate.Click
        Dim fileName As String
        Dim DownloadFolder As New System.Windows.Forms.FolderBrowserDialog 'This is used to specify the location to save file.
        On Error GoTo Err_Handler

        newVersionStatic = lblNewVersion.Text
        With pbWait
            .Visible = True
            .Focus()
        End With

        DownloadFolder.Description = "Select a folder where you want to save the new version of SelvoTix DITA Tools."
        DownloadFolder.RootFolder = Environment.SpecialFolder.Personal
        DownloadFolder.ShowDialog()
        ' An empty path means the dialog was cancelled, so the wait indicator is hidden and
        ' nothing is downloaded.
        If DownloadFolder.SelectedPath <> "" Then
            ' The version comes from the server, so its path separators are replaced to keep the
            ' file in the chosen folder.
            fileName = "\RalleVan_" & newVersionStatic.Replace("\", "_").Replace("/", "_") & ".exe"
            ' The leading backslash in fileName joins it to the folder: version 2.1 in C:\Tools
            ' gives C:\Tools\RalleVan_2.1.exe. This overload does not overwrite an existing file.
            My.Computer.Network.DownloadFile(UpdateLocation, DownloadFolder.SelectedPath & fileName)
            btnUpdate.Visible = False
            btnLater.Text = "Close"
            cbOpenDownloadFolder.Visible = True

            DownloadLocation = DownloadFolder.SelectedPath
        Else
            With pbWait
                .Visible = False
            End With
        End If
        Exit Sub

Err_Handler:
        ' Resume Next goes on with the statement after the one that failed.
        Select Case Err.Number
            Case 0, 20
                Resume Next
        End Select

        If Err.Number = 57 Then
            'Handles duplicate filename error.
            pbWait.Visible = False
            MsgBox("A file with the exact filename (" & DownloadFolder.SelectedPath & fileName & ") already exists " & _
                       "in the selected location." & vbCrLf & _
                       "Please remove the existing file or save to another location.")
            Exit Sub
        End If

        MsgBox(Err.Number & ": " & Err.Description)
    End Sub
End Class
