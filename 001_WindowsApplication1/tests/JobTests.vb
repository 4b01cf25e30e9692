''' <summary>
''' Checks the monitor's measuring and settings work by driving its form directly. Each test opens a
''' form for one model and usually stops Timer1, then raises its tick by hand through Raise so that
''' samples land at known positions. It then reads the shared module state (positions, sample
''' arrays, ranges, view flags) and the settings files the form writes. Because that state outlives
''' each form, every test sets the positions and values it depends on before ticking, and the
''' assembly runs tests one at a time. Message boxes and file dialogs are answered through Answering
''' and Choosing so their modal loops return.
''' </summary>
Public Class JobTests

    <Fact>
    Public Sub MeasuringStoresOneSampleATickWithItsTime()
        Using form = StartSky("SKY-GB501")
            form.but_auto.PerformClick()
            Assert.True(form.Timer1.Enabled)
            Assert.Equal("測定中", form.but_auto.Text)
            Assert.Equal(0, X_Pos)
            ' Stopping the timer keeps real ticks from adding samples, so the one raised tick
            ' moves X_Pos from 0 to exactly 1.
            form.Timer1.Enabled = False
            Y1_Data = 120 : Y2_Data = 24.5F : Y3_Data = 300
            Raise(form, "Timer1_Tick")
            Assert.Equal(1, X_Pos)
            Assert.Equal({120.0F, 24.5F, 300.0F}, {Y1(1), Y2(1), Y3(1)})
            ' The pattern allows unpadded parts, such as the "12:0:1" used in the save test.
            Assert.Matches("^\d+:\d+:\d+$", XD(1))
        End Using
    End Sub

    <Fact>
    Public Sub AtTheRangesEndThePlotScrolls()
        Using form = StartSky("SKY-GB501")
            form.Timer1.Enabled = False
            ' From 598 the first tick stores at 599; the second finds the end reached, keeps X_Pos
            ' at 599 and moves the earlier value down to 598, so the plot shifts instead of
            ' growing.
            X_Pos = 598
            Y1_Data = 1
            Raise(form, "Timer1_Tick")
            Y1_Data = 2
            Raise(form, "Timer1_Tick")
            Assert.Equal(599, X_Pos)
            Assert.Equal({1.0F, 2.0F}, {Y1(598), Y1(599)})
        End Using
    End Sub

    <Fact>
    Public Sub EveryTenTicksStoreOneAverageAndTheWrapSavesOnlyWhenAutoSaveIsOn()
        Using form = StartSky("SKY-GB501")
            form.Timer1.Enabled = False
            form.but_auto.PerformClick()
            ' The start button switches Timer1 back on, so it is stopped again after the click.
            form.Timer1.Enabled = False
            ' With the averaged position and Y1Lx cleared, each group of XL_Value ticks at one
            ' constant value stores that value: 100 lands in Y1L(1), then 200 in Y1L(2).
            XL_Pos = 0 : Y1Lx = 0
            For Each value In {100.0F, 200.0F}
                Y1_Data = value
                For t = 1 To XL_Value
                    Raise(form, "Timer1_Tick")
                Next
            Next
            Assert.Equal(2, XL_Pos)
            Assert.Equal({100.0F, 200.0F}, {Y1L(1), Y1L(2)})

            ' The SKY file has 7 header rows before its 600 samples, the same count the save test
            ' finds.
            WrapSavesOnlyWithAutoSave(form, 7)
        End Using
    End Sub

    <Fact>
    Public Sub DemoModeMakesTheThreeSineValues()
        Using form = StartSky("SKY-GB501")
            form.Timer1.Enabled = False
            form.デモ調整モードToolStripMenuItem.PerformClick()
            Assert.Equal("【デモ試験動表示中】", VIEW_DEMO)
            ' With Test_Pos at 22, the expected values are 200 for Y1, about 19.9 for Y2
            ' (30·sin(83·3.14/360)) and about 241 for Y3 (400·sin(143·3.14/180)).
            Test_Pos = 22
            Raise(form, "Timer1_Tick")
            Assert.Equal(200, Y1_Data, 0)
            Assert.Equal(Math.Abs(30 * Math.Sin(83 * 3.14 / 360)), Y2_Data, 3)
            Assert.Equal(Math.Abs(400 * Math.Sin(143 * 3.14 / 180)), Y3_Data, 3)
            form.デモ調整モードToolStripMenuItem.PerformClick()
            Assert.Null(VIEW_DEMO)
        End Using
    End Sub

    <Fact>
    Public Sub RangeBoxAppliesTheValuesAndTheNextStartReadsThemBack()
        Using form = StartSky("SKY-GB501")
            form.枠レンジ設定ToolStripMenuItem2.PerformClick()
            Assert.True(form.GroupBox_RENZI.Visible)
            form.txt_Y10.Text = "20" : form.txt_Y11.Text = "200"
            form.txt_Y20.Text = "5" : form.txt_Y21.Text = "30"
            form.txt_Y30.Text = "50" : form.txt_Y31.Text = "400"
            ' X_Pos is set to 300 so the check below shows that saving the ranges resets the plot
            ' position to 0.
            X_Pos = 300
            form.Button_RENZI_SAVE.PerformClick()
            Assert.False(form.GroupBox_RENZI.Visible)
            Assert.Equal({60, 600, 20, 200, 5, 30, 50, 400}, Renge_X.Concat(Renge_Y1).Concat(Renge_Y2).Concat(Renge_Y3).ToArray())
            Assert.Equal(0, X_Pos)
            ' Saving the ranges also rewrites the first row of Com_init.CSV with the port, host,
            ' port number, protocol and model.
            Assert.Equal(String.Format("""COM1"",""127.0.0.1"",""{0}"",""UDP/IP"",""SKY-GB501""", Port), File.ReadAllLines(Path.Combine(AppFolder, "Com_init.CSV"))(0))
        End Using
        Using form = StartSky("SKY-GB501", File.ReadAllText(Path.Combine(AppFolder, "RENGE.CSV")))
            ' The Y ranges typed in the first form come back from RENGE.CSV, while X reads as 100
            ' to 600 rather than the 60 the first form held.
            Assert.Equal({100, 600, 20, 200, 5, 30, 50, 400}, Renge_X.Concat(Renge_Y1).Concat(Renge_Y2).Concat(Renge_Y3).ToArray())
            Assert.Equal("400", form.txt_Y31.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RangeBoxRefusesAClearedBoxAndKeepsTheRanges()
        Using form = StartSky("SKY-GB501")
            form.枠レンジ設定ToolStripMenuItem2.PerformClick()
            ' With one box cleared, saving shows exactly one box, Y1's upper bound stays at 300
            ' and the range box stays open.
            form.txt_Y11.Text = ""
            Assert.Single(Answering(Sub() form.Button_RENZI_SAVE.PerformClick()))
            Assert.Equal(300, Renge_Y1(1))
            Assert.True(form.GroupBox_RENZI.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub SavedFileOpensBackWithItsModelRangesAndSamples()
        Dim file = Temp("sky-save.csv")
        IO.File.Delete(file)
        Using form = StartSky("SKY-GB302")
            Y1(1) = 111 : Y2(1) = 22.5F : Y3(1) = 333 : XD(1) = "12:0:1"
            Y1(600) = 66
            Assert.Single(Answering(Sub() form.保存ToolStripMenuItem4.PerformClick(), Choosing(file)))
            Dim lines = IO.File.ReadAllLines(file)
            Assert.Equal(7 + 600, lines.Length)
            Assert.Equal("""機種"",""SKY-GB302""", lines(0))
            Assert.Equal("""12:0:1"",111,22.5,333", lines(7))
        End Using
        Using form = StartSky("SKY-GB501")
            ' The values are cleared first, so matching values afterwards can only come from the
            ' opened file.
            Y1(1) = 0 : Y1(600) = 0 : XD(1) = Nothing
            Assert.Single(Answering(Sub() form.開くToolStripMenuItem4.PerformClick(), Choosing(file)))
            Assert.Equal({111.0F, 22.5F, 333.0F, 66.0F}, {Y1(1), Y2(1), Y3(1), Y1(600)})
            Assert.Equal("12:0:1", XD(1))
            Assert.Equal({100, 600, 50, 300}, Renge_X.Concat(Renge_Y1).ToArray())
            ' After opening, Timer1 is off, so ticks do not overwrite the loaded samples.
            Assert.False(form.Timer1.Enabled)
            Assert.StartsWith("タイトル：S", VIEW_TITL)
            Assert.EndsWith("表示機種【SKY-GB302】", form.Text)
        End Using
    End Sub

    <Fact>
    Public Sub OpeningAShortFileShowsTheErrorAndFallsBackToTheDefaults()
        Dim file = Temp("sky-short.csv")
        ' The file ends after a range row with two columns, so reading runs short: the file dialog
        ' and one error box open, and all four ranges return to 100–600, 50–300, 10–40 and
        ' 100–500.
        IO.File.WriteAllText(file, """機種"",""SKY-GB501""" & vbCrLf & """タイトル：S1""" & vbCrLf & """X"",""Y1"",""Y2"",""Y3""" & vbCrLf & """100"",""25""")
        Using form = StartSky("SKY-GB501")
            Dim boxes = Answering(Sub() form.開くToolStripMenuItem4.PerformClick(), Choosing(file))
            Assert.Equal(2, boxes.Count)
            Assert.Equal({100, 600, 50, 300, 10, 40, 100, 500}, Renge_X.Concat(Renge_Y1).Concat(Renge_Y2).Concat(Renge_Y3).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub ModelMenuSetsTheModelBlanksTheReadoutsAndWritesTheSettings()
        Using form = StartSky("SKY-GB501")
            form.Label_RPM.Text = "123"
            ' The model menu clears the readouts and writes the new model into the last field of
            ' Com_init.CSV.
            form.SKYGB302ToolStripMenuItem.PerformClick()
            Assert.Equal("SKY-GB302", KISYU)
            Assert.Equal("", form.Label_RPM.Text)
            Assert.EndsWith("表示機種【SKY-GB302】", form.Text)
            Assert.EndsWith("""SKY-GB302""", File.ReadAllLines(Path.Combine(AppFolder, "Com_init.CSV"))(0))
        End Using
    End Sub

End Class
