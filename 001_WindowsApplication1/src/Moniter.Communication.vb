' Runs a form's serial and UDP links. Lines arriving on the serial port and datagrams arriving
' over UDP are both written into the shared Read_Data field, so it holds whichever arrived last.
' UDP receiving is a self-renewing asynchronous loop. Menu items fill a list with the serial port
' names and copy the chosen one into a text box. The quit button stores the host and port, calls
' UDP_WRITE, then ends the program.
Imports System.Threading
Imports System.IO.Ports

Partial Public Class Moniter
    Inherits System.Windows.Forms.Form


    Private Sub but_XB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles but_XB.Click

        Try
            SerialPort1.Write("+++")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' The pause keeps the escape string apart from the command line; a failed first write is
        ' only reported, so the command is still sent.
        Thread.Sleep(1500)
        Try
            SerialPort1.WriteLine("ATNR")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    Private Sub SerialPort1_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived

        Try
            ' ReadLine waits for a newline; on failure Read_Data holds the error message text
            ' instead of received data.
            Read_Data = SerialPort1.ReadLine
        Catch ex As Exception
            Read_Data = ex.Message
        End Try


    End Sub

    Private Sub ReceiveCallback(ByVal ar As IAsyncResult)

        '非同期受信完了
        Dim rcvBuffer As Byte() = Udp.EndReceive(ar, Ep)

        '受信データの処理
        Dim rcvMsg As String = System.Text.Encoding.UTF8.GetString(rcvBuffer)

        ' The text box is set on its own thread: a set from this one can break its drawing.
        txt_READ.BeginInvoke(New MethodInvoker(Sub() txt_READ.Text = rcvMsg))
        ' Ep is updated by EndReceive with the sender's address, and the receive is armed again
        ' after each datagram so that listening continues.
        Read_Data = rcvMsg

        '再び非同期受信を開始
        Udp.BeginReceive(AddressOf ReceiveCallback, Nothing)

    End Sub

    Private Sub SerialPort1_Close()

        If SerialPort1.IsOpen Then
            SerialPort1.Close()
        End If

    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click

        GroupBox_ComList.Visible = True
        ' The list's current text becomes the port name, and the list is then cleared so the next
        ' listing starts empty.
        txt_COM_NA.Text = List_COM.Text
        List_COM.Items.Clear()
        GroupBox_ComList.Visible = False

    End Sub

    Private Sub シリアルポートの一覧ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles シリアルポートの一覧ToolStripMenuItem1.Click

        GroupBox_ComList.Visible = True

        For Each sPort As String In My.Computer.Ports.SerialPortNames
            List_COM.Items.Add(sPort)
        Next

    End Sub

    Private Sub Button_UDP_QUIT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_UDP_QUIT.Click

        UDP_HOST = txt_HOST.Text
        UDP_PORT = txt_PORT.Text

        GroupBox_UDP.Visible = False

        ' UDP_WRITE runs with the host and port just stored, before End stops the whole
        ' application.
        UDP_WRITE()

        End

    End Sub
End Class
