Imports System.ComponentModel
Imports System.Xml

''' <summary>
''' Joins the "Program" collection, so these tests run one after another with the other classes'
''' tests and share the one UI thread and the docs-server fixture.
''' </summary>
<Collection("Program")>
Public Class ConversionTests

    ''' <summary>One file of each kind, linked the way DITA content in its seven folders is.</summary>
    Private Shared Function NewContentFolder() As String
        Dim folder As String = NewFolder()
        ' Keys are relative paths with forward slashes, which Path.Combine and GetDirectoryName
        ' accept. Intro links a task, an anchored topic and an image; about pulls a paragraph by
        ' conref. The map names sub.ditamap, which is never written, so only the reference text is
        ' checked later. Only the first two files carry a DOCTYPE.
        Dim files As New Dictionary(Of String, String) From {
            {"concepts/intro.dita", "<?xml version=""1.0""?>" & vbLf & "<!DOCTYPE concept PUBLIC ""-//OASIS//DTD DITA Concept//EN"" ""concept.dtd"">" & vbLf &
                "<concept id=""conceptId""><title>Intro</title><conbody><p>See <xref href=""../tasks/setup.dita""/> and <xref href=""../topics/about.dita#about""/>.</p><image href=""../images/fig.png""/></conbody></concept>"},
            {"topics/about.dita", "<?xml version=""1.0""?>" & vbLf & "<!DOCTYPE topic PUBLIC ""-//OASIS//DTD DITA Topic//EN"" ""http://docs.oasis-open.org/dita/v1.1/OS/dtd/topic.dtd"">" & vbLf &
                "<topic id=""about""><title>About</title><body><p conref=""../conrefs/shared.dita#shared/p1""/></body></topic>"},
            {"tasks/setup.dita", "<task id=""taskId""><title>Setup</title><taskbody><steps><step><cmd>Go</cmd></step></steps></taskbody></task>"},
            {"references/ref.dita", "<topic id=""referenceId""><title>Ref</title><body/></topic>"},
            {"conrefs/shared.dita", "<topic id=""shared""><title>Shared</title><body><p id=""p1"">Shared</p></body></topic>"},
            {"maps/main.ditamap", "<map><title>Main</title><topicref href=""../concepts/intro.dita""/><topicref href=""../tasks/setup.dita""/><topicref href=""sub.ditamap"" format=""ditamap""/></map>"},
            {"images/fig.png", "png"}}
        For Each file In files
            ' Creates each file's parent folder first; calling it again for a folder that exists
            ' already does nothing.
            Directory.CreateDirectory(Path.Combine(folder, Path.GetDirectoryName(file.Key)))
            IO.File.WriteAllText(Path.Combine(folder, file.Key), file.Value)
        Next
        Return folder
    End Function

    Private Shared Function Parse(ByVal file As String) As XmlDocument
        ' With no resolver, Load reads the DOCTYPE without fetching concept.dtd or the http DTD
        ' address, so parsing works offline and without validation.
        Dim doc As New XmlDocument With {.XmlResolver = Nothing}
        doc.Load(file)
        Return doc
    End Function

    ''' <summary>
    ''' The same body runs once per window type, because frmHome and Form1 each have their own
    ''' BackgroundWorker1_DoWork.
    ''' </summary>
    <Theory>
    <InlineData(GetType(frmHome))>
    <InlineData(GetType(Form1))>
    Public Sub EachStepAppliesItsRules(ByVal window As Type)
        RunProgram(Sub()
                       Dim folder As String = NewContentFolder()
                       Dim form As Form = CType(Activator.CreateInstance(window), Form)
                       ' Controls.Find with True searches the whole control tree. The form is
                       ' never shown, because the work handler is called directly.
                       CType(form.Controls.Find("txtLocationOfConvertFiles", True)(0), TextBox).Text = folder
                       Using answerer As New DialogAnswerer(Function(f, text) DialogResult.OK)
                           ' Raise runs DoWork synchronously on this thread, so the whole
                           ' conversion is done before the checks. An empty Seen means no modal
                           ' window opened during it.
                           Raise(form, "BackgroundWorker1_DoWork", New DoWorkEventArgs(Nothing))
                           Assert.Empty(answerer.Seen)
                       End Using

                       ' Extensions: .dita became .xml and was then stripped; topics moved into concepts.
                       Assert.False(Directory.Exists(Path.Combine(folder, "topics")))
                       ' Converted files end with no extension: intro.dita is now read as
                       ' concepts/intro.
                       Dim intro As String = IO.File.ReadAllText(Path.Combine(folder, "concepts/intro"))
                       ' about started in topics and is now read from concepts.
                       Dim about As XmlDocument = Parse(Path.Combine(folder, "concepts/about"))
                       ' Content links: the folder becomes the type, the file name keeps its anchor.
                       Assert.Contains("type=""task"" href=""setup.xml""", intro)
                       ' The link keeps the type topic even though about itself becomes a concept;
                       ' "../topics/" is dropped, .dita becomes .xml and #about is kept.
                       Assert.Contains("type=""topic"" href=""about.xml#about""", intro)
                       ' The image loses its "../images/" prefix but keeps .png; only .dita names
                       ' change.
                       Assert.Contains("<image href=""fig.png""/>", intro)
                       ' Placeholder ids: the file's own name.
                       Assert.Equal("intro", Parse(Path.Combine(folder, "concepts/intro")).DocumentElement.GetAttribute("id"))
                       ' setup.dita had id taskId, so the file name replaces the old id; it does
                       ' not just fill a missing one.
                       Assert.Equal("setup", Parse(Path.Combine(folder, "tasks/setup")).DocumentElement.GetAttribute("id"))
                       Dim ref As XmlDocument = Parse(Path.Combine(folder, "references/ref"))
                       Assert.Equal("ref", ref.DocumentElement.GetAttribute("id"))
                       ' A generic topic among the references becomes a concept, start and end tag.
                       Assert.Equal("concept", ref.DocumentElement.Name)
                       ' shared's id already equals its file name, so it reads "shared" either
                       ' way.
                       Assert.Equal("shared", Parse(Path.Combine(folder, "conrefs/shared")).DocumentElement.GetAttribute("id"))
                       ' A topic becomes a concept, with its DTD address quoted.
                       Assert.Equal("concept", about.DocumentElement.Name)
                       ' ChildNodes(1) is the element after title, so this checks that body was
                       ' renamed conbody.
                       Assert.Equal("conbody", about.DocumentElement.ChildNodes(1).Name)
                       ' The system id was the http address of topic.dtd before the run.
                       Assert.Equal("concept.dtd", about.DocumentType.SystemId)
                       ' The conref loses "../conrefs/" and .dita becomes .xml, keeping the
                       ' fragment shared/p1.
                       Assert.Equal("shared.xml#shared/p1", about.SelectSingleNode("//p").Attributes("conref").Value)
                       ' Maps keep their name and their submap reference; topicrefs get types.
                       Dim map As String = IO.File.ReadAllText(Path.Combine(folder, "maps/main.ditamap"))
                       ' The result is discarded: Load throws if the rewritten map is no longer
                       ' well-formed XML.
                       Parse(Path.Combine(folder, "maps/main.ditamap"))
                       Assert.Contains("type=""concept"" href=""intro.xml""", map)
                       Assert.Contains("type=""task"" href=""setup.xml""", map)
                       ' The submap keeps its .ditamap name, while topic links changed to .xml.
                       Assert.Contains("href=""sub.ditamap""", map)
                   End Sub)
    End Sub

    <Fact>
    Public Sub BeginConversionPreparesTheChosenFolder()
        RunProgram(Sub()
                       Dim folder As String = NewContentFolder()
                       Dim home As New frmHome
                       ' Shown so that its buttons act on PerformClick.
                       home.Show()
                       ' Opens the conversion panel before the box is filled.
                       home.btnContentConvert.PerformClick()
                       home.txtLocationOfConvertFiles.Text = folder
                       Dim prepared As String = Nothing
                       Using answerer As New DialogAnswerer(Function(f, text)
                                                                ' Takes the count label's text only when the
                                                                ' completion dialog opens. prepared stays Nothing
                                                                ' until then and is what WaitFor watches.
                                                                If TypeOf f Is dlgConversionComplete Then prepared = CType(f, dlgConversionComplete).lblNumberPrepared.Text
                                                                Return DialogResult.OK
                                                            End Function)
                           ' The run happens on the background worker. WaitFor pumps messages so
                           ' the completion dialog can open and the answerer's timer can close it.
                           home.btnBeginConversion.PerformClick()
                           WaitFor(Function() prepared IsNot Nothing)
                           ' Two modal windows in all: a message box with the file total, then the
                           ' completion dialog, recorded by its type name.
                           Assert.Equal(2, answerer.Seen.Count)
                           ' 7 is the seven files that NewContentFolder writes.
                           Assert.Contains("Total Files = 7", answerer.Seen(0))
                       End Using
                       Assert.Equal("7 files have been prepared!", prepared)
                       Assert.Equal(folder, home.txtLocationOfConvertFiles.Text)
                       ' The extensionless file in concepts shows that the run really converted
                       ' the folder.
                       Assert.True(IO.File.Exists(Path.Combine(folder, "concepts/about")))
                       Assert.True(home.btnBeginConversion.Enabled)
                   End Sub)
    End Sub

    ''' <summary>Opens the conversion panel of either window and finds its text box and Begin button by name.</summary>
    Private Shared Function OpenConversion(ByVal window As Type, ByVal panelButton As String, ByRef box As TextBox, ByRef begin As Button) As Form
        Dim form As Form = CType(Activator.CreateInstance(window), Form)
        form.Show()
        ' The panel button has a different name in each window, so the caller passes it in.
        CType(form.Controls.Find(panelButton, True)(0), Button).PerformClick()
        ' Both controls are looked up by name, because the two window types declare them
        ' separately.
        box = CType(form.Controls.Find("txtLocationOfConvertFiles", True)(0), TextBox)
        begin = CType(form.Controls.Find("btnBeginConversion", True)(0), Button)
        Return form
    End Function

    <Theory>
    <InlineData(GetType(frmHome), "btnContentConvert")>
    <InlineData(GetType(Form1), "btnContentConverter")>
    Public Sub AnEmptyBoxIsWarnedAboutAndChangesNothing_ALaterFolderConverts(ByVal window As Type, ByVal panelButton As String)
        RunProgram(Sub()
                       Dim box As TextBox = Nothing, begin As Button = Nothing
                       Dim form As Form = OpenConversion(window, panelButton, box, begin)
                       box.Text = ""
                       ' RunProgram made a fresh current folder. This snapshot shows the refused
                       ' run creates or removes nothing there.
                       Dim before As String() = Directory.GetFileSystemEntries(".")
                       Using answerer As New DialogAnswerer(Function(f, text) DialogResult.OK)
                           begin.PerformClick()
                           ' Exactly one message box, with exactly this text.
                           Assert.Equal({"You must select the location of the files to convert."}, answerer.Seen)
                           ' Handles messages the click posted while the answerer can still close
                           ' any window they open.
                           Application.DoEvents()
                       End Using
                       Assert.Equal(before, Directory.GetFileSystemEntries("."))
                       Assert.Equal("Select the location of the files to convert.  -->", box.Text)
                       Assert.Equal(Color.Red, box.ForeColor)
                       Assert.True(begin.Enabled)
                       ' _BackgroundWorker1 is the backing field of the WithEvents
                       ' BackgroundWorker1. The worker was never started.
                       Assert.False(CType(Field(form, "_BackgroundWorker1"), BackgroundWorker).IsBusy)

                       ' The box now holds the red prompt, so a real folder is typed over it to
                       ' show a later run still works.
                       box.Text = NewContentFolder()
                       Using answerer As New DialogAnswerer(Function(f, text) DialogResult.OK)
                           begin.PerformClick()
                           WaitFor(Function() answerer.Seen.Contains("dlgConversionComplete"))
                           ' The warning from the first click does not come back.
                           Assert.DoesNotContain("You must select the location of the files to convert.", answerer.Seen)
                       End Using
                   End Sub)
    End Sub

    <Theory>
    <InlineData(GetType(frmHome), "btnContentConvert")>
    <InlineData(GetType(Form1), "btnContentConverter")>
    Public Sub AContentFileThatCannotBeReadStopsTheRunWithItsError_BeginWorksAgain(ByVal window As Type, ByVal panelButton As String)
        RunProgram(Sub()
                       Dim box As TextBox = Nothing, begin As Button = Nothing
                       Dim form As Form = OpenConversion(window, panelButton, box, begin)
                       box.Text = NewContentFolder()
                       ' Held open by another program, as an editor may hold it.
                       Using held As New FileStream(Path.Combine(box.Text, "conrefs", "notes.xml"), FileMode.Create, FileAccess.ReadWrite, FileShare.None)
                           Using answerer As New DialogAnswerer(Function(f, text) DialogResult.OK)
                               begin.PerformClick()
                               ' Waits for a second modal window; its text must name the held
                               ' file.
                               WaitFor(Function() answerer.Seen.Count = 2)
                               Assert.Contains("notes.xml", answerer.Seen(1))
                           End Using
                       End Using
                       ' After the failed run, Begin is enabled and the loader hidden, so a new
                       ' run can start.
                       Assert.True(begin.Enabled)
                       Assert.False(form.Controls.Find("picWaitLoader", True)(0).Visible)
                   End Sub)
    End Sub

End Class
