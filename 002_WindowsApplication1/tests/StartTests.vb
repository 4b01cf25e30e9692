''' <summary>
''' Checks that RENGE.CSV fills the range boxes and arrays at start, and that a short file gives one
''' message and leaves the defaults.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartShowsTheRangeFilesValues()
        Using form = StartGb("""X"",""Y1"",""Y2"",""Y3""" & vbCrLf & """60"",""25"",""5"",""50""" & vbCrLf & """600"",""200"",""20"",""250""" & vbCrLf)
            Assert.Equal("GB-500W Moniter Ver0.0　(IxraNor)", form.Text)
            Assert.Equal({"25", "5", "50", "200", "20", "250"}, {form.txt_Y10.Text, form.txt_Y20.Text, form.txt_Y30.Text, form.txt_Y11.Text, form.txt_Y21.Text, form.txt_Y31.Text})
            ' The file's X interval of 60 is not used: R_X starts with 100, while the Y pairs come
            ' from the file.
            Assert.Equal({100, 600, 25, 200, 5, 20, 50, 250}, R_X.Concat(R_Y1).Concat(R_Y2).Concat(R_Y3).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub ShortRangeFileShowsTheErrorAndFallsBackToTheDefaults()
        Dim form As Moniter = Nothing
        Dim boxes = Answering(Sub() form = StartGb("""X"",""Y1"",""Y2"",""Y3""" & vbCrLf & """100"",""25"""))
        Using form
            Assert.Equal(1, boxes.Count)
            Assert.Equal({100, 600, 50, 300, 10, 40, 100, 500}, R_X.Concat(R_Y1).Concat(R_Y2).Concat(R_Y3).ToArray())
        End Using
    End Sub

End Class
