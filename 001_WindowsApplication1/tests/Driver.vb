<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the monitor's form as a person would: pumps its messages, waits for what it shows,
''' answers the boxes and dialogs that it opens, and works the controller's stand-in in stubs/.
''' </summary>
Public Module Driver

    Public ReadOnly AppFolder As String = Path.GetDirectoryName(GetType(Moniter).Assembly.Location)
    Public ReadOnly Controller As String = Path.GetFullPath(Path.Combine(AppFolder, "..", "..", "..", "..", "..", "stubs", "controller.sh"))
    Public ReadOnly DefaultRanges As String = """X"",""Y1"",""Y2"",""Y3""" & vbCrLf & """100"",""50"",""10"",""100""" & vbCrLf & """600"",""300"",""40"",""500""" & vbCrLf

    Public Sub Pump(milliseconds As Integer)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop While Now < until
    End Sub

    Public Function WaitFor(condition As Func(Of Boolean), Optional milliseconds As Integer = 5000) As Boolean
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do Until condition()
            If Now > until Then Return False
            Pump(10)
        Loop
        Return True
    End Function

    ''' <summary>Writes a settings file beside the program, as the program writes it.</summary>
    Public Sub WriteSetting(name As String, text As String)
        File.WriteAllText(Path.Combine(AppFolder, name), text)
    End Sub

    ''' <summary>Shows a new monitor window, as the program's start does, and activates it.</summary>
    Public Function Start() As Moniter
        Dim form As New Moniter()
        form.Show()
        form.Activate()
        Pump(300)
        Return form
    End Function

    ''' <summary>Waits without pumping messages, for a thread that does not own the form.</summary>
    Public Sub Until(condition As Func(Of Boolean))
        Dim until As Date = Now.AddSeconds(5)
        Do Until condition() OrElse Now > until
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>A file in the temporary folder, for the save and open dialogs.</summary>
    Public Function Temp(name As String) As String
        Return Path.Combine(Path.GetTempPath(), name)
    End Function

    ''' <summary>Raises a handler of the form, such as a timer's tick, where the host would.</summary>
    Public Sub Raise(form As Form, handler As String)
        form.GetType().GetMethod(handler, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form, {form, Nothing})
    End Sub

    ''' <summary>
    ''' Runs answer on each modal box or dialog that opens while action runs, and returns their
    ''' captions.
    ''' </summary>
    Public Function Answering(action As Action, Optional answer As Action(Of Form) = Nothing) As List(Of String)
        Dim answered As New HashSet(Of Form)
        Dim captions As New List(Of String)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If open.Modal AndAlso open.Visible AndAlso answered.Add(open) Then
                        captions.Add(open.Text)
                        If answer Is Nothing Then open.Close() Else answer(open)
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return captions
    End Function

    ''' <summary>
    ''' Answers a file dialog with a full path and its Save or Open button, and closes a message
    ''' box.
    ''' </summary>
    Public Function Choosing(fileName As String) As Action(Of Form)
        Return Sub(dialog)
                   Dim controls = All(dialog)
                   Dim name = controls.OfType(Of ComboBox).FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                   If name Is Nothing Then
                       dialog.Close()
                       Return
                   End If
                   name.Text = fileName
                   ' The click may open a box of its own, so it runs after this answer returns.
                   dialog.BeginInvoke(New MethodInvoker(AddressOf controls.OfType(Of Button).First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick))
               End Sub
    End Function

    Private Function All(parent As Control) As List(Of Control)
        Dim found As New List(Of Control)
        For Each child As Control In parent.Controls
            found.Add(child)
            found.AddRange(All(child))
        Next
        Return found
    End Function

    ''' <summary>
    ''' Ticks the measuring timer through the wrap of the averaged points, once with auto save off
    ''' and once on: only the second writes DATA\L&lt;time&gt;.csv, its header rows and 600 samples.
    ''' </summary>
    Public Sub WrapSavesOnlyWithAutoSave(form As Moniter, headerRows As Integer)
        Dim folder = Path.Combine(AppFolder, "DATA")
        Directory.CreateDirectory(folder)
        Dim before = Directory.GetFiles(folder, "L*.csv").Length
        XL_Pos = 599 : XL_Counter = XL_Value - 1
        Raise(form, "Timer1_Tick")
        Assert.Equal(0, XL_Pos)
        Assert.Equal(before, Directory.GetFiles(folder, "L*.csv").Length)

        form.自動保存ToolStripMenuItem.PerformClick()
        Assert.Equal("【自動保存動作中】　", VIEW_AUTO)
        XL_Pos = 599 : XL_Counter = XL_Value - 1
        Raise(form, "Timer1_Tick")
        Dim files = Directory.GetFiles(folder, "L*.csv")
        Assert.Equal(before + 1, files.Length)
        Assert.Matches("L\d{14}\.csv$", files.Max())
        Assert.Equal(headerRows + 600, File.ReadAllLines(files.Max()).Length)
        form.自動保存ToolStripMenuItem.PerformClick()
        Assert.Null(VIEW_AUTO)
    End Sub

    ''' <summary>Has the controller's stand-in send each frame as one UDP datagram.</summary>
    Public Sub SendUdp(port As Integer, ParamArray frames As String())
        Dim args = String.Join(" ", frames.Select(Function(f) "'" & f & "'"))
        Dim standIn = Process.Start("bash", "'" & Controller & "' udp " & port & " " & args)
        WaitFor(Function() standIn.HasExited)
    End Sub

    ''' <summary>
    ''' The controller's stand-in on a pseudo serial line whose monitor end is linked at Link.
    ''' </summary>
    Public Class SerialLine
        Implements IDisposable

        Public ReadOnly Link As String
        Private ReadOnly standIn As Process
        Private ReadOnly written As New Text.StringBuilder

        Public Sub New(link As String)
            Me.Link = link
            standIn = Process.Start(New ProcessStartInfo("bash", "'" & Controller & "' serial " & link) With {
                .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True})
            AddHandler standIn.OutputDataReceived,
                Sub(s, e)
                    SyncLock written
                        written.AppendLine(e.Data)
                    End SyncLock
                End Sub
            standIn.BeginOutputReadLine()
            Until(Function() File.Exists(link))
        End Sub

        ''' <summary>What the monitor has written on the line.</summary>
        Public ReadOnly Property Output As String
            Get
                SyncLock written
                    Return written.ToString()
                End SyncLock
            End Get
        End Property

        Public Sub Send(frame As String)
            standIn.StandardInput.Write(frame & vbLf)
            standIn.StandardInput.Flush()
        End Sub

        ''' <summary>Takes the line away, as when the device is unplugged.</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            If Not standIn.HasExited Then Process.Start("kill", CStr(standIn.Id)).WaitForExit()
            standIn.WaitForExit()
        End Sub
    End Class

End Module
