''' <summary>
''' The performance counters of the CPU and memory load.
''' </summary>
Public Class cCounters

    Public Shared m_PerfMemory As New PerformanceCounter("Memory", "Available MBytes")
    ''' <summary>"% Processor Time" of each processor (instances "0", "1", ...), in their order.</summary>
    Public m_PerfCPU() As PerformanceCounter
    ''' <summary>"% Processor Time" of all processors together.</summary>
    Public m_PerfCPUTotal As New PerformanceCounter("Processor", "% Processor Time", "_Total")

    Public Sub New()
        ReDim m_PerfCPU(GetCPUCount() - 1)
        For i As Integer = 0 To m_PerfCPU.Length - 1
            m_PerfCPU(i) = New PerformanceCounter("Processor", "% Processor Time", i.ToString)
        Next
    End Sub

    Public Shared Function GetCPUCount() As Integer
        Return Environment.ProcessorCount
    End Function

End Class
