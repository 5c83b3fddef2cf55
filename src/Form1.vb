Imports System.IO
Imports System.ComponentModel
Imports System.Threading

Public Class Form1

    Private Shared CancelStatus As Boolean

#Region "Load form"

    ''' <summary>
    ''' Under Resume Next, any setup line that fails is skipped and the rest still runs.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error Resume Next

        'Change the background colors of the FlowLayoutPanel and StatusStrip
        flwToolSelector.BackColor = Color.FromArgb(232, 236, 240)
        StatusStrip1.BackColor = Color.FromArgb(232, 236, 240)

        'Variables for setting form size and location
        Dim workingRectangle As Rectangle

        ' This uses the designer height, before the form is resized below, so it is set again at
        ' the end of the method.
        With picShadowRt
            .Location = New Point(flwToolSelector.Width, MenuStrip1.Height)
            .Height = Me.Height - StatusStrip1.Height
        End With

        With picMenuShadow
            .Location = New Point(0, 24)
            .Width = Me.Width
            .Height = 4
        End With

        'Main Form            
        With Me
            ' This fixed size replaces the designer's 1294 x 741 client size. Panels laid out
            ' beyond x = 720 in the designer are moved into view only when their tool is shown.
            .Width = 720
            .Height = 460
            .pnlConvert.Visible = False
            .pnlInstaller.Visible = False
            .pnlWelcome.Visible = True
            .pnlWelcome.Location = New Point(140, 30)
            .pnlInstallerDesc.Visible = False
            .pnlConvertDesc.Visible = False
            .pnlDitavalWiz.Visible = False
            .picWaitLoader.Visible = False
            .lblPleaseWait.Visible = False
            .pnlDitaval.Visible = False
            .pnlDitaval.Location = New Point(155, 35)
            ToolStripStatusLabel2.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
            btnContentCrawler.Visible = False
        End With

        'Clear out any left over check marks on Vasont Content Preparation
        ClearConvertCheckMarks()

        'Remove borders on the text boxes
        With txtConvertDesc
            .BorderStyle = BorderStyle.None
        End With

        'Make sure DITA Updates box is small at start up
        DITAUpdatesGroupBoxSmall()

        'Clear the status strip
        ToolStripStatusLabel1.Text = ""

        ' Set again because the form width changed to 720 after the first assignment.
        With picMenuShadow
            .Width = Me.Width
        End With


        With Me.Timer1
            .Enabled = True 'Sets it to tick
            .Interval = 1000 '1 second times interval
        End With

        With flwToolSelector
            .Location = New Point(0, 28)
            ' 57 allows for the menu strip and the offset above. For example, a 460-high form with
            ' a 22-high status strip gives 460 - 22 - 57 = 381.
            .Height = Me.Height - StatusStrip1.Height - 57
        End With

        With picShadowRt
            .Location = New Point(flwToolSelector.Width, 28)
            .Height = Me.Height - StatusStrip1.Height - 57
        End With

        'Check to see if user wanted to view tips at start up
        Dim tipsAtStartUp As Integer = GetSetting("SelvoTix DITA Tools", "Tips", "Startup")
        If tipsAtStartUp = 1 Then frmTips.Show(Me)

        'Determine if a previously saved directory exists in order to get the location of files for Vasont Conversion
        Dim convertFileLocation As String = GetSetting("SelvoTix DITA Tools", "Locations", "Conversion")

        ' GetSetting returns "" when nothing was saved, so the fallback matches the designer
        ' default.
        If convertFileLocation <> "" Then
            txtLocationOfConvertFiles.Text = convertFileLocation
        Else
            txtLocationOfConvertFiles.Text = "C:\ContentLoad"
        End If

        'Centers the form on the screen
        workingRectangle = Screen.PrimaryScreen.WorkingArea

        ' For a working area 1040 high and a form 460 high, Top = 520 - 230 = 290. This overrides
        ' the designer's CenterScreen start position.
        Me.Top = CInt((workingRectangle.Height / 2) - (Me.Height / 2))
        Me.Left = CInt((workingRectangle.Width / 2) - (Me.Width / 2))
    End Sub
#End Region

#Region "Vasont Conversion"

    ''' <summary>
    ''' The order of these steps matters. Renaming .dita to .xml comes first because every later
    ''' step only lists *.xml files. Read-only flags are cleared before any file is rewritten,
    ''' because File.CreateText cannot open a read-only file. Topic files are moved into concepts
    ''' before the content pass, so that they are processed as concepts. Trailing .xml extensions
    ''' are stripped last, once nothing else needs to find *.xml.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' btnBeginConversion_Click starts this only for a chosen folder.
        ChangeFileExtensions()  'Changes .dita extension to .xml
        RemoveReadOnlyStatus()  'Removes the readonly status from files
        MoveAllTopicFiles()
        ProcessContentFiles()   'Process .xml content files
        ReplaceGenericTopicId() 'Replace genericId with actual file name without the file extension name
        ProcessDitamaps()
        RemoveXmlExtensions()   'Removes the .xml extension at the end of file names, leaving the extension intact
    End Sub
#End Region

#Region " File Menu "

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Application.Exit()
    End Sub

#End Region

