' Plots three readings as scrolling line charts and can save them to CSV or reload them; the axis
' labels call these generation voltage, charging voltage and charging power. The values come
' either from lines read from a serial port or from a sine-based demo. Timer1_Tick drives the
' display: it takes the latest Y1x, Y2x and Y3x set by but_READ_Click or the demo, stores them at
' X_Pos in XD/Y1/Y2/Y3, keeps averaged copies for auto-save, and repaints. The plot and the axis
' bitmap drawn by WAKU both scale by R_X, R_Y1, R_Y2 and R_Y3, so any change to those ranges needs
' WAKU and a refresh afterwards. VIEW_TITL, VIEW_AUTO and VIEW_DEMO are both banner text and flags
' that are compared by literal value. All file routines use file number 1, so one must close it
' before the next opens it.
Option Explicit On

Imports Microsoft.VisualBasic
Imports System.IO

Public Class Moniter


    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''                                                                      ''' 
    '''  SKY-Moniter(Analyzer)                                                  '''
    '''                                                                      '''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    '''' June 13 , 2014(Fri) Ver 0.0
    '' July    14 , 2014(Mon) Ver 0.1
    '' July    19 , 2014(Sat) Ver 0.2
    '' Sep     01 , 2014(Sat) Ver 0.3
    '' Sep     18 , 2014(Thu) Ver 0.4

    '''' Main プログラム
    Private Sub Main_Prog()

        ''' リアルタイムの表示指定
        If Timer1.Enabled Then VIEW_TITL = "【リアルタイムでデータを表示中】　"

        ''' 枠書き出し
        WAKU()

        ''' 再表示
        pic_X.Refresh()
        pic_VIEW.Refresh()

    End Sub

    ''' <summary>
    ''' Returns the folder of the running executable; RENGE.CSV and the DATA folder for saves are
    ''' looked up under it.
    ''' </summary>
    Public Shared Function GetAppPath() As String
        Return Path.GetDirectoryName( _
                       System.Reflection.Assembly. _
                          GetExecutingAssembly().Location)
    End Function

    '''' Combo Box番号をリストボックスに設定
    Public Sub GetSerialPortNames()
        Dim com As String
        ' Adds names without clearing the list first, so each call appends the current ports
        ' again.
        For Each com In My.Computer.Ports.SerialPortNames
            ListBox1.Items.Add(com)
        Next

    End Sub

    '''' 終了処理
    Private Sub but_QUIT_Click(sender As Object, e As EventArgs) Handles but_QUIT.Click

        End
    End Sub


    Private Sub form_GB500W_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim RENZ_buf As String = "*"


        ''' フォームの座標を設定する
        Me.Height = 600

        Me.Text = "GB-500W Moniter Ver0.0　(IxraNor)"

        ComName = txt_COM_NA.Text

        ''' APPが存在するフォルダのパスを取得
        APP_PATH = GetAppPath()


        ''' 初期化
        '''''''' 枠レンジ変更を無効にする
        GroupBox_RENZI.Visible = False

        '''''''' Comm リストを無効にする
        GroupBox_ComList.Visible = False


        '''' 枠書き設定用パラメータの読込
        Try
            FILE_NAME = APP_PATH & "\RENGE.CSV"

            FileOpen(1, FILE_NAME, OpenMode.Input, OpenAccess.Default)

            ' The five discarded fields are the four header names and the first row's X value, in
            ' the layout Button_RENZI_SAVE writes. The X values in the file are never used here,
            ' because R_X is fixed at 100 and 600 below.
            Input(1, RENZ_buf)  '''　タイトル読み捨て
            Input(1, RENZ_buf)  '''　X枠の表示
            Input(1, RENZ_buf)  '''　Y枠の表示
            Input(1, RENZ_buf)  '''　の
            Input(1, RENZ_buf)  '''　表示


            Input(1, txt_Y10.Text)  '''　X枠の表示 Y1軸
            Input(1, txt_Y20.Text)  '''　Y枠の表示 Y2軸
            Input(1, txt_Y30.Text)  '''　Y枠の表示 Y3軸

            R_X(0) = 100
            R_Y1(0) = Val(txt_Y10.Text)
            R_Y2(0) = Val(txt_Y20.Text)
            R_Y3(0) = Val(txt_Y30.Text)

            ' Skips the second row's X value.
            Input(1, RENZ_buf)  '''　の読み捨て

            Input(1, txt_Y11.Text)  '''　X枠の表示 Y1軸
            Input(1, txt_Y21.Text)  '''　Y枠の表示 Y2軸
            Input(1, txt_Y31.Text)  '''　Y枠の表示 Y3軸


            R_X(1) = 600
            R_Y1(1) = Val(txt_Y11.Text)
            R_Y2(1) = Val(txt_Y21.Text)
            R_Y3(1) = Val(txt_Y31.Text)

        Catch ex As Exception   '''' エラー時初期値の設定

            ' On any failure, such as a missing RENGE.CSV, every range array is reset to these
            ' defaults. The range boxes are not updated to match and keep whatever was already
            ' read into them.
            MsgBox(ex.Message)

            R_X(0) = 100

            R_X(1) = 600

            R_Y1(0) = 50
            R_Y1(1) = 300

            R_Y2(0) = 10
            R_Y2(1) = 40

            R_Y3(0) = 100
            R_Y3(1) = 500

            FileClose(1)

        End Try

        '''' ファイルのクローズ
        FileClose(1)

        ' Starting at 600 makes the first paint draw slots 2 to 600. With the arrays still zero,
        ' that is a flat trace along the bottom edge until measuring resets X_Pos.
        X_Pos = 600


    End Sub

    Private Sub form_GB500W_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        ' Keeps the form wide enough for the fixed axis strip and the controls; the plot width
        ' below is derived from the form width.
        If Me.Width < 880 Then
            Me.Width = 880
        End If

        ''' 表示サイズに関する設定
        pic_Y.Height = Me.Height - 250
        ' Plot sizes follow the form size minus fixed margins. pic_X spans both pic_Y and pic_VIEW
        ' so that its ticks can line up under the plot.
        pic_VIEW.Height = Me.Height - 250
        pic_VIEW.Width = Me.Width - 157

        pic_X.Top = Me.Height - 224
        pic_X.Width = pic_VIEW.Width + pic_Y.Width

        ''' 枠書き出し
        WAKU()

        ''' 再表示
        pic_X.Refresh()
        pic_VIEW.Refresh()

    End Sub

    Private Sub form_GB500W_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ' Activated fires every time the window regains focus, so the axis bitmap is rebuilt and,
        ' while measuring, the banner reset to live each time.
        Main_Prog()

    End Sub

    ''' <summary>
    ''' End stops the process at once, including a read loop still running in but_READ_Click.
    ''' </summary>
    Private Sub form_GB500W_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        End
    End Sub

    ''' <summary>
    ''' Runs a blocking read loop that ends only when opening or reading the port throws.
    ''' Application.DoEvents lets the timer, painting and menus run between lines. Each line updates
    ''' the labels and the Y1x..Y3x values that the next Timer1_Tick samples.
    ''' </summary>
    Private Sub but_READ_Click(sender As Object, e As EventArgs) Handles but_READ.Click

        Dim I As Integer
        Dim ID As String


        Do While I < 1

            Try
                ' The port name is read from txt_COM_NA only while the port is closed, so editing
                ' it has no effect on a port that is already open.
                If Not SerialPort.IsOpen Then
                    SerialPort.PortName = txt_COM_NA.Text
                    SerialPort.Open()
                End If
                ' Character 1 is skipped; after "DT" at characters 2-3 the data start at 4.
                ID = SerialPort.ReadLine()
                For N As Integer = 1 To 5
                    ' With the line "XDTOV125", the "DT" test picks offset 3, so RX_Buf(1..5)
                    ' become O, V, 1, 2, 5. Without "DT", RX_Buf(1) is the second character.
                    RX_Buf(N) = Mid(ID, IIf(Mid(ID, 2, 2) = "DT", 3, 1) + N, 1)
                Next
            Catch ex As Exception

                MsgBox(ex.Message)
                I = 1

            End Try
            Application.DoEvents()

            '' パラメータの設定
            If RX_Buf(1) = "D" Then     ''' データ
                If RX_Buf(2) = "P" Then ''' パルス
                    ' The third character reports the DIP switch: "1" shows the hydro-power
                    ' message and "2" the wind-power message.
                    If RX_Buf(3) = "1" Then   ''' DIP_sw 01 
                        Label_DIP_SW.Text = "01"
                        GroupBox_MES.Text = "【水力発電として動作します】"
                    End If
                    If RX_Buf(3) = "2" Then   ''' DIP_sw 10
                        Label_DIP_SW.Text = "10"
                        GroupBox_MES.Text = "【風力発電として動作します】"
                    End If
                End If
            End If
            If RX_Buf(1) = "S" Then  ''' SET (定格）
                If RX_Buf(2) = "W" Then  ''' Power
                    Label_SET_W.Text = RX_Buf(3) + RX_Buf(4) + RX_Buf(5) + "(W)"
                End If
                If RX_Buf(2) = "V" Then  ''' Voltage
                    Label_SET_V.Text = RX_Buf(3) + RX_Buf(4) + RX_Buf(5) + "(V)"
                End If
            End If
            If RX_Buf(1) = "O" Then  ''' Output
                If RX_Buf(2) = "I" Then  ''' Current (Ampear)
                    ' Current is shown only as a label; no plot value is set from it.
                    Label_BAT_I.Text = RX_Buf(3) + RX_Buf(4) + "." + RX_Buf(5) + "(A)"
                End If
                If RX_Buf(2) = "V" Then  ''' Voltage
                    ' The three digits are combined into one integer, so "OV125" gives Y2x = 125
                    ' while the label shows 12.5(V). The plot scales that integer against R_Y2(1).
                    Y2x = Val(RX_Buf(3)) * 100 + Val(RX_Buf(4)) * 10 + Val(RX_Buf(5)) ''' 信号の小数点位置を修正(Y2x)
                    Label_BAT_V.Text = RX_Buf(3) + RX_Buf(4) + "." + RX_Buf(5) + "(V)"

                End If
                If RX_Buf(2) = "W" Then  ''' Power
                    ' "OW250" gives Y3x = 250 and the label 250(W), with no decimal point.
                    Y3x = Val(RX_Buf(3)) * 100 + Val(RX_Buf(4)) * 10 + Val(RX_Buf(5)) ''' 信号の小数点位置を修正(Y3x)
                    Label_BAT_W.Text = RX_Buf(3) + RX_Buf(4) + RX_Buf(5) + "(W)"

                End If
            End If
            If RX_Buf(1) = "G" Then  ''' Generate
                ' Y1x is set before the quantity is checked, so both "GV" and "GW" lines update
                ' it.
                Y1x = Val(RX_Buf(3)) * 100 + Val(RX_Buf(4)) * 10 + Val(RX_Buf(5)) ''' 信号の小数点位置を修正 ( Y1x)

                If RX_Buf(2) = "V" Then  ''' Voltage
                    Label_GEN_V.Text = RX_Buf(3) + RX_Buf(4) + RX_Buf(5) + "(V)"
                End If
                If RX_Buf(2) = "W" Then  ''' Power
                    Label_GEN_W.Text = RX_Buf(3) + RX_Buf(4) + RX_Buf(5) + "(W)"
                End If

            End If

        Loop

    End Sub

    '' 枠レンジ値設定
    Private Sub Button_RENZI_SAVE_Click(sender As Object, e As EventArgs) Handles Button_RENZI_SAVE.Click

        ' A cleared box gives a range of 0, which the plot divides by and the scale steps by, so
        ' neither the ranges nor RENGE.CSV change until every box holds one.
        If CInt(Val(txt_Y10.Text)) = 0 Or CInt(Val(txt_Y11.Text)) = 0 Or CInt(Val(txt_Y20.Text)) = 0 Or _
           CInt(Val(txt_Y21.Text)) = 0 Or CInt(Val(txt_Y30.Text)) = 0 Or CInt(Val(txt_Y31.Text)) = 0 Then
            MsgBox("レンジに 0 は設定できません")
            Exit Sub
        End If

        ' R_X(0) is the spacing of time ticks in pic_X_Paint, and R_X(1) is the number of sample
        ' slots shown. With 60 and 600, ticks fall at slots 0, 60, …, 600.
        R_X(0) = 60
        R_X(1) = 600

        R_Y1(0) = Val(txt_Y10.Text)
        R_Y1(1) = Val(txt_Y11.Text)
        R_Y2(0) = Val(txt_Y20.Text)
        R_Y2(1) = Val(txt_Y21.Text)
        R_Y3(0) = Val(txt_Y30.Text)
        R_Y3(1) = Val(txt_Y31.Text)

        FILE_NAME = APP_PATH & "\RENGE.CSV"
        ' Writes the three rows that form_GB500W_Load reads back: the header names, the lower
        ' values and the upper values, each row led by its X value.
        FileOpen(1, FILE_NAME, OpenMode.Output, OpenAccess.Default)

        Write(1, "X")
        Write(1, "Y1")
        Write(1, "Y2")
        WriteLine(1, "Y3")

        Dim y As String

        y = R_X(0)

        Write(1, y)
        Write(1, txt_Y10.Text)
        Write(1, txt_Y20.Text)
        WriteLine(1, txt_Y30.Text)

        y = R_X(1)

        Write(1, y)
        Write(1, txt_Y11.Text)
        Write(1, txt_Y21.Text)
        WriteLine(1, txt_Y31.Text)

        FileClose(1)

        GroupBox_RENZI.Visible = False


        ''' スタート位置
        Test_Pos = 0
        ' Restarting at 0 blanks the plot on the next paint, since only slots 2 to X_Pos are
        ' drawn.
        X_Pos = 0

        WAKU()
        pic_X.Refresh()
        pic_VIEW.Refresh()
    End Sub

    '' １０ｍｓ処理
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        Dim I As Integer

        Dim dtNow As DateTime = DateTime.Now

        ' 現在の時、分、秒を得る
        Dim hour As Integer = dtNow.Hour
        Dim minute As Integer = dtNow.Minute
        Dim second As Integer = dtNow.Second


        lab_DATE.Text = dtNow.ToString


        ' The mode check compares the banner string itself, so this literal must match the one set
        ' in the demo menu handler.
        If VIEW_DEMO = "【デモ試験動表示中】" Then
            Test_Pos += 1        ''位置をカウントアップ1度に一回角度をアップ
            If Test_Pos = 360 Then
                Test_Pos = 0
            End If

            '' 角速度 60 * 360 / 122 * 2π / 60  (式を解くと計算簡単になる)
            Y1x = 200 * Math.Sin(Test_Pos * 3.14 / 45)
            Y1x = Math.Abs(Y1x)
            Y2x = 30 * Math.Sin((Test_Pos + 60) * 3.14 / 360)
            Y2x = Math.Abs(Y2x)
            Y3x = 400 * Math.Sin((Test_Pos + 120) * 3.14 / 180)
            Y3x = Math.Abs(Y3x)

        End If

        '''' X軸がＭＡＸに達した時クリアー
        X_Pos += 1

        ' Reached only when X_Pos has been left above the range, for example after opening a file
        ' lowers R_X(1). During normal scrolling, the shift below stops X_Pos from growing.
        If X_Pos > R_X(1) + 1 Then
            X_Pos = 0
        End If


        ' Fields are joined without zero padding: 9:05:07 becomes "9:5:7", and pic_X_Paint trims
        ' this text by its length.
        X0 = hour & ":" & minute & ":" & second


        ' Blanks the time labels ahead of the write position, so that after a wrap to 0, pic_X
        ' shows no times left from the previous pass.
        For I = X_Pos + 1 To R_X(1) + 1
            XD(I) = Nothing
        Next
        pic_X.Refresh()

        XD(X_Pos) = X0
        Y1(X_Pos) = Y1x
        Y2(X_Pos) = Y2x
        Y3(X_Pos) = Y3x

        '''' x軸のピークに達したら、全体を後ろにシフトする
        If X_Pos > R_X(1) - 1 Then
            ' Trace with R_X(1) = 600: X_Pos goes from 599 to 600 and the sample is stored in slot
            ' 600. Slots 1..600 then move to 0..599 and X_Pos returns to 599, so the newest sample
            ' stays at the right edge.
            For I = 1 To X_Pos
                XD(I - 1) = XD(I)
                Y1(I - 1) = Y1(I)
                Y2(I - 1) = Y2(I)
                Y3(I - 1) = Y3(I)
            Next

            X_Pos -= 1

        End If

        ''' 左修正用
        XL_Counter += 1
        Y1Lx += Y1x
        Y2Lx += Y2x
        Y3Lx += Y3x


        ' Every XL_Value ticks, the sums become one averaged point stamped with this tick's time.
        ' XL_Pos is raised first, so points fill slots 1 to 600.
        If XL_Counter = XL_Value Then
            XL_Counter = 0
            XL_Pos += 1

            Y1Lx /= XL_Value
            Y2Lx /= XL_Value
            Y3Lx /= XL_Value

            XDL(XL_Pos) = X0
            Y1L(XL_Pos) = Y1Lx
            Y2L(XL_Pos) = Y2Lx
            Y3L(XL_Pos) = Y3Lx
            ' The sums start again for the next averaged point.
            Y1Lx = 0
            Y2Lx = 0
            Y3Lx = 0

            ''' 保存
            If XL_Pos = 600 Then
                ' After the 600th averaged point the position wraps and, if auto-save is on, all
                ' 600 points go to a new file. Later points overwrite the same slots, so each file
                ' covers 600 × XL_Value ticks.
                XL_Pos = 0
                If VIEW_AUTO = "【自動保存動作中】　" Then
                    AUTO_SAVE()
                End If
            End If

        End If

        pic_VIEW.Refresh()

    End Sub

    '' 測定データの表示
    Private Sub pic_VIEW_Paint(sender As Object, e As PaintEventArgs) Handles pic_VIEW.Paint
        Dim I As Integer
        Dim Y As Integer
        Dim X_Pt As Integer
        Dim X_Pt1 As Integer
        Dim Y_Pt1 As Integer
        Dim Y_Pt2 As Integer

        Dim FONT As New Font("ＭＳ ゴシック", 7.5)

        ' Values map linearly from 0 at the bottom edge to the upper range at the top. With a
        ' height of 300 and R_Y1(1) = 300, a value of 150 lands at y = 150; values above the range
        ' fall outside the visible area.
        Y = pic_VIEW.Height

        e.Graphics.DrawLine(Pens.White, 0, 0, pic_VIEW.Width, 0)            ''上線を引く
        e.Graphics.DrawLine(Pens.White, 0, pic_VIEW.Height, pic_VIEW.Width, pic_VIEW.Height) ''下線を引く


        '''''""" データの表示
        For I = 2 To X_Pos
            ' Slot numbers scale to the plot width minus 20 pixels: with a width of 620 and R_X(1)
            ' = 600, slot 300 lands at x = 300. Slot 0 is never plotted, because the first segment
            ' starts at slot 1.
            X_Pt = (pic_VIEW.Width - 20) * I / R_X(1)   ''' あらかじめ固定幅を引いておく
            X_Pt1 = (pic_VIEW.Width - 20) * (I - 1) / R_X(1)

            '''''"""" グラフY1軸
            Y_Pt1 = Y - (Y * Y1(I - 1) / R_Y1(1))       ''' X軸の位置に対し、比例表示で y1軸を表示（1/3位置）
            Y_Pt2 = Y - (Y * Y1(I) / R_Y1(1))           ''' 一つ前に対し、比例表示 y1軸で表示（1/3位置）

            ' Each segment starts at the previous sample's x.
            e.Graphics.DrawLine(Pens.Aqua, X_Pt1, Y_Pt1, X_Pt, Y_Pt2) ''' Y1-1からY1へグラフ線を結ぶ

            '''''"""" グラフY2軸
            Y_Pt1 = Y - (Y * Y2(I - 1) / R_Y2(1))       ''' X軸の位置に対し、比例表示で y2軸を表示（2/3位置）
            Y_Pt2 = Y - (Y * Y2(I) / R_Y2(1))           ''' 一つ前に対し、比例表示 y2軸で表示（2/3位置）

            e.Graphics.DrawLine(Pens.Red, X_Pt1, Y_Pt1, X_Pt, Y_Pt2)   ''' Y2-1からY2へグラフ線を結ぶ

            '''''"""" グラフY3軸
            Y_Pt1 = Y - (Y * Y3(I - 1) / R_Y3(1))
            Y_Pt2 = Y - (Y * Y3(I) / R_Y3(1))

            e.Graphics.DrawLine(Pens.White, X_Pt1, Y_Pt1, X_Pt, Y_Pt2) ''' Y3-1からY3へグラフ線を結ぶ

        Next


        ' The banner joins the three mode strings, so a string set to Nothing simply drops out.
        e.Graphics.DrawString(VIEW_TITL & VIEW_AUTO & VIEW_DEMO, _
          FONT, Brushes.White, 20, 7)
        FONT.Dispose()


    End Sub

    '' 時間軸の表示
    Private Sub pic_X_Paint(sender As Object, e As PaintEventArgs) Handles pic_X.Paint

        Dim FONT As New Font("ＭＳ ゴシック", 7.5)
        Dim I As Integer
        Dim str As String
        Dim str_Top As String
        Dim X_Pt As Single

        e.Graphics.DrawLine(Pens.White, 0, 0, pic_X.Width, 0)      ''上線を引く

        ''' 目盛設定用のダミーデータ
        e.Graphics.DrawString("                  ", FONT, Brushes.White, 20, 7)

        ' Shows the full stored text of slot 1, the oldest time in view.
        e.Graphics.DrawString(XD(1), FONT, Brushes.White, 20, 7)

        ' Ticks fall every R_X(0) slots from 0 to R_X(1). With 100 and 600, that gives seven
        ' ticks, at slots 0, 100, …, 600.
        For I = 0 To R_X(1) Step R_X(0)
            If XD(I) <> Nothing Then
                '' 最初の２文字を削除(時を非表示)
                str = Strings.Right(XD(I), 5)     ''　右から5文字抽出
                str_Top = Strings.Left(str, 1)      '''　一文字目が":"なら上位の位置(時)を表示

                If str_Top = ":" Then
                    str = Strings.Right(str, 4)    ''　右から4文字抽出
                End If
            Else
                str = Nothing
            End If

            ' Adding pic_VIEW.Left moves the ticks past the axis strip, so they use the same x
            ' scale as pic_VIEW_Paint.
            X_Pt = pic_VIEW.Left - 2 + ((pic_VIEW.Width - 20) * I / R_X(1))   ''' あらかじめ固定幅を引いておく

            e.Graphics.DrawString("        ", FONT, Brushes.White, X_Pt - 14, 7)  ''' 表示キャンセル
            e.Graphics.DrawString(str, FONT, Brushes.White, X_Pt - 14, 7)
            e.Graphics.DrawLine(Pens.White, X_Pt, 0, X_Pt, 5)                 ''' 位置目盛り

        Next
        FONT.Dispose()

    End Sub

    '' GB-520D画面枠書き
    Public Sub WAKU()
        Dim FONT As New Font("ＭＳ ゴシック", 7)    ''フォント選択

        ' Disposing the old bitmap before replacing it stops repeated calls from resize and
        ' activation from holding on to old images.
        If pic_Y.Image IsNot Nothing Then pic_Y.Image.Dispose() ''' 前の枠を解放
        pic_Y.Image = New Bitmap(pic_Y.Width, pic_Y.Height)
        Dim g As Graphics = Graphics.FromImage(pic_Y.Image)
        Dim y As Single

        Dim W_STEP As Single
        Dim X_MAX As Single

        g.DrawLine(Pens.Black, 0, 0, pic_Y.Width, 0)            ''上線を引く

        ''''  縦罫線を引く (Y1軸)
        g.DrawString("発電電圧", FONT, Brushes.Aqua, 0, 5)
        g.DrawString("  (V)", FONT, Brushes.Green, 0, 15)
        g.DrawLine(Pens.Aqua, 45, 0, 45, pic_Y.Height)

        W_STEP = R_Y1(0)            ''' 計算しないのは小数点の誤差でずれることを回避している
        X_MAX = R_Y1(1) - 1         ''' y1軸の中の位置を求めるため、割り算の-1

        ' Labels run from the step up to just below the upper range. The defaults 50 and 300 give
        ' 50, 100, 150, 200 and 250, so the top value itself is not labelled. Label positions use
        ' the same mapping as the plot.
        For x As Single = R_Y1(0) To X_MAX Step W_STEP
            y = (pic_Y.Height - (x * pic_Y.Height) / R_Y1(1)) 'x軸文字の位置を高さ分引く
            g.DrawString(CStr(x), FONT, Brushes.Aqua, 20, y - 5)   ''5を引くことで中央画面に配置
            g.DrawLine(Pens.Aqua, 40, y, 45, y)                 ''位置目盛り
        Next

        ''''  縦罫線を引く (Y2軸)
        g.DrawString("充電電圧", FONT, Brushes.Red, 45, 5)
        g.DrawString("  (V)", FONT, Brushes.Red, 45, 15)
        g.DrawLine(Pens.Red, 90, 0, 90, pic_Y.Height)

        W_STEP = R_Y2(0)            ''' 計算しないのは小数点の誤差でずれることを回避している
        X_MAX = R_Y2(1) - 1         ''' y2軸の中の位置を求めるため、割り算の-1

        For x As Single = R_Y2(0) To X_MAX Step W_STEP
            y = (pic_Y.Height - (x * pic_Y.Height) / R_Y2(1)) 'x軸文字の位置を高さ分引く
            g.DrawString(CStr(x), FONT, Brushes.Red, 70, y - 5)   ''5を引くことで中央画面に配置
            g.DrawLine(Pens.Red, 85, y, 90, y)                 ''位置目盛り
        Next

        ''''  縦罫線を引く (Y3軸)
        g.DrawString("充電電力", FONT, Brushes.White, 90, 5)
        g.DrawString("  (W)", FONT, Brushes.White, 90, 15)
        ' The three scales sit in fixed columns whose axis lines are at x = 45, 90 and 134.
        g.DrawLine(Pens.White, 134, 0, 134, pic_Y.Height)


        W_STEP = R_Y3(0)            ''' 計算しないのは小数点の誤差でずれることを回避している
        X_MAX = R_Y3(1) - 1         ''' y3軸の中の位置を求めるため、割り算の-1

        For x As Single = R_Y3(0) To X_MAX Step W_STEP
            y = (pic_Y.Height - (x * pic_Y.Height) / R_Y3(1)) 'x軸文字の位置を高さ分引く
            g.DrawString(CStr(x), FONT, Brushes.White, 110, y - 5)   ''5を引くことで中央画面に配置
            g.DrawLine(Pens.White, 130, y, 135, y)                 ''位置目盛り
        Next
        g.Dispose()
        FONT.Dispose()


    End Sub

    '' 測定ボタン中の処理
    Private Sub but_auto_Click(sender As Object, e As EventArgs) Handles but_auto.Click

        ''' 測定中フラグを設定
        but_auto.Text = "測定中"
        ' Enabling the timer starts sampling. Outside demo mode, the values change only while
        ' but_READ_Click is running; otherwise each tick repeats the last Y1x..Y3x.
        Timer1.Enabled = True

        WAKU()

        ''' スタート位置
        Test_Pos = 0
        X_Pos = 0

        ''' リアルタイムの表示指定
        VIEW_TITL = "【リアルタイムでデータを表示中】　"

        pic_X.Refresh()
        pic_VIEW.Refresh()
    End Sub

    ''''  枠レンジの修正値を入力する為の表示キー
    Private Sub 枠レンジ設定ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 枠レンジ設定ToolStripMenuItem.Click
        GroupBox_RENZI.Visible = True

    End Sub
    Private Sub 枠レンジ設定ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles 枠レンジ設定ToolStripMenuItem2.Click
        GroupBox_RENZI.Visible = True
    End Sub

    '''' ファイルのアップロード
    Private Sub 開くToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles 開くToolStripMenuItem4.Click
        Dim I As Integer
        Dim RENZ_buf As String = "*"
        Dim fl As New OpenFileDialog

        fl.FileName = "default.csv"
        fl.InitialDirectory = APP_PATH & "\DATA"     ''　初期表示には反映していない
        fl.Filter = _
            "CSVファイル(*.CSV;*.csv)|*.CSVl;*.csv|すべてのファイル(*.*)|*.*"
        fl.FilterIndex = 2
        fl.Title = "開くファイルを選択してください"
        fl.RestoreDirectory = True
        fl.CheckFileExists = True
        fl.CheckPathExists = True

        If fl.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ''''''  以下表示用の処理

            '''' 枠書き設定用パラメータの読込
            Try
                'OKボタンがクリックされたとき、選択されたファイル名を表示する
                Console.WriteLine(fl.FileName)
                FILE_NAME = fl.FileName

                FileOpen(1, FILE_NAME, OpenMode.Input, OpenAccess.Default)

                ' Reads the layout the save routines write. First comes a title line, which is
                ' shown in the banner through VIEW_TITL. Then come the header row, the lower and
                ' upper range rows with their X values, two rows of column names and units, and
                ' finally the data rows.
                Input(1, VIEW_TITL)  '''　タイトルの読込

                Input(1, RENZ_buf)  '''　X
                Input(1, RENZ_buf)  '''　Y1
                Input(1, RENZ_buf)  '''　Y2
                Input(1, RENZ_buf)  '''　Y3

                Input(1, RENZ_buf)  '''　X枠の表示
                ' Unlike form_GB500W_Load, this uses the X values from the file, so an opened file
                ' can change the slot count and the tick step.
                R_X(0) = Val(RENZ_buf)

                Input(1, txt_Y10.Text)  '''ＸのＹ1軸
                R_Y1(0) = Val(txt_Y10.Text)
                Input(1, txt_Y20.Text)  '''ＸのＹ2軸
                R_Y2(0) = Val(txt_Y20.Text)

                Input(1, txt_Y30.Text)  '''ＸのＹ3軸
                R_Y3(0) = Val(txt_Y30.Text)


                Input(1, RENZ_buf)  '''　X枠の表示
                R_X(1) = Val(RENZ_buf)

                Input(1, txt_Y11.Text)  '''　Y枠の表示 
                R_Y1(1) = Val(txt_Y11.Text)
                Input(1, txt_Y21.Text)  '''　Y枠の表示 
                R_Y2(1) = Val(txt_Y21.Text)
                Input(1, txt_Y31.Text)  '''　Y枠の表示 
                R_Y3(1) = Val(txt_Y31.Text)

                Input(1, RENZ_buf)  '''　日時
                Input(1, RENZ_buf)  '''　の表示
                Input(1, RENZ_buf)  '''　X
                Input(1, RENZ_buf)  '''　の表示
                Input(1, RENZ_buf)  '''　V
                Input(1, RENZ_buf)  '''　の表示
                Input(1, RENZ_buf)  '''　W
                Input(1, RENZ_buf)  '''　の表示

                While Not EOF(1)
                    ' Rows fill slots from 1 upward, matching the 1 to 600 loop in the save
                    ' routines.
                    I = I + 1
                    Input(1, XD(I))
                    Input(1, Y1(I))
                    Input(1, Y2(I))
                    Input(1, Y3(I))
                End While

            Catch ex As Exception   '''' エラー時初期値の設定

                ' On a read error the ranges go back to the defaults, but rows already read stay
                ' in the arrays.
                MsgBox(ex.Message)

                R_X(0) = 100

                R_X(1) = 600

                R_Y1(0) = 50
                R_Y1(1) = 300

                R_Y2(0) = 10
                R_Y2(1) = 40

                R_Y3(0) = 100
                R_Y3(1) = 500

                FileClose(1)

            End Try

            '''' ファイルのクローズ
            FileClose(1)
            '''''  表示用処理終わり


            ''' 状態の初期化
            VIEW_DEMO = Nothing
            but_auto.Text = "測定再開"
            Timer1.Enabled = False   '''　測定を停止

            ' The stopped timer freezes the loaded data, and X_Pos = 600 makes the paint draw
            ' slots 2 through 600.
            X_Pos = 600

            WAKU()
            pic_X.Refresh()
            pic_VIEW.Refresh()

        End If
    End Sub

    '' ファイル保存
    Private Sub 保存ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles 保存ToolStripMenuItem4.Click

        Dim y As String
        Dim I As Integer

        Dim FILE_T As String


        ' One timestamp names both the suggested file and its title line.
        Dim UNI_TIME As String = Now.ToString("yyyyMMddHHmmss")

        Dim fl As New SaveFileDialog

        fl.FileName = "S" & UNI_TIME & ".csv"
        fl.InitialDirectory = APP_PATH & "\DATA"

        fl.Filter = _
            "CSVファイル(*CSV;*.csv)|*.CSVl;*.csv|すべてのファイル(*.*)|*.*"
        fl.FilterIndex = 2
        fl.Title = "保存先のファイルを選択してください"
        fl.RestoreDirectory = True
        fl.OverwritePrompt = True
        fl.CheckPathExists = True

        'ダイアログを表示する
        If fl.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ''' タイトルの設定
            FILE_T = "タイトル：S" & UNI_TIME

            FILE_NAME = fl.FileName

            FileOpen(1, FILE_NAME, OpenMode.Output, OpenAccess.Default)

            '''''' 枠範囲の保存

            WriteLine(1, FILE_T)

            Write(1, "X")
            Write(1, "Y1")
            Write(1, "Y2")
            WriteLine(1, "Y3")

            y = R_X(0)

            Write(1, y)
            ' The Y ranges come from the range boxes rather than from R_Y1..R_Y3, so edits not yet
            ' applied with the range save button are written to the file.
            Write(1, txt_Y10.Text)
            Write(1, txt_Y20.Text)
            WriteLine(1, txt_Y30.Text)

            y = R_X(1)

            Write(1, y)
            Write(1, txt_Y11.Text)
            Write(1, txt_Y21.Text)
            WriteLine(1, txt_Y31.Text)

            Write(1, "時間")
            Write(1, "発電電圧")
            Write(1, "充電電圧")
            WriteLine(1, "充電電力")
            Write(1, "(hh/mm/ss)")
            Write(1, "(V)")
            Write(1, "(V)")
            WriteLine(1, "(W)")


            ''' データの保存
            For I = 1 To 600
                ' Empty slots are written as "hh:mm:ss"; XD in memory stays empty.
                y = XD(I)
                If y = Nothing Then
                    y = "hh:mm:ss"
                End If
                ' Writes the raw per-tick samples rather than the averaged arrays that AUTO_SAVE
                ' uses; slot 0 is not written.
                Write(1, y)
                Write(1, Y1(I))
                Write(1, Y2(I))
                WriteLine(1, Y3(I))
            Next

            FileClose(1)

        End If


    End Sub


    '''' 自動保存
    Private Sub AUTO_SAVE()
        Dim I As Integer
        Dim y As String

        Dim FILE_T As String


        Dim UNI_TIME As String = Now.ToString("yyyyMMddHHmmss")

        ' There is no dialog here: the DATA folder under the application path must already exist
        ' for FileOpen to create the file.
        FILE_NAME = APP_PATH & "\DATA\L" & UNI_TIME & ".csv"

        FileOpen(1, FILE_NAME, OpenMode.Output, OpenAccess.Default)

        ''' タイトルの設定
        FILE_T = "タイトル：L" & UNI_TIME
        WriteLine(1, FILE_T)


        '''''' 枠範囲の保存

        Write(1, "X")
        Write(1, "Y1")
        Write(1, "Y2")
        WriteLine(1, "Y3")

        y = R_X(0)

        Write(1, y)
        Write(1, txt_Y10.Text)
        Write(1, txt_Y20.Text)
        WriteLine(1, txt_Y30.Text)

        y = R_X(1)

        Write(1, y)
        Write(1, txt_Y11.Text)
        Write(1, txt_Y21.Text)
        WriteLine(1, txt_Y31.Text)

        Write(1, "時間")
        Write(1, "発電電圧")
        Write(1, "充電電圧")
        WriteLine(1, "充電電力")
        Write(1, "(hh/mm/ss)")
        Write(1, "(V)")
        Write(1, "(V)")
        WriteLine(1, "(W)")


        ''' データの保存
        For I = 1 To 600
            ' Unlike the manual save, this writes the placeholder into XDL itself, so unfilled
            ' slots keep "hh:mm:ss" afterwards.
            If XDL(I) = Nothing Then
                XDL(I) = "hh:mm:ss"
            End If
            Write(1, XDL(I))
            Write(1, Y1L(I))
            Write(1, Y2L(I))
            WriteLine(1, Y3L(I))
        Next

        FileClose(1)

    End Sub

    ''自動保存をスイッチするstring
    Private Sub 自動保存ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 自動保存ToolStripMenuItem.Click
        ' This literal must match the one Timer1_Tick tests, because the banner text is the flag.
        If VIEW_AUTO = "【自動保存動作中】　" Then
            VIEW_AUTO = Nothing
        Else
            VIEW_AUTO = "【自動保存動作中】　"
        End If

        ''' スタート位置
        Test_Pos = 0
        ' Restarts the plot from slot 0.
        X_Pos = 0

    End Sub


    '''' 終了処理
    Private Sub 終了ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles 終了ToolStripMenuItem4.Click

        End
    End Sub


    Private Sub デモ調整モードToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles デモ調整モードToolStripMenuItem.Click
        If VIEW_DEMO = "【デモ試験動表示中】" Then
            VIEW_DEMO = Nothing
        Else
            VIEW_DEMO = "【デモ試験動表示中】"
        End If
        ' Toggling demo mode restarts the plot and the averaging tick count.
        X_Pos = 0
        XL_Counter = 0

    End Sub

    '''' COM リストの表示
    '''  other 処理から参考に持って来たため、項目が多い
    Private Sub シリアルポートの一覧ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles シリアルポートの一覧ToolStripMenuItem.Click
        Dim com As String

        GroupBox_ComList.Visible = True

        ' Items are added each time the menu is used. but_ComList_Click clears them when the list
        ' is hidden, so the next opening does not list ports twice.
        For Each com In My.Computer.Ports.SerialPortNames
            ListBox1.Items.Add(com)
        Next

    End Sub


    '''' Com Listの無効
    Private Sub but_ComList_Click(sender As Object, e As EventArgs) Handles but_ComList.Click
        ListBox1.Items.Clear()
        GroupBox_ComList.Visible = False

    End Sub

    Private Sub ToolStripContainer1_ContentPanel_Load(sender As Object, e As EventArgs) Handles ToolStripContainer1.ContentPanel.Load

    End Sub

    Private Sub ToolStripDropDownButton3_Click(sender As Object, e As EventArgs) Handles ToolStripDropDownButton3.Click

    End Sub

    Private Sub txt_COM_NA_TextChanged(sender As Object, e As EventArgs) Handles txt_COM_NA.TextChanged

    End Sub

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged

    End Sub

    '''' Com Listのボタン処理
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Dim com As String
        For Each com In My.Computer.Ports.SerialPortNames
            ListBox1.Items.Add(com)
        Next
    End Sub

    '''' Com Listにチェックを入れた時に処理
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged

        ' The chosen name goes into txt_COM_NA, which but_READ_Click uses the next time it opens
        ' the port.
        txt_COM_NA.Text = ListBox1.Text

    End Sub


    Private Sub pic_Y_Click(sender As Object, e As EventArgs) Handles pic_Y.Click

    End Sub
End Class
