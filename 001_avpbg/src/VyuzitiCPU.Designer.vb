<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VyuzitiCPU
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VyuzitiCPU))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelProcenta = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelSekundy = New System.Windows.Forms.Label()
        Me.LabelCekam = New System.Windows.Forms.Label()
        Me.TimerMysSouradnice = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(25, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(246, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Současné využití procesoru:"
        '
        'LabelProcenta
        '
        Me.LabelProcenta.AutoSize = True
        Me.LabelProcenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelProcenta.Location = New System.Drawing.Point(277, 36)
        Me.LabelProcenta.Name = "LabelProcenta"
        Me.LabelProcenta.Size = New System.Drawing.Size(45, 24)
        Me.LabelProcenta.TabIndex = 1
        Me.LabelProcenta.Text = "00%"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(25, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 24)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Odpočet:"
        '
        'LabelSekundy
        '
        Me.LabelSekundy.AutoSize = True
        Me.LabelSekundy.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelSekundy.Location = New System.Drawing.Point(277, 65)
        Me.LabelSekundy.Name = "LabelSekundy"
        Me.LabelSekundy.Size = New System.Drawing.Size(44, 24)
        Me.LabelSekundy.TabIndex = 3
        Me.LabelSekundy.Text = "00s."
        '
        'LabelCekam
        '
        Me.LabelCekam.AutoSize = True
        Me.LabelCekam.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelCekam.Location = New System.Drawing.Point(12, 144)
        Me.LabelCekam.Name = "LabelCekam"
        Me.LabelCekam.Size = New System.Drawing.Size(318, 18)
        Me.LabelCekam.TabIndex = 4
        Me.LabelCekam.Text = "Čekám na menší vytížení jak 00% po dobu 00s."
        '
        'TimerMysSouradnice
        '
        Me.TimerMysSouradnice.Interval = 500
        '
        'VyuzitiCPU
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(345, 171)
        Me.Controls.Add(Me.LabelCekam)
        Me.Controls.Add(Me.LabelSekundy)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LabelProcenta)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "VyuzitiCPU"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vypínám PC"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelProcenta As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelSekundy As System.Windows.Forms.Label
    Friend WithEvents LabelCekam As System.Windows.Forms.Label
    Friend WithEvents TimerMysSouradnice As System.Windows.Forms.Timer
End Class
