' Runs a monitor window that listens for UDP datagrams, shows decoded device readings in labels
' and plots three value series in a picture box. Load reads Com_init.CSV and RENGE.CSV, opens the
' UdpClient on the configured port and starts asynchronous receipt through ReceiveCallback.
' Main_Prog then lays out the controls on every resize or activation and repaints. Each Read_View_
' routine decodes the characters in RX_Buf for one model into labels and into Y1_Data, Y2_Data and
' Y3_Data, while range edits are saved back to both CSV files and restart the plot that
' pic_VIEW_Paint draws. Every file access here goes through file number 1, so each open must be
' closed before the next one.
Imports System.IO.Ports
Partial Public Class Moniter
    Inherits System.Windows.Forms.Form

    Private Sub form_moniter_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' buf only absorbs the label fields of RENGE.CSV that are skipped; each Input overwrites
        ' it.
        Dim buf As String = "*"
        ' Clearing READ_FRAG makes Main_Prog start in live mode, titling the window with KISYU.
        READ_FRAG = ""

        'スレッドの間違った呼び出しを許可
        System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False

        'ディスプレイの大きさを求める
        Dim sh As Integer = Screen.PrimaryScreen.Bounds.Height
        Dim sw As Integer = Screen.PrimaryScreen.Bounds.Width

        'フォームの大きさ
        Me.Height = 700

        'フォームの配置
        Me.Top = (sh - Me.Height) / 2
        ' Left uses the same centring as Top, with the form width as the designer left it, since
        ' only the height is set here.
        Me.Left = (sw - Me.Width) / 2

        '表示制御
        GroupBox_RENZI.Visible = False
        GroupBox_ComList.Visible = False

        'INIからの読込
        APP_PATH = GetAppPath()

        FILE_NAME = APP_PATH & "\Com_init.CSV"
        ' Com_init.CSV holds five fields in this order: COM name, UDP host, UDP port, data type
        ' and model, the same order UDP_WRITE writes. This read is not inside a Try, so a missing
        ' or short file raises out of Load.
        FileOpen(1, FILE_NAME, OpenMode.Input)
        Input(1, Com)
        Input(1, UDP_HOST)
        Input(1, UDP_PORT)
        Input(1, Data_Type)
        Input(1, KISYU)
        FileClose(1)


        '初期設定表示
        txt_HOST.Text = UDP_HOST
        ' The port box feeds the IPEndPoint below through CInt, so a non-numeric UDP_PORT fails
        ' when the listener is created.
        txt_PORT.Text = UDP_PORT
        GroupBox_UDP.Visible = False

        ' Only the exact text RS232C shows the serial group; any other data type, including a
        ' blank one, hides it.
        If Data_Type = "RS232C" Then
            GroupBox_RS.Visible = True

        Else
            GroupBox_RS.Visible = False
        End If

        '表示多機種対応

        txt_COM_NA.Text = Com


        '受信処理
        Ep = New System.Net.IPEndPoint(System.Net.IPAddress.Any, CInt(txt_PORT.Text)) ' Any if or locahost('127.0.0.1")
        'udpClient作成
        Udp = New System.Net.Sockets.UdpClient(Ep)
        ' ReceiveCallback コールバックイベントを設定 -------------
        Udp.BeginReceive(New AsyncCallback(AddressOf ReceiveCallback), Nothing)

        '縮尺読込み
        Try
            'ファイル読み込み
            '個々の設定読込
            FILE_NAME = APP_PATH & "\RENGE.CSV"
            FileOpen(1, FILE_NAME, OpenMode.Input)
            Input(1, buf) '"*"
            Input(1, buf) '"縮尺設定（範囲も）"
            Input(1, buf) '"X軸は変更せず"
            Input(1, buf) '*"
            Input(1, buf) '"左縦軸"
            ' Input stores each field straight into a text box's Text. Index 0 of each Renge array
            ' takes the left-axis boxes and index 1 the right-axis ones.
            Input(1, Me.txt_Y10.Text)
            Input(1, Me.txt_Y20.Text)
            Input(1, Me.txt_Y30.Text)
            Renge_X(0) = 100
            ' Val turns non-numeric text into 0, which the range save later refuses.
            Renge_Y1(0) = Val(txt_Y10.Text)
            Renge_Y2(0) = Val(txt_Y20.Text)
            Renge_Y3(0) = Val(txt_Y30.Text)
            Input(1, buf) '"右縦軸"
            Input(1, Me.txt_Y11.Text)
            Input(1, Me.txt_Y21.Text)
            Input(1, Me.txt_Y31.Text)
            Renge_X(1) = 600
            Renge_Y1(1) = Val(txt_Y11.Text)
            Renge_Y2(1) = Val(txt_Y21.Text)
            Renge_Y3(1) = Val(txt_Y31.Text)
        Catch ex As Exception
            ' Any failure while reading RENGE.CSV, including a missing or short file, lands here
            ' and replaces every range with fixed defaults, even ranges already read; the text
            ' boxes keep whatever was read.
            MsgBox(ex.Message)
            '初期レンジ設定

            Renge_X(0) = 100 '縦軸（０は左、１は右　方式）
            Renge_X(1) = 600 '縦軸（０は左、１は右　方式）
            Renge_Y1(0) = 50 '縦軸レンジ（０は上、１は下　補助線）
            Renge_Y1(1) = 300 '縦軸レンジ（０は上、１は下　補助線）
            Renge_Y2(0) = 10  '縦軸レンジ（０は上、１は下　補助線）
            Renge_Y2(1) = 40  '縦軸レンジ（０は上、１は下　補助線）
            Renge_Y3(0) = 100  '縦軸レンジ（０は上、１は下　補助線）
            Renge_Y3(1) = 500  '縦軸レンジ（０は上、１は下　補助線）

        End Try
        ' This close is reached on both the success and the failure path, so file number 1 is free
        ' again afterwards.
        FileClose(1)


        ' X_Pos starts at 600, so the first paint draws segments through sample 600 from whatever
        ' Y1, Y2 and Y3 hold.
        X_Pos = 600


    End Sub

    Private Sub form_moniter_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        ' Main_Prog derives every position from the current form size, so repeated calls give the
        ' same layout.
        Main_Prog()
    End Sub
    Private Sub form_moniter_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        Main_Prog()
    End Sub

    Private Sub Main_Prog()
        ' While reading is in progress the title shows KISYU_READ instead of the configured model,
        ' and the plot keeps the file's title.
        If READ_FRAG = "読込中" Then
            Me.Text = "SKY-Moniter Ver2.1 CopyRight T.Kato 2014/12/02　表示機種【" & KISYU_READ & "】"   '表示文字の定義
        Else
            Me.Text = "SKY-Moniter Ver2.1 CopyRight T.Kato 2014/12/02　表示機種【" & KISYU & "】"   '表示文字の定義
            VIEW_TITL = "【リアルタイムでデータを表示中】　"
        End If


        '幅と高さ
        If Me.Width < 950 Then Me.Width = 950
        ' The minimum size is enforced before anything is derived from it, so the layout never
        ' works from less than 950 by 600.
        If Me.Height < 600 Then Me.Height = 600
        ToolStripContainer1.Size = Me.ClientSize

        '２次元グラフの書き込み
        pic_Y.Height = Me.Height - 250 'フォームの高さで
        pic_VIEW.Height = pic_Y.Height

        pic_Y.Top = 26
        pic_VIEW.Top = 26
        ' pic_X sits directly under the plot: at form height 700 both plot boxes are 450 high and
        ' pic_X.Top is 26 + 450 = 476.
        pic_X.Top = pic_VIEW.Top + pic_VIEW.Height

        GroupBox_IN.Top = Me.Height - 130 'フォームの高さで
        ' The serial and setting groups sit 70 px above the input group: at height 700,
        ' GroupBox_IN.Top is 570 and both of these are 500.
        GroupBox_RS.Top = GroupBox_IN.Top - 70
        GroupBox_SET.Top = GroupBox_RS.Top
        GroupBox_OUT.Top = GroupBox_IN.Top

        but_auto.Top = Me.Height - 180 'フォームの高さで
        but_QUIT.Top = Me.Height - 180 'フォームの高さで
        txt_READ.Top = Me.Height - 180 'フォームの高さで

        lab_DATE.Top = Me.Height - 155


        '２次元グラフの幅 
        pic_VIEW.Width = Me.Width - 152 'フォームの高さで
        ' pic_X spans the Y-axis strip plus the plot, so its scale runs under both.
        pic_X.Width = pic_VIEW.Width + pic_Y.Width
        '各ボタン制御

        GroupBox_RS.Width = 250
        GroupBox_SET.Width = 295


        pic_X.Left = 0
        pic_Y.Left = 0
        pic_VIEW.Left = pic_Y.Left + pic_Y.Width

        GroupBox_IN.Left = 10
        ' GroupBox_SET.Left is read here before it is set to 10 below, so the first pass uses its
        ' designer position; afterwards this gives 10 + 295 + 95 = 400.
        GroupBox_RS.Left = GroupBox_SET.Left + GroupBox_SET.Width + 95
        GroupBox_SET.Left = 10

        GroupBox_OUT.Left = GroupBox_IN.Left + GroupBox_IN.Width + 20
        but_auto.Left = GroupBox_OUT.Left + 150
        but_QUIT.Left = but_auto.Left + 100
        txt_READ.Left = GroupBox_OUT.Left
        lab_DATE.Left = but_auto.Left - 15

        ToolStrip1.Left = 0


        WAKU()

        'フォームを再描画
        pic_X.Refresh()

        pic_VIEW.Refresh()
        ' Timer2 is switched on only after a layout pass has run.
        Timer2.Enabled = True
    End Sub

    ''' <summary>
    ''' Write quotes each string and separates the fields with commas, and WriteLine ends the
    ''' record, so form_moniter_Load can read the five fields back with Input in the same order.
    ''' </summary>
    Private Sub UDP_WRITE()
        '設定した範囲を書き込み
        FILE_NAME = APP_PATH & "\Com_init.CSV"
        FileOpen(1, FILE_NAME, OpenMode.Output)
        ' 行の追加 -------
        If txt_COM_NA.Text = Nothing Then
            ' An empty COM name is replaced by com1 in both the box and the file.
            txt_COM_NA.Text = "com1"
        End If
        Write(1, txt_COM_NA.Text)
        Write(1, UDP_HOST)
        Write(1, UDP_PORT)
        Write(1, Data_Type)
        WriteLine(1, KISYU)

        FileClose(1)

    End Sub



    ''' <summary>
    ''' RX_Buf is read from index 1: character 1 picks the record kind (D, S, O or G), character 2
    ''' the quantity, and characters 3 to 5 carry three digits. Records of any other kind change
    ''' nothing.
    ''' </summary>
    Private Sub Read_View_GB501()
        If RX_Buf(1) = "D" Then
            If RX_Buf(2) = "P" Then
                ' For this model the DIP switch record knows only 0 and 1; any other digit leaves
                ' the label and caption unchanged.
                Select Case RX_Buf(3)
                    Case "0"
                        Label_DIP_SW.Text = "X0"
                        GroupBox_IN.Text = "INPUT 【風力発電として動作します】"
                    Case "1"
                        Label_DIP_SW.Text = "X1"
                        GroupBox_IN.Text = "INPUT 【水力発電として動作します】"

                End Select
            End If
        End If
        '設定LED

        If RX_Buf(1) = "S" Then
            Select Case RX_Buf(2)
                Case "W"
                    Label_SET_W.Text = RX_Buf(3) & RX_Buf(4) & RX_Buf(5)
                Case "V"
                    Label_SET_V.Text = RX_Buf(3) & RX_Buf(4) & RX_Buf(5)
            End Select
        End If

        '出力LED
        If RX_Buf(1) = "O" Then
            Select Case RX_Buf(2)
                Case "I"
                    Label_OUT_I.Text = RX_Buf(3) & RX_Buf(4) & "." & RX_Buf(5)
                Case "V"
                    Label_OUT_V.Text = RX_Buf(3) & RX_Buf(4) & "." & RX_Buf(5)
                    ' Three digits become a value with one decimal: digits 1, 2, 5 give 125 and
                    ' then 12.5, matching the label 12.5.
                    Y2_Data = Val(RX_Buf(3)) * 100 + Val(RX_Buf(4)) * 10 + Val(RX_Buf(5))
                    Y2_Data = Y2_Data / 10.0
                Case "W"
                    Label_OUT_W.Text = RX_Buf(3) & RX_Buf(4) & RX_Buf(5)

                    ' Output watts are kept as a whole number, so digits 0, 8, 0 give 80.
                    Y3_Data = Val(RX_Buf(3)) * 100 + Val(RX_Buf(4)) * 10 + Val(RX_Buf(5))
            End Select
        End If


        ' Of the G records only V sets a Y data value; W and R change labels only.
        If RX_Buf(1) = "G" Then
            Select Case RX_Buf(2)
                Case "V"
                    Label_IN_V.Text = RX_Buf(3) & RX_Buf(4) & RX_Buf(5)
                    Y1_Data = Val(RX_Buf(3)) * 100 + Val(RX_Buf(4)) * 10 + Val(RX_Buf(5))
                Case "W"
                    Label_OBJ_W.Text = RX_Buf(3) & RX_Buf(4) & RX_Buf(5)
                Case "R"
                    Label_RPM.Text = RX_Buf(3) & RX_Buf(4) & RX_Buf(5)
            End Select
        End If

    End Sub


    ''' <summary>
    ''' Uses the same record layout as Read_View_GB501, but S, O and G values carry four digits in
    ''' characters 3 to 6, and the DIP switch record accepts 0 to 3, shown as two binary digits.
    ''' </summary>
    Private Sub Read_View_GB302()
        If RX_Buf(1) = "D" Then
            If RX_Buf(2) = "P" Then
                Select Case RX_Buf(3)
                    Case "0"
                        Label_DIP_SW.Text = "00"
                        GroupBox_IN.Text = "INPUT 【風力発電として動作します】"
                    Case "1"
                        Label_DIP_SW.Text = "01"
                        GroupBox_IN.Text = "INPUT 【水力発電として動作します】"
                    Case "2"
                        Label_DIP_SW.Text = "10"
                        GroupBox_IN.Text = "INPUT 【風力発電として動作します】"
                    Case "3"
                        Label_DIP_SW.Text = "11"
                        GroupBox_IN.Text = "INPUT 【水力発電として動作します】"
                End Select
            End If
        End If
        '設定LED

        If RX_Buf(1) = "S" Then
            Select Case RX_Buf(2)
                Case "W"
                    ' On these strings + concatenates, just as & does.
                    Label_SET_W.Text = RX_Buf(3) + RX_Buf(4) + RX_Buf(5) + RX_Buf(6)
                Case "V"
                    Label_SET_V.Text = RX_Buf(3) + RX_Buf(4) + RX_Buf(5) + RX_Buf(6)
            End Select
        End If

        '出力LED
        If RX_Buf(1) = "O" Then
            Select Case RX_Buf(2)
                Case "I"
                    ' This O-I record fills Label_IN_I and puts the decimal point before the last
                    ' of the four digits.
                    Label_IN_I.Text = RX_Buf(3) & RX_Buf(4) & RX_Buf(5) & "." & RX_Buf(6)

                Case "V"
                    Label_OUT_V.Text = RX_Buf(3) + RX_Buf(4) + RX_Buf(5) + RX_Buf(6)
                    ' Output voltage is not divided here: digits 0, 2, 3, 4 give 234 while the
                    ' label shows 0234.
                    Y2_Data = Val(RX_Buf(3)) * 1000 + Val(RX_Buf(4)) * 100 + Val(RX_Buf(5)) * 10 + Val(RX_Buf(6))
                Case "W"
                    Label_IN_W.Text = RX_Buf(3) & RX_Buf(4) & RX_Buf(5) & RX_Buf(6)

                    Y3_Data = Val(RX_Buf(3)) * 1000 + Val(RX_Buf(4)) * 100 + Val(RX_Buf(5)) * 10 + Val(RX_Buf(6))
            End Select
        End If


        If RX_Buf(1) = "G" Then
            Select Case RX_Buf(2)
                Case "V"

                    Label_IN_V.Text = RX_Buf(3) + RX_Buf(4) + RX_Buf(5) + RX_Buf(6)
                    Y1_Data = Val(RX_Buf(3)) * 1000 + Val(RX_Buf(4)) * 100 + Val(RX_Buf(5)) * 10 + Val(RX_Buf(6))
                Case "R"
                    ' RPM uses only three digits, even in this four-digit format.
                    Label_RPM.Text = RX_Buf(3) + RX_Buf(4) + RX_Buf(5)
                Case "W"

                    Label_OBJ_W.Text = RX_Buf(3) + RX_Buf(4) + RX_Buf(5) + RX_Buf(6)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Matches Read_View_GB302 except that output voltage is shown and stored with one decimal.
    ''' </summary>
    Private Sub Read_View_GB102()

        If RX_Buf(1) = "D" Then
            If RX_Buf(2) = "P" Then
                Select Case RX_Buf(3)
                    Case "0"
                        Label_DIP_SW.Text = "00"
                        GroupBox_IN.Text = "INPUT 【風力発電として動作します】"
                    Case "1"
                        Label_DIP_SW.Text = "01"
                        GroupBox_IN.Text = "INPUT 【水力発電として動作します】"
                    Case "2"
                        Label_DIP_SW.Text = "10"
                        GroupBox_IN.Text = "INPUT 【風力発電として動作します】"
                    Case "3"
                        Label_DIP_SW.Text = "11"
                        GroupBox_IN.Text = "INPUT 【水力発電として動作します】"
                End Select
            End If
        End If
        '設定LED

        If RX_Buf(1) = "S" Then
            Select Case RX_Buf(2)
                Case "W"
                    Label_SET_W.Text = RX_Buf(3) + RX_Buf(4) + RX_Buf(5) + RX_Buf(6)
                Case "V"
                    Label_SET_V.Text = RX_Buf(3) + RX_Buf(4) + RX_Buf(5) + RX_Buf(6)

            End Select
        End If

        '出力LED
        If RX_Buf(1) = "O" Then
            Select Case RX_Buf(2)
                Case "I"
                    Label_IN_I.Text = RX_Buf(3) & RX_Buf(4) & RX_Buf(5) & "." & RX_Buf(6)

                Case "V"
                    Label_OUT_V.Text = RX_Buf(3) & RX_Buf(4) & RX_Buf(5) & "." & RX_Buf(6)
                    Y2_Data = Val(RX_Buf(3)) * 1000 + Val(RX_Buf(4)) * 100 + Val(RX_Buf(5)) * 10 + Val(RX_Buf(6))
                    ' Digits 0, 2, 3, 4 give 234 and then 23.4, matching the label 023.4.
                    Y2_Data = Y2_Data / 10.0
                Case "W"
                    Label_IN_W.Text = RX_Buf(3) & RX_Buf(4) & RX_Buf(5) & RX_Buf(6)

                    Y3_Data = Val(RX_Buf(3)) * 1000 + Val(RX_Buf(4)) * 100 + Val(RX_Buf(5)) * 10 + Val(RX_Buf(6))
            End Select
        End If


        If RX_Buf(1) = "G" Then
            Select Case RX_Buf(2)
                Case "V"

                    Label_IN_V.Text = RX_Buf(3) + RX_Buf(4) + RX_Buf(5) + RX_Buf(6)
                    Y1_Data = Val(RX_Buf(3)) * 1000 + Val(RX_Buf(4)) * 100 + Val(RX_Buf(5)) * 10 + Val(RX_Buf(6))
                Case "R"
                    Label_RPM.Text = RX_Buf(3) + RX_Buf(4) + RX_Buf(5)
                Case "W"

                    Label_OBJ_W.Text = RX_Buf(3) + RX_Buf(4) + RX_Buf(5) + RX_Buf(6)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Each box is tested after CInt, so a small value such as 0.4 also counts as 0 and is refused,
    ''' leaving the ranges, the files and the plot as they were.
    ''' </summary>
    Private Sub Button_RENZI_SAVE_Click(sender As Object, e As System.EventArgs) Handles Button_RENZI_SAVE.Click
        ' A cleared box gives a range of 0, which the plot divides by and the scale steps by, so the
        ' ranges are kept until every box holds one.
        If CInt(Val(txt_Y10.Text)) = 0 Or CInt(Val(txt_Y11.Text)) = 0 Or CInt(Val(txt_Y20.Text)) = 0 Or _
           CInt(Val(txt_Y21.Text)) = 0 Or CInt(Val(txt_Y30.Text)) = 0 Or CInt(Val(txt_Y31.Text)) = 0 Then
            MsgBox("レンジに 0 は設定できません")
            Exit Sub
        End If
        ' In this file only Renge_X(1) is used when the plot is drawn; it sets how many samples
        ' span the width.
        Renge_X(0) = 60 '縦軸（０は左、１は右　方式）
        Renge_X(1) = 600 '縦軸（０は左、１は右　方式）
        Renge_Y1(0) = Val(txt_Y10.Text)
        Renge_Y1(1) = Val(txt_Y11.Text)
        Renge_Y2(0) = Val(txt_Y20.Text)
        Renge_Y2(1) = Val(txt_Y21.Text)
        Renge_Y3(0) = Val(txt_Y30.Text)
        Renge_Y3(1) = Val(txt_Y31.Text)
        GroupBox_RENZI.Visible = False

        ' UDP_WRITE rewrites Com_init.CSV with the current settings as part of the same save.
        UDP_WRITE()
        ' The ranges are written to RENGE.CSV in the layout form_moniter_Load reads.
        FILE_NAME = APP_PATH & "\RENGE.CSV"
        FileOpen(1, FILE_NAME, OpenMode.Output)
        ' Each WriteLine emits one quoted, comma-separated row: a header row, then the left-axis
        ' and right-axis values.
        WriteLine(1, "X", "Y1", "Y2", "Y3")
        WriteLine(1, CStr(Renge_X(0)), txt_Y10.Text, txt_Y20.Text, txt_Y30.Text)
        WriteLine(1, CStr(Renge_X(1)), txt_Y11.Text, txt_Y21.Text, txt_Y31.Text)
        FileClose(1)
        '書込みデータの初期化
        Test_Pos = 0 '表示プログレス
        ' With X_Pos at 0 the paint loop runs no iterations, so the plot shows only its edge lines
        ' and caption until X_Pos grows again.
        X_Pos = 0

        WAKU()
        pic_X.Refresh()
        pic_VIEW.Refresh()

    End Sub

    Private Sub pic_VIEW_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles pic_VIEW.Paint
        ' The font is created again on every paint and disposed at its end.
        Dim fnt_H24B As New System.Drawing.Font("ＭＳ ゴシック", 10)
        '２次元
        Dim Pos_DOT As Integer
        Dim Pos_X2, Pos_X1 As Integer
        Dim Pos_Y2, Pos_Y1 As Integer
        Dim VIEW_H As Integer

        VIEW_H = pic_VIEW.Height

        ' These white lines mark the top and bottom edges of the plot area.
        e.Graphics.DrawLine(Pens.White, 0, 0, pic_VIEW.Width, 0)
        e.Graphics.DrawLine(Pens.White, 0, pic_VIEW.Height, pic_VIEW.Width, pic_VIEW.Height)


        ' The loop starts at 2 because each segment needs the sample before it, so an X_Pos below
        ' 2 draws no segments.
        For Pos_DOT = 2 To X_Pos

            ' Each segment joins the previous sample's X to this one's. Renge_X(1) samples span the
            ' width minus 20 px: at width 820 and Renge_X(1) 600, sample 300 sits at
            ' 800*300/600 = 400.
            Pos_X1 = (pic_VIEW.Width - 20) * (Pos_DOT - 1) / (Renge_X(1))
            Pos_X2 = (pic_VIEW.Width - 20) * (Pos_DOT) / (Renge_X(1))

            ' X軸は変えず、左シフト
            Pos_Y1 = VIEW_H - (VIEW_H * (Y1(Pos_DOT - 1)) / Renge_Y1(1))
            ' Y is scaled by the right-axis range so that a value equal to Renge_Y1(1) reaches the
            ' top: with height 400, range 300 and value 150, the result is 400 - 400*150/300 =
            ' 200. The result is rounded into an Integer pixel.
            Pos_Y2 = VIEW_H - (VIEW_H * (Y1(Pos_DOT)) / Renge_Y1(1))
            e.Graphics.DrawLine(Pens.Aqua, Pos_X1, Pos_Y1, Pos_X2, Pos_Y2)

            ' Y2 is scaled by Renge_Y2(1) and drawn red; Y3 below is scaled by Renge_Y3(1) and
            ' drawn white.
            Pos_Y1 = VIEW_H - (VIEW_H * (Y2(Pos_DOT - 1)) / Renge_Y2(1))
            Pos_Y2 = VIEW_H - (VIEW_H * (Y2(Pos_DOT)) / Renge_Y2(1))
            e.Graphics.DrawLine(Pens.Red, Pos_X1, Pos_Y1, Pos_X2, Pos_Y2)

            Pos_Y1 = VIEW_H - (VIEW_H * (Y3(Pos_DOT - 1)) / Renge_Y3(1))
            Pos_Y2 = VIEW_H - (VIEW_H * (Y3(Pos_DOT)) / Renge_Y3(1))
            e.Graphics.DrawLine(Pens.White, Pos_X1, Pos_Y1, Pos_X2, Pos_Y2)



        Next
        ' The caption joins VIEW_TITL, VIEW_AUTO and VIEW_DEMO and is drawn after the traces, so
        ' it lies on top of them.
        e.Graphics.DrawString(VIEW_TITL & VIEW_AUTO & VIEW_DEMO, fnt_H24B, Brushes.White, 20, 7)
        fnt_H24B.Dispose()

    End Sub
End Class
