' Main window of a borderless desktop tool. It swaps between a home panel and three feature
' panels: an installer version check, a content-preparation run and a DITAVAL creator. The
' preparation run works in three stages. btnBeginConversion_Click validates the chosen folder
' through CheckFoldersAndFiles, BackgroundWorker1 runs seven file-rewriting steps in a fixed
' order, and RunWorkerCompleted restores the controls. The steps share no variables; they share
' the folder text box and the files on disk, each step working on what the previous one left
' there. Form-level flags carry the outcome of the folder check back to the button handler.
Imports System.IO

Public Class frmHome
    ''' <summary>
    ''' True from a left-button press on the form or its header until the matching release; while it
    ''' is set, mouse moves drag the window.
    ''' </summary>
    Dim IsFormBeingDragged As Boolean = False
    ''' <summary>
    ''' Pointer position, in the pressed control's client coordinates, when the drag began;
    ''' MouseMove measures each offset from this point.
    ''' </summary>
    Dim MouseDwnX As Integer
    Dim MouseDwnY As Integer
    ''' <summary>
    ''' Shared, so one value serves every instance of the form. CheckFoldersAndFiles sets it True
    ''' when the file summary is cancelled, and btnBeginConversion_Click then stops before starting
    ''' the worker.
    ''' </summary>
    Private Shared CancelStatus As Boolean
    ''' <summary>
    ''' True when the location box holds something other than empty text or the red prompt;
    ''' recomputed on each conversion click.
    ''' </summary>
    Dim LocationOfConvertFiles As Boolean
    ''' <summary>
    ''' Set only by CheckFoldersAndFiles when the chosen folder does not exist (error 76);
    ''' btnBeginConversion_Click clears it before each check.
    ''' </summary>
    Dim ErrorsInCheckingFolders As Boolean

#Region " Main Form Load "
    ''' <summary>
    ''' Lays out every control in code from the fixed 610 by 460 size, so the positions below depend
    ''' on that size being set first. The conversion folder saved in the last session is read back
    ''' from the registry, with an empty default.
    ''' </summary>
    Private Sub frmHome_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With Me
            .Width = 610
            .Height = 460
            .BackColor = Color.White
        End With

        ' Header Bar
        With picHeader
            .Location = New Point(1, 1)
            .Height = 32
            ' 608 wide at x = 1 leaves the one-pixel frame drawn by OnPaintBackground visible on
            ' both sides.
            .Width = Me.Width - 2
            .BackColor = Color.FromArgb(93, 93, 93)
            .BackgroundImage = My.Resources.gears
            .BackgroundImageLayout = ImageLayout.None
        End With

        ' X Quit
        With btnClose
            ' Title-bar buttons are placed right to left from the form width: close at 584,
            ' maximize 560, minimize 535, divider 520, help 500 and settings 475.
            .Location = New Point(Me.Width - 26, 4)
            .BackgroundImage = My.Resources.small_x_gray
            .BackgroundImageLayout = ImageLayout.Center
            .FlatAppearance.BorderSize = 0
            .BackColor = Color.FromArgb(93, 93, 93)
        End With

        ' Maximize
        With btnMaximize
            .Location = New Point(Me.Width - 50, 4)
            .BackgroundImage = My.Resources.maximize_939393
            .BackgroundImageLayout = ImageLayout.Center
            .FlatAppearance.BorderSize = 0
            .BackColor = Color.FromArgb(93, 93, 93)
            .Enabled = False
        End With

        ' Minimize
        With btnMinimize
            .Location = New Point(Me.Width - 75, 4)
            .BackgroundImage = My.Resources.minimize_out
            .BackgroundImageLayout = ImageLayout.Center
            .FlatAppearance.BorderSize = 0
            .BackColor = Color.FromArgb(93, 93, 93)
        End With

        ' Divider Bar
        With picDivider
            .Location = New Point(Me.Width - 90, 1)
            .BackColor = Color.FromArgb(93, 93, 93)
        End With

        ' Help
        With btnHelp
            .Location = New Point(Me.Width - 110, 4)
            .BackgroundImage = My.Resources.help_out
            .BackgroundImageLayout = ImageLayout.Center
            .FlatAppearance.BorderSize = 0
            .BackColor = Color.FromArgb(93, 93, 93)
        End With

        ' Settings
        With btnSettings
            .Location = New Point(Me.Width - 135, 4)
            .BackgroundImage = My.Resources.settings_out
            .BackgroundImageLayout = ImageLayout.Center
            .FlatAppearance.BorderSize = 0
            .BackColor = Color.FromArgb(93, 93, 93)
        End With

        ' Application Title
        With lblAppTitle
            .ForeColor = Color.AntiqueWhite
            .BackColor = Color.FromArgb(93, 93, 93)
            .Location = New Point(65, 6)
        End With

        ' Description Panel next to Home Icons
        With pnlDescription
            ' Shown only while the pointer is over a home button; each MouseEnter handler fills
            ' and shows it, and each MouseLeave handler empties and hides it.
            .Visible = False
            .Location = New Point(0, 175)
            .Size = New Size(578, 209)
        End With

        txtDescription.BorderStyle = BorderStyle.None

        ' Home Panel
        With pnlHome
            ' Starts just below the 32-pixel header; each feature panel is shown at (1, 33) over
            ' the same area.
            .Location = New Point(10, 33)
        End With

        ' DITA-OT Installer Panel
        With pnlDITAOTInstaller
            .Width = Me.Width - 2
            picHeader_Installer.Width = pnlDITAOTInstaller.Width - picHome_Installer.Width
            ' Feature panels start hidden and parked to the right; the matching home button's
            ' Click handler moves the panel to (1, 33) when it is opened.
            .Location = New Point(500, 33)
            .Visible = False
        End With
        picHeader_DITAOTInstaller.BackColor = Color.FromArgb(51, 150, 207)
        With lblHeaderDITAOTInstaller
            .BackColor = Color.FromArgb(51, 150, 207)
            .ForeColor = Color.White
        End With

        ' Vasont Prep Panel
        With pnlVasontPrep
            .Width = Me.Width - 2
            picHeader_VasontPrep_Icon.Width = pnlVasontPrep.Width - picHome_VasontPrep.Width
            .Location = New Point(500, 33)
            .Visible = False
        End With
        picHeader_VasontPrep_Icon.BackColor = Color.FromArgb(51, 150, 207)
        With lblHeader_VasontPrep
            .BackColor = Color.FromArgb(51, 150, 207)
            .ForeColor = Color.White
        End With


        'Ditaval Creator
        With pnlDitavalCreator
            .Width = Me.Width - 2
            picHeader_DitavalCreator.Width = pnlVasontPrep.Width - picHome_DitavalCreator.Width
            .Location = New Point(500, 33)
            .Visible = False
        End With
        picHeader_DitavalCreator_Icon.BackColor = Color.FromArgb(51, 150, 207)
        With lblHeader_DitavalCreator
            .BackColor = Color.FromArgb(51, 150, 207)
            .ForeColor = Color.White
        End With

        'load settings
        Me.txtLocationOfConvertFiles.Text = GetSetting("SelvoTix DITA Tools", "Locations", "Conversion", "")

        ' Centring comes after the size is fixed, so the window is centred at its final 610 by 460
        ' size.
        Me.CenterToScreen()
    End Sub
#End Region


    ''' <summary>
    ''' Draws a one-pixel black frame around the borderless window. DrawRectangle covers width + 1
    ''' by height + 1 pixels, so a 609 by 459 rectangle ends on the last column and row of a 610 by
    ''' 460 client area.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
        MyBase.OnPaintBackground(e)
        Dim rc As New Rectangle(0, 0, Me.ClientSize.Width - 1, Me.ClientSize.Height - 1)
        e.Graphics.DrawRectangle(Pens.Black, rc)
    End Sub

#Region " X Quit "
    ''' <summary>
    ''' End stops the whole application at once; open forms do not get their closing events.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        End
    End Sub
    Private Sub btnClose_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.MouseEnter
        btnClose.BackgroundImage = My.Resources.small_x_gray_over
    End Sub
#End Region

