''' <summary>
''' Drives the program's windows at start-up and through their menus and buttons. It covers the
''' update and tips prompts that depend on saved settings, both About boxes, the content crawler's
''' listing and log, home's minimize and Form1's welcome panel. Settings are written with
''' SaveSetting under the one name in App, so each test stores what it needs before opening a form.
''' Handlers with no button to click are fired through Raise by name, and modal dialogs are handled
''' inside DialogAnswerer callbacks, which inspect the dialog and return its result.
''' </summary>
<Collection("Program")>
Public Class WindowTests
    Private Const App As String = "SelvoTix DITA Tools"

    <Fact>
    Public Sub UpdateWindowOpensAtStartOnlyWhenTicked()
        RunProgram(Sub()
                       Serve("docs.example/Help/SelvoTix_Tools/RalleVan/release/versioninfo.txt", "1.0.2.0")
                       Dim message As String = Nothing
                       For Each ticked In {"0", "1"}
                           SaveSetting(App, "Updates", "Startup", ticked)
                           ' While Main runs, only this timer gives the test control: after 300 ms
                           ' it records what the check window shows and closes frmHome, after
                           ' which the assertion below runs.
                           Dim closer As New Timer With {.Interval = 300}
                           AddHandler closer.Tick, Sub()
                                                       closer.Stop()
                                                       Dim check = Application.OpenForms.OfType(Of frmCheckForUpdate).SingleOrDefault()
                                                       ' A check window that is not TopMost gets a suffix,
                                                       ' so a prompt hidden behind the main window fails
                                                       ' the comparison; "none" means no check window
                                                       ' opened.
                                                       message = If(check Is Nothing, "none", check.lblMessage.Text & If(check.TopMost, "", " (behind the main window)"))
                                                       Application.OpenForms.OfType(Of frmHome).Single().Close()
                                                   End Sub
                           closer.Start()
                           Module1.myStartupClass.Main()
                           ' With "0" no check window may open; with "1" it must show the
                           ' three-line congratulation.
                           Assert.Equal(If(ticked = "1", "Congratulations!" & vbNewLine & "You currently have the latest version" & vbNewLine & " of SelvoTix DITA Tools!", "none"), message)
                       Next
                   End Sub)
    End Sub

    <Fact>
    Public Sub Form1OpensTipsAtStartWhenAsked_UntickingShowTipsRemovesTheSetting()
        RunProgram(Sub()
                       Dim quiet As New Form1
                       quiet.Show()
                       ' No Tips setting has been saved yet, so a plain Form1 must open without
                       ' tips.
                       Assert.Empty(Application.OpenForms.OfType(Of frmTips))
                       quiet.Close()

                       SaveSetting(App, "Tips", "Startup", "1")
                       Dim main As New Form1
                       main.Show()
                       Dim tips As frmTips = Application.OpenForms.OfType(Of frmTips).Single()
                       Assert.StartsWith("Tip:", tips.TextBox1.Text)
                       ' Ticking and then unticking makes the box change twice, and the second
                       ' change, to unticked, must delete the key, which GetSetting shows by
                       ' falling back to "none".
                       tips.chkShowOnStartup.Checked = True
                       tips.chkShowOnStartup.Checked = False
                       Assert.Equal("none", GetSetting(App, "Tips", "Startup", "none"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramAndTogglesTheChangelog()
        RunProgram(Sub()
                       Dim main As New Form1
                       main.Show()
                       Dim shown As New List(Of String)
                       ' The dialog is modal, so all clicks happen inside this callback. Title and
                       ' version are recorded first, then the button text and browser visibility
                       ' after each toggle: the first click gives "View About|True", the second
                       ' "View Changelog|False".
                       Using answerer As New DialogAnswerer(Function(f, text)
                                                                Dim about = CType(f, frmAbout)
                                                                shown.Add(about.Text & "|" & about.lblVersion.Text)
                                                                about.btnTextSelect.PerformClick()
                                                                shown.Add(about.btnTextSelect.Text & "|" & about.browser1.Visible)
                                                                about.btnTextSelect.PerformClick()
                                                                shown.Add(about.btnTextSelect.Text & "|" & about.browser1.Visible)
                                                                Return DialogResult.OK
                                                            End Function)
                           main.AboutToolStripMenuItem1.PerformClick()
                       End Using
                       Assert.Equal({"About SelvoTix DITA Tools|Version 1.0.2.0", "View About|True", "View Changelog|False"}, shown)

                       ' The other About box shows its changelog where the description stands.
                       Using box As New AboutBox1
                           box.Show()
                           box.btnTextSelect.PerformClick()
                           ' The centre of txtDescription is converted to box coordinates, and the
                           ' child found there must be rtbChangelog, at the same size, so the
                           ' changelog sits exactly where the description was.
                           Dim description As Point = box.PointToClient(box.txtDescription.PointToScreen(New Point(box.txtDescription.Width \ 2, box.txtDescription.Height \ 2)))
                           Assert.Same(box.rtbChangelog, box.GetChildAtPoint(description))
                           Assert.Equal(box.txtDescription.Size, box.rtbChangelog.Size)
                       End Using
                   End Sub)
    End Sub

    <Fact>
    Public Sub ContentCrawlerListsTheMapsElementsWithTheirAttributes_SaveLogWritesTheListing_AMissingMapIsReported()
        RunProgram(Sub()
                       Dim map As String = Path.Combine(NewFolder(), "m.ditamap")
                       IO.File.WriteAllText(map, "<map><title>Guide</title><topicref href=""a.xml""/><topicref href=""b.xml"" type=""task""/></map>")
                       Dim main As New Form1
                       main.Show()
                       main.btnContentConverter.PerformClick()
                       For i = 1 To 3
                           Raise(main, "Label2_Click")
                       Next
                       main.btnContentCrawler.PerformClick()
                       Dim crawler As frmContentCrawler = Forms.frmContentCrawler
                       ' The ".old" path does not exist, so collecting must raise exactly one
                       ' dialog and no listing.
                       crawler.txtDitamap.Text = map & ".old"
                       Using answerer As New DialogAnswerer(Function(f, text) DialogResult.OK)
                           crawler.btnCollectContent.PerformClick()
                           Assert.Single(answerer.Seen)
                       End Using
                       crawler.txtDitamap.Text = map
                       crawler.btnCollectContent.PerformClick()
                       ' Each element's start tag is listed with its attributes, each on a new
                       ' line, and the title text follows on the next line; the closing tags of
                       ' title and map are not split off.
                       Assert.Equal("<map>" & vbCrLf & "<title>" & vbCrLf & "Guide</title><topicref href=""a.xml"">" & vbCrLf & "<topicref href=""b.xml"" type=""task"">" & vbCrLf & "</map>",
                                    crawler.txtDitamapContents.Text)

                       Dim log As String = Path.Combine(NewFolder(), "crawl.txt")
                       ' The save dialog is answered with the log path, and the file written must
                       ' match the listing character for character.
                       Using answerer As New DialogAnswerer(Function(f, text) ChooseFile(f, log))
                           crawler.btnSaveLog.PerformClick()
                       End Using
                       Assert.Equal(crawler.txtDitamapContents.Text, IO.File.ReadAllText(log))
                   End Sub)
    End Sub

    <Fact>
    Public Sub HomeMinimizes_WelcomeScreenCoversTheDitavalPanel()
        RunProgram(Sub()
                       ' Without a window manager under Xvfb a shown window cannot be iconified, so the
                       ' button's handler runs on a window not yet shown, which keeps the state it is given.
                       Dim home As New frmHome
                       Raise(home, "btnMinimize_Click")
                       Assert.Equal(FormWindowState.Minimized, home.WindowState)

                       Dim main As New Form1
                       main.Show()
                       ' The Ditaval panel is opened first, so the welcome menu item must both
                       ' show pnlWelcome and hide pnlDitaval.
                       main.btnDitavalWizard.PerformClick()
                       main.WelcomeScreenToolStripMenuItem.PerformClick()
                       Assert.True(main.pnlWelcome.Visible)
                       Assert.False(main.pnlDitaval.Visible)
                   End Sub)
    End Sub

End Class
