''' <summary>
''' Visual Basic gives a default instance only to the forms of its own project. This hands the
''' settings window avp-bg's own VyuzitiCPU, the very instance that avp-bg's measuring timer
''' writes the load to.
''' </summary>
Module VyuzitiCPUzAvpBg
    Friend ReadOnly Property VyuzitiCPU As avp_bg.VyuzitiCPU
        Get
            Return Global.avp_bg.My.MyProject.Forms.VyuzitiCPU
        End Get
    End Property
End Module