#Region " Minimize Button "
    Private Sub btnMinimize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMinimize.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
    Private Sub btnMinimize_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMinimize.MouseEnter
        btnMinimize.BackgroundImage = My.Resources.minimize_enter
    End Sub
#End Region

#Region " Form MouseDown, MouseMove, MouseUp to moved Form "
    ''' <summary>
    ''' A left press starts a drag and records where in the form the pointer was.
    ''' </summary>
    Private Sub frmHome_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDwnX = e.X
            MouseDwnY = e.Y
        End If
    End Sub
    Private Sub frmHome_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If IsFormBeingDragged Then
            Dim tmp As Point = New Point
            ' The new position is the old one plus how far the pointer moved from the press point.
            ' Example: pressed at (100, 10), pointer now at (110, 15): the form moves 10 right and
            ' 5 down, which puts the pointer back at (100, 10) in client terms, so each move is
            ' measured afresh.
            tmp.X = Me.Location.X + (e.X - MouseDwnX)
            tmp.Y = Me.Location.Y + (e.Y - MouseDwnY)
            Me.Location = tmp
            tmp = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Ends the drag; the coordinates stored here are replaced by the next MouseDown before they
    ''' are used again.
    ''' </summary>
    Private Sub frmHome_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = False
            MouseDwnX = e.X
            MouseDwnY = e.Y
        End If
    End Sub
#End Region

#Region " Form Header/Home MouseDown, MouseMove, MouseUp to moved Form "
    Private Sub picHeader_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picHeader.Click
    End Sub
    ''' <summary>
    ''' Header copies of the form's drag handlers. e.X and e.Y are relative to the header, which
    ''' moves with the form, so the same arithmetic moves the window.
    ''' </summary>
    Private Sub picHeader_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picHeader.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDwnX = e.X
            MouseDwnY = e.Y
        End If
    End Sub

    Private Sub picHeader_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picHeader.MouseMove
        If IsFormBeingDragged Then
            Dim tmp As Point = New Point
            tmp.X = Me.Location.X + (e.X - MouseDwnX)
            tmp.Y = Me.Location.Y + (e.Y - MouseDwnY)
            Me.Location = tmp
            tmp = Nothing
        End If
    End Sub

    Private Sub picHeader_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picHeader.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = False
            MouseDwnX = e.X
            MouseDwnY = e.Y
        End If
    End Sub
#End Region

#Region " DITA-OT Installer "
    ''' <summary>
    ''' Shows the installer panel and reports the installed version. It reads the first line of the
    ''' version file under GlobalVariables.DITAOTLocalSuggestedLocation into
    ''' GlobalVariables.CurrentVersionText. When that file is missing, the update check is disabled
    ''' and the download button is offered instead.
    ''' </summary>
    Private Sub btnDITAOTInstaller_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDITAOTInstaller.Click
        Dim versionFile As String
        'hide home panel & show DITA-OT Installer
        With pnlHome
            .Visible = False
        End With
        With pnlDITAOTInstaller
            .Visible = True
            .Location = New Drawing.Point(1, 33)
        End With
        ' Start from the compact state, with every result control hidden and the group box only 60
        ' high; the branches below widen it to 186 when there is something to show.
        picImportantBlue.Visible = False
        picCoffee.Visible = False
        txtNewDITAOTVersion.Visible = False
        lblNoDITAOTFound.Visible = False
        btnDownloadDITAOT.Visible = False
        With grpDITAOTUpdates
            .Size = New Size(555, 60)
        End With

        If My.Computer.FileSystem.FileExists(GlobalVariables.DITAOTLocalSuggestedLocation & "\tallenex_version.txt") Then
            versionFile = GlobalVariables.DITAOTLocalSuggestedLocation & "\tallenex_version.txt"
            ' Only the first line is read; any further lines in the file are ignored.
            Dim sr As StreamReader = New StreamReader(versionFile)
            Using sr
                GlobalVariables.CurrentVersionText = sr.ReadLine
                ' The label is assigned only when its text differs from what it already shows.
                If Not lblCurrentDITAVersion.Text = "Your current version: " & GlobalVariables.CurrentVersionText Then
                    lblCurrentDITAVersion.Text = "Your current version: " & GlobalVariables.CurrentVersionText
                End If
            End Using
            ' Enabled only when a local version exists, because
            ' CheckForNewVersionOfDITAOTInstaller reads a local version to compare against.
            btnCheckforDITAOTUpdate.Enabled = True
        Else
            If Not lblCurrentDITAVersion.Text = "Your current version is: None Found" Then
                lblCurrentDITAVersion.Text = "Your current version is: None Found"
            End If
            btnCheckforDITAOTUpdate.Enabled = False
            btnDownloadDITAOT.Visible = True
            ' Widened to 186 so the warning picture, the message and the download button fit.
            With grpDITAOTUpdates
                .Size = New Size(555, 186)
            End With
            With lblNoDITAOTFound
                .Text = "Unable to locate a version of DITA-OT Installer." & ControlChars.NewLine & "Please download the latest version."
                .Visible = True
            End With
            picCoffee.Visible = False
            picImportantBlue.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Hover highlights the button in blue and fills the shared description panel with this
    ''' feature's heading and text.
    ''' </summary>
    Private Sub btnDITAOTInstaller_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDITAOTInstaller.MouseEnter
        With btnDITAOTInstaller
            .ForeColor = Color.Blue
            .BackColor = Color.White
        End With
        With pnlDescription
            .Visible = True
        End With
        With lblDescription
            .Text = "DITA-OT-TALLENEX Installer"
        End With
        With txtDescription
            .Text = "The DITA-OT-TALLENEX Installer is an executable file that you run on your PC to install the latest version of the files that allow you to publish your DITA content to WebHelp and PDF."
        End With
    End Sub
    ''' <summary>
    ''' Undoes MouseEnter: black text, panel hidden and both description texts emptied, so the next
    ''' hovered button starts from a blank panel.
    ''' </summary>
    Private Sub btnDITAOTInstaller_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDITAOTInstaller.MouseLeave
        With btnDITAOTInstaller
            .ForeColor = Color.Black
            .BackColor = Color.White
        End With
        With pnlDescription
            .Visible = False
        End With
        With lblDescription
            .Text = ""
        End With
        With txtDescription
            .Text = ""
        End With
    End Sub
#End Region

#Region " Vasont Content Preparation "

#Region " Main Button Activities "

    ''' <summary>
    ''' Hides the home panel and shows the preparation panel, with every step check mark and the
    ''' wait indicator reset.
    ''' </summary>
    Private Sub btnContentConvert_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnContentConvert.Click
        ' The crawler button on this panel is hidden each time the panel is opened.
        Me.btnContentCrawler.Visible = False
        'hide home panel & show Vasont Content Preparation
        With pnlHome
            .Visible = False
        End With
        With pnlVasontPrep
            .Visible = True
            .Location = New Drawing.Point(1, 33)
        End With
        With pnlVasontPrep
            picCheck1.Visible = False
            picCheck2.Visible = False
            picCheck3.Visible = False
            picCheck4.Visible = False
            piccheck5.Visible = False
            picWaitLoader.Visible = False
            lblPleaseWait.Visible = False
        End With
    End Sub
    Private Sub btnContentConvert_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnContentConvert.MouseEnter
        With btnContentConvert
            .ForeColor = Color.Blue
            .BackColor = Color.White
        End With
        With pnlDescription
            .Visible = True
        End With
        With lblDescription
            .Text = "Vasont Content Preparation"
        End With
        With txtDescription
            .Text = "This feature will help you convert existing DITA content normally stored in TFS by modifying your files, conforming them to Vasont requirements."
        End With
    End Sub
    Private Sub btnContentConvert_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnContentConvert.MouseLeave
        With btnContentConvert
            .ForeColor = Color.Black
            .BackColor = Color.White
        End With
        With pnlDescription
            .Visible = False
        End With
        With lblDescription
            .Text = ""
        End With
        With txtDescription
            .Text = ""
        End With
    End Sub

#End Region

#End Region

#Region " DITAVAL Creator "
    Private Sub btnDITAVALCreator_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDITAVALCreator.Click
        'hide home panel & show DITAVAL Creator
        With pnlHome
            .Visible = False
        End With
        With pnlDitavalCreator
            .Visible = True
            .Location = New Drawing.Point(1, 33)
        End With
        With pnlVasontPrep
            picCheck1.Visible = False
            picCheck2.Visible = False
            picCheck3.Visible = False
            picCheck4.Visible = False
            piccheck5.Visible = False
            picWaitLoader.Visible = False
            lblPleaseWait.Visible = False
        End With
    End Sub
    Private Sub btnDITAVALCreator_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDITAVALCreator.MouseEnter
        With btnDITAVALCreator
            .ForeColor = Color.Blue
            .BackColor = Color.White
        End With
        With pnlDescription
            .Visible = True
        End With
        With lblDescription
            .Text = "DITAVAL Creator"
        End With
        With txtDescription
            .Text = "The DITAVAL Wizard allows you to easily create a .ditaval file for filtering content in your XML transformations."
        End With
    End Sub
    Private Sub btnDITAVALCreator_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDITAVALCreator.MouseLeave
        With btnDITAVALCreator
            .ForeColor = Color.Black
            .BackColor = Color.White
        End With
        With pnlDescription
            .Visible = False
        End With
        With lblDescription
            .Text = ""
        End With
        With txtDescription
            .Text = ""
        End With
    End Sub
#End Region

#Region " DITA-OT Installer – Home / Mouse Hover / Mouse Clicked "
    ''' <summary>
    ''' Home icon on the installer panel: hides the panel and shows the home panel again; the panel
    ''' keeps its (1, 33) position for the next opening.
    ''' </summary>
    Private Sub picHome_Installer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picHome_Installer.Click
        pnlDITAOTInstaller.Visible = False
        pnlHome.Visible = True
    End Sub
    Private Sub picHome_Installer_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picHome_Installer.MouseEnter
        picHome_Installer.Image = My.Resources.home_enter
    End Sub
    Private Sub picHome_Installer_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picHome_Installer.MouseLeave
        picHome_Installer.Image = My.Resources.home_out
    End Sub
#End Region

#Region " DITA-OT Installer – Get the DITA-OT-TALLENEX Package / Keep DITA Running "

    ''' <summary>
    ''' Process.Start with an address opens it with the shell's default handler, normally the
    ''' browser.
    ''' </summary>
    Private Sub LinkLabel4_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        Process.Start(GlobalVariables.Help_DITAOT)
    End Sub
    Private Sub LinkLabelCopy_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelCopy.LinkClicked
        Process.Start(GlobalVariables.WIKI_DitaOt)
    End Sub
    Private Sub btnDownloadDITAOT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDownloadDITAOT.Click
        Process.Start(GlobalVariables.LocationOfDitaOtOnServer)
    End Sub
#End Region

#Region " DITA-OT Installer – Check for Updates "
    ''' <summary>
    ''' Passes, in order, the local version file, the installer download address, the address of the
    ''' remote version list and a temporary path for the downloaded list.
    ''' </summary>
    Private Sub btnCheckforDITAOTUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCheckforDITAOTUpdate.Click
        CheckForNewVersionOfDITAOTInstaller("C:\DITA-OT\DITA-OT-TALLENEX\tallenex_version.txt", _
                         "http://documentation.example/Help/SelvoTix_Tools/DITAOTInstaller/release/setup.exe", _
                         "http://documentation.example/Help/SelvoTix_Tools/DITAOTInstaller/release/versioninfo.txt", _
                         "C:\temp\DITA-OT_versioninfo.txt")
    End Sub
#End Region

#Region " CheckForNewVersionOfDITAOTInstaller "
    ''' <summary>
    ''' Compares the installed version with a downloaded list and puts the panel in one of two
    ''' states. The first line of currentVersion becomes GlobalVariables.CurrentVersionText, then
    ''' each line of the list is tested in turn. A later line overwrites what an earlier one showed,
    ''' so the last non-empty line decides. Example: local 1.2 and a list of "1.2" then "1.3" gives
    ''' "New version available! 1.3". The temporary copy is deleted at the end.
    ''' </summary>
    Private Sub CheckForNewVersionOfDITAOTInstaller(ByRef currentVersion As String, ByRef newVersionDownloadLink As String, ByRef versionInfoLink As String, ByRef versionInfoDownloadLocation As String)
        ' Downloads version info file from the Web site
        On Error GoTo DITAOTBoom

        ' The arguments are: no credentials, a progress dialog shown, a 5 second connection timeout,
        ' and overwrite of any earlier copy. Any failure jumps to DITAOTBoom at the end, which
        ' leaves the panel unchanged and shows the error.
        My.Computer.Network.DownloadFile(versionInfoLink, versionInfoDownloadLocation, String.Empty, String.Empty, True, 5000, True)

        ' If the local file is missing, the jump to DITAOTBoom happens here, after the download,
        ' so the temporary copy stays on disk.
        Dim sr As New StreamReader(currentVersion)
        Using sr
            GlobalVariables.CurrentVersionText = sr.ReadLine
        End Using

        Dim srv As New StreamReader(versionInfoDownloadLocation)
        Using srv
            Dim line As String
            ' Do...Loop While tests after the body, so the final Nothing from ReadLine also passes
            ' through the If. VB compares Nothing as an empty string, so it matches neither branch
            ' while the local version text is not empty.
            Do
                line = srv.ReadLine
                ' An equal line shows the up-to-date message and the coffee picture, and hides the
                ' download button and the warnings.
                If line = GlobalVariables.CurrentVersionText Then
                    With txtNewDITAOTVersion
                        .Text = "You have the most current version available!" & ControlChars.NewLine & "Have a nice day!"
                        .Visible = True
                        btnDownloadDITAOT.Visible = False
                        picCoffee.Visible = True
                        picImportantBlue.Visible = False
                        lblNoDITAOTFound.Visible = False
                    End With
                ElseIf line <> GlobalVariables.CurrentVersionText And line <> "" Then
                    With txtNewDITAOTVersion
                        .Text = "New version available!  " & line _
                                & ControlChars.NewLine _
                                & "Do you wish to download it?"
                        .ForeColor = Color.FromArgb(61, 150, 207)
                        .Visible = True
                    End With
                    btnDownloadDITAOT.Visible = True
                    picCoffee.Visible = False
                    picImportantBlue.Visible = False
                    lblNoDITAOTFound.Visible = False
                End If
                ' Widened on every pass, so the result area is visible once the loop ends.
                With grpDITAOTUpdates
                    .Size = New Size(555, 186)
                End With
            Loop While (line IsNot Nothing)
        End Using
