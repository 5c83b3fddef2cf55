''' <summary>
''' Module1.LoadRegistrySettings fills the boxes before the dialog opens. Save writes each value
''' back under the key that LoadRegistrySettings reads; Cancel leaves the stored values alone.
''' </summary>
Public Class frmSettings

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        SaveSetting("SelvoTix DITA Tools", "Updates", "Startup", If(cbCheckUpdatesOnStartup.Checked, "1", "0"))
        SaveSetting("SelvoTix DITA Tools", "Tips", "Startup", If(cbShowTipsonStartup.Checked, "1", "0"))
        SaveSetting("SelvoTix DITA Tools", "Locations", "Conversion", txtDefaultConvertLocation.Text)
        SaveSetting("SelvoTix DITA Tools", "Locations", "Ditaval", txtDefaultDitavalLocation.Text)
        SaveSetting("SelvoTix DITA Tools", "Locations", "DITAOT", txtLocationOfDITAOT.Text)
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