#Region " Individual Tool Clicks "

    ''' <summary>
    ''' When a version file is found, the group box shrinks to 60 so that only the current-version
    ''' row shows. When none is found, it grows back to 186 to fit the download prompt.
    ''' </summary>
    Private Sub btnDITAOTInstaller_Click(sender As Object, e As EventArgs) Handles btnDITAOTInstaller.Click

        With pnlInstaller
            .Visible = True
        End With

        With Me
            .pnlConvert.Visible = False
            .pnlWelcome.Visible = False
            .pnlDitaval.Visible = False
        End With

        With grpDITAOTUpdates
            .Size = New Size(471, 60)
        End With

        Dim versionFileLocation As String

        'Check for existing version by identifying a text file, open the text file
        If My.Computer.FileSystem.FileExists(DITAOTLocalSuggestedLocation & "\tallenex_version.txt") Then
            versionFileLocation = DITAOTLocalSuggestedLocation & "\tallenex_version.txt"
            Using sr As StreamReader = New StreamReader(versionFileLocation)
                CurrentVersionText = sr.ReadLine()
                ' The label is written only when its text would change.
                If lblCurrentDITAVersion.Text <> "Your current version: " & CurrentVersionText Then
                    lblCurrentDITAVersion.Text = "Your current version: " & CurrentVersionText
                End If
            End Using
            btnCheckforDITAOTUpdate.Enabled = True
        Else
            'Set size of group box back to normal
            With grpDITAOTUpdates
                .Size = New Size(471, 186)
            End With
            'Will present in label text that a local version was not found
            If lblCurrentDITAVersion.Text <> "Your current version is: None Found" Then
                lblCurrentDITAVersion.Text = "Your current version is: None Found"
            End If

            'Disable the button to check for updates from the current version
            btnCheckforDITAOTUpdate.Enabled = False

            btnDownloadDITAOT.Visible = True

            'Display label asking user to download version from platform
            With lblNoDITAOTFound
                .Text = "Unable to locate a version of DITA-OT Installer." & vbCrLf &
                        "Please download the latest version."
                .Visible = True
            End With

            'Display exlamation icon about no version found
            picCoffee.Visible = False
            picImportantBlue.Visible = True

        End If
    End Sub

    ''' <summary>
    ''' pnlConvert is laid out off-screen in the designer, so it must be moved into view here.
    ''' </summary>
    Private Sub btnContentConverter_Click(sender As Object, e As EventArgs) Handles btnContentConverter.Click

        With pnlConvert
            .Visible = True
            .Location = New Point(155, 35)
        End With


        With Me
            .pnlInstaller.Visible = False
            .pnlWelcome.Visible = False
            .pnlDitaval.Visible = False
        End With

    End Sub

    ''' <summary>
    ''' This undoes the red, right-aligned warning that btnBeginConversion_Click shows when no
    ''' location was given.
    ''' </summary>
    Private Sub btnSelectConvertFileLocation_Click(sender As Object, e As EventArgs) Handles btnSelectConvertFileLocation.Click
        'Reset the text and text color in txtLocationOfConverts
        With txtLocationOfConvertFiles
            .TextAlign = HorizontalAlignment.Left
            .ForeColor = Color.Black
        End With

        Dim fbd As New FolderBrowserDialog
        fbd.RootFolder = Environment.SpecialFolder.Desktop

        'If the location field is empty then set the starting location of the dialog box
        If Me.txtLocationOfConvertFiles.Text = "" Then
            fbd.SelectedPath = "C:\"
        Else
            fbd.SelectedPath = Me.txtLocationOfConvertFiles.Text
        End If

        fbd.Description = "Select the location of the files to convert"

        If fbd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.txtLocationOfConvertFiles.Text = fbd.SelectedPath
        End If

        'Save the directory location that was selected
        SaveSetting("SelvoTix DITA Tools", "Locations", "Conversion", txtLocationOfConvertFiles.Text)
    End Sub

    Private Sub btnBeginConversion_Click(sender As Object, e As EventArgs) Handles btnBeginConversion.Click

        'Disables button while background worker runs
        btnBeginConversion.Enabled = False
        ' CancelStatus must be reset here. It is shared and keeps the value from the previous run,
        ' and CheckFoldersAndFiles sets it to True only on Cancel.
        CancelStatus = False

        ' An empty box, or the red prompt, is no folder. The warning is given here, on the UI
        ' thread, and neither the folder check nor the worker runs.
        If txtLocationOfConvertFiles.Text = "" Or txtLocationOfConvertFiles.Text = "Select the location of the files to convert.  -->" Then
            MsgBox("You must select the location of the files to convert.", MsgBoxStyle.Exclamation)
            With txtLocationOfConvertFiles
                .Text = "Select the location of the files to convert.  -->"
                .TextAlign = HorizontalAlignment.Right
                .ForeColor = Color.Red
            End With
            btnBeginConversion.Enabled = True
            Exit Sub
        End If

        'Check to see if folders and files are in place
        CheckFoldersAndFiles()

        If Not CancelStatus Then
            'Makes wait loader show prior to starting background process
            Me.picWaitLoader.Visible = True
            Me.lblPleaseWait.Visible = True

            ToolStripProgressBar1.Style = ProgressBarStyle.Marquee
            ToolStripProgressBar1.Visible = True

            'Asynchronously run the content prep code
            BackgroundWorker1.RunWorkerAsync()
        ElseIf CancelStatus Then
            Exit Sub
        End If     

        'Clean up!
        On Error GoTo ErrorHandler

        Exit Sub

ErrorHandler:
        Select Case Err.Number
            Case 76
                Resume Next

            Case Else
                MsgBox(Err.Number)
        End Select

    End Sub

    ''' <summary>
    ''' This clears the given bits and keeps the rest. For example, ReadOnly|Archive (1|32 = 33)
    ''' with ReadOnly removed gives Archive (32).
    ''' </summary>
    Public Shared Function RemoveAttribute(
            attributes As FileAttributes,
            attributesToRemove As FileAttributes) _
        As FileAttributes

        Return attributes And Not attributesToRemove
    End Function

    Private Sub AboutToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem1.Click
        frmAbout.ShowDialog()
    End Sub

#End Region

#Region "View Items"

    Private Sub WelcomeScreenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WelcomeScreenToolStripMenuItem.Click
        With pnlWelcome
            .Visible = True
            .Location = New Point(155, 35)
        End With

        With Me
            .pnlInstaller.Visible = False
            .pnlConvert.Visible = False
            .pnlDitaval.Visible = False
        End With

    End Sub
#End Region

#Region "Mouse over effects using the Flow Layout Panel, pnlInstaller and PicBox "

    Private Sub btnDITAOTInstaller_MouseHover(sender As Object, e As EventArgs) Handles btnDITAOTInstaller.MouseHover
        With Me
            .pnlInstallerDesc.Visible = True
            .pnlConvertDesc.Visible = False
            .pnlDitavalWiz.Visible = False
        End With
    End Sub

    Private Sub flwToolSelector_MouseHover(sender As Object, e As EventArgs) Handles flwToolSelector.MouseHover
        With Me
            .pnlInstallerDesc.Visible = False
            .pnlConvertDesc.Visible = False
        End With
    End Sub

    Private Sub btnContentConverter_MouseHover(sender As Object, e As EventArgs) Handles btnContentConverter.MouseHover
        With Me
            .pnlInstallerDesc.Visible = False
            .pnlConvertDesc.Visible = True
            .pnlDitavalWiz.Visible = False
        End With
    End Sub


#End Region

    Private Sub MenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub


    ''' <summary>
    ''' With a parent, the form is centered over the parent's client area in screen coordinates.
    ''' Otherwise it is centered on the working area of the screen that contains frm.Location. For
    ''' example, a 1920-wide area starting at 0 and a 720-wide form give x = (1920 - 720) \ 2 = 600.
    ''' A form larger than the area gets a negative offset.
    ''' </summary>
    Public Shared Sub CenterForm(frm As Form, Optional parent As Form = Nothing)

        Dim workingRectangle As Rectangle

        If parent IsNot Nothing Then
            workingRectangle = parent.RectangleToScreen(parent.ClientRectangle)
        Else
            workingRectangle = Screen.FromPoint(frm.Location).WorkingArea
        End If

        Dim x As Integer = workingRectangle.Left + ((workingRectangle.Width - frm.Width) \ 2)
        Dim y As Integer = workingRectangle.Top + ((workingRectangle.Height - frm.Height) \ 2)

        frm.Location = New Point(x, y)

    End Sub

    Private Sub HelpToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles HelpToolStripMenuItem1.Click
        Process.Start(Help_Main)
    End Sub

    ''' <summary>
    ''' Shared, so it acts on the default instance of Form1 rather than on a particular form object.
    ''' </summary>
    Public Shared Sub ClearConvertCheckMarks()
        With Form1
            .picCheck1.Visible = False
            .picCheck2.Visible = False
            .picCheck3.Visible = False
            .picCheck4.Visible = False
            .piccheck5.Visible = False
        End With
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start(Help_ContentPrep)
    End Sub


