''' <summary>
''' Shows the application's about dialog: on load it fills the labels from the assembly information,
''' writes a fixed description into txtDescription and a version changelog into rtbChangelog, and
''' starts with the changelog hidden. The btnTextSelect caption holds the dialog's state, and each
''' click switches between showing and hiding the changelog box.
''' </summary>
Public NotInheritable Class AboutBox1

    Private Sub AboutBox1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'To Add information, add:   & vbCrLf &
        'Then in double quotations add "Text here" to next line and begin with a leading + (plus) sign when your sentence or block wraps to a new line
        Dim sDescription As String
        ' Each vbCrLf pair ends a paragraph and leaves a blank line before the next one.
        sDescription = "This application is developed to simplify the conversion of your DITA content in preparation for loading into Zalsalin CMS." & vbCrLf & vbCrLf _
        & "If you encounter any problems using this software, please, do not hesitate to contact your Zalsalin team so we can help you." & vbCrLf & vbCrLf _
        & "Feature suggestions, improvement ideas and other contributions are very welcome. Please send them to jane.doe@company.example." & vbCrLf & vbCrLf _
        & "Thank you very much!"

        Dim Changelog As String
        ' Newest version comes first, and the long run of line breaks separates it from the older
        ' entry.
        Changelog = "Version 1.0.0.1" & vbCrLf & vbCrLf _
        & "-About dialog updated to include Changelog information." & vbCrLf & vbCrLf _
        & "Help information created and linked from Help menu." & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf _
         & "Version 1.0.0.0" & vbCrLf & vbCrLf _
        & "Initial beta release to testing"

        ' Set the title of the form.
        Dim ApplicationTitle As String
        ' With no Title set, the assembly name is used after cutting at its last dot, so "My.Tool"
        ' would give "My".
        If My.Application.Info.Title <> "" Then
            ApplicationTitle = My.Application.Info.Title
        Else
            ApplicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("About {0}", ApplicationTitle)
        ' Initialize all of the text displayed on the About Box.
        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        ' Hidden at load and placed at the same point the toggle uses, so the first click shows it
        ' where expected.
        Me.rtbChangelog.Visible = False
        Me.rtbChangelog.Location = New Point(77, 127)
        Me.rtbChangelog.Text = Changelog
        Me.txtDescription.Text = sDescription

    End Sub

    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

    Private Sub TableLayoutPanel_Paint(sender As Object, e As PaintEventArgs) Handles TableLayoutPanel.Paint
    End Sub

    Private Sub btnTextSelect_Click(sender As Object, e As EventArgs)
        If btnTextSelect.Text = "View Changelog" Then
            Me.rtbChangelog.Visible = True
            btnTextSelect.Text = "View About"
        End If
    End Sub

    Private Sub LabelCompanyName_Click(sender As Object, e As EventArgs) Handles LabelCompanyName.Click

    End Sub

    ''' <summary>
    ''' The state is read from the caption text, so it must match "View Changelog" exactly. Any
    ''' other caption takes the Else branch and hides the changelog.
    ''' </summary>
    Private Sub btnTextSelect_Click_1(sender As Object, e As EventArgs) Handles btnTextSelect.Click
        If btnTextSelect.Text = "View Changelog" Then
            btnTextSelect.Text = "View About"
            Me.rtbChangelog.Visible = True
            Me.rtbChangelog.Location = New Point(77, 127)
        Else
            btnTextSelect.Text = "View Changelog"
            Me.rtbChangelog.Visible = False
        End If
    End Sub

    Private Sub LabelProductName_Click(sender As Object, e As EventArgs) Handles LabelProductName.Click

    End Sub
End Class
