Public NotInheritable Class SplashScreen1

    Private Sub SplashScreen1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Set title.
        If My.Application.Info.Title <> "" Then
            ApplicationTitle.Text = My.Application.Info.Title
        Else
            ' An empty Title attribute falls back to the assembly name with any extension removed.
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        ' Initialize text fields.
        Version.Text = "Version: " & System.Windows.Forms.Application.ProductVersion
        Copyright.Text = My.Application.Info.Copyright

    End Sub

End Class
