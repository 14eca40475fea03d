<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class prehledy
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
        Me.DataGridViewCasy = New System.Windows.Forms.DataGridView()
        CType(Me.DataGridViewCasy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridViewCasy
        '
        Me.DataGridViewCasy.AllowUserToAddRows = False
        Me.DataGridViewCasy.AllowUserToDeleteRows = False
        Me.DataGridViewCasy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewCasy.Name = "DataGridViewCasy"
        Me.DataGridViewCasy.ReadOnly = True
        Me.DataGridViewCasy.TabIndex = 0
        '
        'prehledy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 400)
        Me.Controls.Add(Me.DataGridViewCasy)
        Me.KeyPreview = True
        Me.Name = "prehledy"
        Me.Text = "Přehledy"
        CType(Me.DataGridViewCasy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridViewCasy As System.Windows.Forms.DataGridView
End Class
