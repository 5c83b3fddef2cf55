Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports Microsoft.Win32

''' <summary>All test classes form one collection, run one after another, that stops the stand-in at its end.</summary>
<CollectionDefinition("Program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of DocsServerFixture)
End Class

Public Class DocsServerFixture
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        StopServing()
    End Sub
End Class

''' <summary>
''' What the tests share: a working folder that holds C:/temp (the program's download target under
''' MONO_IOMAP), the docs-server stand-in serving a copy of its www folder, and clean
''' settings and windows for each test.
''' </summary>
Friend Module TestSupport
    Friend Const SettingsKey As String = "Software\VB and VBA Program Settings\SelvoTix DITA Tools"
    Private server As Process
    Friend ServedFolder As String

    Private ReadOnly work As New Concurrent.BlockingCollection(Of Action)
    Private uiThread As Thread

    ''' <summary>
    ''' Runs a test's body in a fresh working folder with no stored settings, on the one UI thread
    ''' that all tests share (Mono's Windows Forms marshals to the first thread that used it), then
    ''' closes every window and drops the program's default form instances.
    ''' </summary>
    Friend Sub RunProgram(ByVal body As Action)
        ' Mono keeps each key opened under the path it was opened with: Main opens Startup with
        ' doubled backslashes, so it is deleted under that path as well.
        Registry.CurrentUser.DeleteSubKeyTree("SOFTWARE\\VB and VBA Program Settings\\SelvoTix DITA Tools\\Startup", False)
        Registry.CurrentUser.DeleteSubKeyTree(SettingsKey, False)
        Directory.SetCurrentDirectory(NewFolder())
        Directory.CreateDirectory("C:/temp")
        If uiThread Is Nothing Then
            uiThread = New Thread(Sub()
                                      SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
                                      For Each item As Action In work.GetConsumingEnumerable()
                                          item()
                                      Next
                                  End Sub) With {.IsBackground = True, .Name = "Program UI"}
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.Start()
        End If
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim done As New ManualResetEventSlim
        work.Add(Sub()
                     Try
                         body()
                     Catch ex As Exception
                         failure = ExceptionDispatchInfo.Capture(ex)
                     End Try
                     Dim forms As Object = TestSupport.Forms()
                     For Each field As FieldInfo In forms.GetType().GetFields()
                         Dim form = TryCast(field.GetValue(forms), Form)
                         If form IsNot Nothing Then form.Dispose()
                     Next
                     For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
                         form.Dispose()
                     Next
                     ' Messages still queued for the windows just destroyed are handled now, before X
                     ' can hand their window ids to the next test's windows.
                     For i = 1 To 5
                         Application.DoEvents()
                         Thread.Sleep(20)
                     Next
                     done.Set()
                 End Sub)
        done.Wait()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>The program's default form instances (frmUpdate, frmDitavalWizard, ...) on the UI thread.</summary>
    Friend Function Forms() As Global.RalleVan.My.MyProject.MyForms
        Return Global.RalleVan.My.MyProject.Forms
    End Function

    ''' <summary>
    ''' Reads a private field of a Windows Forms object; a base class's field is found through the
    ''' type that declares it.
    ''' </summary>
    Friend Function Field(ByVal target As Object, ByVal name As String, Optional ByVal declaredBy As Type = Nothing) As Object
        Return If(declaredBy, target.GetType()).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(target)
    End Function

    ''' <summary>Answers a folder browser with the given folder.</summary>
    Friend Function ChooseFolder(ByVal dialog As Form, ByVal folder As String) As DialogResult
        CType(Field(dialog, "owner"), FolderBrowserDialog).SelectedPath = folder
        Return DialogResult.OK
    End Function

    ''' <summary>
    ''' Answers a file dialog with the given file: Mono's file dialog takes a name only through its
    ''' own Open or Save button, and reads any other closing as Cancel.
    ''' </summary>
    Friend Function ChooseFile(ByVal dialog As Form, ByVal file As String) As DialogResult
        Dim owner As Object = Field(dialog, "owner")
        CType(Field(owner, "fileNameComboBox", GetType(FileDialog)), ComboBox).Text = file
        dialog.BeginInvoke(Sub() CType(Field(owner, "openSaveButton", GetType(FileDialog)), Button).PerformClick())
        Return DialogResult.None
    End Function

    Friend Function NewFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "RalleVanTests", Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>
    ''' Starts the docs-server stand-in once, on a copy of its www folder that tests may change, and
    ''' points the program's web requests at it.
    ''' </summary>
    Friend Sub Serve(ByVal relativePath As String, ByVal text As String)
        If server Is Nothing Then
            Dim www As String = Path.GetFullPath(Path.Combine(AppContext.BaseDirectory, "../../../../../stubs/DocsServer/www"))
            ServedFolder = NewFolder()
            For Each file As String In Directory.GetFiles(www, "*", SearchOption.AllDirectories)
                Dim copy As String = ServedFolder & file.Substring(www.Length)
                Directory.CreateDirectory(Path.GetDirectoryName(copy))
                IO.File.Copy(file, copy)
            Next
            Dim probe As New TcpListener(IPAddress.Loopback, 0)
            probe.Start()
            Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
            probe.Stop()
            server = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(AppContext.BaseDirectory, "DocsServer.exe") & """ " & port & " """ & ServedFolder & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            server.StandardOutput.ReadLine()
            Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & port)
        End If
        If text IsNot Nothing Then IO.File.WriteAllText(Path.Combine(ServedFolder, relativePath), text)
    End Sub

    Friend Sub StopServing()
        If server IsNot Nothing Then server.Kill()
    End Sub

    ''' <summary>Pumps the UI thread's messages until the condition holds, for at most 20 seconds.</summary>
    Friend Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim timeout As Date = Now.AddSeconds(20)
        Do Until condition() OrElse Now > timeout
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Assert.True(condition(), "timed out")
    End Sub

    ''' <summary>Calls one of a window's event handlers, as its control would.</summary>
    Friend Sub Raise(ByVal target As Object, ByVal handler As String, Optional ByVal e As EventArgs = Nothing)
        target.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {target, If(e, EventArgs.Empty)})
    End Sub
End Module

''' <summary>
''' Answers the modal windows that the program opens while a test drives it: a Windows Forms timer
''' ticks inside their modal loop, notes each (a message box by its text, any other window by its
''' type name) and hands it to the test's answer, which returns the DialogResult to close it with, or
''' None where the answer closed it itself.
''' </summary>
Friend Class DialogAnswerer
    Implements IDisposable
    Friend ReadOnly Seen As New List(Of String)
    Private ReadOnly answered As New HashSet(Of Form)
    Private ReadOnly answer As Func(Of Form, String, DialogResult)
    Private WithEvents timer As New System.Windows.Forms.Timer With {.Interval = 100}

    Friend Sub New(ByVal answer As Func(Of Form, String, DialogResult))
        Me.answer = answer
        timer.Start()
    End Sub

    Private Sub timer_Tick(sender As Object, e As EventArgs) Handles timer.Tick
        For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
            If form.Modal AndAlso form.Visible AndAlso answered.Add(form) Then
                Dim text As String = form.GetType().Name
                If text = "MessageBoxForm" Then text = CStr(Field(form, "msgbox_text"))
                Seen.Add(text)
                AddHandler form.FormClosed, Sub() answered.Remove(form)
                Dim result As DialogResult
                Try
                    result = answer(form, text)
                Catch ex As Exception
                    ' A failed check inside the modal loop closes the window and fails the test there.
                    Seen.Add(ex.Message)
                    result = DialogResult.Abort
                End Try
                If result <> DialogResult.None Then form.DialogResult = result
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class
