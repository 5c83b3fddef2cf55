''' <summary>
''' Dialog shown when a conversion finishes. On load it puts the count of files found in front of a
''' label. OK closes it and reports OK to whoever opened it, and two link labels open help pages in
''' the default browser.
''' </summary>
Public Class dlgConversionComplete
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' ShowDialog returns this value, so the caller can tell the dialog was accepted.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub LinkLabelCopy_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelCopy.LinkClicked
        ' Process.Start hands the URL to the shell, which opens it in the default browser.
        System.Diagnostics.Process.Start("https://wiki.example/wiki/display/IDT/Copying+files+to+the+Vasont+server")
    End Sub

    Private Sub LinkLabelLoad_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelLoad.LinkClicked
        System.Diagnostics.Process.Start("https://wiki.example/wiki/display/IDT/Loading+files+into+Vasont")
    End Sub

    Private Sub dlgConversionComplete_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Builds on the label's designer text, so a count of 12 and a label reading "files
        ' prepared" give "12 files prepared".
        lblNumberPrepared.Text = FilesFoundCount & " " & lblNumberPrepared.Text
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click

    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click

    End Sub
End Class
