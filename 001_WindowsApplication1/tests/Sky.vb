''' <summary>Starts SKY-Moniter with its settings files written for the test.</summary>
Public Module Sky

    ''' <summary>The UDP port of the last start; each start takes a new one.</summary>
    Public Port As Integer = 47100

    Public Function StartSky(model As String, Optional ranges As String = Nothing, Optional dataType As String = "UDP/IP") As Moniter
        Port += 1
        WriteSetting("Com_init.CSV", String.Format("""COM1"",""127.0.0.1"",""{0}"",""{1}"",""{2}""" & vbCrLf, Port, dataType, model))
        WriteSetting("RENGE.CSV", If(ranges, DefaultRanges))
        Return Start()
    End Function

End Module
