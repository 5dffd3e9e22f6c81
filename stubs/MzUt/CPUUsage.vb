' Stand-in for the maker's MzUt.CPUUsage library, which no package registry serves: the whole
' machine's CPU usage in percent since the previous query, handed on to the processor counter that
' the runtime serves.
Namespace CPUUsage
    Public Class CPUUsage
        ' Shared, because every caller creates a new object for each query.
        Private Shared ReadOnly Counter As New PerformanceCounter("Processor", "% Processor Time", "_Total")

        Public Shared Function Create() As CPUUsage
            Return New CPUUsage()
        End Function

        Public Function Query() As Integer
            Return CInt(Counter.NextValue())
        End Function
    End Class
End Namespace
