Public Class ReceiveTests

    <Fact>
    Public Sub UdpFrameReachesTheReadoutsAndThePlot()
        Using form = StartSky("SKY-GB501")
            ' On SKY-GB501, "#OV125" reads as 12.5 in both the label and Y2_Data.
            SendUdp(Port, "#OV125")
            Assert.True(WaitFor(Function() form.Label_OUT_V.Text = "12.5"))
            Assert.Equal(12.5F, Y2_Data)
        End Using
    End Sub

    <Fact>
    Public Sub EachModelDecodesItsOwnFrames()
        Using form = StartSky("SKY-GB302")
            ' SKY-GB302 shows the four-digit fields as received and stores OV in Y2 and GV in Y1
            ' as whole numbers.
            SendUdp(Port, "#OV0125", "#GV0200")
            Assert.True(WaitFor(Function() form.Label_IN_V.Text = "0200"))
            Assert.Equal("0125", form.Label_OUT_V.Text)
            Assert.Equal({125.0F, 200.0F}, {Y2_Data, Y1_Data})

            form.SKYGB102ToolStripMenuItem.PerformClick()
            ' After the switch to SKY-GB102, "#DTOV0345" shows as "034.5", and "#DP3" sets the DIP
            ' label to "11" and the input group's caption.
            SendUdp(Port, "#DTOV0345", "#DP3")
            Assert.True(WaitFor(Function() form.Label_DIP_SW.Text = "11"))
            Assert.Equal("034.5", form.Label_OUT_V.Text)
            Assert.Equal(34.5F, Y2_Data)
            Assert.Equal("INPUT 【水力発電として動作します】", form.GroupBox_IN.Text)
        End Using
        Using form = StartSky("SKY-GB999")
            Y2_Data = 0
            ' Timer2 is stopped, then ticked once after Read_Data holds the frame; the characters
            ' reach RX_Buf, yet this model changes no label or value.
            form.Timer2.Enabled = False
            SendUdp(Port, "#OV125")
            Assert.True(WaitFor(Function() Read_Data = "#OV125"))
            Raise(form, "Timer2_Tick")
            Assert.Equal({"O", "V", "1"}, RX_Buf.Skip(1).Take(3))
            Assert.Equal("", form.Label_OUT_V.Text)
            Assert.Equal(0.0F, Y2_Data)
        End Using
    End Sub

    <Fact>
    Public Sub PortListShowsTheLineAndPickingItFillsTheName()
        ' The SerialLine constructor waits until the link exists, so it is present when the form
        ' lists the ports.
        Using line As New SerialLine("/dev/ttyUSB71"), form = StartSky("SKY-GB501")
            form.RS232Cを使用ToolStripMenuItem.PerformClick()
            Assert.True(form.GroupBox_RS.Visible)
            form.シリアルポートの一覧ToolStripMenuItem1.PerformClick()
            Assert.True(form.GroupBox_ComList.Visible)
            Assert.Contains(line.Link, form.List_COM.Items.Cast(Of String))
            form.List_COM.SelectedItem = line.Link
            Assert.Equal(line.Link, form.txt_COM_NA.Text)
            Assert.False(form.GroupBox_ComList.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ConnectWakesTheXBeeAndReceivesTheLinesFrames()
        Using line As New SerialLine("/dev/ttyUSB72"), form = StartSky("SKY-GB501", dataType:="RS232C")
            form.txt_COM_NA.Text = line.Link
            ' An empty result means connecting opened no box; the monitor then writes "+++ATNR" on
            ' the line.
            Assert.Empty(Answering(Sub() form.but_OPEN.PerformClick()))
            Assert.True(form.SerialPort1.IsOpen)
            Assert.True(WaitFor(Function() line.Output.Contains("+++ATNR")))

            line.Send("#GV230")
            Pump(200)
            ' Pumping lets the frame arrive, and the received-data handler is then raised by hand
            ' on the form's thread.
            Raise(form, "SerialPort1_DataReceived")
            Assert.True(WaitFor(Function() form.Label_IN_V.Text = "230"))
            Assert.Equal(230.0F, Y1_Data)
            ' The port is closed before the Using block disposes the form and then takes the line
            ' away.
            form.SerialPort1.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ConnectOnAMissingPortShowsTheError()
        Using form = StartSky("SKY-GB501", dataType:="RS232C")
            ' No line is linked at this path, so connecting shows a box captioned "エラー" and the
            ' port stays closed.
            form.txt_COM_NA.Text = "/dev/ttyUSB79"
            Dim boxes = Answering(Sub() form.but_OPEN.PerformClick())
            Assert.Equal("エラー", boxes.First())
            Assert.False(form.SerialPort1.IsOpen)
        End Using
    End Sub

    <Fact>
    Public Sub UdpMenuShowsTheHostAndPortBox()
        Using form = StartSky("SKY-GB501", dataType:="RS232C")
            form.ToolStripMenuItem3.PerformClick()
            Assert.Equal("UDP/IP", Data_Type)
            Assert.True(form.GroupBox_UDP.Visible)
            Assert.False(form.GroupBox_RS.Visible)
        End Using
    End Sub

End Class