' Clean up
'  Kill the temporary file, they are temporary after all...
        My.Computer.FileSystem.DeleteFile(versionInfoDownloadLocation)
' Reached after both the normal path and an error; Err.Number is 0 on the normal path, so the
' message box appears only for a failure.
DITAOTBoom:
        If Err.Number <> 0 Then MsgBox(Err.Number & ": " & Err.Description)
    End Sub
#End Region

#Region " Vasont Content Preparation – Home – Mouse Hover/Click "
    ''' <summary>
    ''' Returns to the home panel; the preparation panel keeps its check marks until it is opened
    ''' again, which resets them.
    ''' </summary>
    Private Sub picHome_VasontPrep_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picHome_VasontPrep.Click
        pnlHome.Visible = True
        pnlVasontPrep.Visible = False
    End Sub
    Private Sub picHome_VasontPrep_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picHome_VasontPrep.MouseEnter
        picHome_VasontPrep.Image = My.Resources.home_enter
    End Sub
    Private Sub picHome_VasontPrep_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picHome_VasontPrep.MouseLeave
        picHome_VasontPrep.Image = My.Resources.home_out
    End Sub
#End Region

#Region " Content Crawler "
    ''' <summary>
    ''' Opens the crawler form's default instance without blocking this window.
    ''' </summary>
    Private Sub btnContentCrawler_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnContentCrawler.Click
        frmContentCrawler.Show()
    End Sub
#End Region

#Region " Vasont Content Preparation – Select the location of files to prepare "
    ''' <summary>
    ''' Lets the user pick the folder to prepare and stores the box's text in the registry straight
    ''' away.
    ''' </summary>
    Private Sub btnSelectConvertFileLocation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelectConvertFileLocation.Click
        With txtLocationOfConvertFiles
            ' Clears the red, right-aligned prompt style that btnBeginConversion_Click applies
            ' when no folder was chosen.
            .TextAlign = HorizontalAlignment.Left
            .ForeColor = Color.Black
        End With

        Dim LocaToPrepVasont As New FolderBrowserDialog()
        LocaToPrepVasont.RootFolder = Environment.SpecialFolder.Desktop
        ' An empty box starts the browser at the C drive root; otherwise it starts at the path in
        ' the box.
        If txtLocationOfConvertFiles.Text = "" Then
            LocaToPrepVasont.SelectedPath = "C:\"
        Else
            LocaToPrepVasont.SelectedPath = txtLocationOfConvertFiles.Text
        End If
        LocaToPrepVasont.Description = "Select the location of the files to convert"
        ' Only OK changes the box; Cancel leaves the previous text.
        If LocaToPrepVasont.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtLocationOfConvertFiles.Text = LocaToPrepVasont.SelectedPath
        End If
        ' Runs whether or not the dialog was confirmed, so a cancelled dialog stores the box's
        ' current text unchanged.
        SaveSetting("SelvoTix DITA Tools", "Locations", "Conversion", txtLocationOfConvertFiles.Text)
    End Sub
#End Region

#Region " Vasont Content Preparation – Begin Conversion "

    ''' <summary>
    ''' Entry point for a conversion run. It disables the button, resets the flags and optionally
    ''' saves the folder. CheckFoldersAndFiles then validates the folder and counts its files. The
    ''' handler either reports a problem and re-enables the button, or starts BackgroundWorker1. The
    ''' button stays disabled while the worker runs and RunWorkerCompleted re-enables it, so this
    ''' button cannot call RunWorkerAsync while the worker is busy.
    ''' </summary>
    Private Sub btnBeginConversion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBeginConversion.Click
        btnBeginConversion.Enabled = False
        ' Both flags are written by CheckFoldersAndFiles, so they are cleared before it runs;
        ' otherwise a previous result would carry into this one.
        CancelStatus = False
        ErrorsInCheckingFolders = False

        ' Saved before the check, so a run that fails validation still remembers the folder.
        If cbSaveAsDefaultLocation.Checked = True Then
            SaveSetting("SelvoTix DITA Tools", "Locations", "Conversion", txtLocationOfConvertFiles.Text)
        End If

        ' Decided before the folders are checked and the worker starts: an empty box, or the red
        ' prompt, is no folder.
        LocationOfConvertFiles = Not (txtLocationOfConvertFiles.Text = "" Or txtLocationOfConvertFiles.Text = "Select the location of the files to convert.  -->")

        ' Skipped for an empty or prompt location, which leaves both flags False so the code below
        ' reaches the "must select" branch.
        If LocationOfConvertFiles Then CheckFoldersAndFiles()

        ' Set only when the folder does not exist; the box keeps the path so the user can correct
        ' it.
        If ErrorsInCheckingFolders = True Then
            MsgBox("The expected files or folders were not found in: " & txtLocationOfConvertFiles.Text & _
                       ControlChars.NewLine & ControlChars.NewLine & _
                       "Please verify all necessary folders are in place. Please verify the files in your selected location and try again.", _
                       MsgBoxStyle.OkOnly, "SelvoTix DITA Tools - Folder not found")
            ' Re-enabled here because this early exit never reaches the worker, whose completion
            ' handler would otherwise do it.
            btnBeginConversion.Enabled = True
            Exit Sub
        End If

        ' CancelStatus is True when the user pressed Cancel on the file summary, and
        ' CheckFoldersAndFiles has then already re-enabled the button.
        If CancelStatus = False Then
            ' The wait indicator is shown first and hidden again at once when there is no
            ' location; for a real run it stays up until RunWorkerCompleted hides it.
            picWaitLoader.Visible = True
            lblPleaseWait.Visible = True
            If LocationOfConvertFiles = False Then
                picWaitLoader.Visible = False
                lblPleaseWait.Visible = False
                MsgBox("You must select the location of the files to convert.", MsgBoxStyle.Exclamation)
                With txtLocationOfConvertFiles
                    ' The prompt is the exact string the LocationOfConvertFiles test recognises,
                    ' so pressing the button again without choosing a folder lands here again.
                    .Text = "Select the location of the files to convert.  -->"
                    .TextAlign = HorizontalAlignment.Right
                    .ForeColor = Color.Red
                End With
                btnSelectConvertFileLocation.Focus()
                btnBeginConversion.Enabled = True
                Exit Sub
            Else
                BackgroundWorker1.RunWorkerAsync()
            End If
        ElseIf CancelStatus = True Then
            Exit Sub
        End If
        Exit Sub
