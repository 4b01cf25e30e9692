''' <summary>
''' Checks that the settings files written by StartSky reach the form. The connection row fills the
''' port, host and line-name boxes and puts the model into the title. The range rows fill both the
''' text boxes and the Renge arrays. A range file too short to read gives one message and leaves the
''' default ranges.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartShowsTheSettingsFilesValues()
        Using form = StartSky("SKY-GB302", """X"",""Y1"",""Y2"",""Y3""" & vbCrLf & """100"",""25"",""5"",""50""" & vbCrLf & """600"",""200"",""20"",""250""" & vbCrLf, "RS232C")
            Assert.Equal(CStr(Port), form.txt_PORT.Text)
            Assert.Equal("127.0.0.1", form.txt_HOST.Text)
            Assert.Equal("COM1", form.txt_COM_NA.Text)
            Assert.True(form.GroupBox_RS.Visible)
            Assert.EndsWith("表示機種【SKY-GB302】", form.Text)
            Assert.Equal({"25", "5", "50", "200", "20", "250"}, {form.txt_Y10.Text, form.txt_Y20.Text, form.txt_Y30.Text, form.txt_Y11.Text, form.txt_Y21.Text, form.txt_Y31.Text})
            ' Each Renge array is interval then maximum, so the X column's 100 and 600 come first,
            ' then Y1's 25 and 200.
            Assert.Equal({100, 600, 25, 200, 5, 20, 50, 250}, Renge_X.Concat(Renge_Y1).Concat(Renge_Y2).Concat(Renge_Y3).ToArray())
            ' The readouts and buttons are laid out from the form's size, inside the content area.
            form.Size = New Drawing.Size(1100, 800)
            Pump(300)
            Assert.Equal(form.ClientSize, form.ToolStripContainer1.Size)
            Dim content = form.ToolStripContainer1.ContentPanel.ClientRectangle
            Assert.All({form.GroupBox_IN, form.GroupBox_OUT, form.GroupBox_RS, form.but_QUIT}, Sub(box) Assert.True(content.Contains(box.Bounds), box.Name))
        End Using
    End Sub

    <Fact>
    Public Sub ShortRangeFileShowsTheErrorAndFallsBackToTheDefaults()
        Dim form As Moniter = Nothing
        ' The form is created inside Answering so that the message box shown during start is
        ' counted.
        Dim boxes = Answering(Sub() form = StartSky("SKY-GB501", """X"",""Y1"",""Y2"",""Y3""" & vbCrLf & """100"",""25"""))
        Using form
            Assert.Equal(1, boxes.Count)
            Assert.Equal({100, 600, 50, 300, 10, 40, 100, 500}, Renge_X.Concat(Renge_Y1).Concat(Renge_Y2).Concat(Renge_Y3).ToArray())
        End Using
    End Sub

End Class
