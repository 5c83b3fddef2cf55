''' <summary>
''' Tests the version checks for the DITA-OT panel and for the program itself. Every test runs
''' inside RunProgram, in the shared xUnit "Program" collection, so these tests do not run in
''' parallel with others in that collection. Each test calls Serve with a version for one of the
''' version-info addresses and, for the panel, writes an installed version file. It then clicks
''' through a form and asserts on its labels and buttons. Serve is called again with a newer version
''' partway through, so the same form, when checked a second time, reports an update.
''' </summary>
<Collection("Program")>
Public Class VersionCheckTests
    ''' <summary>
    ''' Addresses handed to Serve: the first feeds the DITA-OT panel's update check, the second the
    ''' program's own Check for New Version.
    ''' </summary>
    Private Const DitaOtVersionInfo As String = "documentation.example/Help/SelvoTix_Tools/DITAOTInstaller/release/versioninfo.txt"
    Private Const ProgramVersionInfo As String = "documentation.example/Help/SelvoTix_Tools/RalleVan/release/versioninfo.txt"

    ''' <summary>
    ''' Lays down the DITA-OT install stand-in as start.sh does: the version file, and a link to it
    ''' under the literal backslash name that Mono's File.Exists looks for.
    ''' </summary>
    Private Shared Sub InstallDitaOt(ByVal version As String)
        Directory.CreateDirectory("C:/DITA-OT/DITA-OT-TALLENEX")
        IO.File.WriteAllText("C:/DITA-OT/DITA-OT-TALLENEX/tallenex_version.txt", version)
        ' WaitForExit holds the test until the link exists, so the form never reads the version
        ' before it is in place; the single quotes stop the shell from treating the backslashes as
        ' escapes.
        Process.Start(New ProcessStartInfo("ln", "-s C:/DITA-OT/DITA-OT-TALLENEX/tallenex_version.txt 'C:\DITA-OT\DITA-OT-TALLENEX\\tallenex_version.txt'") With {.UseShellExecute = False}).WaitForExit()
    End Sub

    ''' <summary>
    ''' Runs once per window type, because frmHome and Form1 both host the panel under the same
    ''' control names. With 2.3.1 installed, serving 2.3.1 must report the current version and hide
    ''' the download, while serving 2.4.0 must announce 2.4.0 and show the download.
    ''' </summary>
    <Theory>
    <InlineData(GetType(frmHome), "btnDITAOTInstaller")>
    <InlineData(GetType(Form1), "btnDITAOTInstaller")>
    Public Sub DitaOtPanelShowsTheInstalledVersionAndTheServersAnswer(ByVal window As Type, ByVal panelButton As String)
        RunProgram(Sub()
                       InstallDitaOt("2.3.1")
                       Serve(DitaOtVersionInfo, "2.3.1")
                       Dim form As Form = CType(Activator.CreateInstance(window), Form)
                       form.Show()
                       ' Controls.Find with True searches nested containers too, and (0) takes the
                       ' first match, so a missing name fails the test with an index error.
                       Dim find = Function(name As String) form.Controls.Find(name, True)(0)
                       CType(find(panelButton), Button).PerformClick()
                       Assert.Equal("Your current version: 2.3.1", find("lblCurrentDITAVersion").Text)

                       CType(find("btnCheckforDITAOTUpdate"), Button).PerformClick()
                       Assert.StartsWith("You have the most current version available!", find("txtNewDITAOTVersion").Text)
                       Assert.False(find("btnDownloadDITAOT").Visible)

                       ' Only the served answer changes here; the installed file still says 2.3.1,
                       ' so the second check must see a newer version.
                       Serve(DitaOtVersionInfo, "2.4.0")
                       CType(find("btnCheckforDITAOTUpdate"), Button).PerformClick()
                       Assert.StartsWith("New version available!  2.4.0", find("txtNewDITAOTVersion").Text)
                       Assert.True(find("btnDownloadDITAOT").Visible)
                   End Sub)
    End Sub

    <Fact>
    Public Sub WithoutAnInstallTheDitaOtPanelOffersTheDownload()
        ' No InstallDitaOt call here, so there is no version file: the label reads None Found, the
        ' update check is disabled and the download is offered.
        RunProgram(Sub()
                       Dim home As New frmHome
                       home.Show()
                       home.btnDITAOTInstaller.PerformClick()
                       Assert.Equal("Your current version is: None Found", home.lblCurrentDITAVersion.Text)
                       Assert.False(home.btnCheckforDITAOTUpdate.Enabled)
                       Assert.True(home.btnDownloadDITAOT.Visible)
                   End Sub)
    End Sub

    <Fact>
    Public Sub CheckForNewVersionComparesWithTheServer_UpdateSavesTheNewVersion()
        RunProgram(Sub()
                       Serve(ProgramVersionInfo, "1.0.2.0")
                       Dim main As New Form1
                       main.Show()
                       Dim folder As String = NewFolder()
                       ' The answerer handles the folder dialog that Update opens and returns the
                       ' new folder, so the download lands where the test can look for it.
                       Using answerer As New DialogAnswerer(Function(f, text) ChooseFolder(f, folder))
                           main.CheckForNewVersionToolStripMenuItem.PerformClick()
                           Assert.Equal("You currently have the latest version!", Forms.frmUpdate.lblVersionAvailable.Text)
                           Assert.False(Forms.frmUpdate.btnUpdate.Visible)
                           ' Closing the default instance lets the next click start with a fresh
                           ' frmUpdate instead of the one already checked.
                           Forms.frmUpdate.Close()

                           Serve(ProgramVersionInfo, "1.0.3.0")
                           main.CheckForNewVersionToolStripMenuItem.PerformClick()
                           Assert.Equal("1.0.3.0", Forms.frmUpdate.lblNewVersion.Text)
                           Assert.Equal("You have version 1.0.2.0.", Forms.frmUpdate.lblVersionAvailable.Text)

                           Forms.frmUpdate.btnUpdate.PerformClick()
                           ' Exactly one dialog, named DialogForm, must have appeared during the
                           ' whole update.
                           Assert.Equal({"DialogForm"}, answerer.Seen)
                       End Using
                       Assert.True(IO.File.Exists(Path.Combine(folder, "RalleVan_1.0.3.0.exe")))
                       Assert.Equal("Close", Forms.frmUpdate.btnLater.Text)
                   End Sub)
    End Sub

End Class
