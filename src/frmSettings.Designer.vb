<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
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
        Me.cbCheckUpdatesOnStartup = New System.Windows.Forms.CheckBox()
        Me.cbShowTipsonStartup = New System.Windows.Forms.CheckBox()
        Me.lblDefaultConvertLocation = New System.Windows.Forms.Label()
        Me.txtDefaultConvertLocation = New System.Windows.Forms.TextBox()
        Me.lblDefaultDitavalLocation = New System.Windows.Forms.Label()
        Me.txtDefaultDitavalLocation = New System.Windows.Forms.TextBox()
        Me.lblLocationOfDITAOT = New System.Windows.Forms.Label()
        Me.txtLocationOfDITAOT = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'cbCheckUpdatesOnStartup
        '
        Me.cbCheckUpdatesOnStartup.AutoSize = True
        Me.cbCheckUpdatesOnStartup.Location = New System.Drawing.Point(15, 12)
        Me.cbCheckUpdatesOnStartup.Name = "cbCheckUpdatesOnStartup"
        Me.cbCheckUpdatesOnStartup.Size = New System.Drawing.Size(167, 17)
        Me.cbCheckUpdatesOnStartup.TabIndex = 0
        Me.cbCheckUpdatesOnStartup.Text = "Check for updates on startup"
        Me.cbCheckUpdatesOnStartup.UseVisualStyleBackColor = True
        '
        'cbShowTipsonStartup
        '
        Me.cbShowTipsonStartup.AutoSize = True
        Me.cbShowTipsonStartup.Location = New System.Drawing.Point(15, 35)
        Me.cbShowTipsonStartup.Name = "cbShowTipsonStartup"
        Me.cbShowTipsonStartup.Size = New System.Drawing.Size(128, 17)
        Me.cbShowTipsonStartup.TabIndex = 1
        Me.cbShowTipsonStartup.Text = "Show Tips on Startup"
        Me.cbShowTipsonStartup.UseVisualStyleBackColor = True
        '
        'lblDefaultConvertLocation
        '
        Me.lblDefaultConvertLocation.AutoSize = True
        Me.lblDefaultConvertLocation.Location = New System.Drawing.Point(12, 65)
        Me.lblDefaultConvertLocation.Name = "lblDefaultConvertLocation"
        Me.lblDefaultConvertLocation.Size = New System.Drawing.Size(170, 13)
        Me.lblDefaultConvertLocation.TabIndex = 2
        Me.lblDefaultConvertLocation.Text = "Default location of files to convert:"
        '
        'txtDefaultConvertLocation
        '
        Me.txtDefaultConvertLocation.Location = New System.Drawing.Point(15, 81)
        Me.txtDefaultConvertLocation.Name = "txtDefaultConvertLocation"
        Me.txtDefaultConvertLocation.Size = New System.Drawing.Size(400, 20)
        Me.txtDefaultConvertLocation.TabIndex = 3
        '
        'lblDefaultDitavalLocation
        '
        Me.lblDefaultDitavalLocation.AutoSize = True
        Me.lblDefaultDitavalLocation.Location = New System.Drawing.Point(12, 111)
        Me.lblDefaultDitavalLocation.Name = "lblDefaultDitavalLocation"
        Me.lblDefaultDitavalLocation.Size = New System.Drawing.Size(160, 13)
        Me.lblDefaultDitavalLocation.TabIndex = 4
        Me.lblDefaultDitavalLocation.Text = "Default location of DITAVAL files:"
        '
        'txtDefaultDitavalLocation
        '
        Me.txtDefaultDitavalLocation.Location = New System.Drawing.Point(15, 127)
        Me.txtDefaultDitavalLocation.Name = "txtDefaultDitavalLocation"
        Me.txtDefaultDitavalLocation.Size = New System.Drawing.Size(400, 20)
        Me.txtDefaultDitavalLocation.TabIndex = 5
        '
        'lblLocationOfDITAOT
        '
        Me.lblLocationOfDITAOT.AutoSize = True
        Me.lblLocationOfDITAOT.Location = New System.Drawing.Point(12, 157)
        Me.lblLocationOfDITAOT.Name = "lblLocationOfDITAOT"
        Me.lblLocationOfDITAOT.Size = New System.Drawing.Size(107, 13)
        Me.lblLocationOfDITAOT.TabIndex = 6
        Me.lblLocationOfDITAOT.Text = "Location of DITA-OT:"
        '
        'txtLocationOfDITAOT
        '
        Me.txtLocationOfDITAOT.Location = New System.Drawing.Point(15, 173)
        Me.txtLocationOfDITAOT.Name = "txtLocationOfDITAOT"
        Me.txtLocationOfDITAOT.Size = New System.Drawing.Size(400, 20)
        Me.txtLocationOfDITAOT.TabIndex = 7
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(259, 210)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(340, 210)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmSettings
        '
        Me.AcceptButton = Me.btnSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(430, 245)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.txtLocationOfDITAOT)
        Me.Controls.Add(Me.lblLocationOfDITAOT)
        Me.Controls.Add(Me.txtDefaultDitavalLocation)
        Me.Controls.Add(Me.lblDefaultDitavalLocation)
        Me.Controls.Add(Me.txtDefaultConvertLocation)
        Me.Controls.Add(Me.lblDefaultConvertLocation)
        Me.Controls.Add(Me.cbShowTipsonStartup)
        Me.Controls.Add(Me.cbCheckUpdatesOnStartup)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSettings"
        Me.Text = "SelvoTix DITA Tools - Settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cbCheckUpdatesOnStartup As System.Windows.Forms.CheckBox
    Friend WithEvents cbShowTipsonStartup As System.Windows.Forms.CheckBox
    Friend WithEvents lblDefaultConvertLocation As System.Windows.Forms.Label
    Friend WithEvents txtDefaultConvertLocation As System.Windows.Forms.TextBox
    Friend WithEvents lblDefaultDitavalLocation As System.Windows.Forms.Label
    Friend WithEvents txtDefaultDitavalLocation As System.Windows.Forms.TextBox
    Friend WithEvents lblLocationOfDITAOT As System.Windows.Forms.Label
    Friend WithEvents txtLocationOfDITAOT As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
