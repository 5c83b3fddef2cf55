''' <summary>
''' Shows a tips window at a fixed size, centred on its owner, and closes it when the picture is
''' clicked. The show-on-startup box writes or removes a per-user registry value as it changes. A
''' shared helper centres any form on a parent's client area or, with no parent, on the working area
''' of the screen that holds the form.
''' </summary>
Public Class frmTips

    Private Sub picCloseTips_Click(sender As Object, e As EventArgs) _
    Handles picCloseTips.Click
        Me.Close()
    End Sub

    Private Sub frmTips_Load(sender As Object, e As EventArgs) _
    Handles MyBase.Load
        With Me
            .Width = 538
            .Height = 247
            .TextBox1.SelectionStart = 0  ''Set cursor to top of window.
            .chkShowOnStartup.Focus()
        End With
        ' Runs after the size is set, so the centring uses the final 538 by 247 size.
        CenterToParent()
    End Sub

    Public Shared Sub CenterForm(ByVal frm As Form, Optional ByVal parent As _
    Form = Nothing)
        Dim rect As Rectangle
        If Not parent Is Nothing Then
            rect = parent.RectangleToScreen(parent.ClientRectangle)
        Else
            rect = Screen.FromPoint(frm.Location).WorkingArea
        End If
        ' Integer division halves the spare space: a 538-wide form in an 800-wide area at left 100
        ' gives x = 100 + 262 \ 2 = 231.
        Dim x As Integer = rect.Left + (rect.Width - frm.Width) \ 2
        Dim y As Integer = rect.Top + (rect.Height - frm.Height) \ 2
        frm.Location = New Point(x, y)
    End Sub

    Private Sub chkShowOnStartup_CheckedChanged(sender As Object, e As EventArgs) _
    Handles chkShowOnStartup.CheckedChanged
        Select Case chkShowOnStartup.Checked  'Determines if checkbox is checked or unchecked.
            Case False
                'Delete setting if unchecked.
                DeleteSetting("SelvoTix DITA Tools", "Tips", "Startup")

            ' SaveSetting and DeleteSetting use the same app, section and key, so ticking and
            ' clearing the box always act on one value.
            Case True
                'Save setting if checked.
                SaveSetting("SelvoTix DITA Tools", "Tips", "Startup", 1)

        End Select
    End Sub
End Class