#Region " Content Preparation Code "

    ''' <summary>
    ''' Searches subdirectories as well and shows one message box per .ditamap found.
    ''' </summary>
    Public Shared Sub CheckForExistingFiles()
        For Each foundFile As String In My.Computer.FileSystem.GetFiles(Form1.txtLocationOfConvertFiles.Text, FileIO.SearchOption.SearchAllSubDirectories, "*.ditamap")
            MsgBox(foundFile)
        Next
    End Sub


    ''' <summary>
    ''' This runs on the UI thread after DoWork returns. Whatever the outcome, the button is
    ''' re-enabled and the wait indicator hidden, so that a failed run can be started again.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

        'Check to see if there was an error, or if the task was canceled
        '"Completed" is weird because an error can result in "Completed"

        ToolStripProgressBar1.Visible = False

        With Me
            .btnBeginConversion.Enabled = True  'Enables the button to run background worker again
            .picWaitLoader.Visible = False
            .lblPleaseWait.Visible = False
        End With

        If e.Error IsNot Nothing Then
            MessageBox.Show(e.Error.Message)
        ElseIf e.Cancelled Then
            MessageBox.Show("Task cancelled!")
        Else
            ToolStripProgressBar1.Visible = False

            dlgConversionComplete.ShowDialog()
        End If

    End Sub

    Public Sub PrepareContentFiles()

    End Sub

    ''' <summary>
    ''' Counts every top-level file of any type in the seven expected folders, creates any folder
    ''' that is missing, and asks whether to go on. A selected folder that does not exist is reported
    ''' first, and only OK goes on. The answer is recorded in CancelStatus for
    ''' btnBeginConversion_Click.
    ''' </summary>
    Public Sub CheckFoldersAndFiles()
        On Error GoTo ErrorHandler

        Dim selectedFileLocation As String = txtLocationOfConvertFiles.Text
        Dim conceptFiles As Integer
        Dim conrefFiles As Integer
        Dim imageFiles As Integer
        Dim mapFiles As Integer
        Dim referenceFiles As Integer
        Dim taskFiles As Integer
        Dim topicFiles As Integer
        Dim folderPath As String
        Dim files() As String
        Dim message As String
        Dim title As String
        Dim style As MsgBoxStyle
        Dim response As MsgBoxResult
        Dim folderResponse As MsgBoxResult


        'Some counters
        GlobalVariables.FilesFoundCount = 0
        conceptFiles = 0
        conrefFiles = 0
        imageFiles = 0
        mapFiles = 0
        referenceFiles = 0
        taskFiles = 0
        topicFiles = 0

        Dim selectedFilePath As New IO.DirectoryInfo(selectedFileLocation)
        If Not selectedFilePath.Exists Then Err.Raise(76)

        'Check concepts folder
        folderPath = selectedFileLocation & "\concepts\"

        If Directory.Exists(folderPath) Then
            For Each counter As String In Directory.GetFiles(selectedFileLocation & "\concepts\", "*.*", SearchOption.TopDirectoryOnly)
                conceptFiles += 1
                GlobalVariables.FilesFoundCount += 1
            Next
        Else
            ' A freshly created folder is empty, but it lets the later GetFiles calls in the
            ' conversion steps find a directory rather than fail.
            My.Computer.FileSystem.CreateDirectory(folderPath)
        End If

        'Check conrefs folder
        folderPath = selectedFileLocation & "\conrefs\"

        If Directory.Exists(folderPath) Then
            For Each counter As String In Directory.GetFiles(selectedFileLocation & "\conrefs\", "*.*", SearchOption.TopDirectoryOnly)
                conrefFiles += 1
                GlobalVariables.FilesFoundCount += 1
            Next
        Else
            My.Computer.FileSystem.CreateDirectory(folderPath)
        End If

        'Check images folder
        folderPath = selectedFileLocation & "\images\"

        If Directory.Exists(folderPath) Then
            For Each counter As String In Directory.GetFiles(selectedFileLocation & "\images\", "*.*", SearchOption.TopDirectoryOnly)
                imageFiles += 1
                GlobalVariables.FilesFoundCount += 1
            Next
        Else
            My.Computer.FileSystem.CreateDirectory(folderPath)
        End If

        'Check maps folder
        folderPath = selectedFileLocation & "\maps\"

        If Directory.Exists(folderPath) Then
            For Each counter As String In Directory.GetFiles(selectedFileLocation & "\maps\", "*.*", SearchOption.TopDirectoryOnly)
                mapFiles += 1
                GlobalVariables.FilesFoundCount += 1
            Next
        Else
            My.Computer.FileSystem.CreateDirectory(folderPath)
        End If

        'Check references folder
        folderPath = selectedFileLocation & "\references\"

        If Directory.Exists(folderPath) Then
            For Each counter As String In Directory.GetFiles(folderPath, "*.*", SearchOption.TopDirectoryOnly)
                referenceFiles += 1
                GlobalVariables.FilesFoundCount += 1
            Next
        Else
            My.Computer.FileSystem.CreateDirectory(folderPath)
        End If

        'Check tasks folder
        folderPath = selectedFileLocation & "\tasks\"

        If Directory.Exists(folderPath) Then
            For Each counter As String In Directory.GetFiles(selectedFileLocation & "\tasks\", "*.*", SearchOption.TopDirectoryOnly)
                taskFiles += 1
                GlobalVariables.FilesFoundCount += 1
            Next
        Else
            My.Computer.FileSystem.CreateDirectory(folderPath)
        End If

        'Check topics folder
        folderPath = selectedFileLocation & "\topics\"

        If Directory.Exists(folderPath) Then
            For Each counter As String In Directory.GetFiles(selectedFileLocation & "\topics\", "*.*", SearchOption.TopDirectoryOnly)
                topicFiles += 1
                GlobalVariables.FilesFoundCount += 1
            Next
        Else
            My.Computer.FileSystem.CreateDirectory(folderPath)
        End If

        'Tell user how many files were identified
        'Ask if they want to continue preparing the files
        title = "SelvoTix DITA Tools - Number of files found in selected location"
        style = MsgBoxStyle.OkCancel

        message = "The following file types and their amounts have been identified." & vbCrLf & vbCrLf & _
               "Concepts = " & conceptFiles & vbCrLf & _
               "Conrefs = " & conrefFiles & vbCrLf & _
               "Images = " & imageFiles & vbCrLf & _
               "Ditamaps = " & mapFiles & vbCrLf & _
               "References = " & referenceFiles & vbCrLf & _
               "Tasks = " & taskFiles & vbCrLf & _
               "Topics = " & topicFiles & vbCrLf & _
               "___________________________" & vbCrLf & _
               "Total Files = " & GlobalVariables.FilesFoundCount & vbCrLf & vbCrLf & _
               "Do you want to continue preparing the files?"

        response = MsgBox(message, style, title)

        ' On OK the button stays disabled, because the worker is about to start. On Cancel it is
        ' re-enabled and CancelStatus tells the caller to stop.
        If response = vbOK Then
            btnBeginConversion.Enabled = False
            CancelStatus = False
        Else
            btnBeginConversion.Enabled = True
            CancelStatus = True
            Exit Sub
        End If


        Exit Sub

' 76 is the runtime's path-not-found code. OK resumes at the statement after the one that failed,
' and Cancel stops the run, as does any other error, such as a path that is not valid.
ErrorHandler:
        Select Case Err.Number
            Case 76
                folderResponse = MsgBox("The expected files or folders were not found in: " & txtLocationOfConvertFiles.Text & vbCrLf & vbCrLf &
                                     "Please verify all necessary folders are in place. " &
                                     "If you are certain all required folders are in place, click OK. " &
                                     "Otherwise click Cancel to stop the process.",
                                      MsgBoxStyle.OkCancel,
                                      "SelvoTix DITA Tools - Folder not found")
                If folderResponse = MsgBoxResult.Ok Then
                    Resume Next
                ElseIf folderResponse = MsgBoxResult.Cancel Then
                    btnBeginConversion.Enabled = True
                    CancelStatus = True
                    Exit Sub
                End If
            Case Else
                MsgBox(Err.Number & ": " & Err.Description)
                btnBeginConversion.Enabled = True
                CancelStatus = True
        End Select
    End Sub

    ''' <summary>
    ''' Counts only .ditamap files directly inside maps. There is no error handler, so a missing
    ''' maps folder throws.
    ''' </summary>
    Public Sub CheckForDitamaps()
        Dim files() As String
        Dim folderPath As String = txtLocationOfConvertFiles.Text
        Dim counter As Integer
        files = Directory.GetFiles(folderPath & "\maps\", "*.ditamap", SearchOption.TopDirectoryOnly)

        For Each file As String In files
            counter += 1
        Next

        MsgBox(counter)
    End Sub

    ''' <summary>
    ''' Only concepts, conrefs, references, tasks and topics are renamed; images and maps keep their
    ''' extensions. A failure, such as a target name that already exists, shows its number and
    ''' description; that file keeps .dita and the rest are renamed.
    ''' </summary>
    Public Sub ChangeFileExtensions()

        'Change the extension of all the content files from .dita to .xml
        On Error GoTo ErrorHandler

        Dim fileNames() As String
        Dim newFileName As String
        Dim conFile As String
        Dim conrefFile As String
        Dim refFile As String
        Dim taskFile As String
        Dim topicFile As String

        fileNames = Directory.GetFiles(txtLocationOfConvertFiles.Text & "\concepts", "*.dita")

        For Each conFile In fileNames
            ' Replace acts on the whole path. For example, C:\ContentLoad\concepts\intro.dita
            ' becomes C:\ContentLoad\concepts\intro.xml. File.Move throws if a file with the new
            ' name already exists.
            newFileName = conFile.Replace(".dita", ".xml")
            File.Move(conFile, newFileName)
        Next

        fileNames = Directory.GetFiles(txtLocationOfConvertFiles.Text & "\conrefs", "*.dita")

        For Each conrefFile In fileNames
            newFileName = conrefFile.Replace(".dita", ".xml")
            File.Move(conrefFile, newFileName)
        Next

        fileNames = Directory.GetFiles(txtLocationOfConvertFiles.Text & "\references", "*.dita")

        For Each refFile In fileNames
            newFileName = refFile.Replace(".dita", ".xml")
            File.Move(refFile, newFileName)
        Next

        fileNames = Directory.GetFiles(txtLocationOfConvertFiles.Text & "\tasks", "*.dita")

        For Each taskFile In fileNames
            newFileName = taskFile.Replace(".dita", ".xml")
            File.Move(taskFile, newFileName)
        Next

        fileNames = Directory.GetFiles(txtLocationOfConvertFiles.Text & "\topics", "*.dita")

        For Each topicFile In fileNames
            newFileName = topicFile.Replace(".dita", ".xml")
            File.Move(topicFile, newFileName)
        Next


        Exit Sub
ErrorHandler:
        MsgBox(Err.Number & ": " & Err.Description)
        Resume Next
    End Sub

    ''' <summary>
    ''' This covers all seven folders, images and maps included. Only the ReadOnly bit is cleared;
    ''' every other attribute is kept.
    ''' </summary>
    Public Sub RemoveReadOnlyStatus()
        'Remove the "read only" status from the files

        On Error Resume Next

        Dim fileNames() As String

        fileNames = Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\concepts", "*.*")

        For Each fileName In fileNames
            Dim attributes As FileAttributes = File.GetAttributes(fileName)

            If (attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                attributes = RemoveAttribute(attributes, FileAttributes.ReadOnly)
                File.SetAttributes(fileName, attributes)
                Console.WriteLine("The {0} file is no longer readonly.", fileName)
            End If
        Next

        fileNames = Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\conrefs", "*.*")

        For Each fileName In fileNames
            Dim attributes As FileAttributes = File.GetAttributes(fileName)

            If (attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                attributes = RemoveAttribute(attributes, FileAttributes.ReadOnly)
                File.SetAttributes(fileName, attributes)
                Console.WriteLine("The {0} file is no longer readonly.", fileName)
            End If
        Next

        fileNames = Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\images", "*.*")

        For Each fileName In fileNames
            Dim attributes As FileAttributes = File.GetAttributes(fileName)

            If (attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                attributes = RemoveAttribute(attributes, FileAttributes.ReadOnly)
                File.SetAttributes(fileName, attributes)
                Console.WriteLine("The {0} file is no longer readonly.", fileName)
            End If
        Next

        fileNames = Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\maps", "*.*")

        For Each fileName In fileNames
            Dim attributes As FileAttributes = File.GetAttributes(fileName)

            If (attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                attributes = RemoveAttribute(attributes, FileAttributes.ReadOnly)
                File.SetAttributes(fileName, attributes)
                Console.WriteLine("The {0} file is no longer readonly.", fileName)
            End If
        Next

        fileNames = Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\references", "*.*")

        For Each fileName In fileNames
            Dim attributes As FileAttributes = File.GetAttributes(fileName)

            If (attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                attributes = RemoveAttribute(attributes, FileAttributes.ReadOnly)
                File.SetAttributes(fileName, attributes)
                Console.WriteLine("The {0} file is no longer readonly.", fileName)
            End If
        Next

        fileNames = Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\tasks", "*.*")

        For Each fileName In fileNames
            Dim attributes As FileAttributes = File.GetAttributes(fileName)

            If (attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                attributes = RemoveAttribute(attributes, FileAttributes.ReadOnly)
                File.SetAttributes(fileName, attributes)
                Console.WriteLine("The {0} file is no longer readonly.", fileName)
            End If
        Next

        fileNames = Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\topics", "*.*")

        For Each fileName In fileNames
            Dim attributes As FileAttributes = File.GetAttributes(fileName)

            If (attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                attributes = RemoveAttribute(attributes, FileAttributes.ReadOnly)
                File.SetAttributes(fileName, attributes)
                Console.WriteLine("The {0} file is no longer readonly.", fileName)
            End If
        Next
    End Sub

    ''' <summary>
    ''' This works in two passes. The first strips image folder prefixes in five folders. The second
    ''' rewrites links, the DOCTYPE, the root and body elements, and .dita references in concepts,
    ''' references, tasks and topics. A folder that is gone (topics, once MoveAllTopicFiles has
    ''' emptied it) is passed over; a file that cannot be read or written stops the run, and the
    ''' error reaches RunWorkerCompleted.
    ''' </summary>
    Public Sub ProcessContentFiles()
        On Error GoTo ErrorHandler

        'Declare variables
        Dim filesArray() As String
        Dim contentReader As IO.StreamWriter
        Dim pathReader As IO.StreamReader
        Dim pathReader2 As IO.StreamReader
        Dim pathReader3 As IO.StreamReader
        Dim contentFile As String
        Dim contentText As String
        Dim conceptFile As String
        Dim conceptReader As IO.StreamWriter
        Dim conceptFileReader As IO.StreamReader
        Dim conceptText As String
        Dim conrefFile As String
        Dim conrefReader As IO.StreamWriter
        Dim conrefText As String
        Dim referenceFile As String
        Dim referenceReader As IO.StreamWriter
        Dim referenceFileReader As IO.StreamReader
        Dim referenceText As String
        Dim taskFile As String
        Dim taskReader As IO.StreamWriter
        Dim taskFileReader As IO.StreamReader
        Dim taskText As String
        Dim topicFile As String
        Dim topicReader As IO.StreamWriter
        Dim topicFileReader As IO.StreamReader
        Dim topicText As String

        filesArray = Directory.GetFiles(txtLocationOfConvertFiles.Text & "\concepts", "*.xml")

        For Each contentFile In filesArray
            pathReader = File.OpenText(contentFile)
            contentText = pathReader.ReadToEnd
            pathReader.Close()
            ' Image references become bare file names. For example, href="../images/a.png" becomes
            ' href="a.png". This pass covers conrefs too, which the link pass below does not.
            contentText = contentText.Replace("../images/", "")
            contentReader = File.CreateText(contentFile)
            ' WriteLine appends a line break to the whole text. Each rewrite of a file therefore
            ' adds one more trailing newline, and a content file is rewritten here twice and again
            ' in ReplaceGenericTopicId.
            contentReader.WriteLine(contentText)
            contentReader.Close()
        Next

        'Conrefs
        filesArray = Directory.GetFiles(txtLocationOfConvertFiles.Text & "\conrefs", "*.xml")


        For Each conrefFile In filesArray
            pathReader2 = File.OpenText(conrefFile)
            conrefText = pathReader2.ReadToEnd
            pathReader2.Close()
            conrefText = conrefText.Replace("../images/", "")
            conrefReader = File.CreateText(conrefFile)
            conrefReader.WriteLine(conrefText)
            conrefReader.Close()
        Next

        'References
        filesArray = Directory.GetFiles(txtLocationOfConvertFiles.Text & "\references", "*.xml")

        For Each referenceFile In filesArray
            pathReader3 = File.OpenText(referenceFile)
            referenceText = pathReader3.ReadToEnd
            pathReader3.Close()
            referenceText = referenceText.Replace("../images/", "")
            referenceReader = File.CreateText(referenceFile)
            referenceReader.WriteLine(referenceText)
            referenceReader.Close()
        Next

        'Tasks
        filesArray = Directory.GetFiles(txtLocationOfConvertFiles.Text & "\tasks", "*.xml")

        For Each taskFile In filesArray
            taskFileReader = File.OpenText(taskFile)
            taskText = taskFileReader.ReadToEnd
            taskFileReader.Close()
            taskText = taskText.Replace("../images/", "")
            taskReader = File.CreateText(taskFile)
            taskReader.WriteLine(taskText)
            taskReader.Close()
        Next

        'Last but not least - Topics
        filesArray = Directory.GetFiles(txtLocationOfConvertFiles.Text & "\topics", "*.xml")

        For Each topicFile In filesArray
            topicFileReader = File.OpenText(topicFile)
            topicText = topicFileReader.ReadToEnd
            topicFileReader.Close()
            topicText = topicText.Replace("../images/", "")
            topicReader = File.CreateText(topicFile)
            topicReader.WriteLine(topicText)
            topicReader.Close()
        Next

        'Declare link variables for .xml files pointing to topic
        Dim topicLink As String = "href=""../topics/"
        Dim topicType As String = "type=""topic"" href="""
        Dim conceptLink As String = "href=""../concepts/"
        Dim conceptType As String = "type=""concept"" href="""
        Dim taskLink As String = "href=""../tasks/"
        Dim taskType As String = "type=""task"" href="""
        Dim refLink As String = "href=""../references/"
        Dim refType As String = "type=""reference"" href="""

        'Declare conref variables for fixing the conrefs
        Dim conrefLink As String = "conref=""../conrefs/"
        ' The conref rewrite drops the folder prefix and keeps the rest. For example,
        ' conref="../conrefs/shared.dita#shared/p1" becomes conref="shared.dita#shared/p1", and
        ' the .dita# replacement below then makes it conref="shared.xml#shared/p1".
        Dim conrefType As String = "conref="""

        'Loop through all the xml files matching on concepts
        'Begin with the concepts folder
        filesArray = Directory.GetFiles(txtLocationOfConvertFiles.Text & "\concepts", "*.xml")

        For Each conceptFile In filesArray

            conceptFileReader = File.OpenText(conceptFile)
            conceptText = conceptFileReader.ReadToEnd
            conceptFileReader.Close()

            'First fix the topic href's to concept href's
            conceptText = conceptText.Replace(topicLink, topicType)

            'Replace all concept href's with concepts to local relative
            conceptText = conceptText.Replace(conceptLink, conceptType)

            'Replace all task href's with concepts to local relative
            conceptText = conceptText.Replace(taskLink, taskType)

            'Replace all reference href's with concepts to local relative
            conceptText = conceptText.Replace(refLink, refType)

            'Replace conref's with concepts to local relative
            conceptText = conceptText.Replace(conrefLink, conrefType)

            'Change the ID on the content to concept instead of topic and set DOCTYPE to concept.dtd
            conceptText = conceptText.Replace("<!DOCTYPE topic", "<!DOCTYPE concept")
            ' This must run before the topic.dtd-to-concept.dtd replacement. It cuts the full
            ' system identifier down to "topic.dtd" so that the later replacement yields
            ' "concept.dtd"; the other order would leave a rewritten long identifier.
            conceptText = conceptText.Replace("""http://docs.oasis-open.org/dita/v1.1/OS/dtd/topic.dtd""", """topic.dtd""")

            'Change <body> to <conbody>
            conceptText = conceptText.Replace("<body", "<conbody")
            conceptText = conceptText.Replace("/body>", "/conbody>")

            'Change <topic> to <concept>
            conceptText = conceptText.Replace("<topic", "<concept")
            conceptText = conceptText.Replace("/topic", "/concept")

            'Change the DTD document name to concept.dtd
            conceptText = conceptText.Replace("topic.dtd", "concept.dtd")

            ' Only a .dita directly followed by a quote or a #, as in href="intro.dita" or
            ' intro.dita#intro, is switched to .xml.
            conceptText = conceptText.Replace(".dita""", ".xml""")

            'Change all anchors (#) to point to .xml files instead of .dita
            conceptText = conceptText.Replace(".dita#", ".xml#")

            'write it back to the .xml file in the concepts folder
            conceptReader = File.CreateText(conceptFile)
            conceptReader.WriteLine(conceptText)
            conceptReader.Close()

        Next 'next content file

        'Next begin with the references folder
        filesArray = Directory.GetFiles(txtLocationOfConvertFiles.Text & "\references", "*.xml")

        For Each referenceFile In filesArray

            referenceFileReader = File.OpenText(referenceFile)
            referenceText = referenceFileReader.ReadToEnd
            referenceFileReader.Close()

            'First fix the topic href's to concept href's
            referenceText = referenceText.Replace(topicLink, topicType)

            'Replace all concept href's with concepts to local relative
            referenceText = referenceText.Replace(conceptLink, conceptType)

            'Replace all task href's with concepts to local relative
            referenceText = referenceText.Replace(taskLink, taskType)

            'Replace all reference href's with concepts to local relative
            referenceText = referenceText.Replace(refLink, refType)

            'Replace conref's with concepts to local relative
            referenceText = referenceText.Replace(conrefLink, conrefType)

            'Change the ID on the content to concept instead of topic and set DOCTYPE to concept.dtd
            referenceText = referenceText.Replace("<!DOCTYPE topic", "<!DOCTYPE concept")
            referenceText = referenceText.Replace("""http://docs.oasis-open.org/dita/v1.1/OS/dtd/topic.dtd""", """topic.dtd""")

            'Change <body> to <conbody>
            referenceText = referenceText.Replace("<body", "<conbody")
            referenceText = referenceText.Replace("/body>", "/conbody>")

            'Change <topic> and </topic> to <concept> and </concept>
            referenceText = referenceText.Replace("<topic ", "<concept ")
            referenceText = referenceText.Replace("/topic>", "/concept>")

            'Change the DTD document name to concept.dtd
            referenceText = referenceText.Replace("topic.dtd", "concept.dtd")

            referenceText = referenceText.Replace(".dita""", ".xml""")

            'Change all anchors (#) to point to .xml files instead of .dita
            referenceText = referenceText.Replace(".dita#", ".xml#")

            'write it back to the .xml file in the references folder
            referenceReader = File.CreateText(referenceFile)
            referenceReader.WriteLine(referenceText)
            referenceReader.Close()

        Next  'next content file


        'Begin with the tasks folder
        filesArray = Directory.GetFiles(txtLocationOfConvertFiles.Text & "\tasks", "*.xml")

        For Each taskFile In filesArray

            taskFileReader = File.OpenText(taskFile)
            taskText = taskFileReader.ReadToEnd
            taskFileReader.Close()

            'First fix the topic href's to concept href's
            taskText = taskText.Replace(topicLink, topicType)

            'Replace all concept href's with concepts to local relative
            taskText = taskText.Replace(conceptLink, conceptType)

            'Replace all task href's with concepts to local relative
            taskText = taskText.Replace(taskLink, taskType)

            'Replace all reference href's with concepts to local relative
            taskText = taskText.Replace(refLink, refType)

            'Replace conref's with concepts to local relative
            taskText = taskText.Replace(conrefLink, conrefType)

            'Change the ID on the content to concept instead of topic and set DOCTYPE to concept.dtd
            taskText = taskText.Replace("<!DOCTYPE topic", "<!DOCTYPE concept")
            taskText = taskText.Replace("""http://docs.oasis-open.org/dita/v1.1/OS/dtd/topic.dtd""", """topic.dtd""")

            'Change all body tags to point to conbody
            taskText = taskText.Replace("<body", "<conbody")
            taskText = taskText.Replace("/body>", "/conbody>")


            'Change <topic> and </topic> to <concept> and </concept>
            taskText = taskText.Replace("<topic ", "<concept ")
            taskText = taskText.Replace("/topic>", "/concept>")

            'Change the DTD document name to concept.dtd
            taskText = taskText.Replace("topic.dtd", "concept.dtd")

            taskText = taskText.Replace(".dita""", ".xml""")

            'Change all anchors (#) to point to .xml files instead of .dita
            taskText = taskText.Replace(".dita#", ".xml#")

            'write it back to the .xml file in the tasks folder
            taskReader = File.CreateText(taskFile)
            taskReader.WriteLine(taskText)
            taskReader.Close()

        Next    'next content file


        'Begin with the topics folder
        filesArray = Directory.GetFiles(txtLocationOfConvertFiles.Text & "\topics", "*.xml")

        For Each topicFile In filesArray

            topicFileReader = File.OpenText(topicFile)
            topicText = topicFileReader.ReadToEnd
            topicFileReader.Close()

            'First fix the topic href's to concept href's
            topicText = topicText.Replace(topicLink, topicType)

            'Replace all concept href's with concepts to local relative
            topicText = topicText.Replace(conceptLink, conceptType)

            'Replace all task href's with concepts to local relative
            topicText = topicText.Replace(taskLink, taskType)

            'Replace all reference href's with concepts to local relative
            topicText = topicText.Replace(refLink, refType)

            'Replace conref's with concepts to local relative
            topicText = topicText.Replace(conrefLink, conrefType)

            'Change the ID on the content to concept instead of topic and set DOCTYPE to concept.dtd
            topicText = topicText.Replace("<!DOCTYPE topic", "<!DOCTYPE concept")
            topicText = topicText.Replace("""http://docs.oasis-open.org/dita/v1.1/OS/dtd/topic.dtd""", """topic.dtd""")

            'Change all body tags to point to conbody
            topicText = topicText.Replace("<body", "<conbody")
            topicText = topicText.Replace("/body>", "/conbody>")

            'Change <topic> and </topic> to <concept> and </concept>
            topicText = topicText.Replace("<topic ", "<concept ")
            topicText = topicText.Replace("/topic>", "/concept>")

            'Change the DTD document name to concept.dtd
            topicText = topicText.Replace("topic.dtd", "concept.dtd")

            'Change all files to .xml at the end of all .dita references
            topicText = topicText.Replace(".dita""", ".xml""")

            'Change all anchors (#) to point to .xml files instead of .dita
            topicText = topicText.Replace(".dita#", ".xml#")

            'Write it back to the .xml file in the topics folder
            topicReader = File.CreateText(topicFile)
            topicReader.WriteLine(topicText)
            topicReader.Close()

        Next    'next content file

        Exit Sub
ErrorHandler:
        If Err.Number = 76 Then Resume Next
        Throw Err.GetException()
    End Sub

    Public Sub ReplaceGenericTopicId()
        'Get a list of all content files in each folder
        'Extract the file name
        'Replace ID tag value using the file name

        On Error Resume Next

        Dim selectedLocationForFiles As String = txtLocationOfConvertFiles.Text
        Dim contentFiles() As String
        Dim contentFile As String
        Dim fileNameNoExt As String
        Dim contentText As String
        Dim contentReader As StreamWriter
        Dim contentNameReader As StreamReader
        Dim conrefFile As String
        Dim conrefReader As StreamWriter
        Dim conrefNameReader As StreamReader
        Dim conrefText As String
        Dim referenceFile As String
        Dim referenceReader As StreamWriter
        Dim referenceNameReader As StreamReader
        Dim referenceText As String
        Dim taskFile As String
        Dim taskReader As StreamWriter
        Dim taskNameReader As StreamReader
        Dim taskText As String
        Dim topicFile As String
        Dim topicReader As StreamWriter
        Dim topicNameReader As StreamReader
        Dim topicText As String

        '****************************************************************************************************************************************

        contentFiles = Directory.GetFiles(selectedLocationForFiles & "\concepts", "*.xml")

        For Each contentFile In contentFiles
            fileNameNoExt = Path.GetFileNameWithoutExtension(contentFile)
            contentNameReader = File.OpenText(contentFile)
            contentText = contentNameReader.ReadToEnd
            contentNameReader.Close()
            ' Every occurrence of each placeholder is replaced, not only id attributes. For
            ' concepts\intro.xml, "conceptId" becomes "intro". This relies on ChangeFileExtensions
            ' having run, so that GetFileNameWithoutExtension strips .xml.
            contentText = contentText.Replace("conceptId", fileNameNoExt)
            contentText = contentText.Replace("referenceId", fileNameNoExt)
            contentText = contentText.Replace("taskId", fileNameNoExt)
            contentReader = File.CreateText(contentFile)
            contentReader.WriteLine(contentText)
            contentReader.Close()
        Next

        '****************************************************************************************************************************************

        contentFiles = Directory.GetFiles(selectedLocationForFiles & "\conrefs", "*.xml")

        For Each conrefFile In contentFiles
            fileNameNoExt = Path.GetFileNameWithoutExtension(conrefFile)
            conrefNameReader = File.OpenText(conrefFile)
            conrefText = conrefNameReader.ReadToEnd
            conrefNameReader.Close()
            conrefText = conrefText.Replace("conceptId", fileNameNoExt)
            conrefText = conrefText.Replace("referenceId", fileNameNoExt)
            conrefText = conrefText.Replace("taskId", fileNameNoExt)
            conrefReader = File.CreateText(conrefFile)
            conrefReader.WriteLine(conrefText)
            conrefReader.Close()
        Next

        '****************************************************************************************************************************************

        contentFiles = Directory.GetFiles(selectedLocationForFiles & "\references", "*.xml")

        For Each referenceFile In contentFiles
            fileNameNoExt = Path.GetFileNameWithoutExtension(referenceFile)
            referenceNameReader = File.OpenText(referenceFile)
            referenceText = referenceNameReader.ReadToEnd
            referenceNameReader.Close()
            referenceText = referenceText.Replace("conceptId", fileNameNoExt)
            referenceText = referenceText.Replace("referenceId", fileNameNoExt)
            referenceText = referenceText.Replace("taskId", fileNameNoExt)
            referenceReader = File.CreateText(referenceFile)
            referenceReader.WriteLine(referenceText)
            referenceReader.Close()
        Next

        '****************************************************************************************************************************************

        contentFiles = Directory.GetFiles(selectedLocationForFiles & "\tasks", "*.xml")

        For Each taskFile In contentFiles
            fileNameNoExt = Path.GetFileNameWithoutExtension(taskFile)
            taskNameReader = File.OpenText(taskFile)
            taskText = taskNameReader.ReadToEnd
            taskNameReader.Close()
            taskText = taskText.Replace("conceptId", fileNameNoExt)
            taskText = taskText.Replace("referenceId", fileNameNoExt)
            taskText = taskText.Replace("taskId", fileNameNoExt)
            taskReader = File.CreateText(taskFile)
            taskReader.WriteLine(taskText)
            taskReader.Close()
        Next

        '****************************************************************************************************************************************

        contentFiles = Directory.GetFiles(selectedLocationForFiles & "\topics", "*.xml")

        For Each topicFile In contentFiles
            fileNameNoExt = Path.GetFileNameWithoutExtension(topicFile)
            topicNameReader = File.OpenText(topicFile)
            topicText = topicNameReader.ReadToEnd
            topicNameReader.Close()
            topicText = topicText.Replace("conceptId", fileNameNoExt)
            topicText = topicText.Replace("referenceId", fileNameNoExt)
            topicText = topicText.Replace("taskId", fileNameNoExt)
            topicReader = File.CreateText(topicFile)
            topicReader.WriteLine(topicText)
            topicReader.Close()
        Next
    End Sub

    ''' <summary>
    ''' Every file in topics, of any type, is moved into concepts. A name clash is resolved by
    ''' renaming the file to name_dup.xml before moving it.
    ''' </summary>
    Public Sub MoveAllTopicFiles()
        'Moving topic files simply expediates the process for client configuration
        'There shouldn't be a need to create exceptions for the topic files
        'but that can be done as well if needed at a later time

        On Error GoTo ErrorHandler


        Dim conceptLocation As String = txtLocationOfConvertFiles.Text & "\concepts"
        Dim topicLocation As String = txtLocationOfConvertFiles.Text & "\topics"
        Dim topicFile As String
        Dim fileName As String
        Dim topicDupRename As String

        ' File.Exists is False for a directory, so this block runs unless a plain file named
        ' topics sits at that path.
        If Not File.Exists(topicLocation) Then
            For Each topicFile In Directory.GetFiles(topicLocation, "*.*", SearchOption.TopDirectoryOnly)

                fileName = Path.GetFileName(topicFile)

                topicDupRename = Path.GetFileNameWithoutExtension(topicFile) & "_dup.xml"

                If Not File.Exists(conceptLocation & "\" & fileName) Then
                    My.Computer.FileSystem.MoveFile(topicFile, conceptLocation & "\" & fileName)
                Else
                    ' RenameFile takes a bare name, not a path, so the renamed file stays in
                    ' topics. The next line moves it from there. For example, topics\intro.xml
                    ' clashes with concepts\intro.xml, becomes topics\intro_dup.xml, and lands as
                    ' concepts\intro_dup.xml.
                    My.Computer.FileSystem.RenameFile(topicFile, topicDupRename)
                    My.Computer.FileSystem.MoveFile(topicLocation & "\" & topicDupRename, conceptLocation & "\" & topicDupRename)
                End If
            Next
            ' The folder is deleted only if every file was moved; otherwise this throws. Once it
            ' is gone, RemoveXmlExtensions has no topics folder to visit, and CheckFoldersAndFiles
            ' recreates an empty one on the next run.
            My.Computer.FileSystem.DeleteDirectory(topicLocation, FileIO.DeleteDirectoryOption.ThrowIfDirectoryNonEmpty)
        End If

        Exit Sub
ErrorHandler:
        Select Case Err.Number
            Case 0

            ' 57 is the runtime's I/O error code. It is raised here when MoveFile finds the _dup
            ' name already present in concepts. Files already moved stay moved, and the topics
            ' folder is kept.
            Case 57
                MsgBox("Duplicate files were identified when moving topic files to the concepts folder." & vbCrLf & vbCrLf & _
                      "You will need to verify that you want the files in:      " & txtLocationOfConvertFiles.Text & "\topics" & vbCrLf & _
                      "to be moved to: " & vbCrLf & _
                      "     " & txtLocationOfConvertFiles.Text & "\concepts" & vbCrLf & _
                      "and then move them manually.",
                      MsgBoxStyle.Exclamation,
                      "SelvoTix DITA Tools - Duplicate files found")
                Exit Sub
            Case Else
                'Unanticipated error
                MsgBox(Err.Number & ": " & Err.Description)
        End Select

    End Sub

    ''' <summary>
    ''' There is no error handler here. A missing maps folder makes GetFiles throw inside DoWork,
    ''' and the exception reaches RunWorkerCompleted as e.Error.
    ''' </summary>
    Public Sub ProcessDitamaps()
        'Make sure all of the href's point to concepts or references and not topics
        'Change the .dita references to .xml

        'Local variables
        Dim selectedFileLocation As String = txtLocationOfConvertFiles.Text
        Dim mapFileLocation As String = selectedFileLocation & "\maps"
        Dim ditamaps() As String
        Dim ditamap As String
        Dim ditamapText As String
        Dim ditamapWriter As StreamWriter
        Dim ditamapReader As StreamReader

        ditamaps = Directory.GetFiles(mapFileLocation, "*.ditamap")

        For Each ditamap In ditamaps
            ditamapReader = File.OpenText(ditamap)
            ditamapText = ditamapReader.ReadToEnd
            ditamapReader.Close()

            'Change all concept links to match Vasont topic types instead of being href only
            'If href only is used, search will fail
            ditamapText = ditamapText.Replace("href=""../topics/", "type=""topic"" href=""")
            ditamapText = ditamapText.Replace("href=""../concepts/", "type=""concept"" href=""")
            ditamapText = ditamapText.Replace("href=""../tasks/", "type=""task"" href=""")
            ditamapText = ditamapText.Replace("href=""../references/", "type=""reference"" href=""")

            'Change the .dita that ends a file name to .xml; a .ditamap reference keeps its name
            ditamapText = ditamapText.Replace(".dita""", ".xml""")
            ditamapText = ditamapText.Replace(".dita#", ".xml#")

            'Write content back to the .ditamap file
            ditamapWriter = File.CreateText(ditamap)
            ditamapWriter.WriteLine(ditamapText)
            ditamapWriter.Close()

        Next
    End Sub

    Public Sub RemoveXmlExtensions()
        ' Under Resume Next, a Move that fails because the target name exists leaves that file
        ' with its .xml name, and the loop carries on with the next file.
        On Error Resume Next  'I want it to skip over and keep going in the event of a duplicate

        'Local variables
        Dim selectedLocation As String = txtLocationOfConvertFiles.Text
        Dim conceptsFileLocation As String = selectedLocation & "\concepts"
        Dim conrefsFileLocation As String = selectedLocation & "\conrefs"
        Dim referencesFileLocation As String = selectedLocation & "\references"
        Dim tasksFileLocation As String = selectedLocation & "\tasks"

        Dim xmlFile As String
        Dim fileName As String
        Dim filePath As String

        Dim files() As String

        'Concepts
        files = Directory.GetFiles(conceptsFileLocation, "*.xml")

        For Each xmlFile In files
            Dim contents As String = File.ReadAllText(xmlFile)
            fileName = Path.GetFileName(xmlFile)

            Dim newFileName = conceptsFileLocation & "\" & fileName
            ' Replace removes every ".xml" in the full path, so names end with no extension
            ' afterwards. For example, C:\ContentLoad\concepts\intro.xml becomes
            ' C:\ContentLoad\concepts\intro.
            filePath = newFileName.Replace(".xml", "")
            File.Move(xmlFile, filePath)
        Next

        'Conrefs
        files = Directory.GetFiles(conrefsFileLocation, "*.xml")

        For Each xmlFile In files
            Dim contents As String = File.ReadAllText(xmlFile)
            fileName = Path.GetFileName(xmlFile)
            Dim newFileName = conrefsFileLocation & "\" & fileName
            filePath = newFileName.Replace(".xml", "")
            File.Move(xmlFile, filePath)
        Next

        'Reference
        files = Directory.GetFiles(referencesFileLocation, "*.xml")

        For Each xmlFile In files
            Dim contents As String = File.ReadAllText(xmlFile)
            fileName = Path.GetFileName(xmlFile)
            Dim newFileName = referencesFileLocation & "\" & fileName
            filePath = newFileName.Replace(".xml", "")
            File.Move(xmlFile, filePath)
        Next

        'Tasks
        files = Directory.GetFiles(tasksFileLocation, "*.xml")

        For Each xmlFile In files
            Dim contents As String = File.ReadAllText(xmlFile)
            fileName = Path.GetFileName(xmlFile)
            Dim newFileName = tasksFileLocation & "\" & fileName
            filePath = newFileName.Replace(".xml", "")
            File.Move(xmlFile, filePath)
        Next

        Select Case Err.Number
            Case 57
                On Error Resume Next

        End Select

    End Sub


#End Region

    ''' <summary>
    ''' TopMost is set after Show so that the update window stays above this form.
    ''' </summary>
    Private Sub CheckForNewVersionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CheckForNewVersionToolStripMenuItem.Click
        With frmUpdate
            .Show()
            .TopMost = True
        End With
    End Sub

    ''' <summary>
    ''' DownloadFile arguments after the two paths are: no credentials, show progress UI, a 5000 ms
    ''' (5 s) connection timeout, and overwrite any earlier copy.
    ''' </summary>
    Private Sub CheckForNewVersionOfDITATools(ByRef currentVersion As String, ByRef newVersionDownloadLink As String, ByRef versionInfoLink As String, ByRef versionInfoDownloadLocation As String)
        'Download file that has version info
        'Get current version number
        'Open versioninfo.txt file 
        'Compare last line from file to current version number
        ' if it is the same then report user has lastest version
        ' if current version is less than the version number listed in the versioninfo.txt file
        ' list the last version number listed in the versioninfo.txt file
        ' only list most recent version number
        ' let the user know they have the newest version
        ' Wrap up by asking if they want to download version X
        ' If they say yes, then download new exe
        On Error GoTo ErrorHandler

        My.Computer.Network.DownloadFile(versionInfoLink,
                                         versionInfoDownloadLocation,
                                         Nothing,
                                         Nothing,
                                         True,
                                         5000,
                                         True)

        Using sr As StreamReader = New StreamReader(versionInfoDownloadLocation)
            Dim line As String
            Dim response As Integer

            Do
                line = sr.ReadLine
                ' Every non-empty line that differs from the current version prompts for a
                ' download, so a list with several versions asks once per line. The final pass,
                ' where line is Nothing, prompts for nothing.
                If line <> currentVersion And line <> "" Then 'Result <> currentVersion
                    'Ask if the user wants to download the newest version
                    response = MsgBox("New version available: " & line & vbCrLf & "Do you wish to download it?", MsgBoxStyle.YesNo)
                    If response = vbYes Then
                        Dim fbd As New FolderBrowserDialog
                        fbd.Description = "Select a folder where you want to save the new version of SelvoTix DITA Tools."
                        fbd.ShowDialog()
                        ' A dialog dismissed with no folder leaves SelectedPath empty, and nothing
                        ' is downloaded.
                        If fbd.SelectedPath <> "" Then
                            My.Computer.Network.DownloadFile(newVersionDownloadLink,
                                                             fbd.SelectedPath & "\RalleVan" & line.Replace(".", "_") & ".exe")
                        End If                     
                    End If
                ElseIf line = currentVersion Then
                    'Tell user they already have the newest version
                    MsgBox("You have the latest version of SelvoTix DITA Tools!")
                End If

            Loop Until line Is Nothing
        End Using
        My.Computer.FileSystem.DeleteFile(versionInfoDownloadLocation)


        Exit Sub
' 53 is file-not-found and 57 is an I/O error. For 57 the temporary list is deleted before
' resuming. Resume Next continues at the statement after the one that failed.
ErrorHandler:
        Select Case Err.Number
            Case 0

            Case 20, 53
                Resume Next
            Case 5
                MsgBox("Timeout connecting to server. Please try again later." & vbCrLf & vbCrLf & _
                       "If this error persists, please contact Jordan Blake.")
                Exit Sub

            Case 57
                My.Computer.FileSystem.DeleteFile(versionInfoDownloadLocation)
                Resume Next

            Case Else
                'Unanticipated error
                MsgBox(Err.Number & ": " & Err.Description & vbCrLf & vbCrLf & _
                       "If this error persists, please contact Jordan Blake and provide the error number and description.")
        End Select
    End Sub

#Region " DITA OT Installer "

    Private Sub btnCheckforDITAOTUpdate_Click(sender As Object, e As EventArgs) Handles btnCheckforDITAOTUpdate.Click
        CheckForNewVersionOfDITAOTInstaller("C:\DITA-OT\DITA-OT-TALLENEX\tallenex_version.txt",
                                            "http://documentation.example/Help/SelvoTix_Tools/DITAOTInstaller/release/setup.exe",
                                            "http://documentation.example/Help/SelvoTix_Tools/DITAOTInstaller/release/versioninfo.txt",
                                            "C:\temp\DITA-OT_versioninfo.txt")
    End Sub

    ''' <summary>
    ''' currentVersion is a path to a text file whose first line holds the installed version. That
    ''' line is compared with every line of the downloaded list. The connection timeout here is 5
    ''' seconds.
    ''' </summary>
    Private Sub CheckForNewVersionOfDITAOTInstaller(ByRef currentVersion As String, ByRef newVersionDownloadLink As String, ByRef versionInfoLink As String, ByRef versionInfoDownloadLocation As String)
        'Download file that has version info
        'Get current version number
        'Open versioninfo.txt file 
        'Compare last line from file to current version number
        ' if it is the same then report user has lastest version
        ' if current version is less than the version number listed in the versioninfo.txt file
        ' list the last version number listed in the versioninfo.txt file
        ' only list most recent version number
        ' let the user know they have the newest version
        ' Wrap up by asking if they want to download version X
        ' If they say yes, then download new exe
        On Error GoTo ErrorHandler

        My.Computer.Network.DownloadFile(versionInfoLink,
                                         versionInfoDownloadLocation,
                                         String.Empty,
                                         String.Empty,
                                         True,
                                         5000,
                                         True)

        Using sr As StreamReader = New StreamReader(currentVersion)
            ' This shared value is also set by btnDITAOTInstaller_Click from the same kind of
            ' version file.
            CurrentVersionText = sr.ReadLine
        End Using

        Using sr As StreamReader = New StreamReader(versionInfoDownloadLocation)
            Dim line As String

            Do
                line = sr.ReadLine
                If line = CurrentVersionText Then
                    'Tell user they already have the newest version
                    With txtNewDITAOTVersion
                        .Text = "You have the most current version available!" & vbCrLf &
                                "Have a nice day!"
                        .Visible = True
                        btnDownloadDITAOT.Visible = False
                        picCoffee.Visible = True
                        picImportantBlue.Visible = False
                        lblNoDITAOTFound.Visible = False
                    End With

                ElseIf line <> CurrentVersionText And line <> "" Then 'Result <> currentVersion
                    'If the versions are different present a new version is available
                    With txtNewDITAOTVersion
                        .Text = "New version available!  " & line & vbCrLf &
                                "Do you wish to download it?"
                        .ForeColor = Color.FromArgb(61, 150, 207)
                        .Visible = True
                    End With

                    btnDownloadDITAOT.Visible = True
                    picCoffee.Visible = False
                    picImportantBlue.Visible = False
                    lblNoDITAOTFound.Visible = False

                End If

                ' The group box is set to full height on every pass, so the message and download
                ' button have room whichever branch ran.
                With grpDITAOTUpdates
                    .Size = New Size(471, 186)
                End With
            Loop Until line Is Nothing
        End Using

        My.Computer.FileSystem.DeleteFile(versionInfoDownloadLocation)

        Exit Sub
' Any error, such as a timeout or a missing local version file, is shown and ends the method.
ErrorHandler:
        Select Case Err.Number
            Case 0

            Case Else
                MsgBox(Err.Number & ": " & Err.Description)
        End Select
    End Sub


    Private Sub LinkLabelCopy_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelCopy.LinkClicked
        Process.Start(WIKI_DitaOt)
    End Sub


#End Region

#Region " Settings Menu Items "

    ''' <summary>
    ''' Under Resume Next, a failure while loading settings still lets the settings dialog open.
    ''' </summary>
    Private Sub SettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SettingsToolStripMenuItem.Click
        On Error Resume Next

        LoadRegistrySettings()
        frmSettings.StartPosition = FormStartPosition.CenterParent
        frmSettings.ShowDialog()

    End Sub

    Private Sub TempUpdateToolStripMenuItem_Click(sender As Object, e As EventArgs)
        frmUpdate.Show()
    End Sub
#End Region

    Private Sub mnuTips_Click(sender As Object, e As EventArgs) Handles mnuTips.Click
        frmTips.Show()
    End Sub

#Region " DITAVAL Wizard "

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Process.Start(WIKI_Ditavals)
    End Sub

    ''' <summary>
    ''' pnlDitaval was added to Controls before pnlInstaller, so it sits in front and covers
    ''' pnlInstaller while both are visible.
    ''' </summary>
    Private Sub btnDitavalWizard_Click(sender As Object, e As EventArgs) Handles btnDitavalWizard.Click

        With pnlInstaller
            .Visible = True
        End With

        With Me
            .pnlDitaval.Visible = True
            .pnlConvert.Visible = False
            .pnlWelcome.Visible = False
        End With
    End Sub

    Private Sub pnlWelcome_Paint(sender As Object, e As PaintEventArgs) Handles pnlWelcome.Paint

    End Sub

    Private Sub btnDitavalWizard_MouseHover(sender As Object, e As EventArgs) Handles btnDitavalWizard.MouseHover
        With Me
            .pnlInstallerDesc.Visible = False
            .pnlConvertDesc.Visible = False
            .pnlDitavalWiz.Visible = True
        End With
    End Sub

    Private Sub btnRunDitavalWizard_Click(sender As Object, e As EventArgs) Handles btnRunDitavalWizard.Click
        frmDitavalWizard.Show()
    End Sub

#End Region

    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Process.Start(Help_Ditaval)
    End Sub

    Private Sub LinkLabel4_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        Process.Start(Help_DITAOT)
    End Sub

    Private Sub btnDownloadDITAOT_Click(sender As Object, e As EventArgs) Handles btnDownloadDITAOT.Click
        Process.Start(LocationOfDitaOtOnServer)
    End Sub

    ''' <summary>
    ''' GetSetting returns "" when no location was saved. That empty path is then opened as the
    ''' version file and fails inside the callee's handler.
    ''' </summary>
    Private Sub CheckForDITAUsingRegistryLocation()
        'Check for DITA OT using registry settings location
        'Read File contents
        'Update label with version info

        Dim location As String = GetSetting("SelvoTix DITA Tools", "Locations", "DITAOT")
        'Check the DITAOTLocalSuggestedLocation = C:\DITA-OT\DITA-OT-TALLENEX

        CheckForNewVersionOfDITAOTInstaller(location,
                                                       "http://documentation.example/Help/SelvoTix_Tools/DITAOTInstaller/release/setup.exe",
                                                       "http://documentation.example/Help/SelvoTix_Tools/DITAOTInstaller/release/versioninfo.txt",
                                                       "C:\temp\DITA-OT_versioninfo.txt")
    End Sub

    Private Sub CheckForDITAUsingCode()
        CheckForNewVersionOfDITAOTInstaller("C:\DITA-OT\DITA-OT-TALLENEX\tallenex_version.txt",
                                                       "http://documentation.example/Help/SelvoTix_Tools/DITAOTInstaller/release/setup.exe",
                                                       "http://documentation.example/Help/SelvoTix_Tools/DITAOTInstaller/release/versioninfo.txt",
                                                       "C:\temp\DITA-OT_versioninfo.txt")
    End Sub

    ''' <summary>
    ''' Three clicks on the panel title reveal the Content Crawler button, and the count then starts
    ''' over.
    ''' </summary>
    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click
        ClickCount += 1

        If ClickCount = 3 Then
            btnContentCrawler.Visible = True
            ClickCount = 0
        End If
    End Sub

    Private Sub btnContentCrawler_Click(sender As Object, e As EventArgs) Handles btnContentCrawler.Click
        frmContentCrawler.Show()
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    Private Sub GroupBox2_Enter(sender As Object, e As EventArgs) Handles GroupBox2.Enter

    End Sub
End Class
