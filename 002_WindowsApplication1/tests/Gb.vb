''' <summary>Starts GB-500W Moniter with its range file written for the test.</summary>
Public Module Gb

    Public Function StartGb(Optional ranges As String = Nothing) As Moniter
        WriteSetting("RENGE.CSV", If(ranges, DefaultRanges))
        Return Start()
    End Function

End Module
