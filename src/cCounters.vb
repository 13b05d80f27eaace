''' <summary>
''' The performance counters of the CPU and memory load.
''' </summary>
Public Class cCounters

    Public Shared m_PerfMemory As New PerformanceCounter("Memory", "Available MBytes")

    Public Sub New()
    End Sub

    Public Shared Function GetCPUCount() As Integer
        Return Environment.ProcessorCount
    End Function

End Class
