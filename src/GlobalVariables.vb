''' <summary>
''' Holds program-wide values: counters for the files in the conversion folder, help and wiki
''' addresses, and the saved and suggested DITA-OT locations. The fields are set once, when the
''' module is first used. So the folder path and the saved DITA-OT location reflect the text box and
''' the registry at that moment.
''' </summary>
Public Module GlobalVariables

    'Files found in folder
    Private pathToDir As String = Form1.txtLocationOfConvertFiles.Text
    ''' <summary>
    ''' Built from pathToDir at that same moment, so later edits to the text box do not change the
    ''' folder it points to.
    ''' </summary>
    Private myDir As New System.IO.DirectoryInfo(pathToDir)
    Private files() As String
    ''' <summary>
    ''' Public, so other code can read and update the total. It starts at zero, like the per-kind
    ''' counters below.
    ''' </summary>
    Public FilesFoundCount As Int32 = 0
    Private conceptsCount As Int32 = 0
    Private conrefsCount As Int32 = 0
    Private imagesCount As Int32 = 0
    Private mapsCount As Int32 = 0
    Private refsCount As Int32 = 0
    Private tasksCount As Int32 = 0
    Private topicsCount As Int32 = 0

    'Version Information
    Public CurrentVersionText As String

    'Help Links
    Public Help_Main As String = "http://docs.example/Help/RalleVan/webhelp/index.html"
    ''' <summary>
    ''' Each help address below adds a page anchor to the main help address.
    ''' </summary>
    Public Help_DITAOT As String = "http://docs.example/Help/RalleVan/webhelp/index.html#oxy_ex-1/concepts/iddt_DownloadingDITA-OTInstaller.html"
    Public Help_ContentPrep As String = "http://docs.example/Help/RalleVan/webhelp/index.html#oxy_ex-1/concepts/iddt_PreparingContentForVasont.html"
    Public Help_Ditaval As String = "http://docs.example/Help/RalleVan/webhelp/index.html#oxy_ex-1/concepts/iddt_CreatingADitaval.html"

    ' WIKI Links
    Public WIKI_Ditavals As String = "https://wiki.example/wiki/pages/viewpage.action?spaceKey=VIP&title=DITAVALs"
    Public WIKI_DitaOt As String = "https://wiki.example/wiki/display/DBP/Setting+Up+DITA-OT"

    ' DITA-OT Installation Locations
    Public SavedDITAOTLocation As String = GetSetting("SelvoTix DITA Tools", "Locations", "DITAOT", "")
    'Checking for DITA-OT Updates
    Public UserCheckingDITAToolsManually As Int32 = 0
    Public LocationOfDitaOtOnServer As String = "http://docs.example/Help/SelvoTix_Tools/DITAOTInstaller/release/setup.exe"
    ''' <summary>
    ''' Sits in the same release folder as the installer above.
    ''' </summary>
    Public LocationOfDitaOtVersionOnServer As String = "http://docs.example/Help/SelvoTix_Tools/DITAOTInstaller/release/versioninfo.txt"
    ''' <summary>
    ''' Ends with a backslash, so a file or folder name can be appended directly.
    ''' </summary>
    Public DITAOTLocalSuggestedLocation As String = "C:\DITA-OT\DITA-OT-TALLENEX\"

    'Counting Clicks
    Public ClickCount As Int32 = 0

End Module
