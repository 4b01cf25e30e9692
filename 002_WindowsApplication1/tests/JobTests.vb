''' <summary>
''' Drives the measuring form's timer tick and menu commands directly, with the timer off so only
''' ticks raised by the test run. Each tick advances X_Pos and stores Y1x, Y2x and Y3x, every
''' XL_Value ticks add an averaged point, and demo mode replaces the inputs with sine values. The
''' range box writes RENGE.CSV, which a later Start reads back, and save and open go through a CSV
''' file.
''' </summary>
Public Class JobTests

    <Fact>
    Public Sub MeasuringStoresOneSampleATickWithItsTime()
        Using form = StartGb()
            form.Timer1.Enabled = False
            ' Starting measurement turns the timer back on, so it is switched off again to keep
            ' background ticks out of the asserts.
            form.but_auto.PerformClick()
            Assert.True(form.Timer1.Enabled)
            Assert.Equal("測定中", form.but_auto.Text)
            form.Timer1.Enabled = False
            Assert.Equal(0, X_Pos)
            Y1x = 120 : Y2x = 24.5F : Y3x = 300
            Raise(form, "Timer1_Tick")
            Assert.Equal(1, X_Pos)
            Assert.Equal({120.0F, 24.5F, 300.0F}, {Y1(1), Y2(1), Y3(1)})
            ' The time stamp is hours, minutes and seconds without zero padding, as in 12:0:1.
            Assert.Matches("^\d+:\d+:\d+$", XD(1))
        End Using
    End Sub

    <Fact>
    Public Sub AtTheRangesEndThePlotScrolls()
        Using form = StartGb()
            form.Timer1.Enabled = False
            ' The first tick moves X_Pos from 598 to 599 and stores 1 there. The second finds the
            ' end and shifts the samples down one, so 1 lands in slot 598 and the new 2 in slot
            ' 599, and X_Pos stays 599.
            X_Pos = 598
            Y1x = 1
            Raise(form, "Timer1_Tick")
            Y1x = 2
            Raise(form, "Timer1_Tick")
            Assert.Equal(599, X_Pos)
            Assert.Equal({1.0F, 2.0F}, {Y1(598), Y1(599)})
        End Using
    End Sub

    <Fact>
    Public Sub EveryTenTicksStoreOneAverageAndTheWrapSavesOnlyWhenAutoSaveIsOn()
        Using form = StartGb()
            form.Timer1.Enabled = False
            ' Ten ticks of 100 and then ten of 200 give two averaged points, 100 at Y1L(1) and 200
            ' at Y1L(2). The counters are cleared so that earlier ticks can't shift them.
            XL_Pos = 0 : XL_Counter = 0 : Y1Lx = 0
            For Each value In {100.0F, 200.0F}
                Y1x = value
                For t = 1 To XL_Value
                    Raise(form, "Timer1_Tick")
                Next
            Next
            Assert.Equal(2, XL_Pos)
            Assert.Equal({100.0F, 200.0F}, {Y1L(1), Y1L(2)})

            WrapSavesOnlyWithAutoSave(form, 6)
        End Using
    End Sub

    <Fact>
    Public Sub DemoModeMakesTheThreeSineValues()
        Using form = StartGb()
            form.Timer1.Enabled = False
            form.デモ調整モードToolStripMenuItem.PerformClick()
            Assert.Equal("【デモ試験動表示中】", VIEW_DEMO)
            Test_Pos = 22
            Raise(form, "Timer1_Tick")
            Assert.Equal(200, Y1x, 0)
            ' The expected values use 3.14 rather than Math.PI and are compared to three decimals.
            Assert.Equal(Math.Abs(30 * Math.Sin(83 * 3.14 / 360)), Y2x, 3)
            Assert.Equal(Math.Abs(400 * Math.Sin(143 * 3.14 / 180)), Y3x, 3)
            ' A second click turns demo mode off and sets its caption back to Nothing.
            form.デモ調整モードToolStripMenuItem.PerformClick()
            Assert.Null(VIEW_DEMO)
        End Using
    End Sub

    <Fact>
    Public Sub RangeBoxAppliesTheValuesAndTheNextStartReadsThemBack()
        Using form = StartGb()
            form.枠レンジ設定ToolStripMenuItem2.PerformClick()
            Assert.True(form.GroupBox_RENZI.Visible)
            form.txt_Y10.Text = "20" : form.txt_Y11.Text = "200"
            form.txt_Y20.Text = "5" : form.txt_Y21.Text = "30"
            form.txt_Y30.Text = "50" : form.txt_Y31.Text = "400"
            form.Timer1.Enabled = False
            ' Applying the ranges resets X_Pos to 0, which is why it is set to 300 first.
            X_Pos = 300
            form.Button_RENZI_SAVE.PerformClick()
            Assert.False(form.GroupBox_RENZI.Visible)
            Assert.Equal({60, 600, 20, 200, 5, 30, 50, 400}, R_X.Concat(R_Y1).Concat(R_Y2).Concat(R_Y3).ToArray())
            Assert.Equal(0, X_Pos)
        End Using
        Using form = Start()
            ' After the restart the X interval reads 100, not the 60 applied before, while the Y
            ' ranges come back as entered.
            Assert.Equal({100, 600, 20, 200, 5, 30, 50, 400}, R_X.Concat(R_Y1).Concat(R_Y2).Concat(R_Y3).ToArray())
            Assert.Equal("400", form.txt_Y31.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RangeBoxRefusesAClearedBoxAndKeepsTheRanges()
        Using form = StartGb()
            form.枠レンジ設定ToolStripMenuItem2.PerformClick()
            form.txt_Y11.Text = ""
            Assert.Single(Answering(Sub() form.Button_RENZI_SAVE.PerformClick()))
            ' The refused entry changes neither the maximum in memory nor RENGE.CSV, and the box
            ' stays open.
            Assert.Equal(300, R_Y1(1))
            Assert.Equal(DefaultRanges, File.ReadAllText(Path.Combine(AppFolder, "RENGE.CSV")))
            Assert.True(form.GroupBox_RENZI.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub SavedFileOpensBackWithItsTitleRangesAndSamples()
        Dim file = Temp("gb-save.csv")
        IO.File.Delete(file)
        Using form = StartGb()
            form.Timer1.Enabled = False
            Y1(1) = 111 : Y2(1) = 22.5F : Y3(1) = 333 : XD(1) = "12:0:1"
            Y1(600) = 66
            Assert.Single(Answering(Sub() form.保存ToolStripMenuItem4.PerformClick(), Choosing(file)))
            Dim lines = IO.File.ReadAllLines(file)
            ' Six header lines come before 600 sample rows, so sample 1 is at line index 6 and
            ' sample 600 is the last line.
            Assert.Equal(6 + 600, lines.Length)
            Assert.StartsWith("""タイトル：S", lines(0))
            Assert.Equal("""12:0:1"",111,22.5,333", lines(6))

            Y1(1) = 0 : Y1(600) = 0 : XD(1) = Nothing
            Assert.Single(Answering(Sub() form.開くToolStripMenuItem4.PerformClick(), Choosing(file)))
            Assert.Equal({111.0F, 22.5F, 333.0F, 66.0F}, {Y1(1), Y2(1), Y3(1), Y1(600)})
            Assert.Equal("12:0:1", XD(1))
            Assert.Equal({100, 600, 50, 300}, R_X.Concat(R_Y1).ToArray())
            Assert.False(form.Timer1.Enabled)
            Assert.Equal("測定再開", form.but_auto.Text)
            Assert.StartsWith("タイトル：S", VIEW_TITL)
        End Using
    End Sub

    <Fact>
    Public Sub OpeningAShortFileShowsTheErrorAndFallsBackToTheDefaults()
        Dim file = Temp("gb-short.csv")
        IO.File.WriteAllText(file, """タイトル：S1""" & vbCrLf & """X"",""Y1"",""Y2"",""Y3""" & vbCrLf & """100"",""25""")
        Using form = StartGb()
            Dim boxes = Answering(Sub() form.開くToolStripMenuItem4.PerformClick(), Choosing(file))
            ' The short file gives two messages, and the ranges fall back to the same defaults as
            ' a short RENGE.CSV.
            Assert.Equal(2, boxes.Count)
            Assert.Equal({100, 600, 50, 300, 10, 40, 100, 500}, R_X.Concat(R_Y1).Concat(R_Y2).Concat(R_Y3).ToArray())
        End Using
    End Sub

End Class
