<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmContentCrawler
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmContentCrawler))
        Me.gbDitamap = New System.Windows.Forms.GroupBox()
        Me.btnCollectContent = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtDitamap = New System.Windows.Forms.TextBox()
        Me.txtDitamapContents = New System.Windows.Forms.TextBox()
        Me.btnSaveLog = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.gbDitamap.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbDitamap
        '
        Me.gbDitamap.Controls.Add(Me.btnCollectContent)
        Me.gbDitamap.Controls.Add(Me.Button1)
        Me.gbDitamap.Controls.Add(Me.txtDitamap)
        Me.gbDitamap.Location = New System.Drawing.Point(12, 12)
        Me.gbDitamap.Name = "gbDitamap"
        Me.gbDitamap.Size = New System.Drawing.Size(556, 82)
        Me.gbDitamap.TabIndex = 0
        Me.gbDitamap.TabStop = False
        Me.gbDitamap.Text = "Select Ditamap"
        '
        'btnCollectContent
        '
        Me.btnCollectContent.Location = New System.Drawing.Point(377, 46)
        Me.btnCollectContent.Name = "btnCollectContent"
        Me.btnCollectContent.Size = New System.Drawing.Size(173, 23)
        Me.btnCollectContent.TabIndex = 2
        Me.btnCollectContent.Text = "Collect Content"
        Me.btnCollectContent.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(475, 17)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Browse"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txtDitamap
        '
        Me.txtDitamap.Location = New System.Drawing.Point(6, 19)
        Me.txtDitamap.Name = "txtDitamap"
        Me.txtDitamap.Size = New System.Drawing.Size(463, 20)
        Me.txtDitamap.TabIndex = 0
        '
        'txtDitamapContents
        '
        Me.txtDitamapContents.Location = New System.Drawing.Point(18, 119)
        Me.txtDitamapContents.Multiline = True
        Me.txtDitamapContents.Name = "txtDitamapContents"
        Me.txtDitamapContents.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtDitamapContents.Size = New System.Drawing.Size(544, 279)
        Me.txtDitamapContents.TabIndex = 1
        '
        'btnSaveLog
        '
        Me.btnSaveLog.Location = New System.Drawing.Point(18, 405)
        Me.btnSaveLog.Name = "btnSaveLog"
        Me.btnSaveLog.Size = New System.Drawing.Size(75, 23)
        Me.btnSaveLog.TabIndex = 2
        Me.btnSaveLog.Text = "Save Log"
        Me.btnSaveLog.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'frmContentCrawler
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(580, 448)
        Me.Controls.Add(Me.btnSaveLog)
        Me.Controls.Add(Me.txtDitamapContents)
        Me.Controls.Add(Me.gbDitamap)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmContentCrawler"
        Me.Text = "DITA Tools - DITA Content Crawler"
        Me.gbDitamap.ResumeLayout(False)
        Me.gbDitamap.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gbDitamap As System.Windows.Forms.GroupBox
    Friend WithEvents btnCollectContent As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtDitamap As System.Windows.Forms.TextBox
    Friend WithEvents txtDitamapContents As System.Windows.Forms.TextBox
    Friend WithEvents btnSaveLog As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
