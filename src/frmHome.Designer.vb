<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHome
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHome))
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnMaximize = New System.Windows.Forms.Button()
        Me.btnMinimize = New System.Windows.Forms.Button()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.btnSettings = New System.Windows.Forms.Button()
        Me.lblAppTitle = New System.Windows.Forms.Label()
        Me.pnlDescription = New System.Windows.Forms.Panel()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.pnlDITAOTInstaller = New System.Windows.Forms.Panel()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.LinkLabelCopy = New System.Windows.Forms.LinkLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.grpDITAOTUpdates = New System.Windows.Forms.GroupBox()
        Me.picImportantBlue = New System.Windows.Forms.PictureBox()
        Me.lblNoDITAOTFound = New System.Windows.Forms.Label()
        Me.picCoffee = New System.Windows.Forms.PictureBox()
        Me.btnDownloadDITAOT = New System.Windows.Forms.Button()
        Me.txtNewDITAOTVersion = New System.Windows.Forms.TextBox()
        Me.lblCurrentDITAVersion = New System.Windows.Forms.Label()
        Me.lblHeaderDITAOTInstaller = New System.Windows.Forms.Label()
        Me.picHeader_DITAOTInstaller = New System.Windows.Forms.PictureBox()
        Me.btnCheckforDITAOTUpdate = New System.Windows.Forms.Button()
        Me.picHeader_Installer = New System.Windows.Forms.PictureBox()
        Me.picHome_Installer = New System.Windows.Forms.PictureBox()
        Me.pnlHome = New System.Windows.Forms.Panel()
        Me.btnDITAOTInstaller = New System.Windows.Forms.Button()
        Me.btnContentConvert = New System.Windows.Forms.Button()
        Me.btnDITAVALCreator = New System.Windows.Forms.Button()
        Me.btnContentCrawler = New System.Windows.Forms.Button()
        Me.pnlVasontPrep = New System.Windows.Forms.Panel()
        Me.cbSaveAsDefaultLocation = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.LinkLabelLoad = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.lblPleaseWait = New System.Windows.Forms.Label()
        Me.picWaitLoader = New System.Windows.Forms.PictureBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.piccheck5 = New System.Windows.Forms.PictureBox()
        Me.picCheck4 = New System.Windows.Forms.PictureBox()
        Me.picCheck3 = New System.Windows.Forms.PictureBox()
        Me.picCheck2 = New System.Windows.Forms.PictureBox()
        Me.picCheck1 = New System.Windows.Forms.PictureBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.btnBeginConversion = New System.Windows.Forms.Button()
        Me.btnSelectConvertFileLocation = New System.Windows.Forms.Button()
        Me.txtLocationOfConvertFiles = New System.Windows.Forms.TextBox()
        Me.lblSelectFileLocation = New System.Windows.Forms.Label()
        Me.txtConvertDesc = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblHeader_VasontPrep = New System.Windows.Forms.Label()
        Me.picHeader_VasontPrep_Icon = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.picHome_VasontPrep = New System.Windows.Forms.PictureBox()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.pnlDitavalCreator = New System.Windows.Forms.Panel()
        Me.btnRunDitavalWizard = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblHeader_DitavalCreator = New System.Windows.Forms.Label()
        Me.picHeader_DitavalCreator_Icon = New System.Windows.Forms.PictureBox()
        Me.picHeader_DitavalCreator = New System.Windows.Forms.PictureBox()
        Me.picHome_DitavalCreator = New System.Windows.Forms.PictureBox()
        Me.picDivider = New System.Windows.Forms.PictureBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.pnlDescription.SuspendLayout()
        Me.pnlDITAOTInstaller.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDITAOTUpdates.SuspendLayout()
        CType(Me.picImportantBlue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCoffee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHeader_DITAOTInstaller, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHeader_Installer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHome_Installer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHome.SuspendLayout()
        Me.pnlVasontPrep.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picWaitLoader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.piccheck5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCheck4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCheck3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCheck2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCheck1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHeader_VasontPrep_Icon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHome_VasontPrep, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDitavalCreator.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHeader_DitavalCreator_Icon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHeader_DitavalCreator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHome_DitavalCreator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDivider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Location = New System.Drawing.Point(317, 15)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(24, 24)
        Me.btnClose.TabIndex = 1
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnMaximize
        '
        Me.btnMaximize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMaximize.Location = New System.Drawing.Point(287, 15)
        Me.btnMaximize.Name = "btnMaximize"
        Me.btnMaximize.Size = New System.Drawing.Size(24, 24)
        Me.btnMaximize.TabIndex = 2
        Me.btnMaximize.UseVisualStyleBackColor = True
        '
        'btnMinimize
        '
        Me.btnMinimize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMinimize.Location = New System.Drawing.Point(257, 15)
        Me.btnMinimize.Name = "btnMinimize"
        Me.btnMinimize.Size = New System.Drawing.Size(24, 24)
        Me.btnMinimize.TabIndex = 3
        Me.btnMinimize.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelp.Location = New System.Drawing.Point(163, 15)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(24, 24)
        Me.btnHelp.TabIndex = 4
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'btnSettings
        '
        Me.btnSettings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSettings.Location = New System.Drawing.Point(133, 15)
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.Size = New System.Drawing.Size(24, 24)
        Me.btnSettings.TabIndex = 5
        Me.btnSettings.UseVisualStyleBackColor = True
        '
        'lblAppTitle
        '
        Me.lblAppTitle.AutoSize = True
        Me.lblAppTitle.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAppTitle.Location = New System.Drawing.Point(408, 20)
        Me.lblAppTitle.Name = "lblAppTitle"
        Me.lblAppTitle.Size = New System.Drawing.Size(135, 19)
        Me.lblAppTitle.TabIndex = 6
        Me.lblAppTitle.Text = "SelvoTix DITA Tools"
        '
        'pnlDescription
        '
        Me.pnlDescription.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlDescription.Controls.Add(Me.txtDescription)
        Me.pnlDescription.Controls.Add(Me.lblDescription)
        Me.pnlDescription.Location = New System.Drawing.Point(2, 177)
        Me.pnlDescription.Name = "pnlDescription"
        Me.pnlDescription.Size = New System.Drawing.Size(170, 209)
        Me.pnlDescription.TabIndex = 10
        '
        'txtDescription
        '
        Me.txtDescription.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescription.Location = New System.Drawing.Point(21, 59)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(537, 135)
        Me.txtDescription.TabIndex = 1
        '
        'lblDescription
        '
        Me.lblDescription.AutoSize = True
        Me.lblDescription.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescription.ForeColor = System.Drawing.Color.Blue
        Me.lblDescription.Location = New System.Drawing.Point(16, 17)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(70, 25)
        Me.lblDescription.TabIndex = 0
        Me.lblDescription.Text = "Label1"
        '
        'pnlDITAOTInstaller
        '
        Me.pnlDITAOTInstaller.Controls.Add(Me.LinkLabel4)
        Me.pnlDITAOTInstaller.Controls.Add(Me.GroupBox2)
        Me.pnlDITAOTInstaller.Controls.Add(Me.Label2)
        Me.pnlDITAOTInstaller.Controls.Add(Me.grpDITAOTUpdates)
        Me.pnlDITAOTInstaller.Controls.Add(Me.lblHeaderDITAOTInstaller)
        Me.pnlDITAOTInstaller.Controls.Add(Me.picHeader_DITAOTInstaller)
        Me.pnlDITAOTInstaller.Controls.Add(Me.btnCheckforDITAOTUpdate)
        Me.pnlDITAOTInstaller.Controls.Add(Me.picHeader_Installer)
        Me.pnlDITAOTInstaller.Controls.Add(Me.picHome_Installer)
        Me.pnlDITAOTInstaller.Location = New System.Drawing.Point(626, 523)
        Me.pnlDITAOTInstaller.Name = "pnlDITAOTInstaller"
        Me.pnlDITAOTInstaller.Size = New System.Drawing.Size(639, 424)
        Me.pnlDITAOTInstaller.TabIndex = 11
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Location = New System.Drawing.Point(538, 81)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(37, 19)
        Me.LinkLabel4.TabIndex = 50
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "Help"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PictureBox4)
        Me.GroupBox2.Controls.Add(Me.LinkLabelCopy)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(20, 141)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(265, 55)
        Me.GroupBox2.TabIndex = 49
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Learn More"
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(23, 25)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(11, 16)
        Me.PictureBox4.TabIndex = 2
        Me.PictureBox4.TabStop = False
        '
        'LinkLabelCopy
        '
        Me.LinkLabelCopy.AutoSize = True
        Me.LinkLabelCopy.Location = New System.Drawing.Point(43, 22)
        Me.LinkLabelCopy.Name = "LinkLabelCopy"
        Me.LinkLabelCopy.Size = New System.Drawing.Size(120, 17)
        Me.LinkLabelCopy.TabIndex = 0
        Me.LinkLabelCopy.TabStop = True
        Me.LinkLabelCopy.Text = "Setting Up DITA-OT"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(17, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(417, 51)
        Me.Label2.TabIndex = 48
        Me.Label2.Text = "The DITA-OT Installer is an executable file that you can run on your PC " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to " &
    "install the latest version of the files that allow you to publish your" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DITA" &
    " content to WebHelp and PDF."
        '
        'grpDITAOTUpdates
        '
        Me.grpDITAOTUpdates.Controls.Add(Me.picImportantBlue)
        Me.grpDITAOTUpdates.Controls.Add(Me.lblNoDITAOTFound)
        Me.grpDITAOTUpdates.Controls.Add(Me.picCoffee)
        Me.grpDITAOTUpdates.Controls.Add(Me.btnDownloadDITAOT)
        Me.grpDITAOTUpdates.Controls.Add(Me.txtNewDITAOTVersion)
        Me.grpDITAOTUpdates.Controls.Add(Me.lblCurrentDITAVersion)
        Me.grpDITAOTUpdates.Location = New System.Drawing.Point(20, 220)
        Me.grpDITAOTUpdates.Name = "grpDITAOTUpdates"
        Me.grpDITAOTUpdates.Size = New System.Drawing.Size(555, 186)
        Me.grpDITAOTUpdates.TabIndex = 32
        Me.grpDITAOTUpdates.TabStop = False
        Me.grpDITAOTUpdates.Text = "Updates"
        '
        'picImportantBlue
        '
        Me.picImportantBlue.Image = My.Resources.Resources.important_blue_64
        Me.picImportantBlue.Location = New System.Drawing.Point(19, 75)
        Me.picImportantBlue.Name = "picImportantBlue"
        Me.picImportantBlue.Size = New System.Drawing.Size(64, 64)
        Me.picImportantBlue.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picImportantBlue.TabIndex = 6
        Me.picImportantBlue.TabStop = False
        '
        'lblNoDITAOTFound
        '
        Me.lblNoDITAOTFound.AutoSize = True
        Me.lblNoDITAOTFound.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoDITAOTFound.Location = New System.Drawing.Point(89, 81)
        Me.lblNoDITAOTFound.Name = "lblNoDITAOTFound"
        Me.lblNoDITAOTFound.Size = New System.Drawing.Size(128, 17)
        Me.lblNoDITAOTFound.TabIndex = 5
        Me.lblNoDITAOTFound.Text = "lblNoDITAOTFound"
        '
        'picCoffee
        '
        Me.picCoffee.Image = My.Resources.Resources.coffee
        Me.picCoffee.Location = New System.Drawing.Point(264, 90)
        Me.picCoffee.Name = "picCoffee"
        Me.picCoffee.Size = New System.Drawing.Size(96, 90)
        Me.picCoffee.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCoffee.TabIndex = 4
        Me.picCoffee.TabStop = False
        '
        'btnDownloadDITAOT
        '
        Me.btnDownloadDITAOT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDownloadDITAOT.Location = New System.Drawing.Point(411, 81)
        Me.btnDownloadDITAOT.Name = "btnDownloadDITAOT"
        Me.btnDownloadDITAOT.Size = New System.Drawing.Size(115, 35)
        Me.btnDownloadDITAOT.TabIndex = 3
        Me.btnDownloadDITAOT.Text = "Download"
        Me.btnDownloadDITAOT.UseVisualStyleBackColor = True
        '
        'txtNewDITAOTVersion
        '
        Me.txtNewDITAOTVersion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNewDITAOTVersion.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewDITAOTVersion.Location = New System.Drawing.Point(62, 67)
        Me.txtNewDITAOTVersion.Multiline = True
        Me.txtNewDITAOTVersion.Name = "txtNewDITAOTVersion"
        Me.txtNewDITAOTVersion.Size = New System.Drawing.Size(388, 72)
        Me.txtNewDITAOTVersion.TabIndex = 2
        '
        'lblCurrentDITAVersion
        '
        Me.lblCurrentDITAVersion.AutoSize = True
        Me.lblCurrentDITAVersion.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentDITAVersion.Location = New System.Drawing.Point(16, 27)
        Me.lblCurrentDITAVersion.Name = "lblCurrentDITAVersion"
        Me.lblCurrentDITAVersion.Size = New System.Drawing.Size(132, 17)
        Me.lblCurrentDITAVersion.TabIndex = 1
        Me.lblCurrentDITAVersion.Text = "Your current version: "
        '
        'lblHeaderDITAOTInstaller
        '
        Me.lblHeaderDITAOTInstaller.AutoSize = True
        Me.lblHeaderDITAOTInstaller.BackColor = System.Drawing.Color.Transparent
        Me.lblHeaderDITAOTInstaller.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeaderDITAOTInstaller.ForeColor = System.Drawing.Color.Black
        Me.lblHeaderDITAOTInstaller.Location = New System.Drawing.Point(169, 24)
        Me.lblHeaderDITAOTInstaller.Name = "lblHeaderDITAOTInstaller"
        Me.lblHeaderDITAOTInstaller.Size = New System.Drawing.Size(165, 19)
        Me.lblHeaderDITAOTInstaller.TabIndex = 3
        Me.lblHeaderDITAOTInstaller.Text = "DITA-OT-TALLENEX Installer"
        '
        'picHeader_DITAOTInstaller
        '
        Me.picHeader_DITAOTInstaller.BackColor = System.Drawing.Color.Gray
        Me.picHeader_DITAOTInstaller.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picHeader_DITAOTInstaller.Image = My.Resources.Resources.DITA_xsm
        Me.picHeader_DITAOTInstaller.Location = New System.Drawing.Point(78, 11)
        Me.picHeader_DITAOTInstaller.Name = "picHeader_DITAOTInstaller"
        Me.picHeader_DITAOTInstaller.Size = New System.Drawing.Size(85, 32)
        Me.picHeader_DITAOTInstaller.TabIndex = 2
        Me.picHeader_DITAOTInstaller.TabStop = False
        '
        'btnCheckforDITAOTUpdate
        '
        Me.btnCheckforDITAOTUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCheckforDITAOTUpdate.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCheckforDITAOTUpdate.Location = New System.Drawing.Point(320, 150)
        Me.btnCheckforDITAOTUpdate.Name = "btnCheckforDITAOTUpdate"
        Me.btnCheckforDITAOTUpdate.Size = New System.Drawing.Size(255, 46)
        Me.btnCheckforDITAOTUpdate.TabIndex = 0
        Me.btnCheckforDITAOTUpdate.Text = "Check for DITA-OT-TALLENEX Update"
        Me.btnCheckforDITAOTUpdate.UseVisualStyleBackColor = True
        '
        'picHeader_Installer
        '
        Me.picHeader_Installer.Image = My.Resources.Resources.Header_Blue
        Me.picHeader_Installer.Location = New System.Drawing.Point(72, 0)
        Me.picHeader_Installer.Name = "picHeader_Installer"
        Me.picHeader_Installer.Size = New System.Drawing.Size(564, 60)
        Me.picHeader_Installer.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picHeader_Installer.TabIndex = 1
        Me.picHeader_Installer.TabStop = False
        '
        'picHome_Installer
        '
        Me.picHome_Installer.Image = My.Resources.Resources.home_out
        Me.picHome_Installer.Location = New System.Drawing.Point(0, 0)
        Me.picHome_Installer.Name = "picHome_Installer"
        Me.picHome_Installer.Size = New System.Drawing.Size(72, 60)
        Me.picHome_Installer.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picHome_Installer.TabIndex = 0
        Me.picHome_Installer.TabStop = False
        '
        'pnlHome
        '
        Me.pnlHome.Controls.Add(Me.btnDITAOTInstaller)
        Me.pnlHome.Controls.Add(Me.btnContentConvert)
        Me.pnlHome.Controls.Add(Me.pnlDescription)
        Me.pnlHome.Controls.Add(Me.btnDITAVALCreator)
        Me.pnlHome.Location = New System.Drawing.Point(12, 523)
        Me.pnlHome.Name = "pnlHome"
        Me.pnlHome.Size = New System.Drawing.Size(583, 422)
        Me.pnlHome.TabIndex = 12
        '
        'btnDITAOTInstaller
        '
        Me.btnDITAOTInstaller.BackColor = System.Drawing.Color.White
        Me.btnDITAOTInstaller.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDITAOTInstaller.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDITAOTInstaller.Image = My.Resources.Resources.DITA_sm
        Me.btnDITAOTInstaller.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDITAOTInstaller.Location = New System.Drawing.Point(0, 20)
        Me.btnDITAOTInstaller.Name = "btnDITAOTInstaller"
        Me.btnDITAOTInstaller.Size = New System.Drawing.Size(180, 125)
        Me.btnDITAOTInstaller.TabIndex = 7
        Me.btnDITAOTInstaller.Text = "DITA-OT-TALLENEX Installer"
        Me.btnDITAOTInstaller.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDITAOTInstaller.UseVisualStyleBackColor = False
        '
        'btnContentConvert
        '
        Me.btnContentConvert.BackColor = System.Drawing.Color.White
        Me.btnContentConvert.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnContentConvert.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContentConvert.Image = My.Resources.Resources.DocConvert_sm
        Me.btnContentConvert.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnContentConvert.Location = New System.Drawing.Point(200, 20)
        Me.btnContentConvert.Name = "btnContentConvert"
        Me.btnContentConvert.Size = New System.Drawing.Size(180, 125)
        Me.btnContentConvert.TabIndex = 8
        Me.btnContentConvert.Text = "Vasont Content Preparation"
        Me.btnContentConvert.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnContentConvert.UseVisualStyleBackColor = False
        '
        'btnDITAVALCreator
        '
        Me.btnDITAVALCreator.BackColor = System.Drawing.Color.White
        Me.btnDITAVALCreator.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDITAVALCreator.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDITAVALCreator.Image = My.Resources.Resources.ditaval_64
        Me.btnDITAVALCreator.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDITAVALCreator.Location = New System.Drawing.Point(400, 20)
        Me.btnDITAVALCreator.Name = "btnDITAVALCreator"
        Me.btnDITAVALCreator.Size = New System.Drawing.Size(180, 125)
        Me.btnDITAVALCreator.TabIndex = 9
        Me.btnDITAVALCreator.Text = "DITAVAL" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Creator"
        Me.btnDITAVALCreator.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDITAVALCreator.UseVisualStyleBackColor = False
        '
        'btnContentCrawler
        '
        Me.btnContentCrawler.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnContentCrawler.Location = New System.Drawing.Point(343, 246)
        Me.btnContentCrawler.Name = "btnContentCrawler"
        Me.btnContentCrawler.Size = New System.Drawing.Size(125, 29)
        Me.btnContentCrawler.TabIndex = 63
        Me.btnContentCrawler.Text = "Content Crawler"
        Me.btnContentCrawler.UseVisualStyleBackColor = True
        '
        'pnlVasontPrep
        '
        Me.pnlVasontPrep.Controls.Add(Me.cbSaveAsDefaultLocation)
        Me.pnlVasontPrep.Controls.Add(Me.btnContentCrawler)
        Me.pnlVasontPrep.Controls.Add(Me.GroupBox1)
        Me.pnlVasontPrep.Controls.Add(Me.lblPleaseWait)
        Me.pnlVasontPrep.Controls.Add(Me.picWaitLoader)
        Me.pnlVasontPrep.Controls.Add(Me.LinkLabel1)
        Me.pnlVasontPrep.Controls.Add(Me.piccheck5)
        Me.pnlVasontPrep.Controls.Add(Me.picCheck4)
        Me.pnlVasontPrep.Controls.Add(Me.picCheck3)
        Me.pnlVasontPrep.Controls.Add(Me.picCheck2)
        Me.pnlVasontPrep.Controls.Add(Me.picCheck1)
        Me.pnlVasontPrep.Controls.Add(Me.TextBox4)
        Me.pnlVasontPrep.Controls.Add(Me.btnBeginConversion)
        Me.pnlVasontPrep.Controls.Add(Me.btnSelectConvertFileLocation)
        Me.pnlVasontPrep.Controls.Add(Me.txtLocationOfConvertFiles)
        Me.pnlVasontPrep.Controls.Add(Me.lblSelectFileLocation)
        Me.pnlVasontPrep.Controls.Add(Me.txtConvertDesc)
        Me.pnlVasontPrep.Controls.Add(Me.Label3)
        Me.pnlVasontPrep.Controls.Add(Me.lblHeader_VasontPrep)
        Me.pnlVasontPrep.Controls.Add(Me.picHeader_VasontPrep_Icon)
        Me.pnlVasontPrep.Controls.Add(Me.PictureBox6)
        Me.pnlVasontPrep.Controls.Add(Me.picHome_VasontPrep)
        Me.pnlVasontPrep.Location = New System.Drawing.Point(669, 74)
        Me.pnlVasontPrep.Name = "pnlVasontPrep"
        Me.pnlVasontPrep.Size = New System.Drawing.Size(639, 424)
        Me.pnlVasontPrep.TabIndex = 13
        '
        'cbSaveAsDefaultLocation
        '
        Me.cbSaveAsDefaultLocation.AutoSize = True
        Me.cbSaveAsDefaultLocation.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSaveAsDefaultLocation.Location = New System.Drawing.Point(437, 161)
        Me.cbSaveAsDefaultLocation.Name = "cbSaveAsDefaultLocation"
        Me.cbSaveAsDefaultLocation.Size = New System.Drawing.Size(151, 19)
        Me.cbSaveAsDefaultLocation.TabIndex = 65
        Me.cbSaveAsDefaultLocation.Text = "Save as Default location"
        Me.cbSaveAsDefaultLocation.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PictureBox3)
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.LinkLabelLoad)
        Me.GroupBox1.Controls.Add(Me.LinkLabel2)
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(31, 325)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(420, 86)
        Me.GroupBox1.TabIndex = 64
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "I've already prepared my content... what next?!?"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(37, 59)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(11, 16)
        Me.PictureBox3.TabIndex = 7
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(37, 30)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(11, 16)
        Me.PictureBox2.TabIndex = 6
        Me.PictureBox2.TabStop = False
        '
        'LinkLabelLoad
        '
        Me.LinkLabelLoad.AutoSize = True
        Me.LinkLabelLoad.Location = New System.Drawing.Point(57, 55)
        Me.LinkLabelLoad.Name = "LinkLabelLoad"
        Me.LinkLabelLoad.Size = New System.Drawing.Size(140, 19)
        Me.LinkLabelLoad.TabIndex = 5
        Me.LinkLabelLoad.TabStop = True
        Me.LinkLabelLoad.Text = "Load files into Vasont"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(57, 27)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(237, 19)
        Me.LinkLabel2.TabIndex = 4
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Copy files to the Vasont Environment"
        '
        'lblPleaseWait
        '
        Me.lblPleaseWait.AutoSize = True
        Me.lblPleaseWait.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPleaseWait.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblPleaseWait.Location = New System.Drawing.Point(394, 289)
        Me.lblPleaseWait.Name = "lblPleaseWait"
        Me.lblPleaseWait.Size = New System.Drawing.Size(96, 18)
        Me.lblPleaseWait.TabIndex = 48
        Me.lblPleaseWait.Text = "Please wait ..."
        '
        'picWaitLoader
        '
        Me.picWaitLoader.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picWaitLoader.Image = CType(resources.GetObject("picWaitLoader.Image"), System.Drawing.Image)
        Me.picWaitLoader.Location = New System.Drawing.Point(358, 288)
        Me.picWaitLoader.Name = "picWaitLoader"
        Me.picWaitLoader.Size = New System.Drawing.Size(30, 23)
        Me.picWaitLoader.TabIndex = 49
        Me.picWaitLoader.TabStop = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(538, 81)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(37, 19)
        Me.LinkLabel1.TabIndex = 62
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Help"
        '
        'piccheck5
        '
        Me.piccheck5.Image = CType(resources.GetObject("piccheck5.Image"), System.Drawing.Image)
        Me.piccheck5.InitialImage = CType(resources.GetObject("piccheck5.InitialImage"), System.Drawing.Image)
        Me.piccheck5.Location = New System.Drawing.Point(31, 288)
        Me.piccheck5.Margin = New System.Windows.Forms.Padding(0)
        Me.piccheck5.Name = "piccheck5"
        Me.piccheck5.Size = New System.Drawing.Size(16, 17)
        Me.piccheck5.TabIndex = 61
        Me.piccheck5.TabStop = False
        '
        'picCheck4
        '
        Me.picCheck4.Image = CType(resources.GetObject("picCheck4.Image"), System.Drawing.Image)
        Me.picCheck4.InitialImage = CType(resources.GetObject("picCheck4.InitialImage"), System.Drawing.Image)
        Me.picCheck4.Location = New System.Drawing.Point(31, 273)
        Me.picCheck4.Margin = New System.Windows.Forms.Padding(0)
        Me.picCheck4.Name = "picCheck4"
        Me.picCheck4.Size = New System.Drawing.Size(16, 17)
        Me.picCheck4.TabIndex = 60
        Me.picCheck4.TabStop = False
        '
        'picCheck3
        '
        Me.picCheck3.Image = CType(resources.GetObject("picCheck3.Image"), System.Drawing.Image)
        Me.picCheck3.InitialImage = CType(resources.GetObject("picCheck3.InitialImage"), System.Drawing.Image)
        Me.picCheck3.Location = New System.Drawing.Point(31, 258)
        Me.picCheck3.Margin = New System.Windows.Forms.Padding(0)
        Me.picCheck3.Name = "picCheck3"
        Me.picCheck3.Size = New System.Drawing.Size(16, 17)
        Me.picCheck3.TabIndex = 59
        Me.picCheck3.TabStop = False
        '
        'picCheck2
        '
        Me.picCheck2.Image = CType(resources.GetObject("picCheck2.Image"), System.Drawing.Image)
        Me.picCheck2.InitialImage = CType(resources.GetObject("picCheck2.InitialImage"), System.Drawing.Image)
        Me.picCheck2.Location = New System.Drawing.Point(31, 243)
        Me.picCheck2.Margin = New System.Windows.Forms.Padding(0)
        Me.picCheck2.Name = "picCheck2"
        Me.picCheck2.Size = New System.Drawing.Size(16, 17)
        Me.picCheck2.TabIndex = 58
        Me.picCheck2.TabStop = False
        '
        'picCheck1
        '
        Me.picCheck1.Image = CType(resources.GetObject("picCheck1.Image"), System.Drawing.Image)
        Me.picCheck1.InitialImage = CType(resources.GetObject("picCheck1.InitialImage"), System.Drawing.Image)
        Me.picCheck1.Location = New System.Drawing.Point(31, 228)
        Me.picCheck1.Margin = New System.Windows.Forms.Padding(0)
        Me.picCheck1.Name = "picCheck1"
        Me.picCheck1.Size = New System.Drawing.Size(16, 17)
        Me.picCheck1.TabIndex = 57
        Me.picCheck1.TabStop = False
        '
        'TextBox4
        '
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(50, 228)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(277, 79)
        Me.TextBox4.TabIndex = 56
        Me.TextBox4.Text = "1. Change file extensions from .dita to .xml" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2. Remove Read-Only pro" &
    "perties from all files" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3. Process all content files" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "4. Process ditamaps" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5. Remove .xml " &
    "file extensions from content files"
        '
        'btnBeginConversion
        '
        Me.btnBeginConversion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBeginConversion.Location = New System.Drawing.Point(343, 214)
        Me.btnBeginConversion.Name = "btnBeginConversion"
        Me.btnBeginConversion.Size = New System.Drawing.Size(168, 31)
        Me.btnBeginConversion.TabIndex = 52
        Me.btnBeginConversion.Text = "Begin Conversion"
        Me.btnBeginConversion.UseVisualStyleBackColor = True
        '
        'btnSelectConvertFileLocation
        '
        Me.btnSelectConvertFileLocation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelectConvertFileLocation.Location = New System.Drawing.Point(397, 158)
        Me.btnSelectConvertFileLocation.Name = "btnSelectConvertFileLocation"
        Me.btnSelectConvertFileLocation.Size = New System.Drawing.Size(30, 27)
        Me.btnSelectConvertFileLocation.TabIndex = 55
        Me.btnSelectConvertFileLocation.Text = "..."
        Me.btnSelectConvertFileLocation.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSelectConvertFileLocation.UseVisualStyleBackColor = True
        '
        'txtLocationOfConvertFiles
        '
        Me.txtLocationOfConvertFiles.Location = New System.Drawing.Point(39, 160)
        Me.txtLocationOfConvertFiles.Name = "txtLocationOfConvertFiles"
        Me.txtLocationOfConvertFiles.Size = New System.Drawing.Size(352, 25)
        Me.txtLocationOfConvertFiles.TabIndex = 54
        Me.txtLocationOfConvertFiles.Text = "C:\ContentLoad"
        '
        'lblSelectFileLocation
        '
        Me.lblSelectFileLocation.AutoSize = True
        Me.lblSelectFileLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectFileLocation.Location = New System.Drawing.Point(25, 144)
        Me.lblSelectFileLocation.Name = "lblSelectFileLocation"
        Me.lblSelectFileLocation.Size = New System.Drawing.Size(240, 13)
        Me.lblSelectFileLocation.TabIndex = 53
        Me.lblSelectFileLocation.Text = "Select the location of the files to convert"
        '
        'txtConvertDesc
        '
        Me.txtConvertDesc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtConvertDesc.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConvertDesc.Location = New System.Drawing.Point(17, 81)
        Me.txtConvertDesc.Multiline = True
        Me.txtConvertDesc.Name = "txtConvertDesc"
        Me.txtConvertDesc.Size = New System.Drawing.Size(464, 56)
        Me.txtConvertDesc.TabIndex = 51
        Me.txtConvertDesc.Text = "This feature will help you in converting existing DITA content normally stored " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in TFS " &
    "by modifying your files, conforming them to Vasont requirements."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(25, 212)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(255, 13)
        Me.Label3.TabIndex = 50
        Me.Label3.Text = "These steps will process during conversion:"
        '
        'lblHeader_VasontPrep
        '
        Me.lblHeader_VasontPrep.AutoSize = True
        Me.lblHeader_VasontPrep.BackColor = System.Drawing.Color.Transparent
        Me.lblHeader_VasontPrep.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader_VasontPrep.ForeColor = System.Drawing.Color.Black
        Me.lblHeader_VasontPrep.Location = New System.Drawing.Point(141, 24)
        Me.lblHeader_VasontPrep.Name = "lblHeader_VasontPrep"
        Me.lblHeader_VasontPrep.Size = New System.Drawing.Size(193, 19)
        Me.lblHeader_VasontPrep.TabIndex = 3
        Me.lblHeader_VasontPrep.Text = "Vasont Content Preparation"
        '
        'picHeader_VasontPrep_Icon
        '
        Me.picHeader_VasontPrep_Icon.BackColor = System.Drawing.Color.Gray
        Me.picHeader_VasontPrep_Icon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picHeader_VasontPrep_Icon.Image = My.Resources.Resources.DocConvert_30
        Me.picHeader_VasontPrep_Icon.Location = New System.Drawing.Point(92, 14)
        Me.picHeader_VasontPrep_Icon.Name = "picHeader_VasontPrep_Icon"
        Me.picHeader_VasontPrep_Icon.Size = New System.Drawing.Size(38, 32)
        Me.picHeader_VasontPrep_Icon.TabIndex = 2
        Me.picHeader_VasontPrep_Icon.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = My.Resources.Resources.Header_Blue
        Me.PictureBox6.Location = New System.Drawing.Point(72, 0)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(564, 60)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 1
        Me.PictureBox6.TabStop = False
        '
        'picHome_VasontPrep
        '
        Me.picHome_VasontPrep.Image = My.Resources.Resources.home_out
        Me.picHome_VasontPrep.Location = New System.Drawing.Point(0, 0)
        Me.picHome_VasontPrep.Name = "picHome_VasontPrep"
        Me.picHome_VasontPrep.Size = New System.Drawing.Size(72, 60)
        Me.picHome_VasontPrep.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picHome_VasontPrep.TabIndex = 0
        Me.picHome_VasontPrep.TabStop = False
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'pnlDitavalCreator
        '
        Me.pnlDitavalCreator.Controls.Add(Me.btnRunDitavalWizard)
        Me.pnlDitavalCreator.Controls.Add(Me.GroupBox5)
        Me.pnlDitavalCreator.Controls.Add(Me.LinkLabel3)
        Me.pnlDitavalCreator.Controls.Add(Me.Label1)
        Me.pnlDitavalCreator.Controls.Add(Me.lblHeader_DitavalCreator)
        Me.pnlDitavalCreator.Controls.Add(Me.picHeader_DitavalCreator_Icon)
        Me.pnlDitavalCreator.Controls.Add(Me.picHeader_DitavalCreator)
        Me.pnlDitavalCreator.Controls.Add(Me.picHome_DitavalCreator)
        Me.pnlDitavalCreator.Location = New System.Drawing.Point(12, 74)
        Me.pnlDitavalCreator.Name = "pnlDitavalCreator"
        Me.pnlDitavalCreator.Size = New System.Drawing.Size(639, 424)
        Me.pnlDitavalCreator.TabIndex = 14
        '
        'btnRunDitavalWizard
        '
        Me.btnRunDitavalWizard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRunDitavalWizard.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRunDitavalWizard.Location = New System.Drawing.Point(310, 143)
        Me.btnRunDitavalWizard.Name = "btnRunDitavalWizard"
        Me.btnRunDitavalWizard.Size = New System.Drawing.Size(213, 71)
        Me.btnRunDitavalWizard.TabIndex = 52
        Me.btnRunDitavalWizard.Text = "Run the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DITAVAL Wizard"
        Me.btnRunDitavalWizard.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.PictureBox1)
        Me.GroupBox5.Controls.Add(Me.LinkLabel5)
        Me.GroupBox5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(20, 133)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(265, 81)
        Me.GroupBox5.TabIndex = 51
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Learn More"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(23, 25)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(11, 16)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'LinkLabel5
        '
        Me.LinkLabel5.AutoSize = True
        Me.LinkLabel5.Location = New System.Drawing.Point(43, 22)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(157, 17)
        Me.LinkLabel5.TabIndex = 0
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "DITAVALs on SelvoTix WIKI"
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Location = New System.Drawing.Point(538, 81)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(37, 19)
        Me.LinkLabel3.TabIndex = 50
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Help"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 81)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(383, 34)
        Me.Label1.TabIndex = 48
        Me.Label1.Text = "The DITAVAL Wizard allows you to easily create a .ditaval file for " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "filtering conte" &
    "nt in your XML transformations."
        '
        'lblHeader_DitavalCreator
        '
        Me.lblHeader_DitavalCreator.AutoSize = True
        Me.lblHeader_DitavalCreator.BackColor = System.Drawing.Color.Transparent
        Me.lblHeader_DitavalCreator.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader_DitavalCreator.ForeColor = System.Drawing.Color.Black
        Me.lblHeader_DitavalCreator.Location = New System.Drawing.Point(146, 24)
        Me.lblHeader_DitavalCreator.Name = "lblHeader_DitavalCreator"
        Me.lblHeader_DitavalCreator.Size = New System.Drawing.Size(119, 19)
        Me.lblHeader_DitavalCreator.TabIndex = 3
        Me.lblHeader_DitavalCreator.Text = "DITAVAL Creator"
        '
        'picHeader_DitavalCreator_Icon
        '
        Me.picHeader_DitavalCreator_Icon.BackColor = System.Drawing.Color.Gray
        Me.picHeader_DitavalCreator_Icon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picHeader_DitavalCreator_Icon.Image = My.Resources.Resources.ditaval_30
        Me.picHeader_DitavalCreator_Icon.Location = New System.Drawing.Point(92, 16)
        Me.picHeader_DitavalCreator_Icon.Name = "picHeader_DitavalCreator_Icon"
        Me.picHeader_DitavalCreator_Icon.Size = New System.Drawing.Size(30, 30)
        Me.picHeader_DitavalCreator_Icon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picHeader_DitavalCreator_Icon.TabIndex = 2
        Me.picHeader_DitavalCreator_Icon.TabStop = False
        '
        'picHeader_DitavalCreator
        '
        Me.picHeader_DitavalCreator.Image = My.Resources.Resources.Header_Blue
        Me.picHeader_DitavalCreator.Location = New System.Drawing.Point(72, 0)
        Me.picHeader_DitavalCreator.Name = "picHeader_DitavalCreator"
        Me.picHeader_DitavalCreator.Size = New System.Drawing.Size(564, 60)
        Me.picHeader_DitavalCreator.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picHeader_DitavalCreator.TabIndex = 1
        Me.picHeader_DitavalCreator.TabStop = False
        '
        'picHome_DitavalCreator
        '
        Me.picHome_DitavalCreator.Image = My.Resources.Resources.home_out
        Me.picHome_DitavalCreator.Location = New System.Drawing.Point(0, 0)
        Me.picHome_DitavalCreator.Name = "picHome_DitavalCreator"
        Me.picHome_DitavalCreator.Size = New System.Drawing.Size(72, 60)
        Me.picHome_DitavalCreator.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picHome_DitavalCreator.TabIndex = 0
        Me.picHome_DitavalCreator.TabStop = False
        '
        'picDivider
        '
        Me.picDivider.Image = My.Resources.Resources.Divider_white
        Me.picDivider.Location = New System.Drawing.Point(212, 12)
        Me.picDivider.Name = "picDivider"
        Me.picDivider.Size = New System.Drawing.Size(14, 31)
        Me.picDivider.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picDivider.TabIndex = 15
        Me.picDivider.TabStop = False
        '
        'picHeader
        '
        Me.picHeader.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.picHeader.Location = New System.Drawing.Point(12, 12)
        Me.picHeader.Name = "picHeader"
        Me.picHeader.Size = New System.Drawing.Size(100, 27)
        Me.picHeader.TabIndex = 0
        Me.picHeader.TabStop = False
        '
        'frmHome
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1400, 874)
        Me.Controls.Add(Me.picDivider)
        Me.Controls.Add(Me.pnlDitavalCreator)
        Me.Controls.Add(Me.pnlVasontPrep)
        Me.Controls.Add(Me.pnlDITAOTInstaller)
        Me.Controls.Add(Me.pnlHome)
        Me.Controls.Add(Me.lblAppTitle)
        Me.Controls.Add(Me.btnSettings)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnMinimize)
        Me.Controls.Add(Me.btnMaximize)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.picHeader)
        Me.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHome"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "SelvoTix DITA Tools"
        Me.pnlDescription.ResumeLayout(False)
        Me.pnlDescription.PerformLayout()
        Me.pnlDITAOTInstaller.ResumeLayout(False)
        Me.pnlDITAOTInstaller.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDITAOTUpdates.ResumeLayout(False)
        Me.grpDITAOTUpdates.PerformLayout()
        CType(Me.picImportantBlue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCoffee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHeader_DITAOTInstaller, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHeader_Installer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHome_Installer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHome.ResumeLayout(False)
        Me.pnlVasontPrep.ResumeLayout(False)
        Me.pnlVasontPrep.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picWaitLoader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.piccheck5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCheck4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCheck3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCheck2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCheck1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHeader_VasontPrep_Icon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHome_VasontPrep, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDitavalCreator.ResumeLayout(False)
        Me.pnlDitavalCreator.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHeader_DitavalCreator_Icon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHeader_DitavalCreator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHome_DitavalCreator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDivider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnMaximize As System.Windows.Forms.Button
    Friend WithEvents btnMinimize As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnSettings As System.Windows.Forms.Button
    Friend WithEvents lblAppTitle As System.Windows.Forms.Label
    Friend WithEvents btnDITAOTInstaller As System.Windows.Forms.Button
    Friend WithEvents btnContentConvert As System.Windows.Forms.Button
    Friend WithEvents btnDITAVALCreator As System.Windows.Forms.Button
    Friend WithEvents pnlDescription As System.Windows.Forms.Panel
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents pnlDITAOTInstaller As System.Windows.Forms.Panel
    Friend WithEvents picHome_Installer As System.Windows.Forms.PictureBox
    Friend WithEvents picHeader_Installer As System.Windows.Forms.PictureBox
    Friend WithEvents pnlHome As System.Windows.Forms.Panel
    Friend WithEvents lblHeaderDITAOTInstaller As System.Windows.Forms.Label
    Friend WithEvents picHeader_DITAOTInstaller As System.Windows.Forms.PictureBox
    Friend WithEvents grpDITAOTUpdates As System.Windows.Forms.GroupBox
    Friend WithEvents picImportantBlue As System.Windows.Forms.PictureBox
    Friend WithEvents lblNoDITAOTFound As System.Windows.Forms.Label
    Friend WithEvents picCoffee As System.Windows.Forms.PictureBox
    Friend WithEvents btnDownloadDITAOT As System.Windows.Forms.Button
    Friend WithEvents txtNewDITAOTVersion As System.Windows.Forms.TextBox
    Friend WithEvents lblCurrentDITAVersion As System.Windows.Forms.Label
    Friend WithEvents btnCheckforDITAOTUpdate As System.Windows.Forms.Button
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabelCopy As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pnlVasontPrep As System.Windows.Forms.Panel
    Friend WithEvents lblHeader_VasontPrep As System.Windows.Forms.Label
    Friend WithEvents picHeader_VasontPrep_Icon As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents picHome_VasontPrep As System.Windows.Forms.PictureBox
    Friend WithEvents btnContentCrawler As System.Windows.Forms.Button
    Friend WithEvents lblPleaseWait As System.Windows.Forms.Label
    Friend WithEvents picWaitLoader As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents piccheck5 As System.Windows.Forms.PictureBox
    Friend WithEvents picCheck4 As System.Windows.Forms.PictureBox
    Friend WithEvents picCheck3 As System.Windows.Forms.PictureBox
    Friend WithEvents picCheck2 As System.Windows.Forms.PictureBox
    Friend WithEvents picCheck1 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents btnBeginConversion As System.Windows.Forms.Button
    Friend WithEvents btnSelectConvertFileLocation As System.Windows.Forms.Button
    Friend WithEvents txtLocationOfConvertFiles As System.Windows.Forms.TextBox
    Friend WithEvents lblSelectFileLocation As System.Windows.Forms.Label
    Friend WithEvents txtConvertDesc As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabelLoad As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents pnlDitavalCreator As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblHeader_DitavalCreator As System.Windows.Forms.Label
    Friend WithEvents picHeader_DitavalCreator_Icon As System.Windows.Forms.PictureBox
    Friend WithEvents picHeader_DitavalCreator As System.Windows.Forms.PictureBox
    Friend WithEvents picHome_DitavalCreator As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
    Friend WithEvents btnRunDitavalWizard As System.Windows.Forms.Button
    Friend WithEvents picDivider As System.Windows.Forms.PictureBox
    Friend WithEvents cbSaveAsDefaultLocation As System.Windows.Forms.CheckBox

End Class
