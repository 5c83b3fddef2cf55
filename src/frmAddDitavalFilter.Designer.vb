<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddDitavalFilter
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbProduct = New System.Windows.Forms.ListBox()
        Me.lbAudience = New System.Windows.Forms.ListBox()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.rbIncludeProduct = New System.Windows.Forms.RadioButton()
        Me.rbExcludeProduct = New System.Windows.Forms.RadioButton()
        Me.rbIncludeAudience = New System.Windows.Forms.RadioButton()
        Me.rbExcludeAudience = New System.Windows.Forms.RadioButton()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Product"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(251, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Audience"
        '
        'lbProduct
        '
        Me.lbProduct.FormattingEnabled = True
        Me.lbProduct.Location = New System.Drawing.Point(15, 48)
        Me.lbProduct.Name = "lbProduct"
        Me.lbProduct.Size = New System.Drawing.Size(201, 121)
        Me.lbProduct.TabIndex = 2
        '
        'lbAudience
        '
        Me.lbAudience.FormattingEnabled = True
        Me.lbAudience.Location = New System.Drawing.Point(254, 48)
        Me.lbAudience.Name = "lbAudience"
        Me.lbAudience.Size = New System.Drawing.Size(129, 121)
        Me.lbAudience.TabIndex = 3
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(218, 179)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnAdd.TabIndex = 4
        Me.btnAdd.Text = "Add Filter"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(299, 179)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'rbIncludeProduct
        '
        Me.rbIncludeProduct.AutoSize = True
        Me.rbIncludeProduct.Location = New System.Drawing.Point(15, 25)
        Me.rbIncludeProduct.Name = "rbIncludeProduct"
        Me.rbIncludeProduct.Size = New System.Drawing.Size(60, 17)
        Me.rbIncludeProduct.TabIndex = 7
        Me.rbIncludeProduct.TabStop = True
        Me.rbIncludeProduct.Text = "Include"
        Me.rbIncludeProduct.UseVisualStyleBackColor = True
        '
        'rbExcludeProduct
        '
        Me.rbExcludeProduct.AutoSize = True
        Me.rbExcludeProduct.Location = New System.Drawing.Point(81, 25)
        Me.rbExcludeProduct.Name = "rbExcludeProduct"
        Me.rbExcludeProduct.Size = New System.Drawing.Size(63, 17)
        Me.rbExcludeProduct.TabIndex = 8
        Me.rbExcludeProduct.TabStop = True
        Me.rbExcludeProduct.Text = "Exclude"
        Me.rbExcludeProduct.UseVisualStyleBackColor = True
        '
        'rbIncludeAudience
        '
        Me.rbIncludeAudience.AutoSize = True
        Me.rbIncludeAudience.Location = New System.Drawing.Point(254, 25)
        Me.rbIncludeAudience.Name = "rbIncludeAudience"
        Me.rbIncludeAudience.Size = New System.Drawing.Size(60, 17)
        Me.rbIncludeAudience.TabIndex = 9
        Me.rbIncludeAudience.TabStop = True
        Me.rbIncludeAudience.Text = "Include"
        Me.rbIncludeAudience.UseVisualStyleBackColor = True
        '
        'rbExcludeAudience
        '
        Me.rbExcludeAudience.AutoSize = True
        Me.rbExcludeAudience.Location = New System.Drawing.Point(320, 25)
        Me.rbExcludeAudience.Name = "rbExcludeAudience"
        Me.rbExcludeAudience.Size = New System.Drawing.Size(63, 17)
        Me.rbExcludeAudience.TabIndex = 10
        Me.rbExcludeAudience.TabStop = True
        Me.rbExcludeAudience.Text = "Exclude"
        Me.rbExcludeAudience.UseVisualStyleBackColor = True
        '
        'frmAddDitavalFilter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(396, 214)
        Me.ControlBox = False
        Me.Controls.Add(Me.rbExcludeAudience)
        Me.Controls.Add(Me.rbIncludeAudience)
        Me.Controls.Add(Me.rbExcludeProduct)
        Me.Controls.Add(Me.rbIncludeProduct)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.lbAudience)
        Me.Controls.Add(Me.lbProduct)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmAddDitavalFilter"
        Me.Text = "Add Attribute to Filter"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbProduct As System.Windows.Forms.ListBox
    Friend WithEvents lbAudience As System.Windows.Forms.ListBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents rbIncludeProduct As System.Windows.Forms.RadioButton
    Friend WithEvents rbExcludeProduct As System.Windows.Forms.RadioButton
    Friend WithEvents rbIncludeAudience As System.Windows.Forms.RadioButton
    Friend WithEvents rbExcludeAudience As System.Windows.Forms.RadioButton
End Class
