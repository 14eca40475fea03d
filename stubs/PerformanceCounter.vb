' STAND-IN for the Windows performance counter "Procesor" / "% času procesoru" / "_Total", for
' which Mono answers 0. Compiled into avp-bg off Windows only, where it shadows
' System.Diagnostics.PerformanceCounter. Only the members the designer and the measuring timer
' use. NextValue gives the machine's total processor load in percent between two readings of
' /proc/stat, as the Windows counter does; the first reading gives 0.
Namespace Global.System.Diagnostics

    Friend Class PerformanceCounter
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Property CategoryName As String
        Public Property CounterName As String
        Public Property InstanceName As String

        Private celkemMinule As Double = 0
        Private necinnostMinule As Double = 0

        Public Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Function NextValue() As Single
            ' First line: "cpu  user nice system idle iowait irq softirq steal ...", in ticks.
            Dim casy() As String = Global.System.IO.File.ReadAllLines("/proc/stat")(0).Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            Dim celkem As Double = 0
            For i As Integer = 1 To Math.Min(8, casy.Length - 1)
                celkem += CDbl(casy(i))
            Next
            Dim necinnost As Double = CDbl(casy(4)) + CDbl(casy(5))
            Dim vytizeni As Single = 0
            If celkemMinule > 0 AndAlso celkem > celkemMinule Then
                vytizeni = CSng(100 * (1 - (necinnost - necinnostMinule) / (celkem - celkemMinule)))
            End If
            celkemMinule = celkem
            necinnostMinule = necinnost
            Return vytizeni
        End Function
    End Class

End Namespace
