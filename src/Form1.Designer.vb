<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.flwToolSelector = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnDITAOTInstaller = New System.Windows.Forms.Button()
        Me.btnContentConverter = New System.Windows.Forms.Button()
        Me.btnDitavalWizard = New System.Windows.Forms.Button()
        Me.pnlInstaller = New System.Windows.Forms.Panel()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.grpDITAOTUpdates = New System.Windows.Forms.GroupBox()
        Me.picImportantBlue = New System.Windows.Forms.PictureBox()
        Me.lblNoDITAOTFound = New System.Windows.Forms.Label()
        Me.picCoffee = New System.Windows.Forms.PictureBox()
        Me.btnDownloadDITAOT = New System.Windows.Forms.Button()
        Me.txtNewDITAOTVersion = New System.Windows.Forms.TextBox()
        Me.lblCurrentDITAVersion = New System.Windows.Forms.Label()
        Me.btnCheckforDITAOTUpdate = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.LinkLabelCopy = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblPleaseWait = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.pnlConvert = New System.Windows.Forms.Panel()
        Me.btnContentCrawler = New System.Windows.Forms.Button()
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ConversionListBox = New System.Windows.Forms.CheckedListBox()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.pnlWelcome = New System.Windows.Forms.Panel()
        Me.pnlDitavalWiz = New System.Windows.Forms.Panel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.pnlConvertDesc = New System.Windows.Forms.Panel()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.pnlInstallerDesc = New System.Windows.Forms.Panel()
        Me.txtInstallerDesc = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.pnlDitaval = New System.Windows.Forms.Panel()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.btnRunDitavalWizard = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.picShadowRt = New System.Windows.Forms.PictureBox()
        Me.picMenuShadow = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WelcomeScreenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTips = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckForNewVersionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.flwToolSelector.SuspendLayout()
        Me.pnlInstaller.SuspendLayout()
        Me.grpDITAOTUpdates.SuspendLayout()
        CType(Me.picImportantBlue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCoffee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.pnlConvert.SuspendLayout()
        CType(Me.picWaitLoader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.piccheck5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCheck4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCheck3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCheck2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCheck1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlWelcome.SuspendLayout()
        Me.pnlDitavalWiz.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlConvertDesc.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlInstallerDesc.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.pnlDitaval.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picShadowRt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMenuShadow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'flwToolSelector
        '
        Me.flwToolSelector.AutoScroll = True
        Me.flwToolSelector.Controls.Add(Me.btnDITAOTInstaller)
        Me.flwToolSelector.Controls.Add(Me.btnContentConverter)
        Me.flwToolSelector.Controls.Add(Me.btnDitavalWizard)
        Me.flwToolSelector.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flwToolSelector.Location = New System.Drawing.Point(0, 24)
        Me.flwToolSelector.Margin = New System.Windows.Forms.Padding(0, 0, 3, 3)
        Me.flwToolSelector.Name = "flwToolSelector"
        Me.flwToolSelector.Size = New System.Drawing.Size(134, 583)
        Me.flwToolSelector.TabIndex = 27
        '
        'btnDITAOTInstaller
        '
        Me.btnDITAOTInstaller.BackgroundImage = Global.RalleVan.My.Resources.Resources.DITA_xsm
        Me.btnDITAOTInstaller.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnDITAOTInstaller.FlatAppearance.BorderSize = 0
        Me.btnDITAOTInstaller.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDITAOTInstaller.Location = New System.Drawing.Point(3, 3)
        Me.btnDITAOTInstaller.Name = "btnDITAOTInstaller"
        Me.btnDITAOTInstaller.Size = New System.Drawing.Size(128, 103)
        Me.btnDITAOTInstaller.TabIndex = 0
        Me.btnDITAOTInstaller.Text = "DITA-OT Installer"
        Me.btnDITAOTInstaller.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDITAOTInstaller.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDITAOTInstaller.UseVisualStyleBackColor = True
        '
        'btnContentConverter
        '
        Me.btnContentConverter.BackgroundImage = CType(resources.GetObject("btnContentConverter.BackgroundImage"), System.Drawing.Image)
        Me.btnContentConverter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnContentConverter.FlatAppearance.BorderSize = 0
        Me.btnContentConverter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnContentConverter.Location = New System.Drawing.Point(3, 112)
        Me.btnContentConverter.Name = "btnContentConverter"
        Me.btnContentConverter.Size = New System.Drawing.Size(128, 119)
        Me.btnContentConverter.TabIndex = 1
        Me.btnContentConverter.Text = "Vasont Content Preparation"
        Me.btnContentConverter.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnContentConverter.UseVisualStyleBackColor = True
        '
        'btnDitavalWizard
        '
        Me.btnDitavalWizard.BackgroundImage = Global.RalleVan.My.Resources.Resources.ditaval_64
        Me.btnDitavalWizard.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnDitavalWizard.FlatAppearance.BorderSize = 0
        Me.btnDitavalWizard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDitavalWizard.Location = New System.Drawing.Point(3, 237)
        Me.btnDitavalWizard.Name = "btnDitavalWizard"
        Me.btnDitavalWizard.Size = New System.Drawing.Size(128, 119)
        Me.btnDitavalWizard.TabIndex = 2
        Me.btnDitavalWizard.Text = "DITAVAL Wizard"
        Me.btnDitavalWizard.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDitavalWizard.UseVisualStyleBackColor = True
        '
        'pnlInstaller
        '
        Me.pnlInstaller.Controls.Add(Me.LinkLabel4)
        Me.pnlInstaller.Controls.Add(Me.grpDITAOTUpdates)
        Me.pnlInstaller.Controls.Add(Me.GroupBox2)
        Me.pnlInstaller.Controls.Add(Me.Label1)
        Me.pnlInstaller.Controls.Add(Me.Label4)
        Me.pnlInstaller.Location = New System.Drawing.Point(157, 35)
        Me.pnlInstaller.Name = "pnlInstaller"
        Me.pnlInstaller.Size = New System.Drawing.Size(538, 360)
        Me.pnlInstaller.TabIndex = 29
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Location = New System.Drawing.Point(449, 11)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(29, 13)
        Me.LinkLabel4.TabIndex = 47
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "Help"
        '
        'grpDITAOTUpdates
        '
        Me.grpDITAOTUpdates.Controls.Add(Me.picImportantBlue)
        Me.grpDITAOTUpdates.Controls.Add(Me.lblNoDITAOTFound)
        Me.grpDITAOTUpdates.Controls.Add(Me.picCoffee)
        Me.grpDITAOTUpdates.Controls.Add(Me.btnDownloadDITAOT)
        Me.grpDITAOTUpdates.Controls.Add(Me.txtNewDITAOTVersion)
        Me.grpDITAOTUpdates.Controls.Add(Me.lblCurrentDITAVersion)
        Me.grpDITAOTUpdates.Controls.Add(Me.btnCheckforDITAOTUpdate)
        Me.grpDITAOTUpdates.Location = New System.Drawing.Point(23, 159)
        Me.grpDITAOTUpdates.Name = "grpDITAOTUpdates"
        Me.grpDITAOTUpdates.Size = New System.Drawing.Size(471, 186)
        Me.grpDITAOTUpdates.TabIndex = 31
        Me.grpDITAOTUpdates.TabStop = False
        Me.grpDITAOTUpdates.Text = "Updates"
        '
        'picImportantBlue
        '
        Me.picImportantBlue.Image = Global.RalleVan.My.Resources.Resources.important_blue_64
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
        Me.picCoffee.Image = Global.RalleVan.My.Resources.Resources.coffee
        Me.picCoffee.Location = New System.Drawing.Point(264, 90)
        Me.picCoffee.Name = "picCoffee"
        Me.picCoffee.Size = New System.Drawing.Size(96, 90)
        Me.picCoffee.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCoffee.TabIndex = 4
        Me.picCoffee.TabStop = False
        '
        'btnDownloadDITAOT
        '
        Me.btnDownloadDITAOT.Location = New System.Drawing.Point(335, 145)
        Me.btnDownloadDITAOT.Name = "btnDownloadDITAOT"
        Me.btnDownloadDITAOT.Size = New System.Drawing.Size(115, 23)
        Me.btnDownloadDITAOT.TabIndex = 3
        Me.btnDownloadDITAOT.Text = "Download"
        Me.btnDownloadDITAOT.UseVisualStyleBackColor = True
        '
        'txtNewDITAOTVersion
        '
        Me.txtNewDITAOTVersion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNewDITAOTVersion.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.lblCurrentDITAVersion.Location = New System.Drawing.Point(16, 19)
        Me.lblCurrentDITAVersion.Name = "lblCurrentDITAVersion"
        Me.lblCurrentDITAVersion.Size = New System.Drawing.Size(132, 17)
        Me.lblCurrentDITAVersion.TabIndex = 1
        Me.lblCurrentDITAVersion.Text = "Your current version: "
        '
        'btnCheckforDITAOTUpdate
        '
        Me.btnCheckforDITAOTUpdate.Font = New System.Drawing.Font("Trebuchet MS", 8.25!)
        Me.btnCheckforDITAOTUpdate.Location = New System.Drawing.Point(245, 14)
        Me.btnCheckforDITAOTUpdate.Name = "btnCheckforDITAOTUpdate"
        Me.btnCheckforDITAOTUpdate.Size = New System.Drawing.Size(205, 30)
        Me.btnCheckforDITAOTUpdate.TabIndex = 0
        Me.btnCheckforDITAOTUpdate.Text = "Check for DITA-OT Update"
        Me.btnCheckforDITAOTUpdate.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PictureBox4)
        Me.GroupBox2.Controls.Add(Me.LinkLabelCopy)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(23, 98)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(265, 55)
        Me.GroupBox2.TabIndex = 30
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label1.Location = New System.Drawing.Point(20, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(458, 54)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "The DITA-OT Installer is an executable file that you can run on your PC " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to install the latest" &
    " version of the files that allow you to publish your" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DITA content to WebHelp and PDF."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label4.Location = New System.Drawing.Point(3, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(136, 22)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "DITA-OT Installer"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripProgressBar1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 719)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1294, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 31
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(120, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(100, 16)
        Me.ToolStripProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ToolStripProgressBar1.Visible = False
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(1159, 17)
        Me.ToolStripStatusLabel2.Spring = True
        Me.ToolStripStatusLabel2.Text = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPleaseWait
        '
        Me.lblPleaseWait.AutoSize = True
        Me.lblPleaseWait.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPleaseWait.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblPleaseWait.Location = New System.Drawing.Point(102, 242)
        Me.lblPleaseWait.Name = "lblPleaseWait"
        Me.lblPleaseWait.Size = New System.Drawing.Size(96, 18)
        Me.lblPleaseWait.TabIndex = 2
        Me.lblPleaseWait.Text = "Please wait ..."
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'pnlConvert
        '
        Me.pnlConvert.Controls.Add(Me.btnContentCrawler)
        Me.pnlConvert.Controls.Add(Me.lblPleaseWait)
        Me.pnlConvert.Controls.Add(Me.picWaitLoader)
        Me.pnlConvert.Controls.Add(Me.LinkLabel1)
        Me.pnlConvert.Controls.Add(Me.piccheck5)
        Me.pnlConvert.Controls.Add(Me.picCheck4)
        Me.pnlConvert.Controls.Add(Me.picCheck3)
        Me.pnlConvert.Controls.Add(Me.picCheck2)
        Me.pnlConvert.Controls.Add(Me.picCheck1)
        Me.pnlConvert.Controls.Add(Me.TextBox4)
        Me.pnlConvert.Controls.Add(Me.btnBeginConversion)
        Me.pnlConvert.Controls.Add(Me.btnSelectConvertFileLocation)
        Me.pnlConvert.Controls.Add(Me.txtLocationOfConvertFiles)
        Me.pnlConvert.Controls.Add(Me.lblSelectFileLocation)
        Me.pnlConvert.Controls.Add(Me.txtConvertDesc)
        Me.pnlConvert.Controls.Add(Me.Label2)
        Me.pnlConvert.Controls.Add(Me.Label3)
        Me.pnlConvert.Location = New System.Drawing.Point(721, 35)
        Me.pnlConvert.Name = "pnlConvert"
        Me.pnlConvert.Size = New System.Drawing.Size(538, 360)
        Me.pnlConvert.TabIndex = 35
        '
        'btnContentCrawler
        '
        Me.btnContentCrawler.Location = New System.Drawing.Point(352, 159)
        Me.btnContentCrawler.Name = "btnContentCrawler"
        Me.btnContentCrawler.Size = New System.Drawing.Size(125, 23)
        Me.btnContentCrawler.TabIndex = 47
        Me.btnContentCrawler.Text = "Content Crawler"
        Me.btnContentCrawler.UseVisualStyleBackColor = True
        '
        'picWaitLoader
        '
        Me.picWaitLoader.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picWaitLoader.Image = CType(resources.GetObject("picWaitLoader.Image"), System.Drawing.Image)
        Me.picWaitLoader.Location = New System.Drawing.Point(66, 241)
        Me.picWaitLoader.Name = "picWaitLoader"
        Me.picWaitLoader.Size = New System.Drawing.Size(30, 23)
        Me.picWaitLoader.TabIndex = 3
        Me.picWaitLoader.TabStop = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(399, 11)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(29, 13)
        Me.LinkLabel1.TabIndex = 46
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Help"
        '
        'piccheck5
        '
        Me.piccheck5.Image = CType(resources.GetObject("piccheck5.Image"), System.Drawing.Image)
        Me.piccheck5.InitialImage = CType(resources.GetObject("piccheck5.InitialImage"), System.Drawing.Image)
        Me.piccheck5.Location = New System.Drawing.Point(32, 216)
        Me.piccheck5.Margin = New System.Windows.Forms.Padding(0)
        Me.piccheck5.Name = "piccheck5"
        Me.piccheck5.Size = New System.Drawing.Size(16, 17)
        Me.piccheck5.TabIndex = 45
        Me.piccheck5.TabStop = False
        '
        'picCheck4
        '
        Me.picCheck4.Image = CType(resources.GetObject("picCheck4.Image"), System.Drawing.Image)
        Me.picCheck4.InitialImage = CType(resources.GetObject("picCheck4.InitialImage"), System.Drawing.Image)
        Me.picCheck4.Location = New System.Drawing.Point(32, 201)
        Me.picCheck4.Margin = New System.Windows.Forms.Padding(0)
        Me.picCheck4.Name = "picCheck4"
        Me.picCheck4.Size = New System.Drawing.Size(16, 17)
        Me.picCheck4.TabIndex = 44
        Me.picCheck4.TabStop = False
        '
        'picCheck3
        '
        Me.picCheck3.Image = CType(resources.GetObject("picCheck3.Image"), System.Drawing.Image)
        Me.picCheck3.InitialImage = CType(resources.GetObject("picCheck3.InitialImage"), System.Drawing.Image)
        Me.picCheck3.Location = New System.Drawing.Point(32, 186)
        Me.picCheck3.Margin = New System.Windows.Forms.Padding(0)
        Me.picCheck3.Name = "picCheck3"
        Me.picCheck3.Size = New System.Drawing.Size(16, 17)
        Me.picCheck3.TabIndex = 43
        Me.picCheck3.TabStop = False
        '
        'picCheck2
        '
        Me.picCheck2.Image = CType(resources.GetObject("picCheck2.Image"), System.Drawing.Image)
        Me.picCheck2.InitialImage = CType(resources.GetObject("picCheck2.InitialImage"), System.Drawing.Image)
        Me.picCheck2.Location = New System.Drawing.Point(32, 171)
        Me.picCheck2.Margin = New System.Windows.Forms.Padding(0)
        Me.picCheck2.Name = "picCheck2"
        Me.picCheck2.Size = New System.Drawing.Size(16, 17)
        Me.picCheck2.TabIndex = 42
        Me.picCheck2.TabStop = False
        '
        'picCheck1
        '
        Me.picCheck1.Image = CType(resources.GetObject("picCheck1.Image"), System.Drawing.Image)
        Me.picCheck1.InitialImage = CType(resources.GetObject("picCheck1.InitialImage"), System.Drawing.Image)
        Me.picCheck1.Location = New System.Drawing.Point(32, 156)
        Me.picCheck1.Margin = New System.Windows.Forms.Padding(0)
        Me.picCheck1.Name = "picCheck1"
        Me.picCheck1.Size = New System.Drawing.Size(16, 17)
        Me.picCheck1.TabIndex = 41
        Me.picCheck1.TabStop = False
        '
        'TextBox4
        '
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(51, 156)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(277, 79)
        Me.TextBox4.TabIndex = 40
        Me.TextBox4.Text = "1. Change file extensions from .dita to .xml" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2. Remove Read-Only p" &
    "roperties from all files" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3. Process all content files" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "4. Process ditamaps" &
    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5. Remove .xml file extensions from content files"
        '
        'btnBeginConversion
        '
        Me.btnBeginConversion.Location = New System.Drawing.Point(307, 240)
        Me.btnBeginConversion.Name = "btnBeginConversion"
        Me.btnBeginConversion.Size = New System.Drawing.Size(121, 24)
        Me.btnBeginConversion.TabIndex = 36
        Me.btnBeginConversion.Text = "Begin Conversion"
        Me.btnBeginConversion.UseVisualStyleBackColor = True
        '
        'btnSelectConvertFileLocation
        '
        Me.btnSelectConvertFileLocation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelectConvertFileLocation.Location = New System.Drawing.Point(398, 112)
        Me.btnSelectConvertFileLocation.Name = "btnSelectConvertFileLocation"
        Me.btnSelectConvertFileLocation.Size = New System.Drawing.Size(30, 22)
        Me.btnSelectConvertFileLocation.TabIndex = 38
        Me.btnSelectConvertFileLocation.Text = "..."
        Me.btnSelectConvertFileLocation.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSelectConvertFileLocation.UseVisualStyleBackColor = True
        '
        'txtLocationOfConvertFiles
        '
        Me.txtLocationOfConvertFiles.Location = New System.Drawing.Point(40, 114)
        Me.txtLocationOfConvertFiles.Name = "txtLocationOfConvertFiles"
        Me.txtLocationOfConvertFiles.Size = New System.Drawing.Size(352, 20)
        Me.txtLocationOfConvertFiles.TabIndex = 37
        Me.txtLocationOfConvertFiles.Text = "C:\ContentLoad"
        '
        'lblSelectFileLocation
        '
        Me.lblSelectFileLocation.AutoSize = True
        Me.lblSelectFileLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectFileLocation.Location = New System.Drawing.Point(26, 98)
        Me.lblSelectFileLocation.Name = "lblSelectFileLocation"
        Me.lblSelectFileLocation.Size = New System.Drawing.Size(240, 13)
        Me.lblSelectFileLocation.TabIndex = 36
        Me.lblSelectFileLocation.Text = "Select the location of the files to convert"
        '
        'txtConvertDesc
        '
        Me.txtConvertDesc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtConvertDesc.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConvertDesc.Location = New System.Drawing.Point(26, 36)
        Me.txtConvertDesc.Multiline = True
        Me.txtConvertDesc.Name = "txtConvertDesc"
        Me.txtConvertDesc.Size = New System.Drawing.Size(464, 56)
        Me.txtConvertDesc.TabIndex = 30
        Me.txtConvertDesc.Text = "This feature will help you in converting existing DITA content normally stored " &
    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in TFS by modifying your files, conforming them to Vasont requirements."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label2.Location = New System.Drawing.Point(3, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(219, 22)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "Vasont Content Preparation"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(26, 140)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(255, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "These steps will process during conversion:"
        '
        'ConversionListBox
        '
        Me.ConversionListBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ConversionListBox.FormattingEnabled = True
        Me.ConversionListBox.Items.AddRange(New Object() {"Change file extensions from .dita to .xml", "Remove Read-Only properties from all files", "Remove file extensions (.xml) from all files"})
        Me.ConversionListBox.Location = New System.Drawing.Point(721, 186)
        Me.ConversionListBox.Name = "ConversionListBox"
        Me.ConversionListBox.Size = New System.Drawing.Size(254, 60)
        Me.ConversionListBox.TabIndex = 29
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'pnlWelcome
        '
        Me.pnlWelcome.Controls.Add(Me.pnlDitavalWiz)
        Me.pnlWelcome.Controls.Add(Me.pnlConvertDesc)
        Me.pnlWelcome.Controls.Add(Me.pnlInstallerDesc)
        Me.pnlWelcome.Controls.Add(Me.GroupBox1)
        Me.pnlWelcome.Location = New System.Drawing.Point(157, 430)
        Me.pnlWelcome.Name = "pnlWelcome"
        Me.pnlWelcome.Size = New System.Drawing.Size(538, 372)
        Me.pnlWelcome.TabIndex = 36
        '
        'pnlDitavalWiz
        '
        Me.pnlDitavalWiz.Controls.Add(Me.TextBox1)
        Me.pnlDitavalWiz.Controls.Add(Me.PictureBox5)
        Me.pnlDitavalWiz.Location = New System.Drawing.Point(0, 250)
        Me.pnlDitavalWiz.Name = "pnlDitavalWiz"
        Me.pnlDitavalWiz.Size = New System.Drawing.Size(234, 69)
        Me.pnlDitavalWiz.TabIndex = 3
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(55, 4)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(176, 61)
        Me.TextBox1.TabIndex = 2
        Me.TextBox1.Text = "Helps you create a DITAVAL for filtering content in your DITA documents."
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.InitialImage = CType(resources.GetObject("PictureBox5.InitialImage"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox5.TabIndex = 1
        Me.PictureBox5.TabStop = False
        '
        'pnlConvertDesc
        '
        Me.pnlConvertDesc.Controls.Add(Me.TextBox3)
        Me.pnlConvertDesc.Controls.Add(Me.PictureBox2)
        Me.pnlConvertDesc.Location = New System.Drawing.Point(0, 132)
        Me.pnlConvertDesc.Name = "pnlConvertDesc"
        Me.pnlConvertDesc.Size = New System.Drawing.Size(234, 69)
        Me.pnlConvertDesc.TabIndex = 2
        '
        'TextBox3
        '
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(55, 4)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(176, 61)
        Me.TextBox3.TabIndex = 2
        Me.TextBox3.Text = "Prepares your DITA content for initial load into Vasont"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.InitialImage = CType(resources.GetObject("PictureBox2.InitialImage"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'pnlInstallerDesc
        '
        Me.pnlInstallerDesc.Controls.Add(Me.txtInstallerDesc)
        Me.pnlInstallerDesc.Controls.Add(Me.PictureBox1)
        Me.pnlInstallerDesc.Location = New System.Drawing.Point(0, 14)
        Me.pnlInstallerDesc.Name = "pnlInstallerDesc"
        Me.pnlInstallerDesc.Size = New System.Drawing.Size(234, 82)
        Me.pnlInstallerDesc.TabIndex = 1
        '
        'txtInstallerDesc
        '
        Me.txtInstallerDesc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtInstallerDesc.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInstallerDesc.Location = New System.Drawing.Point(55, 4)
        Me.txtInstallerDesc.Multiline = True
        Me.txtInstallerDesc.Name = "txtInstallerDesc"
        Me.txtInstallerDesc.Size = New System.Drawing.Size(176, 72)
        Me.txtInstallerDesc.TabIndex = 2
        Me.txtInstallerDesc.Text = "Helps you install the latest version of " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DITA-OT-TALLENEX"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.SteelBlue
        Me.GroupBox1.Location = New System.Drawing.Point(245, 14)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(290, 222)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Welcome to SelvoTix DITA Tools"
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(16, 25)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(268, 136)
        Me.TextBox2.TabIndex = 0
        Me.TextBox2.Text = "SelvoTix DITA Tools is designed to make working with certain aspects of your DITA " &
    "content easier!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "To begin, select a tool from the left." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Hover over tool icon for description)"
        '
        'pnlDitaval
        '
        Me.pnlDitaval.Controls.Add(Me.LinkLabel3)
        Me.pnlDitaval.Controls.Add(Me.btnRunDitavalWizard)
        Me.pnlDitaval.Controls.Add(Me.GroupBox5)
        Me.pnlDitaval.Controls.Add(Me.Label7)
        Me.pnlDitaval.Controls.Add(Me.Label8)
        Me.pnlDitaval.Location = New System.Drawing.Point(721, 321)
        Me.pnlDitaval.Name = "pnlDitaval"
        Me.pnlDitaval.Size = New System.Drawing.Size(538, 360)
        Me.pnlDitaval.TabIndex = 37
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Location = New System.Drawing.Point(399, 10)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(29, 13)
        Me.LinkLabel3.TabIndex = 47
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Help"
        '
        'btnRunDitavalWizard
        '
        Me.btnRunDitavalWizard.Font = New System.Drawing.Font("Trebuchet MS", 8.25!)
        Me.btnRunDitavalWizard.Location = New System.Drawing.Point(309, 120)
        Me.btnRunDitavalWizard.Name = "btnRunDitavalWizard"
        Me.btnRunDitavalWizard.Size = New System.Drawing.Size(132, 45)
        Me.btnRunDitavalWizard.TabIndex = 0
        Me.btnRunDitavalWizard.Text = "Run the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DITAVAL Wizard"
        Me.btnRunDitavalWizard.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.PictureBox3)
        Me.GroupBox5.Controls.Add(Me.LinkLabel2)
        Me.GroupBox5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(23, 98)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(265, 81)
        Me.GroupBox5.TabIndex = 30
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Learn More"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(23, 25)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(11, 16)
        Me.PictureBox3.TabIndex = 2
        Me.PictureBox3.TabStop = False
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(43, 22)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(157, 17)
        Me.LinkLabel2.TabIndex = 0
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "DITAVALs on SelvoTix WIKI"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label7.Location = New System.Drawing.Point(20, 38)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(421, 36)
        Me.Label7.TabIndex = 29
        Me.Label7.Text = "The DITAVAL Wizard allows you to easily create a .ditaval file for " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "filtering content in you" &
    "r XML transformations."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label8.Location = New System.Drawing.Point(3, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(133, 22)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = "DITAVAL Wizard"
        '
        'picShadowRt
        '
        Me.picShadowRt.BackgroundImage = CType(resources.GetObject("picShadowRt.BackgroundImage"), System.Drawing.Image)
        Me.picShadowRt.Location = New System.Drawing.Point(177, 137)
        Me.picShadowRt.Name = "picShadowRt"
        Me.picShadowRt.Size = New System.Drawing.Size(5, 50)
        Me.picShadowRt.TabIndex = 32
        Me.picShadowRt.TabStop = False
        '
        'picMenuShadow
        '
        Me.picMenuShadow.BackgroundImage = CType(resources.GetObject("picMenuShadow.BackgroundImage"), System.Drawing.Image)
        Me.picMenuShadow.Location = New System.Drawing.Point(279, 107)
        Me.picMenuShadow.Name = "picMenuShadow"
        Me.picMenuShadow.Size = New System.Drawing.Size(109, 20)
        Me.picMenuShadow.TabIndex = 33
        Me.picMenuShadow.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackgroundImage = CType(resources.GetObject("MenuStrip1.BackgroundImage"), System.Drawing.Image)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ViewToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1294, 24)
        Me.MenuStrip1.TabIndex = 28
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(92, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WelcomeScreenToolStripMenuItem, Me.mnuTips})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'WelcomeScreenToolStripMenuItem
        '
        Me.WelcomeScreenToolStripMenuItem.Name = "WelcomeScreenToolStripMenuItem"
        Me.WelcomeScreenToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.WelcomeScreenToolStripMenuItem.Text = "Welcome Screen"
        '
        'mnuTips
        '
        Me.mnuTips.Enabled = False
        Me.mnuTips.Name = "mnuTips"
        Me.mnuTips.Size = New System.Drawing.Size(162, 22)
        Me.mnuTips.Text = "Tips"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        Me.SettingsToolStripMenuItem.ToolTipText = "To be implemented later"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem1, Me.ToolStripMenuItem1, Me.CheckForNewVersionToolStripMenuItem, Me.ToolStripMenuItem2, Me.AboutToolStripMenuItem1})
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.AboutToolStripMenuItem.Text = "Help"
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(202, 22)
        Me.HelpToolStripMenuItem1.Text = "SelvoTix DITA Tools Help"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(199, 6)
        '
        'CheckForNewVersionToolStripMenuItem
        '
        Me.CheckForNewVersionToolStripMenuItem.Name = "CheckForNewVersionToolStripMenuItem"
        Me.CheckForNewVersionToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.CheckForNewVersionToolStripMenuItem.Text = "Check for new version"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(199, 6)
        '
        'AboutToolStripMenuItem1
        '
        Me.AboutToolStripMenuItem1.Name = "AboutToolStripMenuItem1"
        Me.AboutToolStripMenuItem1.Size = New System.Drawing.Size(202, 22)
        Me.AboutToolStripMenuItem1.Text = "About"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1294, 741)
        Me.Controls.Add(Me.pnlDitaval)
        Me.Controls.Add(Me.pnlInstaller)
        Me.Controls.Add(Me.pnlWelcome)
        Me.Controls.Add(Me.pnlConvert)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ConversionListBox)
        Me.Controls.Add(Me.picShadowRt)
        Me.Controls.Add(Me.picMenuShadow)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.flwToolSelector)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SelvoTix DITA Tools"
        Me.flwToolSelector.ResumeLayout(False)
        Me.pnlInstaller.ResumeLayout(False)
        Me.pnlInstaller.PerformLayout()
        Me.grpDITAOTUpdates.ResumeLayout(False)
        Me.grpDITAOTUpdates.PerformLayout()
        CType(Me.picImportantBlue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCoffee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.pnlConvert.ResumeLayout(False)
        Me.pnlConvert.PerformLayout()
        CType(Me.picWaitLoader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.piccheck5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCheck4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCheck3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCheck2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCheck1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlWelcome.ResumeLayout(False)
        Me.pnlDitavalWiz.ResumeLayout(False)
        Me.pnlDitavalWiz.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlConvertDesc.ResumeLayout(False)
        Me.pnlConvertDesc.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlInstallerDesc.ResumeLayout(False)
        Me.pnlInstallerDesc.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnlDitaval.ResumeLayout(False)
        Me.pnlDitaval.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picShadowRt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMenuShadow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents flwToolSelector As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnDITAOTInstaller As System.Windows.Forms.Button
    Friend WithEvents btnContentConverter As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlInstaller As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents picShadowRt As System.Windows.Forms.PictureBox
    Friend WithEvents picMenuShadow As System.Windows.Forms.PictureBox
    Friend WithEvents picWaitLoader As System.Windows.Forms.PictureBox
    Friend WithEvents lblPleaseWait As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents pnlConvert As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ConversionListBox As System.Windows.Forms.CheckedListBox
    Friend WithEvents mnuTips As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtConvertDesc As System.Windows.Forms.TextBox
    Friend WithEvents btnSelectConvertFileLocation As System.Windows.Forms.Button
    Friend WithEvents txtLocationOfConvertFiles As System.Windows.Forms.TextBox
    Friend WithEvents lblSelectFileLocation As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents btnBeginConversion As System.Windows.Forms.Button
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents pnlWelcome As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents WelcomeScreenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents pnlInstallerDesc As System.Windows.Forms.Panel
    Friend WithEvents pnlConvertDesc As System.Windows.Forms.Panel
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents txtInstallerDesc As System.Windows.Forms.TextBox
    Friend WithEvents picCheck1 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents piccheck5 As System.Windows.Forms.PictureBox
    Friend WithEvents picCheck4 As System.Windows.Forms.PictureBox
    Friend WithEvents picCheck3 As System.Windows.Forms.PictureBox
    Friend WithEvents picCheck2 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckForNewVersionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents grpDITAOTUpdates As System.Windows.Forms.GroupBox
    Friend WithEvents btnCheckforDITAOTUpdate As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabelCopy As System.Windows.Forms.LinkLabel
    Friend WithEvents lblCurrentDITAVersion As System.Windows.Forms.Label
    Friend WithEvents btnDitavalWizard As System.Windows.Forms.Button
    Friend WithEvents pnlDitaval As System.Windows.Forms.Panel
    Friend WithEvents btnRunDitavalWizard As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents pnlDitavalWiz As System.Windows.Forms.Panel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents btnDownloadDITAOT As System.Windows.Forms.Button
    Friend WithEvents txtNewDITAOTVersion As System.Windows.Forms.TextBox
    Friend WithEvents picCoffee As System.Windows.Forms.PictureBox
    Friend WithEvents btnContentCrawler As System.Windows.Forms.Button
    Friend WithEvents lblNoDITAOTFound As System.Windows.Forms.Label
    Friend WithEvents picImportantBlue As System.Windows.Forms.PictureBox
End Class
