<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbout))
		Me.LabelProductName = New System.Windows.Forms.Label()
		Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
		Me.txtDescription = New System.Windows.Forms.TextBox()
		Me.btnTextSelect = New System.Windows.Forms.Button()
		Me.OKButton = New System.Windows.Forms.Button()
		Me.rtbChangelog = New System.Windows.Forms.RichTextBox()
		Me.lblProductName = New System.Windows.Forms.Label()
		Me.lblVersion = New System.Windows.Forms.Label()
		Me.lblCopyright = New System.Windows.Forms.Label()
		Me.lblCompanyName = New System.Windows.Forms.Label()
		Me.browser1 = New System.Windows.Forms.WebBrowser()
		CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'LabelProductName
		'
		Me.LabelProductName.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.LabelProductName.Location = New System.Drawing.Point(253, 158)
		Me.LabelProductName.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
		Me.LabelProductName.MaximumSize = New System.Drawing.Size(0, 17)
		Me.LabelProductName.Name = "LabelProductName"
		Me.LabelProductName.Size = New System.Drawing.Size(0, 17)
		Me.LabelProductName.TabIndex = 1
		Me.LabelProductName.Text = "Product Name"
		Me.LabelProductName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'LogoPictureBox
		'
		Me.LogoPictureBox.Image = CType(resources.GetObject("LogoPictureBox.Image"), System.Drawing.Image)
		Me.LogoPictureBox.Location = New System.Drawing.Point(8, 8)
		Me.LogoPictureBox.Name = "LogoPictureBox"
		Me.LogoPictureBox.Size = New System.Drawing.Size(78, 314)
		Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.LogoPictureBox.TabIndex = 2
		Me.LogoPictureBox.TabStop = False
		'
		'txtDescription
		'
		Me.txtDescription.Location = New System.Drawing.Point(236, 190)
		Me.txtDescription.Multiline = True
		Me.txtDescription.Name = "txtDescription"
		Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtDescription.Size = New System.Drawing.Size(413, 148)
		Me.txtDescription.TabIndex = 7
		'
		'btnTextSelect
		'
		Me.btnTextSelect.Location = New System.Drawing.Point(95, 293)
		Me.btnTextSelect.Name = "btnTextSelect"
		Me.btnTextSelect.Size = New System.Drawing.Size(115, 21)
		Me.btnTextSelect.TabIndex = 8
		Me.btnTextSelect.Text = "View Changelog"
		Me.btnTextSelect.UseVisualStyleBackColor = True
		'
		'OKButton
		'
		Me.OKButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.OKButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.OKButton.Location = New System.Drawing.Point(807, 495)
		Me.OKButton.Name = "OKButton"
		Me.OKButton.Size = New System.Drawing.Size(75, 21)
		Me.OKButton.TabIndex = 9
		Me.OKButton.Text = "&OK"
		'
		'rtbChangelog
		'
		Me.rtbChangelog.Location = New System.Drawing.Point(376, 12)
		Me.rtbChangelog.Name = "rtbChangelog"
		Me.rtbChangelog.Size = New System.Drawing.Size(118, 62)
		Me.rtbChangelog.TabIndex = 10
		Me.rtbChangelog.Text = ""
		'
		'lblProductName
		'
		Me.lblProductName.AutoSize = True
		Me.lblProductName.Location = New System.Drawing.Point(95, 10)
		Me.lblProductName.Name = "lblProductName"
		Me.lblProductName.Size = New System.Drawing.Size(39, 13)
		Me.lblProductName.TabIndex = 11
		Me.lblProductName.Text = "Label1"
		'
		'lblVersion
		'
		Me.lblVersion.AutoSize = True
		Me.lblVersion.Location = New System.Drawing.Point(95, 40)
		Me.lblVersion.Name = "lblVersion"
		Me.lblVersion.Size = New System.Drawing.Size(39, 13)
		Me.lblVersion.TabIndex = 12
		Me.lblVersion.Text = "Label1"
		'
		'lblCopyright
		'
		Me.lblCopyright.AutoSize = True
		Me.lblCopyright.Location = New System.Drawing.Point(95, 70)
		Me.lblCopyright.Name = "lblCopyright"
		Me.lblCopyright.Size = New System.Drawing.Size(39, 13)
		Me.lblCopyright.TabIndex = 13
		Me.lblCopyright.Text = "Label1"
		'
		'lblCompanyName
		'
		Me.lblCompanyName.AutoSize = True
		Me.lblCompanyName.Location = New System.Drawing.Point(95, 100)
		Me.lblCompanyName.Name = "lblCompanyName"
		Me.lblCompanyName.Size = New System.Drawing.Size(39, 13)
		Me.lblCompanyName.TabIndex = 14
		Me.lblCompanyName.Text = "Label2"
		'
		'browser1
		'
		Me.browser1.Location = New System.Drawing.Point(632, 29)
		Me.browser1.MinimumSize = New System.Drawing.Size(20, 20)
		Me.browser1.Name = "browser1"
		Me.browser1.Size = New System.Drawing.Size(250, 250)
		Me.browser1.TabIndex = 15
		Me.browser1.Url = New System.Uri("http://docs.example/Help/SelvoTix_Tools/RalleVan/release/Relea" &
        "seNotes.html", System.UriKind.Absolute)
		'
		'frmAbout
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(894, 536)
		Me.Controls.Add(Me.browser1)
		Me.Controls.Add(Me.lblCompanyName)
		Me.Controls.Add(Me.lblCopyright)
		Me.Controls.Add(Me.lblVersion)
		Me.Controls.Add(Me.lblProductName)
		Me.Controls.Add(Me.rtbChangelog)
		Me.Controls.Add(Me.OKButton)
		Me.Controls.Add(Me.btnTextSelect)
		Me.Controls.Add(Me.txtDescription)
		Me.Controls.Add(Me.LogoPictureBox)
		Me.Controls.Add(Me.LabelProductName)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmAbout"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "frmAbout"
		CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
    Friend WithEvents LabelProductName As System.Windows.Forms.Label
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents btnTextSelect As System.Windows.Forms.Button
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents rtbChangelog As System.Windows.Forms.RichTextBox
    Friend WithEvents lblProductName As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblCopyright As System.Windows.Forms.Label
    Friend WithEvents lblCompanyName As System.Windows.Forms.Label
    Friend WithEvents browser1 As System.Windows.Forms.WebBrowser

End Class
