Imports Microsoft.Win32

<Collection("Program")>
Public Class StartTests

    Private Shared Function FormsAtStart() As List(Of String)
        Dim opened As New List(Of String)
        Dim closer As New Timer With {.Interval = 300}
        ' Fires inside Main's message loop, records the open windows by type name and closes the
        ' first one, which lets Main return.
        AddHandler closer.Tick, Sub()
                                    closer.Stop()
                                    opened.AddRange(Application.OpenForms.Cast(Of Form).Select(Function(f) f.GetType().Name))
                                    Application.OpenForms(0).Close()
                                End Sub
        closer.Start()
        Module1.myStartupClass.Main()
        Return opened
    End Function

    <Fact>
    Public Sub FirstRunStoresFormHomeAndOpensIt_Form1WhenStored()
        RunProgram(Sub()
                       Assert.Equal({"frmHome"}, FormsAtStart())
                       ' The first run stores FormHome as the start-up form.
                       Assert.Equal("FormHome", GetSetting("SelvoTix DITA Tools", "Startup", "StartupForm"))
                       SaveSetting("SelvoTix DITA Tools", "Startup", "StartupForm", "Form1")
                       ' With Form1 stored, Main opens Form1 instead.
                       Assert.Equal({"Form1"}, FormsAtStart())
                   End Sub)
    End Sub

End Class
