<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDitavalWizard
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
        Me.lvFilters = New System.Windows.Forms.ListView()
        Me.colAction = New System.Windows.Forms.ColumnHeader()
        Me.colAttribute = New System.Windows.Forms.ColumnHeader()
        Me.colValue = New System.Windows.Forms.ColumnHeader()
        Me.btnAddFilter = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.SuspendLayout()
        '
        'lvFilters
        '
        Me.lvFilters.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colAction, Me.colAttribute, Me.colValue})
        Me.lvFilters.FullRowSelect = True
        Me.lvFilters.Location = New System.Drawing.Point(12, 12)
        Me.lvFilters.Name = "lvFilters"
        Me.lvFilters.Size = New System.Drawing.Size(600, 477)
        Me.lvFilters.TabIndex = 0
        Me.lvFilters.UseCompatibleStateImageBehavior = False
        Me.lvFilters.View = System.Windows.Forms.View.Details
        '
        'colAction
        '
        Me.colAction.Text = "Action"
        Me.colAction.Width = 100
        '
        'colAttribute
        '
        Me.colAttribute.Text = "Attribute"
        Me.colAttribute.Width = 120
        '
        'colValue
        '
        Me.colValue.Text = "Value"
        Me.colValue.Width = 360
        '
        'btnAddFilter
        '
        Me.btnAddFilter.Location = New System.Drawing.Point(431, 505)
        Me.btnAddFilter.Name = "btnAddFilter"
        Me.btnAddFilter.Size = New System.Drawing.Size(90, 23)
        Me.btnAddFilter.TabIndex = 1
        Me.btnAddFilter.Text = "Add Filter"
        Me.btnAddFilter.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(527, 505)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(85, 23)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'frmDitavalWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(624, 540)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnAddFilter)
        Me.Controls.Add(Me.lvFilters)
        Me.Name = "frmDitavalWizard"
        Me.Text = "Ditaval Creator"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lvFilters As System.Windows.Forms.ListView
    Friend WithEvents colAction As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAttribute As System.Windows.Forms.ColumnHeader
    Friend WithEvents colValue As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnAddFilter As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
