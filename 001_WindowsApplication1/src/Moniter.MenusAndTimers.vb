' Runs a live chart monitor: Timer2 decodes received text and Timer1 stores one sample per tick
' into rolling arrays that the paint handlers and WAKU draw. Timer2 takes whatever is in
' Read_Data, copies six characters into RX_Buf and calls the reader chosen by KISYU. Timer1 stamps
' the clock time into XD at X_Pos, stores Y1_Data, Y2_Data and Y3_Data beside it, and every
' XL_Value ticks adds an averaged point to the XDL and Y1L–Y3L arrays. Menu handlers load and save
' the ranges and samples as CSV, toggle demo and auto-save modes, choose the model and link type,
' and open the serial port. Each Renge array keeps its step in element 0 and its full scale in
' element 1; the drawing loops step by element 0, so it must be positive for them to advance.
Partial Public Class Moniter
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the time axis. For each tick from 0 to Renge_X(1), stepping by Renge_X(0), it draws a
    ''' shortened XD(i) and a 5-pixel mark, scaled across the usable width of pic_VIEW.
    ''' </summary>
    Private Sub pic_X_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pic_X.Paint
        Dim F1 As New Font("ＭＳ ゴシック", 10)
        Dim X1 As String
        Dim XP As Single

        e.Graphics.DrawLine(Pens.White, 0, 0, pic_X.Width, 0)
        e.Graphics.DrawString("                  ", F1, Brushes.White, 20, 7)

        e.Graphics.DrawString(XD(1), F1, Brushes.White, 20, 7)

        For i As Integer = 0 To Renge_X(1) Step Renge_X(0)
            ' A string compared with Nothing in VB matches "" as well, so empty slots get no
            ' label.
            If XD(i) <> Nothing Then
                ' Keeps the last five characters and drops a leading colon. "14:25:7" gives
                ' ":25:7" and then "25:7". "9:5:3" stays whole. A reloaded "hh:mm:ss" shows as
                ' "mm:ss".
                X1 = Microsoft.VisualBasic.Right(XD(i), 5)
                If Microsoft.VisualBasic.Left(X1, 1) = ":" Then
                    X1 = Microsoft.VisualBasic.Right(X1, 4)
                End If
            Else
                X1 = Nothing
            End If
            ' Example: pic_VIEW.Width 620 and Renge_X(1) 600 give 600 usable pixels, so i = 300
            ' lands at pic_VIEW.Left - 2 + 300.
            XP = pic_VIEW.Left - 2 + (((pic_VIEW.Width - 20) * i) / Renge_X(1))
            e.Graphics.DrawString("        ", F1, Brushes.White, XP - 14, 7)
            e.Graphics.DrawString(X1, F1, Brushes.White, XP - 14, 7)
            e.Graphics.DrawLine(Pens.White, XP, 0, XP, 5)
        Next i
        F1.Dispose()

    End Sub


    ''' <summary>
    ''' Builds the left-hand scale bitmap as three columns, at x 0–45, 45–90 and 90–135. Each column
    ''' has a title, a vertical line and labelled ticks taken from its Renge_Y array.
    ''' </summary>
    Sub WAKU()
        Dim F1 As New Font("ＭＳ ゴシック", 8)
        Dim F2 As New Font("ＭＳ ゴシック", 6)
        Dim gra1 As Graphics
        Dim Ay As Single

        ' A new bitmap is made on each call, so earlier scales do not show through; the old one is
        ' released.
        If pic_Y.Image IsNot Nothing Then pic_Y.Image.Dispose()
        pic_Y.Image = New Bitmap(pic_Y.Width, pic_Y.Height)
        ' gra1 draws into the bitmap now held by pic_Y and is disposed at the end, together with
        ' both fonts.
        gra1 = Graphics.FromImage(pic_Y.Image)
        gra1.DrawLine(Pens.Black, 0, 0, pic_Y.Width, 0)

        gra1.DrawString("発電電圧", F2, Brushes.Aqua, 0, 5)
        gra1.DrawString("  (V)", F1, Brushes.Aqua, 0, 15)
        gra1.DrawLine(Pens.Aqua, 45, 0, 45, pic_Y.Height)

        ' Ticks run from one step up to just below full scale, so neither zero nor the top value
        ' gets a label.
        For B As Single = Renge_Y1(0) To Renge_Y1(1) - 1 Step Renge_Y1(0)
            ' Ay counts down from the bottom edge. Example: Renge_Y1 = 50 and 300 on a 300-pixel
            ' box puts B = 50 at Ay 250 and B = 250 at Ay 50, with the text raised 5 pixels.
            Ay = pic_Y.Height - (B * pic_Y.Height / Renge_Y1(1))
            gra1.DrawString(CStr(B), F1, Brushes.Aqua, 15, Ay - 5)
            gra1.DrawLine(Pens.Aqua, 40, Ay, 45, Ay)
        Next B

        gra1.DrawString("充電電圧", F2, Brushes.Red, 45, 5)
        gra1.DrawString("  (V)", F1, Brushes.Red, 45, 15)
        gra1.DrawLine(Pens.Red, 90, 0, 90, pic_Y.Height)

        For B As Single = Renge_Y2(0) To Renge_Y2(1) - 1 Step Renge_Y2(0)
            Ay = pic_Y.Height - (B * pic_Y.Height / Renge_Y2(1))
            gra1.DrawString(CStr(B), F1, Brushes.Red, 60, Ay - 5)
            gra1.DrawLine(Pens.Red, 85, Ay, 90, Ay)
        Next B

        pic_Y.Font = New System.Drawing.Font("ＭＳ ゴシック", 6)
        gra1.DrawString("  電 力", F2, Brushes.White, 90, 5)
        gra1.DrawString("  (W)", F1, Brushes.White, 90, 15)
        gra1.DrawLine(Pens.White, 134, 0, 134, pic_Y.Height)

        For B As Single = Renge_Y3(0) To Renge_Y3(1) - 1 Step Renge_Y3(0)
            Ay = pic_Y.Height - (B * pic_Y.Height / Renge_Y3(1))
            gra1.DrawString(CStr(B), F1, Brushes.White, 105, Ay - 5)
            gra1.DrawLine(Pens.White, 130, Ay, 135, Ay)
        Next B
        gra1.Dispose()
        F1.Dispose()
        F2.Dispose()

    End Sub

    ''' <summary>
    ''' Both range menu items only reveal the range panel.
    ''' </summary>
    Private Sub 枠レンジ設定ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 枠レンジ設定ToolStripMenuItem.Click
        GroupBox_RENZI.Visible = True
    End Sub
    Private Sub 枠レンジ設定ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 枠レンジ設定ToolStripMenuItem2.Click
        GroupBox_RENZI.Visible = True
    End Sub
    ''' <summary>
    ''' Loads a CSV written by the save handler. It stops Timer2, reads the header and ranges, then
    ''' reads four fields per row into XD, Y1, Y2 and Y3 from index 1.
    ''' </summary>
    Private Sub 開くToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 開くToolStripMenuItem4.Click
        Dim StrMsg As String = "*"    ' ファイルから入力するデータを格納する変数　
        Dim openDialog As New OpenFileDialog()
        Dim shukei As Integer
        Dim ERR_MSG As Exception
        Timer2.Enabled = False
        but_auto.Text = "測定開始"
        openDialog.FileName = "default.csv"
        openDialog.InitialDirectory = APP_PATH + "\DATA"
        openDialog.Filter = "CSVファイル(*.CSV;*.csv)|*.CSVl;*.csv|すべてのファイル(*.*)|*.*"
        openDialog.FilterIndex = 2
        openDialog.Title = "開くファイルを選択してください"
        openDialog.RestoreDirectory = True
        openDialog.CheckFileExists = True
        openDialog.CheckPathExists = True
        If openDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                ' OKボタンがクリックされたとき、選択されたファイル名を表示する
                Console.WriteLine(openDialog.FileName)

                FILE_NAME = openDialog.FileName     ' ファイル名を代入
                ' Input reads one comma-separated field per call, whatever the line breaks. The
                ' skips below must therefore match the save layout: 2 fields, 1 title field, 4
                ' axis names, 4 low ranges, 4 high ranges, then 8 column headings.
                FileOpen(1, FILE_NAME, OpenMode.Input)

                Input(1, StrMsg)            ' 最初の行をスキップさせる
                Input(1, KISYU_READ)        ' ファイルから機種を読み込む SKY-GB501
                Input(1, VIEW_TITL)         ' タイトル S20141017144626.CSV
                Input(1, StrMsg)            ' X軸の項目を読み込む
                Input(1, StrMsg)            ' Y1軸,Y2,Y3の振り分けタイトル
                Input(1, StrMsg)
                Input(1, StrMsg)
                Input(1, StrMsg)            ' X軸,Y1の数値を読み込む。
                ' Val yields 0 for text that does not start with a number.
                Renge_X(0) = Val(StrMsg)

                ' The field is read straight into the text box, so the box shows the loaded value;
                ' the save handler writes the Y ranges back from these same boxes.
                Input(1, txt_Y10.Text)
                Renge_Y1(0) = Val(txt_Y10.Text)

                Input(1, txt_Y20.Text)
                Renge_Y2(0) = Val(txt_Y20.Text)

                Input(1, txt_Y30.Text)
                Renge_Y3(0) = Val(txt_Y30.Text)

                Input(1, StrMsg)
                Renge_X(1) = Val(StrMsg)

                Input(1, txt_Y11.Text)
                Renge_Y1(1) = Val(txt_Y11.Text)

                Input(1, txt_Y21.Text)
                Renge_Y2(1) = Val(txt_Y21.Text)

                Input(1, txt_Y31.Text)
                Renge_Y3(1) = Val(txt_Y31.Text)

                Input(1, StrMsg)          ' "時間"の項目を読み込む
                Input(1, StrMsg)          ' "発電所電圧"の項目を読み込む
                Input(1, StrMsg)          ' "充電電圧"の項目を読み込む
                Input(1, StrMsg)          ' "電力"の項目を読み込む
                Input(1, StrMsg)          ' "(hh:mm:ss)"の項目を読み込む
                Input(1, StrMsg)          ' "(V)"の項目を読み込む
                Input(1, StrMsg)          ' "(V)"の項目を読み込む
                Input(1, StrMsg)          ' "(W)"の項目を読み込む


                ' shukei starts at 0, so rows fill XD and Y1–Y3 from index 1 and index 0 is left
                ' as it was.
                While Not EOF(1)
                    shukei = shukei + 1
                    Input(1, XD(shukei))
                    Input(1, Y1(shukei))
                    Input(1, Y2(shukei))
                    Input(1, Y3(shukei))
                End While
            Catch ERR_MSG
                ' On any read error the ranges fall back to fixed defaults. Text boxes already
                ' filled keep what was read.
                MsgBox(ERR_MSG.Message)
                '----------エラーがあれば初期値を設定--------                                
                Renge_X(0) = 100
                Renge_X(1) = 600
                Renge_Y1(0) = 50
                Renge_Y1(1) = 300
                Renge_Y2(0) = 10
                Renge_Y2(1) = 40
                Renge_Y3(0) = 100
                Renge_Y3(1) = 500
                FileClose(1)               ' ファイルを閉じる                     
            End Try
            FileClose(1)               ' ファイルを閉じる

            VIEW_DEMO = Nothing
            ' Timer1 is stopped so its ticks do not overwrite the loaded arrays before they are
            ' redrawn.
            Timer1.Enabled = False
            X_Pos = 600
            READ_FRAG = "読込中"
            Call Main_Prog()
            Call WAKU()
            pic_X.Refresh()
            pic_VIEW.Refresh()
        End If

    End Sub
    ''' <summary>
    ''' Writes the header, the ranges and exactly 600 rows (indices 1–600) in the order the open
    ''' handler reads them. Write quotes strings and separates fields with commas; WriteLine ends
    ''' the row.
    ''' </summary>
    Private Sub 保存ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存ToolStripMenuItem4.Click
        ' One timestamp serves both the default file name and the title row.
        Dim S_DATE As String = Now.ToString("yyyyMMddHHmmss")
        Dim saveDialog As New SaveFileDialog()
        Dim StrMsg As String

        saveDialog.FileName = "S" & S_DATE & ".csv"
        saveDialog.InitialDirectory = APP_PATH + "\DATA"
        saveDialog.Filter = _
            "CSVファイル(*CSV;*.csv)|*.CSVl;*.csv|すべてのファイル(*.*)|*.*"
        saveDialog.FilterIndex = 2
        saveDialog.Title = "保存先のファイルを選択してください"
        saveDialog.RestoreDirectory = True
        saveDialog.OverwritePrompt = True
        saveDialog.CheckPathExists = True

        If saveDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            FILE_NAME = saveDialog.FileName
            FileOpen(1, FILE_NAME, OpenMode.Output)    ' ファイルを開く

            Write(1, "機種")
            WriteLine(1, KISYU)
            WriteLine(1, "タイトル：S" & S_DATE)
            Write(1, "X")
            Write(1, "Y1")
            Write(1, "Y2")
            WriteLine(1, "Y3")
            ' The X range comes from Renge_X, while the Y ranges are taken from the text boxes.
            StrMsg = Renge_X(0)
            Write(1, StrMsg)

            Write(1, txt_Y10.Text)
            Write(1, txt_Y20.Text)
            WriteLine(1, txt_Y30.Text)

            StrMsg = Renge_X(1)
            Write(1, StrMsg)
            Write(1, txt_Y11.Text)
            Write(1, txt_Y21.Text)
            WriteLine(1, txt_Y31.Text)
            Write(1, "時間")
            Write(1, "発電電圧")
            Write(1, "充電電圧")
            WriteLine(1, "電力")
            Write(1, "(hh/mm/ss)")
            Write(1, "(V)")
            Write(1, "(V)")
            WriteLine(1, "(W)")
            For i As Integer = 1 To 600
                StrMsg = XD(i)
                If StrMsg = Nothing Then
                    ' Empty slots are written as "hh:mm:ss"; XD in memory stays empty.
                    StrMsg = "hh:mm:ss"
                End If
                Write(1, StrMsg)
                Write(1, Y1(i))
                Write(1, Y2(i))
                WriteLine(1, Y3(i))
            Next i

            FileClose(1)               ' ファイルを閉じる
        End If

    End Sub
    ''' <summary>
    ''' VIEW_AUTO holds either this exact text or Nothing; Timer1 runs AUTO_SAVE only when it
    ''' matches. The positions are reset so the trace restarts at the left.
    ''' </summary>
    Private Sub 自動保存ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 自動保存ToolStripMenuItem.Click
        If VIEW_AUTO = "【自動保存動作中】　" Then
            VIEW_AUTO = Nothing
        Else
            VIEW_AUTO = "【自動保存動作中】　"
        End If

        Test_Pos = 0
        X_Pos = 0
    End Sub
    Private Sub 終了ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 終了ToolStripMenuItem4.Click
        ' End stops the process at once, right after UDP_WRITE, without raising the form's closing
        ' events.
        Call UDP_WRITE()
        End
    End Sub

    ''' <summary>
    ''' While VIEW_DEMO holds this exact text, Timer1 makes its own sine-wave values instead of
    ''' using the received data.
    ''' </summary>
    Private Sub デモ調整モードToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles デモ調整モードToolStripMenuItem.Click
        If VIEW_DEMO = "【デモ試験動表示中】" Then
            VIEW_DEMO = Nothing
        Else
            VIEW_DEMO = "【デモ試験動表示中】"
            but_auto.Text = "測定中"
        End If

        X_Pos = 0
        XL_Counter = 0
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Data_Type = "UDP/IP"
        GroupBox_UDP.Visible = True
        GroupBox_RS.Visible = False
    End Sub

    ''' <summary>
    ''' The three model items differ only in KISYU, which picks the reader Timer2 calls. The readout
    ''' labels are blanked so the previous model's values do not remain on screen.
    ''' </summary>
    Private Sub SKYGB501ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SKYGB501ToolStripMenuItem.Click
        KISYU = "SKY-GB501"
        Label_RPM.Text = ""
        Label_IN_I.Text = ""
        Label_IN_W.Text = ""
        Label_OUT_I.Text = ""
        Label_OUT_W.Text = ""
        Call UDP_WRITE()
        Call Main_Prog()
    End Sub

    Private Sub SKYGB302ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SKYGB302ToolStripMenuItem.Click
        KISYU = "SKY-GB302"
        Label_RPM.Text = ""
        Label_IN_I.Text = ""
        Label_IN_W.Text = ""
        Label_OUT_I.Text = ""
        Label_OUT_W.Text = ""
        Call UDP_WRITE()
        Call Main_Prog()
    End Sub

    Private Sub SKYGB102ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SKYGB102ToolStripMenuItem.Click
        KISYU = "SKY-GB102"
        Label_RPM.Text = ""
        Label_IN_I.Text = ""
        Label_IN_W.Text = ""
        Label_OUT_I.Text = ""
        Label_OUT_W.Text = ""
        Call UDP_WRITE()
        Call Main_Prog()
    End Sub

    Private Sub RS232Cを使用ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RS232Cを使用ToolStripMenuItem.Click
        Data_Type = "RS232C"
        ' Data_Type was just set, so this test always shows the serial group. Unlike the UDP item,
        ' this handler leaves GroupBox_UDP as it is.
        If Data_Type = "RS232C" Then
            GroupBox_RS.Visible = True
        Else
            GroupBox_RS.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Starts both timers and clears READ_FRAG. Main_Prog and WAKU run before the positions are
    ''' reset, and then both boxes are repainted.
    ''' </summary>
    Private Sub but_auto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles but_auto.Click
        Timer2.Enabled = True
        but_auto.Text = "測定中"
        READ_FRAG = ""
        Timer1.Enabled = True
        Call Main_Prog()
        Call WAKU()
        X_Pos = 0
        XL_Counter = 0
        Test_Pos = 0
        VIEW_TITL = "【リアルタイムでデータを表示中】　"
        pic_X.Refresh()
        pic_VIEW.Refresh()

    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim N_DATE As DateTime
        Dim H, M, SS As Integer
        Dim I As Integer

        N_DATE = DateTime.Now
        H = N_DATE.Hour              '現在の時
        M = N_DATE.Minute            '現在の分
        SS = N_DATE.Second           '現在の秒
        lab_DATE.Text = N_DATE.ToString

        If VIEW_DEMO = "【デモ試験動表示中】" Then
            ' Test_Pos cycles through 0–359.
            Test_Pos = Test_Pos + 1
            If Test_Pos = 360 Then
                Test_Pos = 0
            End If
            ' Abs folds the waves so the values stay within 0–200, 0–30 and 0–400. Example:
            ' Test_Pos 22 gives Y1 = |200·sin(1.535)| ≈ 199.9, and Test_Pos 45 gives about 0.3.
            Y1_Data = 200 * Math.Sin(Test_Pos * 3.14 / 45)
            Y1_Data = Math.Abs(Y1_Data)
            Y2_Data = 30 * Math.Sin((Test_Pos + 60) * 3.14 / 360)
            Y2_Data = Math.Abs(Y2_Data)
            Y3_Data = 400 * Math.Sin((Test_Pos + 120) * 3.14 / 180)
            Y3_Data = Math.Abs(Y3_Data)
        End If
        X_Pos = X_Pos + 1
        ' The shift below keeps X_Pos under Renge_X(1) + 1, so this wrap is reached only when
        ' X_Pos already starts out too high. That happens, for example, after a load sets it to
        ' 600 while Renge_X(1) is smaller.
        If X_Pos > Renge_X(1) + 1 Then
            X_Pos = 0
        End If

        ' Parts are not zero-padded, so 9:05:03 becomes "9:5:3".
        X0 = H & ":" & M & ":" & SS
        ' Clears time labels to the right of the new position so the axis shows no old times. The
        ' loop is empty once X_Pos reaches Renge_X(1) + 1.
        For I = X_Pos + 1 To Renge_X(1) + 1
            XD(I) = Nothing
        Next
        ' Refresh paints at once, so this axis repaint runs before this tick's time is stored.
        pic_X.Refresh()
        XD(X_Pos) = X0
        Y1(X_Pos) = Y1_Data
        Y2(X_Pos) = Y2_Data
        Y3(X_Pos) = Y3_Data

        ' Once the window is full it scrolls. With Renge_X(1) = 600, the sample stored at 600
        ' shifts indices 1–600 down to 0–599, and X_Pos returns to 599, so every later tick writes
        ' at 600 again.
        If X_Pos > Renge_X(1) - 1 Then
            For I = 1 To X_Pos
                XD(I - 1) = XD(I)
                Y1(I - 1) = Y1(I)
                Y2(I - 1) = Y2(I)
                Y3(I - 1) = Y3(I)
            Next I
            X_Pos = X_Pos - 1
        End If

        ' Sums accumulate every tick. When the count reaches XL_Value (for example 60), each sum
        ' is divided by 60 and stored as one averaged point.
        XL_Counter = XL_Counter + 1
        Y1Lx = Y1Lx + Y1_Data
        Y2Lx = Y2Lx + Y2_Data
        Y3Lx = Y3Lx + Y3_Data

        If XL_Counter = XL_Value Then
            XL_Counter = 0
            ' XL_Pos is increased before storing, so averaged points fill indices 1–600. Filling
            ' index 600 wraps it to 0 and triggers the auto-save when that mode is on.
            XL_Pos = XL_Pos + 1
            Y1Lx = Y1Lx / XL_Value
            Y2Lx = Y2Lx / XL_Value
            Y3Lx = Y3Lx / XL_Value

            XDL(XL_Pos) = X0
            Y1L(XL_Pos) = Y1Lx
            Y2L(XL_Pos) = Y2Lx
            Y3L(XL_Pos) = Y3Lx
            ' The sums start again for the next averaged point.
            Y1Lx = 0
            Y2Lx = 0
            Y3Lx = 0
            If XL_Pos = 600 Then
                XL_Pos = 0
                If VIEW_AUTO = "【自動保存動作中】　" Then
                    Call AUTO_SAVE()
                End If
            End If
        End If

        pic_VIEW.Refresh()

    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Dim Mid_String_Wk1 As String
        Dim Wk_Read1 As String = Nothing

        ' Read_Data is shown and then emptied, so each received text is decoded only once.
        txt_READ.Text = Read_Data
        Wk_Read1 = Read_Data + "  "
        Read_Data = Nothing

        If Wk_Read1 = Nothing Then
            Exit Sub
        End If

        ' When characters 2–3 are "DT", the six payload characters start at position 4
        ' ("xDT123456" gives "1" to "6"); otherwise they start at position 2. Mid returns "" for
        ' positions past the end.
        Mid_String_Wk1 = Mid(Wk_Read1, 2, 2)
        If Mid_String_Wk1 = "DT" Then
            RX_Buf(1) = Mid(Wk_Read1, 4, 1)
            RX_Buf(2) = Mid(Wk_Read1, 5, 1)
            RX_Buf(3) = Mid(Wk_Read1, 6, 1)
            RX_Buf(4) = Mid(Wk_Read1, 7, 1)
            RX_Buf(5) = Mid(Wk_Read1, 8, 1)
            RX_Buf(6) = Mid(Wk_Read1, 9, 1)
        Else
            RX_Buf(1) = Mid(Wk_Read1, 2, 1)
            RX_Buf(2) = Mid(Wk_Read1, 3, 1)
            RX_Buf(3) = Mid(Wk_Read1, 4, 1)
            RX_Buf(4) = Mid(Wk_Read1, 5, 1)
            RX_Buf(5) = Mid(Wk_Read1, 6, 1)
            RX_Buf(6) = Mid(Wk_Read1, 7, 1)
        End If

        ' A KISYU value other than these three leaves the decoded characters unused.
        Select Case KISYU
            Case Is = "SKY-GB501"
                Call Read_View_GB501()
            Case Is = "SKY-GB302"
                Call Read_View_GB302()
            Case Is = "SKY-GB102"
                Call Read_View_GB102()
        End Select
    End Sub

    ''' <summary>
    ''' Copies the chosen port name into the text box, then empties and hides the list.
    ''' </summary>
    Private Sub List_COM_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List_COM.SelectedIndexChanged
        txt_COM_NA.Text = List_COM.Text
        List_COM.Items.Clear()
        GroupBox_ComList.Visible = False
    End Sub

    Private Sub but_LIST_QUIT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles but_LIST_QUIT.Click
        List_COM.Items.Clear()
        GroupBox_ComList.Visible = False
    End Sub

    ''' <summary>
    ''' If setting the port name or opening the port throws, an error box is shown and the handler
    ''' exits with the timers unchanged. Once the port opens, both timers start, the positions are
    ''' reset, and but_XB's click handler runs as if it had been clicked.
    ''' </summary>
    Private Sub but_OPEN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles but_OPEN.Click
        Try
            SerialPort1.PortName = txt_COM_NA.Text
            If SerialPort1.IsOpen Then
                MessageBox.Show("すでに" + SerialPort1.PortName + "は接続されています。", _
                                    "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            SerialPort1.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        ' These steps run only once Open has succeeded.
        Timer2.Enabled = True
        but_OPEN.Text = "接続中"
        but_auto.Text = "測定中"
        X_Pos = 0
        XL_Counter = 0
        Test_Pos = 0
        Timer1.Enabled = True
        but_XB.PerformClick()
    End Sub
End Class
