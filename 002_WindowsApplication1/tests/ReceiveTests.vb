''' <summary>
''' Runs the serial read against a SerialLine. A background task acts as the device: it sends frames
''' and samples the labels once each frame has taken effect. Meanwhile the test thread clicks Read
''' and counts the message boxes. A second test checks that the port list shows the line and that
''' picking it fills the port name.
''' </summary>
Public Class ReceiveTests

    <Fact>
    Public Sub ReadShowsTheLinesFramesAndEndsWithOneMessageWhenTheLineGoesAway()
        Dim seen As New List(Of String)
        Using line As New SerialLine("/dev/ttyUSB73"), form = StartGb()
            form.txt_COM_NA.Text = line.Link
            Dim device = Threading.Tasks.Task.Run(
                Sub()
                    For Each frame In {"#DP1", "#SW500", "#SV240", "#OI125", "#OV125", "#OW045", "#GV200"}
                        line.Send(frame)
                    Next
                    ' Sampling waits for the last frame's label, so the DIP, mode caption and Y1x
                    ' values belong to the first set of frames.
                    Until(Function() form.Label_GEN_V.Text = "200(V)")
                    seen.AddRange({form.Label_DIP_SW.Text, form.GroupBox_MES.Text, CStr(Y1x)})
                    ' After DP2 the switch shows 10, the mode caption changes, and Y1x follows the
                    ' new power frame, 350.
                    line.Send("#DTDP2")
                    line.Send("#GW350")
                    Until(Function() form.Label_GEN_W.Text = "350(W)")
                    seen.AddRange({form.Label_DIP_SW.Text, form.GroupBox_MES.Text, CStr(Y1x)})
                    ' On this host a read from a line whose device end is gone gives empty lines, not
                    ' an error, so the port goes away too; the stand-in's end wakes the waiting read.
                    form.SerialPort.Close()
                    line.Dispose()
                End Sub)
            Dim boxes = Answering(Sub() form.but_READ.PerformClick())
            device.Wait()
            Assert.Equal(1, boxes.Count)
            Assert.Equal({"01", "【水力発電として動作します】", "200", "10", "【風力発電として動作します】", "350"}, seen)
            ' #OI125 and #OV125 show as 12.5, while #OW045 keeps its leading zero as 045(W) and
            ' gives Y3x the value 45.
            Assert.Equal({"500(W)", "240(V)", "12.5(A)", "12.5(V)", "045(W)"}, {form.Label_SET_W.Text, form.Label_SET_V.Text, form.Label_BAT_I.Text, form.Label_BAT_V.Text, form.Label_BAT_W.Text})
            Assert.Equal({125.0F, 45.0F}, {Y2x, Y3x})
        End Using
    End Sub

    <Fact>
    Public Sub PortListShowsTheLineAndPickingItFillsTheName()
        Using line As New SerialLine("/dev/ttyUSB74"), form = StartGb()
            form.シリアルポートの一覧ToolStripMenuItem.PerformClick()
            Assert.True(form.GroupBox_ComList.Visible)
            Assert.Contains(line.Link, form.ListBox1.Items.Cast(Of String))
            form.ListBox1.SelectedItem = line.Link
            Assert.Equal(line.Link, form.txt_COM_NA.Text)
            form.but_ComList.PerformClick()
            Assert.Empty(form.ListBox1.Items)
            Assert.False(form.GroupBox_ComList.Visible)
        End Using
    End Sub

End Class
