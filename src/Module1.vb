Imports Microsoft.Win32
Module Module1

    ' DITA Updates Groupbox - small
    Public Sub DITAUpdatesGroupBoxSmall()
        Dim grbDITAUpdates As GroupBox = Form1.grpDITAOTUpdates
        ' Width stays 471 in both sizes. Only the height changes, 60 here and 186 in the large
        ' one.
        grbDITAUpdates.Size = New Size(471, 60)

    End Sub

    ' DITA Updates Groupbox - large
    Public Sub DITAUpdatesGroupBoxLarge()
        Dim grbDITAUpdates As GroupBox = Form1.grpDITAOTUpdates
        grbDITAUpdates.Size = New Size(471, 186)

    End Sub

    ' Deletes the named key, or the whole section where no key is given. A key or section that is
    ' already gone is passed over.
    Public Sub DeleteSetting(ByVal AppName As String, _
    Optional ByVal Section As String = Nothing, _
    Optional ByVal Key As String = Nothing)
        Try
            Interaction.DeleteSetting(AppName, Section, Key)
        Catch ex As ArgumentException
        End Try
    End Sub

    'Checks the Registry for saved settings and sets them back to the Settings form.
    Public Sub LoadRegistrySettings()

        ' The stored text is converted to Integer. 1 ticks the box and any other number clears it;
        ' a setting never saved reads as 0.
        Dim cCheckUpdates As Integer = GetSetting("SelvoTix DITA Tools", "Updates", "Startup", "0")
        If cCheckUpdates = "1" Then
            frmSettings.cbCheckUpdatesOnStartup.Checked = True
        Else
            frmSettings.cbCheckUpdatesOnStartup.Checked = False
        End If

        Dim cShowTips As Integer = GetSetting("SelvoTix DITA Tools", "Tips", "Startup", "0")
        If cShowTips = 1 Then
            frmSettings.cbShowTipsonStartup.Checked = True
        Else
            frmSettings.cbShowTipsonStartup.Checked = False
        End If

        ' From here on errors are skipped, so a failed read leaves that text box unchanged.
        On Error Resume Next
        ' Gets the Conversion Location
        Dim setConvert As String = GetSetting("SelvoTix DITA Tools", "Locations", "Conversion", "")
        If setConvert <> "" Then
            frmSettings.txtDefaultConvertLocation.Text = setConvert
        End If

        ' Gets the Ditaval location
        Dim setDitaval As String = GetSetting("SelvoTix DITA Tools", "Locations", "Ditaval", "")
        If setDitaval <> "" Then
            frmSettings.txtDefaultDitavalLocation.Text = setDitaval
        End If

        ' Gets the DITA-OT location
        Dim setDitaOT As String = GetSetting("SelvoTix DITA Tools", "Locations", "DITAOT", "")
        If setDitaOT <> "" Then
            frmSettings.txtLocationOfDITAOT.Text = setDitaOT
        End If

    End Sub

    'Check that there is an HKEY_CURRENT_USER\Software\VB and VBA Program Settings key
    'Otherwise, run the Home Form.
    Private Sub DoesFormKeyExist()

        'Test for the existence of a key
        Dim FormKeyPath As String = "SOFTWARE\\VB and VBA Program Settings\\SelvoTix DITA Tools\\Startup"
        Dim FormKey As RegistryKey
        ' Only a missing key triggers the default. An existing key without a StartupForm value is
        ' left as it is.
        FormKey = Registry.CurrentUser.OpenSubKey(FormKeyPath, True)
        'If the key doesn't exist, create it
        If FormKey Is Nothing Then
            'Make sure that all those subkeys exist as well.
            FormKey = Registry.CurrentUser.CreateSubKey(FormKeyPath)
            'Set the default Startup Form Value
            SaveSetting("SelvoTix DITA Tools", "Startup", "StartupForm", "FormHome")
        End If
        FormKey.Close()

    End Sub
    'Start class used for displaying the Startup form.
    Public Class myStartupClass

        'Start of the project with Form1.
        Public Shared Sub Main()
            ' Must run before the read below, so that on first launch StartupForm already holds
            ' FormHome.
            DoesFormKeyExist()

            Dim getStartupForm As String = GetSetting("SelvoTix DITA Tools", "Startup", _
    "StartupForm", "")
            ' With Check for updates on startup ticked, the update window opens beside the main one.
            ' TopMost is set after Show so that it stays above the main window that Run shows next.
            If GetSetting("SelvoTix DITA Tools", "Updates", "Startup", "0") = "1" Then
                With frmCheckForUpdate
                    .Show()
                    .TopMost = True
                End With
            End If

            ' Only Form1 and FormHome start a form. An empty or any other stored value lets Main
            ' return without running one.
            If getStartupForm = "Form1" Then
                Application.Run(New Form1)

            ElseIf getStartupForm = "FormHome" Then
                Application.Run(New frmHome)
            End If

        End Sub

    End Class ' End class myStartupClass

End Module
