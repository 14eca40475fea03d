<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VyuzitiCPUpozadiPocita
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
        Me.ProgressBarCPUT = New System.Windows.Forms.ProgressBar()
        Me.PerformanceCounterCPUT = New System.Diagnostics.PerformanceCounter()
        CType(Me.PerformanceCounterCPUT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ProgressBarCPUT
        '
        Me.ProgressBarCPUT.Location = New System.Drawing.Point(2, 1)
        Me.ProgressBarCPUT.Name = "ProgressBarCPUT"
        Me.ProgressBarCPUT.Size = New System.Drawing.Size(15, 10)
        Me.ProgressBarCPUT.TabIndex = 1
        Me.ProgressBarCPUT.Visible = False
        '
        'PerformanceCounterCPUT
        '
        Me.PerformanceCounterCPUT.CategoryName = "Procesor"
        Me.PerformanceCounterCPUT.CounterName = "% času procesoru"
        Me.PerformanceCounterCPUT.InstanceName = "_Total"
        '
        'VyuzitiCPUpozadiPocita
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(18, 13)
        Me.Controls.Add(Me.ProgressBarCPUT)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "VyuzitiCPUpozadiPocita"
        Me.Opacity = 0.0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        CType(Me.PerformanceCounterCPUT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ProgressBarCPUT As System.Windows.Forms.ProgressBar
    Friend WithEvents PerformanceCounterCPUT As System.Diagnostics.PerformanceCounter
End Class
