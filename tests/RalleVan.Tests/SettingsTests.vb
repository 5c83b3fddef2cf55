''' <summary>
''' Drives the settings dialog and Module1's registry helpers, with every test starting from no
''' stored settings. Values are seeded with SaveSetting, the dialog is opened from frmHome and
''' answered by a DialogAnswerer that edits its controls and clicks Save or Cancel, and GetSetting
''' then reads back what was written. Shown flattens the five controls into one string, so each
''' opening is compared at once. The order matters: the first opening saves, and the second must
''' show what that save stored.
''' </summary>
<Collection("Program")>
Public Class SettingsTests
    Private Const App As String = "SelvoTix DITA Tools"

    Private Shared Function Shown(ByVal settings As frmSettings) As String
        ' Booleans join as "True" or "False", so an opening with nothing stored but the conversion
        ' folder reads "False|False|/content||".
        Return String.Join("|", settings.cbCheckUpdatesOnStartup.Checked, settings.cbShowTipsonStartup.Checked, settings.txtDefaultConvertLocation.Text, settings.txtDefaultDitavalLocation.Text, settings.txtLocationOfDITAOT.Text)
    End Function

    <Fact>
    Public Sub SettingsShowTheStoredValuesAndSaveThem_CancelKeepsThem()
        RunProgram(Sub()
                       SaveSetting(App, "Locations", "Conversion", "/content")
                       Dim home As New frmHome
                       home.Show()
                       Dim opened As New List(Of String)
                       Dim fill As Func(Of Form, String, DialogResult) =
                           Function(f, text)
                               Dim settings = CType(f, frmSettings)
                               opened.Add(Shown(settings))
                               settings.cbCheckUpdatesOnStartup.Checked = True
                               settings.cbShowTipsonStartup.Checked = True
                               settings.txtDefaultDitavalLocation.Text = "/ditavals"
                               settings.txtLocationOfDITAOT.Text = "/dita-ot"
                               ' Save writes the values and closes the dialog itself, so the
                               ' answer returns None.
                               settings.btnSave.PerformClick()
                               Return DialogResult.None
                           End Function
                       Using answerer As New DialogAnswerer(fill)
                           home.btnSettings.PerformClick()
                       End Using
                       Using answerer As New DialogAnswerer(Function(f, text)
                                                                opened.Add(Shown(CType(f, frmSettings)))
                                                                ' Edited and then cancelled, so "/elsewhere" must
                                                                ' never reach the stored settings.
                                                                CType(f, frmSettings).txtDefaultConvertLocation.Text = "/elsewhere"
                                                                CType(f, frmSettings).btnCancel.PerformClick()
                                                                Return DialogResult.None
                                                            End Function)
                           home.btnSettings.PerformClick()
                       End Using
                       ' The second opening shows what the first Save stored.
                       Assert.Equal({"False|False|/content||", "True|True|/content|/ditavals|/dita-ot"}, opened)
                       ' Check boxes are stored as "1", and the untouched conversion folder keeps
                       ' its seeded value.
                       Assert.Equal({"1", "1", "/content", "/ditavals", "/dita-ot"},
                                    {GetSetting(App, "Updates", "Startup"), GetSetting(App, "Tips", "Startup"), GetSetting(App, "Locations", "Conversion"), GetSetting(App, "Locations", "Ditaval"), GetSetting(App, "Locations", "DITAOT")})
                   End Sub)
    End Sub

    <Fact>
    Public Sub StartUpSettingsNeverSavedReadAsUntickedAndTheLocationsStillLoad()
        RunProgram(Sub()
                       SaveSetting(App, "Locations", "Conversion", "/content")
                       SaveSetting(App, "Locations", "DITAOT", "/dita-ot")
                       ' Ticked beforehand, so loading must clear it: an unsaved start-up value
                       ' reads as unticked.
                       Forms.frmSettings.cbShowTipsonStartup.Checked = True
                       LoadRegistrySettings()
                       Assert.False(Forms.frmSettings.cbCheckUpdatesOnStartup.Checked)
                       Assert.False(Forms.frmSettings.cbShowTipsonStartup.Checked)
                       Assert.Equal("/content", Forms.frmSettings.txtDefaultConvertLocation.Text)
                       Assert.Equal("/dita-ot", Forms.frmSettings.txtLocationOfDITAOT.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub DeleteSettingRemovesAKeyOrASectionAndPassesOverWhatIsGone()
        RunProgram(Sub()
                       SaveSetting(App, "Tips", "Startup", "1")
                       SaveSetting(App, "Tips", "Other", "1")
                       SaveSetting(App, "DitavalProducts", "0", "Product A")
                       SaveSetting(App, "DitavalProducts", "1", "Product B")
                       ' Removes only this key; Other in the same section stays.
                       Module1.DeleteSetting(App, "Tips", "Startup")
                       Assert.Equal("gone", GetSetting(App, "Tips", "Startup", "gone"))
                       Assert.Equal("1", GetSetting(App, "Tips", "Other"))
                       ' Nothing as the key removes the whole section, and GetAllSettings then
                       ' returns Nothing.
                       Module1.DeleteSetting(App, "DitavalProducts", Nothing)
                       Assert.Null(GetAllSettings(App, "DitavalProducts"))
                       ' Deleting a key or section that is already gone must not throw.
                       Module1.DeleteSetting(App, "Tips", "Startup")
                       Module1.DeleteSetting(App, "DitavalProducts", Nothing)
                   End Sub)
    End Sub

End Class