READERROR:
        On Error Resume Next
        Select Case Err.Number
            Case 0
                Resume Next
            Case 76
                Resume Next
        End Select
        MsgBox(Err.Number & ": " & Err.Description & ControlChars.NewLine & ControlChars.NewLine & "If you continue to receive this error, contact Dana.")
    End Sub

    ''' <summary>
    ''' Checks that the chosen folder exists, counts the files directly inside each of its seven
    ''' content folders, creates any of those folders that is missing, and asks the user to confirm.
    ''' The results leave through form state: GlobalVariables.FilesFoundCount, CancelStatus,
    ''' ErrorsInCheckingFolders and the button's Enabled state. Example: 3 files in concepts and 2
    ''' in tasks, with the rest empty, shows Concepts = 3, Tasks = 2, Total Files = 5.
    ''' </summary>
    Sub CheckFoldersAndFiles()
        'Cycles thru folders in the selected path and shows how many files in each folder
        On Error GoTo DirRoutine_Err
        Dim FolderPath As String = txtLocationOfConvertFiles.Text
        Dim ConceptCount As Integer = 0
        Dim ConrefCount As Integer = 0
        Dim ImageCount As Integer = 0
        Dim MapCount As Integer = 0
        Dim f As String
        Dim di As IO.DirectoryInfo
        Dim files() As String
        Dim strFileList As String
        Dim reference As Integer = 0
        Dim task As Integer = 0
        Dim topic As Integer = 0


        ' Reset before counting; every file found in any of the seven folders adds one.
        GlobalVariables.FilesFoundCount = 0
        di = New IO.DirectoryInfo(FolderPath)
        ' Error 76 is VB's path-not-found code; raising it jumps to DirRoutine_Err, which sets
        ' ErrorsInCheckingFolders, before any folder is created or the summary is shown.
        If Not di.Exists Then Err.Raise(76)

        strFileList = FolderPath & "\concepts\"
        If IO.Directory.Exists(strFileList) Then
            ' Only files directly in the folder count; subfolders and their contents are left out.
            files = IO.Directory.GetFiles(FolderPath & "\concepts\", "*.*", SearchOption.TopDirectoryOnly)
            For Each f In files
                ConceptCount += 1
                GlobalVariables.FilesFoundCount += 1
            Next
        Else
            ' A missing content folder is created empty, so the worker steps that list these
            ' folders find every one of them.
            My.Computer.FileSystem.CreateDirectory(strFileList)
        End If
        strFileList = FolderPath & "\conrefs\"
        If IO.Directory.Exists(strFileList) Then
            files = IO.Directory.GetFiles(FolderPath & "\conrefs\", "*.*", SearchOption.TopDirectoryOnly)
            For Each f In files
                ConrefCount += 1
                GlobalVariables.FilesFoundCount += 1
            Next
        Else
            My.Computer.FileSystem.CreateDirectory(strFileList)
        End If
        strFileList = FolderPath & "\images\"
        If IO.Directory.Exists(strFileList) Then
            files = IO.Directory.GetFiles(FolderPath & "\images\", "*.*", SearchOption.TopDirectoryOnly)
            For Each f In files
                ImageCount += 1
                GlobalVariables.FilesFoundCount += 1
            Next
        Else
            My.Computer.FileSystem.CreateDirectory(strFileList)
        End If
        strFileList = FolderPath & "\maps\"
        If IO.Directory.Exists(strFileList) Then
            files = IO.Directory.GetFiles(FolderPath & "\maps\", "*.*", SearchOption.TopDirectoryOnly)
            For Each f In files
                MapCount += 1
                GlobalVariables.FilesFoundCount += 1
            Next
        Else
            My.Computer.FileSystem.CreateDirectory(strFileList)
        End If
        strFileList = FolderPath & "\references\"
        If IO.Directory.Exists(strFileList) Then
            files = IO.Directory.GetFiles(strFileList, "*.*", SearchOption.TopDirectoryOnly)
            For Each f In files
                reference += 1
                GlobalVariables.FilesFoundCount += 1
            Next
        Else
            My.Computer.FileSystem.CreateDirectory(strFileList)
        End If
        strFileList = FolderPath & "\tasks\"
        If IO.Directory.Exists(strFileList) Then
            files = IO.Directory.GetFiles(FolderPath & "\tasks\", "*.*", SearchOption.TopDirectoryOnly)
            For Each f In files
                task += 1
                GlobalVariables.FilesFoundCount += 1
            Next
        Else
            My.Computer.FileSystem.CreateDirectory(strFileList)
        End If
        strFileList = FolderPath & "\topics\"
        If IO.Directory.Exists(strFileList) Then
            files = IO.Directory.GetFiles(FolderPath & "\topics\", "*.*", SearchOption.TopDirectoryOnly)
            For Each f In files
                topic += 1
                GlobalVariables.FilesFoundCount += 1
            Next
        Else
            My.Computer.FileSystem.CreateDirectory(strFileList)
        End If

        ' The summary lists each folder's count and the total, and asks whether to go on.
        Dim title As String = "SelvoTix DITA Tools - Number of files found in selected location"
        Dim Message As String = "The following file types and their amounts have been identified." & _
                                ControlChars.NewLine & ControlChars.NewLine & "Concepts = " & ConceptCount & _
                                ControlChars.NewLine & "Conrefs = " & ConrefCount & _
                                ControlChars.NewLine & "Images = " & ImageCount & _
                                ControlChars.NewLine & "Ditamaps = " & MapCount & _
                                ControlChars.NewLine & "References = " & reference & _
                                ControlChars.NewLine & "Tasks = " & task & _
                                ControlChars.NewLine & "Topics = " & topic & _
                                ControlChars.NewLine & "___________________________" & _
                                ControlChars.NewLine & "Total Files = " & GlobalVariables.FilesFoundCount & _
                                ControlChars.NewLine & ControlChars.NewLine & "Do you want to continue preparing the files?"
        Dim style As MsgBoxStyle = MsgBoxStyle.OkCancel

        Dim response As MsgBoxResult

        ' OK lets the run continue; Cancel, or closing the box, sets CancelStatus, which stops
        ' btnBeginConversion_Click.
        response = MsgBox(Message, style, title)
        If response = MsgBoxResult.Ok Then ' User chose Yes.
            btnBeginConversion.Enabled = False
            CancelStatus = False
        Else ' User chose No.
            btnBeginConversion.Enabled = True
            CancelStatus = True
        End If
DirRoutine_Err:
        Select Case Err.Number
            Case 0
                Resume Next
            Case 76
                ' Only error 76 marks the folder as missing; other error numbers set no flag.
                ErrorsInCheckingFolders = True
        End Select
        On Error Resume Next

    End Sub

    ''' <summary>
    ''' Runs on a worker thread, one step after another in a fixed order, because each step works on
    ''' the files the previous one left. Renaming .dita to .xml comes first, so the later steps find
    ''' *.xml files. Read-only flags are cleared before anything is rewritten. Topic files are moved
    ''' into concepts before the content rewrite, so they get the concept rules. Ids and maps are
    ''' handled after that, and extensions are removed last.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' btnBeginConversion_Click starts this only for a chosen folder.
        'modules
        ChangeFileExtensions()
        RemoveReadOnlyStatus()
        MoveAllTopicFiles()
        ProcessContentFiles()
        ReplaceGenericTopicId()
        ProcessDitamaps()
        ' Last, because every earlier step lists *.xml files and would find nothing once the
        ' extension is gone.
        RemoveXmlExtensions()
    End Sub

    ''' <summary>
    ''' Raised on the UI thread, so it may update controls. Errors inside the steps are handled
    ''' there, so e.Error only carries what escapes them. Whatever the outcome, the button is
    ''' re-enabled and the wait indicator hidden, so that a failed run can be started again.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' Restored first, on every outcome, before any message is shown.
        With Me
            .btnBeginConversion.Enabled = True
            .picWaitLoader.Visible = False
            .lblPleaseWait.Visible = False
        End With
        If Not e.Error Is Nothing Then
            MessageBox.Show(e.Error.Message)
        ElseIf e.Cancelled Then
            MessageBox.Show("Task cancelled!")
        Else
            dlgConversionComplete.ShowDialog()

        End If
    End Sub

    ''' <summary>
    ''' Renames each *.dita file in concepts, conrefs, references, tasks and topics to .xml, so
    ''' concepts\intro.dita becomes concepts\intro.xml. Images and maps are not touched.
    ''' </summary>
    Sub ChangeFileExtensions()
        ' Changes the file extension of every file in the content folders from ".dita" to ".xml"
        On Error GoTo READERROR
        Dim files() As String = Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\concepts", "*.dita")
        Dim newname As String
        Dim concept As String

        For Each concept In files
            newname = concept.Replace(".dita", ".xml")
            System.IO.File.Move(concept, newname)
        Next

        files = Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\conrefs", "*.dita")
        Dim conref As String

        For Each conref In files
            newname = conref.Replace(".dita", ".xml")
            System.IO.File.Move(conref, newname)
        Next

        files = Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\references", "*.dita")
        Dim reference As String

        For Each reference In files
            newname = reference.Replace(".dita", ".xml")
            System.IO.File.Move(reference, newname)
        Next

        files = Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\tasks", "*.dita")
        Dim task As String

        For Each task In files
            newname = task.Replace(".dita", ".xml")
            System.IO.File.Move(task, newname)
        Next

        files = Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\topics", "*.dita")
        Dim topic As String

        For Each topic In files
            newname = topic.Replace(".dita", ".xml")
            System.IO.File.Move(topic, newname)
        Next
        Exit Sub
' Any error is shown and the method returns; there is no Resume, so the folders not yet reached
' keep their .dita names.
READERROR:
        Select Case Err.Number
            Case 0
                MsgBox(Err.Description)
            Case Else
                MsgBox(Err.Number & ": " & Err.Description)
        End Select
        On Error Resume Next
    End Sub

    ''' <summary>
    ''' Clears the read-only flag on every file in the seven content folders, so the later rewrites
    ''' and renames can replace the files. On Error Resume Next lets a failing file be passed over.
    ''' </summary>
    Sub RemoveReadOnlyStatus()
        On Error Resume Next
        Dim files() As String = Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\concepts", "*.*")
        Dim currentFilesAttributes As System.IO.FileAttributes
        Dim concept As String
        For Each concept In files
            currentFilesAttributes = System.IO.File.GetAttributes(concept)
            ' True exactly when the ReadOnly bit is already set, because Or then leaves the value
            ' unchanged: ReadOnly plus Archive, Or ReadOnly, equals itself, while Archive alone
            ' does not.
            If (currentFilesAttributes = (currentFilesAttributes Or System.IO.FileAttributes.ReadOnly)) Then
                ' SetAttributes writes back the value returned by Form1.RemoveAttribute; files
                ' without the flag are not touched.
                currentFilesAttributes = Form1.RemoveAttribute(currentFilesAttributes, System.IO.FileAttributes.ReadOnly)
                System.IO.File.SetAttributes(concept, currentFilesAttributes)
                Console.WriteLine("The {0} file is no longer readonly.", concept)
            End If
        Next

        files = Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\conrefs", "*.*")
        Dim conref As String
        For Each conref In files
            currentFilesAttributes = System.IO.File.GetAttributes(conref)
            If (currentFilesAttributes = (currentFilesAttributes Or System.IO.FileAttributes.ReadOnly)) Then
                currentFilesAttributes = Form1.RemoveAttribute(currentFilesAttributes, System.IO.FileAttributes.ReadOnly)
                System.IO.File.SetAttributes(conref, currentFilesAttributes)
                Console.WriteLine("The {0} file is no longer readonly.", conref)
            End If
        Next

        files = Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\images", "*.*")
        Dim image As String
        For Each image In files
            currentFilesAttributes = System.IO.File.GetAttributes(image)
            If (currentFilesAttributes = (currentFilesAttributes Or System.IO.FileAttributes.ReadOnly)) Then
                currentFilesAttributes = Form1.RemoveAttribute(currentFilesAttributes, System.IO.FileAttributes.ReadOnly)
                System.IO.File.SetAttributes(image, currentFilesAttributes)
                Console.WriteLine("The {0} file is no longer readonly.", image)
            End If
        Next

        files = Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\maps", "*.*")
        Dim map As String
        For Each map In files
            currentFilesAttributes = System.IO.File.GetAttributes(map)
            If (currentFilesAttributes = (currentFilesAttributes Or System.IO.FileAttributes.ReadOnly)) Then
                currentFilesAttributes = Form1.RemoveAttribute(currentFilesAttributes, System.IO.FileAttributes.ReadOnly)
                System.IO.File.SetAttributes(map, currentFilesAttributes)
                Console.WriteLine("The {0} file is no longer readonly.", map)
            End If
        Next

        files = Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\references", "*.*")
        Dim reference As String
        For Each reference In files
            currentFilesAttributes = System.IO.File.GetAttributes(reference)
            If (currentFilesAttributes = (currentFilesAttributes Or System.IO.FileAttributes.ReadOnly)) Then
                currentFilesAttributes = Form1.RemoveAttribute(currentFilesAttributes, System.IO.FileAttributes.ReadOnly)
                System.IO.File.SetAttributes(reference, currentFilesAttributes)
                Console.WriteLine("The {0} file is no longer readonly.", reference)
            End If
        Next

        files = Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\tasks", "*.*")
        Dim task As String
        For Each task In files
            currentFilesAttributes = System.IO.File.GetAttributes(task)
            If (currentFilesAttributes = (currentFilesAttributes Or System.IO.FileAttributes.ReadOnly)) Then
                currentFilesAttributes = Form1.RemoveAttribute(currentFilesAttributes, System.IO.FileAttributes.ReadOnly)
                System.IO.File.SetAttributes(task, currentFilesAttributes)
                Console.WriteLine("The {0} file is no longer readonly.", task)
            End If
        Next
        files = Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\topics", "*.*")
        Dim topic As String
        For Each topic In files
            currentFilesAttributes = System.IO.File.GetAttributes(topic)
            If (currentFilesAttributes = (currentFilesAttributes Or System.IO.FileAttributes.ReadOnly)) Then
                currentFilesAttributes = Form1.RemoveAttribute(currentFilesAttributes, System.IO.FileAttributes.ReadOnly)
                System.IO.File.SetAttributes(topic, currentFilesAttributes)
                Console.WriteLine("The {0} file is no longer readonly.", topic)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Two passes. The first strips "../images/" from every content folder, so
    ''' href="../images/fig1.png" becomes href="fig1.png". The second rewrites references and root
    ''' elements. A folder that is gone (topics, once MoveAllTopicFiles has deleted it) is passed
    ''' over; a file that cannot be read or written stops the run, and the error reaches
    ''' RunWorkerCompleted.
    ''' </summary>
    Sub ProcessContentFiles()
        On Error GoTo READERROR
        Dim files() As String
        Dim concept As String
        Dim reader As System.IO.StreamReader
        Dim writer As System.IO.StreamWriter
        Dim data As String

        ' First pass: every .xml file in the five text folders is read whole, changed in memory
        ' and written back.
        files = Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\concepts", "*.xml")
        For Each concept In files
            reader = File.OpenText(concept)
            data = reader.ReadToEnd()
            reader.Close()
            ' Every occurrence anywhere in the text is removed, in element content as well as in
            ' attributes.
            data = data.Replace("../images/", "")
            ' File.CreateText truncates the file, so the reader is closed first and the whole
            ' content is held in data in between.
            writer = File.CreateText(concept)
            writer.WriteLine(data)
            writer.Close()
        Next

        files = Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\conrefs", "*.xml")
        Dim conref As String
        For Each conref In files
            reader = File.OpenText(conref)
            data = reader.ReadToEnd()
            reader.Close()
            data = data.Replace("../images/", "")
            writer = File.CreateText(conref)
            writer.WriteLine(data)
            writer.Close()
        Next

        files = Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\references", "*.xml")
        Dim reference As String
        For Each reference In files
            reader = File.OpenText(reference)
            data = reader.ReadToEnd()
            reader.Close()
            data = data.Replace("../images/", "")
            writer = File.CreateText(reference)
            writer.WriteLine(data)
            writer.Close()
        Next

        files = Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\tasks", "*.xml")
        Dim task As String
        For Each task In files
            reader = File.OpenText(task)
            data = reader.ReadToEnd()
            reader.Close()
            data = data.Replace("../images/", "")
            writer = File.CreateText(task)
            writer.WriteLine(data)
            writer.Close()
        Next

        files = Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\topics", "*.xml")
        Dim topic As String
        For Each topic In files
            reader = File.OpenText(topic)
            data = reader.ReadToEnd()
            reader.Close()
            data = data.Replace("../images/", "")
            writer = File.CreateText(topic)
            writer.WriteLine(data)
            writer.Close()
        Next
        ' Link pairs for the second pass. A folder-relative link becomes a typed link to the bare
        ' file name, so href="../tasks/install.xml" becomes type="task" href="install.xml". Conref
        ' links only lose the folder. Links into ../topics/ are typed topic here, whereas
        ' ProcessDitamaps types them concept.
        Dim topicLink As String = "href=""../topics/"
        Dim topicType As String = "type=""topic"" href="""
        Dim conceptLink As String = "href=""../concepts/"
        Dim conceptType As String = "type=""concept"" href="""
        Dim taskLink As String = "href=""../tasks/"
        Dim taskType As String = "type=""task"" href="""
        Dim refLink As String = "href=""../references/"
        Dim refType As String = "type=""reference"" href="""
        Dim conrefLink As String = "conref=""../conrefs/"
        Dim conrefType As String = "conref="""
        ' The second pass covers concepts, references, tasks and topics; conrefs get only the
        ' image change from the first pass.
        files = Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\concepts", "*.xml")
        For Each concept In files
            reader = File.OpenText(concept)
            data = reader.ReadToEnd()
            reader.Close()

            data = data.Replace(topicLink, topicType)
            data = data.Replace(conceptLink, conceptType)
            data = data.Replace(taskLink, taskType)
            data = data.Replace(refLink, refType)
            data = data.Replace(conrefLink, conrefType)

            ' The public DOCTYPE address is first shortened to topic.dtd and renamed to
            ' concept.dtd further down. In the opposite order the address would become
            ' .../concept.dtd and no longer match, so it would stay in full.
            data = data.Replace("<!DOCTYPE topic", "<!DOCTYPE concept")
            data = data.Replace("""http://docs.oasis-open.org/dita/v1.1/OS/dtd/topic.dtd""", """topic.dtd""")
            ' <body> becomes <conbody> and </body> becomes </conbody>.
            data = data.Replace("<body", "<conbody")
            data = data.Replace("/body>", "/conbody>")
            ' In this loop the patterns have no trailing space or bracket, so any text containing
            ' <topic or /topic changes, <topic id="a"> and </topic> included; the other three
            ' loops match only "<topic " and "/topic>".
            data = data.Replace("<topic", "<concept")
            data = data.Replace("/topic", "/concept")
            data = data.Replace("topic.dtd", "concept.dtd")
            ' Cross references follow the renamed files: a.dita" becomes a.xml", and a.dita#sect
            ' becomes a.xml#sect.
            data = data.Replace(".dita""", ".xml""")
            data = data.Replace(".dita#", ".xml#")
            writer = File.CreateText(concept)
            writer.WriteLine(data)
            writer.Close()
        Next

        ' Reference files get the same concept DOCTYPE, root and body here as the concepts folder.
        files = Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\references", "*.xml")

        For Each reference In files
            reader = File.OpenText(reference)
            data = reader.ReadToEnd()
            reader.Close()

            data = data.Replace(topicLink, topicType)
            data = data.Replace(conceptLink, conceptType)
            data = data.Replace(taskLink, taskType)
            data = data.Replace(refLink, refType)
            data = data.Replace(conrefLink, conrefType)

            data = data.Replace("<!DOCTYPE topic", "<!DOCTYPE concept")
            data = data.Replace("""http://docs.oasis-open.org/dita/v1.1/OS/dtd/topic.dtd""", """topic.dtd""")
            data = data.Replace("<body", "<conbody")
            data = data.Replace("/body>", "/conbody>")
            data = data.Replace("<topic ", "<concept ")
            data = data.Replace("/topic>", "/concept>")
            data = data.Replace("topic.dtd", "concept.dtd")
            data = data.Replace(".dita""", ".xml""")
            data = data.Replace(".dita#", ".xml#")
            writer = File.CreateText(reference)
            writer.WriteLine(data)
            writer.Close()
        Next

        ' Task files likewise receive the concept DOCTYPE, root and body.
        files = Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\tasks", "*.xml")

        For Each task In files
            reader = File.OpenText(task)
            data = reader.ReadToEnd()
            reader.Close()

            data = data.Replace(topicLink, topicType)
            data = data.Replace(conceptLink, conceptType)
            data = data.Replace(taskLink, taskType)
            data = data.Replace(refLink, refType)
            data = data.Replace(conrefLink, conrefType)

            data = data.Replace("<!DOCTYPE topic", "<!DOCTYPE concept")
            data = data.Replace("""http://docs.oasis-open.org/dita/v1.1/OS/dtd/topic.dtd""", """topic.dtd""")
            data = data.Replace("<body", "<conbody")
            data = data.Replace("/body>", "/conbody>")
            data = data.Replace("<topic ", "<concept ")
            data = data.Replace("/topic>", "/concept>")
            data = data.Replace("topic.dtd", "concept.dtd")
            data = data.Replace(".dita""", ".xml""")
            data = data.Replace(".dita#", ".xml#")
            writer = File.CreateText(task)
            writer.WriteLine(data)
            writer.Close()
        Next

        ' After MoveAllTopicFiles this folder no longer exists, and the resulting error 76 is
        ' resumed by the handler at the end.
        files = Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\topics", "*.xml")

        For Each topic In files
            reader = File.OpenText(topic)
            data = reader.ReadToEnd()
            reader.Close()

            data = data.Replace(topicLink, topicType)
            data = data.Replace(conceptLink, conceptType)
            data = data.Replace(taskLink, taskType)
            data = data.Replace(refLink, refType)
            data = data.Replace(conrefLink, conrefType)

            data = data.Replace("<!DOCTYPE topic", "<!DOCTYPE concept")
            data = data.Replace("""http://docs.oasis-open.org/dita/v1.1/OS/dtd/topic.dtd""", """topic.dtd""")
            data = data.Replace("<body", "<conbody")
            data = data.Replace("/body>", "/conbody>")
            data = data.Replace("<topic ", "<concept ")
            data = data.Replace("/topic>", "/concept>")
            data = data.Replace("topic.dtd", "concept.dtd")
            data = data.Replace(".dita""", ".xml""")
            data = data.Replace(".dita#", ".xml#")
            writer = File.CreateText(topic)
            writer.WriteLine(data)
            writer.Close()
        Next
        Exit Sub
