''' <summary>
''' Styles the splash screen on load with a dark gray background, a stretched gears image and white
''' Segoe UI labels, then fills the title and version text from assembly metadata.
''' </summary>
Public NotInheritable Class SplashScreen2

    Private Sub SplashScreen2_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        Me.BackColor = Color.FromArgb(93, 93, 93)

        With Me.picGears
            .Image = My.Resources.gears_big
            .Size = New Size(250, 250)
            .SizeMode = PictureBoxSizeMode.StretchImage
            ' Negative offsets push the 250-pixel image partly past the form's top-left edge,
            ' cropping it.
            .Location = New Point(-20, -50)
        End With

        With Me.ApplicationTitle
            .BackColor = Color.FromArgb(93, 93, 93)
            .ForeColor = Color.White
            .Font = New Font("Segoe UI", 24, FontStyle.Bold)
        End With

        With Me.Version
            .Font = New Font("Segoe UI", 12)
            .BackColor = Color.FromArgb(93, 93, 93)
            .ForeColor = Color.White
        End With

        ' Set title.
        If My.Application.Info.Title <> "" Then
            Me.ApplicationTitle.Text = My.Application.Info.Title
        Else
            Me.ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        ' Initialize text fields.
        Me.Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor)

    End Sub

End Class
