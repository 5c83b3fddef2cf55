' Fills an about dialog at load time from assembly metadata and two built-in texts, then fixes the
' dialog's size and the placement of its description and browser controls before centring it on
' its owner. One button switches between the two views. The button's own caption is the only
' record of which view is showing, so the caption and the browser's visibility have to change
' together. A shared helper centres any form either on a parent's client area or on the screen
' that holds the form.
Imports System.ComponentModel
Public Class frmAbout

    Private Sub frmAbout_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Set the title of the form.
        Dim description As String
        description = "This application is developed to simplify the conversion of your DITA content in preparation for loading into Vasont CMS." & vbCrLf & vbCrLf & "If you encounter any problems using this software, please, do not hesitate to contact your Vasont team so we can help you." & vbCrLf & vbCrLf & "Feature suggestions, improvement ideas and other contributions are very welcome. Please send them to feedback@example.com." & vbCrLf & vbCrLf & "Thank you very much!"
        Dim changelog As String
        changelog = "Version 1.0.2.0" & vbCrLf & "- Code checks for version number in 'C:\DITA-OT-TALLENEX\tallenex-version.txt' when checking for DITA-OT update." & vbCrLf & "- Settings form is introduced in this version." & vbCrLf & vbCrLf & "Version 1.0.1.3" & vbCrLf & "- Folder Browser Dialog modified for custom prompts." & vbCrLf & vbCrLf & "Version 1.0.1.2" & vbCrLf & "- SelvoTix DITA Tools updated to automatically check for new version upon startup." & vbCrLf & "- SelvoTix DITA Tools splash screen incorporated which displays version check." & vbCrLf & "- User can check for new version manually through Help > Check for new version" & vbCrLf & vbCrLf & "Version 1.0.1.1" & vbCrLf & "- Vasont Content Preparation: the completion dialog was recoded to include:" & vbCrLf & "   - the number of files prepared and " & vbCrLf & "   - links to the nexts steps within the WIKI." & vbCrLf & "- The Tips panel was developed to include helpful tips and the Show Tips On Startup feature enabled." & vbCrLf & vbCrLf & "Version 1.0.1.0" & vbCrLf & "- Content preparation utility recoded to allow for content subfolders under the selected content folder." & vbCrLf & vbCrLf & "Version 1.0.0.2" & vbCrLf & "- Content preparation utility renamed to Vasont Content Preparation" & vbCrLf & vbCrLf & "Version 1.0.0.1" & vbCrLf & "- About dialog updated to include Changelog information" & vbCrLf & "- Help information created and linked from Help menu" & vbCrLf & "- Changed check boxes during conversion to check icons" & vbCrLf & "- Added version information to toolbar" & vbCrLf & "- The Convert tool now checks if the selected folder is empty. If empty, a message is displayed and the process stopped." & vbCrLf & "- The Convert tool now checks for recognizable content files. If none are found, a message is displayed and the process stopped." & vbCrLf & vbCrLf & "Version 1.0.0.0" & vbCrLf & "- Initial beta release to testing"

        Dim ApplicationTitle As String
        ' If the Title attribute is empty, the caption falls back to the assembly name without its
        ' extension, so it never reads just "About ".
        If My.Application.Info.Title <> "" Then
            ApplicationTitle = My.Application.Info.Title
        Else
            ApplicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("About {0}", ApplicationTitle)
        ' Initialize all of the text displayed on the About Box.
        lblProductName.Text = My.Application.Info.ProductName
        ' Version.ToString gives all four parts of the version, for example 1.0.2.0.
        Me.lblVersion.Text = System.String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.lblCopyright.Text = My.Application.Info.Copyright
        Me.lblCompanyName.Text = My.Application.Info.CompanyName
        ' Both alternate views start hidden, which leaves the description as the only visible
        ' text.
        With rtbChangelog
            .Visible = False
            .Text = changelog
        End With
        With browser1
            .Visible = False
        End With
        With txtDescription
            .Text = description
        End With
        OKButton.Focus()

        ' Restore the form to full size
        Me.Size = New Size(536, 372)

        ' The description and the browser share one location and size, so when the browser is
        ' shown it covers the description exactly.
        txtDescription.Location = New Point(95, 130)
        With browser1
            .Location = New Point(95, 130)
            .Size = New Size(413, 148)
        End With
        ' Centring runs after the resize so that it uses the final 536 by 372 size.
        CenterToParent()
    End Sub

    Private Sub btnTextSelect_Click(sender As System.Object, e As System.EventArgs) Handles btnTextSelect.Click
        ' The caption is compared as an exact string. With any other caption, the Else branch
        ' runs, the caption becomes "View Changelog" and the browser stays hidden.
        If btnTextSelect.Text = "View Changelog" Then
            btnTextSelect.Text = "View About"
            With browser1
                .Width = 413
                .Height = 148
                .Visible = True
                ' Size and location are set again each time the browser is shown, using the same
                ' values as in Load.
                .Location = New Point(95, 130)
            End With
        Else
            btnTextSelect.Text = "View Changelog"
            browser1.Visible = False
        End If
    End Sub

    Private Sub OKButton_Click(sender As System.Object, e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

    Private Sub frmAbout_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Clears any selection the text box holds once the form has appeared, so the description
        ' is not shown highlighted.
        txtDescription.SelectionLength = 0
    End Sub

    Public Shared Sub CenterForm(ByVal frm As Form, Optional ByVal parent As Form = Nothing)
        Dim prect As Rectangle
        ' With a parent, the target is the parent's client area in screen coordinates. Without
        ' one, it is the working area, which leaves out the taskbar, of the screen that contains
        ' the form's top-left corner.
        If parent IsNot Nothing Then
            prect = parent.RectangleToScreen(parent.ClientRectangle)
        Else
            prect = Screen.FromPoint(frm.Location).WorkingArea
        End If

        ' Integer division splits the spare space evenly. For example, an area at left 100 and 800
        ' wide with a 536-wide form gives x = 100 + 264 \ 2 = 232. A form larger than the area
        ' gets a negative offset and extends past both edges.
        Dim x As Integer = prect.Left + (prect.Width - frm.Width) \ 2
        Dim y As Integer = prect.Top + (prect.Height - frm.Height) \ 2
        frm.Location = New Point(x, y)

    End Sub

    Private Sub LogoPictureBox_Click(sender As System.Object, e As System.EventArgs) Handles LogoPictureBox.Click

    End Sub
End Class