READERROR:
        If Err.Number = 76 Then Resume Next
        Throw Err.GetException()
    End Sub

    ''' <summary>
    ''' Fills placeholder ids with each file's own name, so every conceptId, referenceId and taskId
    ''' in concepts\install.xml becomes install. All three placeholders are replaced in every
    ''' folder, so a placeholder of any kind takes the name of the file it is in. Former topic files
    ''' are handled in the concepts loop, because MoveAllTopicFiles has already moved them there.
    ''' </summary>
    Sub ReplaceGenericTopicId()
        On Error Resume Next
        Dim files() As String = Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\concepts", "*.xml")
        Dim fileName As String
        Dim concept As String
        Dim reader As System.IO.StreamReader
        Dim writer As System.IO.StreamWriter
        Dim data As String

        For Each concept In files
            ' The name without its extension, so the id does not carry .xml.
            fileName = Path.GetFileNameWithoutExtension(concept)
            reader = File.OpenText(concept)
            data = reader.ReadToEnd()
            reader.Close()
            data = data.Replace("conceptId", fileName)
            data = data.Replace("referenceId", fileName)
            data = data.Replace("taskId", fileName)
            writer = File.CreateText(concept)
            writer.WriteLine(data)
            writer.Close()
        Next

        files = Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\conrefs", "*.xml")
        Dim conref As String
        For Each conref In files
            fileName = Path.GetFileNameWithoutExtension(conref)
            reader = File.OpenText(conref)
            data = reader.ReadToEnd()
            reader.Close()
            data = data.Replace("conceptId", fileName)
            data = data.Replace("referenceId", fileName)
            data = data.Replace("taskId", fileName)
            writer = File.CreateText(conref)
            writer.WriteLine(data)
            writer.Close()
        Next

        files = Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\references", "*.xml")
        Dim reference As String
        For Each reference In files
            fileName = Path.GetFileNameWithoutExtension(reference)
            reader = File.OpenText(reference)
            data = reader.ReadToEnd()
            reader.Close()
            data = data.Replace("conceptId", fileName)
            data = data.Replace("referenceId", fileName)
            data = data.Replace("taskId", fileName)
            writer = File.CreateText(reference)
            writer.WriteLine(data)
            writer.Close()
        Next

        files = Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\tasks", "*.xml")
        Dim task As String
        For Each task In files
            fileName = Path.GetFileNameWithoutExtension(task)
            reader = File.OpenText(task)
            data = reader.ReadToEnd()
            reader.Close()
            data = data.Replace("conceptId", fileName)
            data = data.Replace("referenceId", fileName)
            data = data.Replace("taskId", fileName)
            writer = File.CreateText(task)
            writer.WriteLine(data)
            writer.Close()
        Next

        files = Directory.GetFiles(Me.txtLocationOfConvertFiles.Text & "\topics", "*.xml")
        Dim topic As String
        For Each topic In files
            fileName = Path.GetFileNameWithoutExtension(topic)
            reader = File.OpenText(topic)
            data = reader.ReadToEnd()
            reader.Close()
            data = data.Replace("conceptId", fileName)
            data = data.Replace("referenceId", fileName)
            data = data.Replace("taskId", fileName)
            writer = File.CreateText(topic)
            writer.WriteLine(data)
            writer.Close()
        Next
    End Sub

    ''' <summary>
    ''' Moves every file from topics into concepts and then deletes the topics folder. A name
    ''' already present in concepts is kept apart with a _dup suffix: topics\intro.xml, with
    ''' concepts\intro.xml already there, becomes concepts\intro_dup.xml. The new name always ends
    ''' in .xml, whatever the original extension.
    ''' </summary>
    Sub MoveAllTopicFiles()
        On Error GoTo READERROR
        Dim conceptsPath As String = Me.txtLocationOfConvertFiles.Text & "\concepts"
        Dim topicsPath As String = Me.txtLocationOfConvertFiles.Text & "\topics"
        Dim filePaths() As String = Directory.GetFiles(topicsPath, "*.*", IO.SearchOption.TopDirectoryOnly)
        Dim filePath As String
        Dim filename As String
        Dim newFileName As String
        For Each filePath In filePaths
            filename = Path.GetFileName(filePath)
            newFileName = Path.GetFileNameWithoutExtension(filePath) & "_dup.xml"
            If Not System.IO.File.Exists(conceptsPath & "\" & filename) Then
                My.Computer.FileSystem.MoveFile(filePath, conceptsPath & "\" & filename)
            Else
                ' Renamed in place first and then moved under the new name, so the existing
                ' concept file is not overwritten.
                My.Computer.FileSystem.RenameFile(filePath, newFileName)
                My.Computer.FileSystem.MoveFile(topicsPath & "\" & newFileName, conceptsPath & "\" & newFileName)
            End If
        Next
        ' ThrowIfDirectoryNonEmpty makes the delete fail if any file is still in topics, so an
        ' unmoved file is not deleted with the folder.
        My.Computer.FileSystem.DeleteDirectory(topicsPath, FileIO.DeleteDirectoryOption.ThrowIfDirectoryNonEmpty)
        Exit Sub
READERROR:
        ' Error 57 is reported to the user as duplicate files, and any other error is shown with its
        ' number.
        Select Case Err.Number
            Case 0
                Resume Next
            Case 57
                MsgBox("Duplicate files were identified when moving topic files to the concepts folder." & _
                       ControlChars.NewLine & ControlChars.NewLine & _
                       "You will need to verify that you want the files in:      " & Me.txtLocationOfConvertFiles.Text & "\topics" & ControlChars.NewLine & _
                       "to be moved to: " & ControlChars.NewLine & "     " & Me.txtLocationOfConvertFiles.Text & "\concepts" & ControlChars.NewLine & _
                       "and then move them manually.", MsgBoxStyle.Exclamation, "SelvoTix DITA Tools - Duplicate files found")
            Case Else
                MsgBox(Err.Number & ": " & Err.Description)
        End Select
        On Error Resume Next
    End Sub

    ''' <summary>
    ''' Rewrites every .ditamap in maps so its references match the converted content, turning
    ''' folder-relative hrefs into typed hrefs to bare file names. Topic links are typed concept
    ''' because MoveAllTopicFiles has already put topic files in concepts. Example:
    ''' href="../topics/intro.dita" becomes type="concept" href="intro.xml".
    ''' </summary>
    Sub ProcessDitamaps()
        On Error GoTo READERROR

        Dim FolderPath As String = Me.txtLocationOfConvertFiles.Text & "\maps"
        Dim mapFiles() As String = Directory.GetFiles(FolderPath, "*.ditamap")
        Dim map As String
        Dim reader As System.IO.StreamReader
        Dim writer As System.IO.StreamWriter
        Dim data As String
        For Each map In mapFiles
            reader = File.OpenText(map)
            data = reader.ReadToEnd()
            reader.Close()

            ' Each pattern includes the opening quote, so only hrefs that begin with one of these
            ' folders change.
            data = data.Replace("href=""../topics/", "type=""concept"" href=""")
            data = data.Replace("href=""../concepts/", "type=""concept"" href=""")
            data = data.Replace("href=""../tasks/", "type=""task"" href=""")
            data = data.Replace("href=""../references/", "type=""reference"" href=""")
            ' Only a .dita that ends a file name, followed by a quote or a #, changes, so a
            ' reference to "sub.ditamap" keeps its name.
            data = data.Replace(".dita""", ".xml""")
            data = data.Replace(".dita#", ".xml#")
            writer = File.CreateText(map)
            writer.WriteLine(data)
            writer.Close()
        Next
        Exit Sub
READERROR:
        ' Errors 20 and 76 resume at the next statement; any other error is shown and ends the
        ' method, leaving the remaining maps unchanged.
        Select Case Err.Number
            Case 0
                Resume Next
            Case 20
                Resume Next
            Case 76
                Resume Next
            Case Else
                MsgBox(Err.Number & ": " & Err.Description)
        End Select
        On Error Resume Next
    End Sub

    ''' <summary>
    ''' Strips .xml from file names in concepts, conrefs, references and tasks, so
    ''' concepts\install.xml becomes concepts\install. Maps keep their .ditamap names and the .xml
    ''' references written into them. On Error Resume Next passes over a file that cannot be
    ''' renamed.
    ''' </summary>
    Sub RemoveXmlExtensions()
        On Error Resume Next
        Dim conceptFolderPath As String = Me.txtLocationOfConvertFiles.Text & "\concepts"
        Dim conrefsFolderPath As String = Me.txtLocationOfConvertFiles.Text & "\conrefs"
        Dim referencesFolderPath As String = Me.txtLocationOfConvertFiles.Text & "\references"
        Dim tasksFolderPath As String = Me.txtLocationOfConvertFiles.Text & "\tasks"
        Dim files() As String = Directory.GetFiles(conceptFolderPath, "*.xml")
        Dim newFileName As String
        Dim oldFileName As String
        Dim fileText As String
        Dim concept As String
        For Each concept In files
            fileText = File.ReadAllText(concept)

            oldFileName = Path.GetFileName(concept)
            newFileName = conceptFolderPath & "\" & oldFileName
            newFileName = newFileName.Replace(".xml", "")
            File.Move(concept, newFileName)

        Next
        files = Directory.GetFiles(conrefsFolderPath, "*.xml")
        Dim conref As String

        For Each conref In files
            fileText = File.ReadAllText(conref)

            oldFileName = Path.GetFileName(conref)
            newFileName = conrefsFolderPath & "\" & oldFileName
            newFileName = newFileName.Replace(".xml", "")
            File.Move(conref, newFileName)

        Next
        files = Directory.GetFiles(referencesFolderPath, "*.xml")
        Dim reference As String

        For Each reference In files
            fileText = File.ReadAllText(reference)

            oldFileName = Path.GetFileName(reference)
            newFileName = referencesFolderPath & "\" & oldFileName
            newFileName = newFileName.Replace(".xml", "")
            File.Move(reference, newFileName)

        Next
        files = Directory.GetFiles(tasksFolderPath, "*.xml")
        Dim task As String

        For Each task In files
            fileText = File.ReadAllText(task)

            oldFileName = Path.GetFileName(task)
            newFileName = tasksFolderPath & "\" & oldFileName
            newFileName = newFileName.Replace(".xml", "")
            File.Move(task, newFileName)

        Next
        Select Case Err.Number
            Case 57
                On Error Resume Next

            Case Else

        End Select
    End Sub
    ''' <summary>
    ''' Opens a fixed help page with the shell's default handler.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Process.Start("https://wiki.example/wiki/display/IDT/Copying+files+to+the+Vasont+server")
    End Sub
    Private Sub LinkLabelLoad_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelLoad.LinkClicked
        Process.Start("https://wiki.example/wiki/display/IDT/Loading+files+into+Vasont")
    End Sub

#End Region

#Region " DITAVAL Creator - Home Icon Set "
    'Home Icon Set
    Private Sub picHome_DitavalCreator_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picHome_DitavalCreator.Click
        ' Returns to the home panel; the DITAVAL panel keeps its (1, 33) position for the next
        ' opening.
        pnlDitavalCreator.Visible = False
        pnlHome.Visible = True
    End Sub
#End Region

#Region " DITAVAL Creator – Learn More (Help) "
    Private Sub LinkLabel3_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Process.Start(GlobalVariables.Help_Ditaval)
    End Sub
    Private Sub LinkLabel5_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        Process.Start(GlobalVariables.WIKI_Ditavals)
    End Sub

#End Region

#Region " DITAVAL Creator – Run the DITAVAL Wizard "
    Private Sub btnRunDitavalWizard_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRunDitavalWizard.Click
        ' Shows the wizard form's default instance without blocking this window.
        frmDitavalWizard.Show()
    End Sub
#End Region



    ''' <summary>
    ''' Opens the main help location from GlobalVariables with the shell's default handler.
    ''' </summary>
    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        Process.Start(GlobalVariables.Help_Main)
    End Sub

    ''' <summary>
    ''' Reloads the stored settings, then shows the settings dialog modally, centred on this form;
    ''' On Error Resume Next passes over any error while loading or showing it.
    ''' </summary>
    Private Sub btnSettings_Click(sender As Object, e As EventArgs) Handles btnSettings.Click
        On Error Resume Next
        LoadRegistrySettings()
        frmSettings.StartPosition = FormStartPosition.CenterParent
        frmSettings.ShowDialog()
    End Sub
End Class
