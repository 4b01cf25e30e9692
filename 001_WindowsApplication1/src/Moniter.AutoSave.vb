' Writes the collected readings to a timestamped CSV file in the DATA folder under APP_PATH, and
' ends the program from the quit button. Rows go out through file number 1: headers, two range
' rows, column titles, units, then 600 data rows.
Imports System
Imports System.IO.Ports
Imports System.Threading
Partial Public Class Moniter
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "シリアルポート設定"


#End Region



    Private Sub AUTO_SAVE()

        Dim toStr As String


        ' Names resolve to the second, so a second save within one second overwrites the first
        ' file.
        Dim nowtime As String = Now.ToString("yyyyMMddHHmmss")

        FILE_NAME = APP_PATH + "\DATA\" + "L" + nowtime + ".csv"
        'ファイルオープン
        FileOpen(1, FILE_NAME, OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1)

        'ヘッダー書込み
        Write(1, ("機種"))
        WriteLine(1, (KISYU))
        WriteLine(1, ("タイトル：L" + nowtime))

        '時間、と 時間設定　書込み
        Write(1, ("X"))
        Write(1, ("Y1"))
        Write(1, ("Y2"))
        WriteLine(1, ("Y3"))

        toStr = Renge_X(0)
        Write(1, (toStr))
        Write(1, (txt_Y10.Text))
        Write(1, (txt_Y20.Text))
        WriteLine(1, (txt_Y30.Text))
        toStr = Renge_X(1)
        Write(1, (toStr))
        Write(1, (txt_Y11.Text))
        Write(1, (txt_Y21.Text))
        WriteLine(1, (txt_Y31.Text))

        'データタイトル　書込み
        Write(1, ("時間"))
        Write(1, ("発電電圧"))
        Write(1, ("充電電圧"))
        WriteLine(1, ("電力"))

        '単位　書込み
        Write(1, ("(hh/mm/ss)"))
        Write(1, ("(V)"))
        Write(1, ("(V)"))
        WriteLine(1, ("(W)"))


        ' Indices 1 to 600 are read, so each array needs at least 601 elements; index 0 is
        ' skipped.
        For count As Integer = 1 To 600

            ' This is also true for an empty string; the placeholder is stored back into XDL.
            If (XDL(count) = Nothing) Then
                XDL(count) = "hh:mm:ss"
            End If


            Write(1, (XDL(count)))
            Write(1, (Y1L(count)))
            Write(1, (Y2L(count)))
            WriteLine(1, (Y3L(count)))

        Next count

        FileClose(1)

    End Sub

    Public Shared Function GetAppPath() As String
        Return System.IO.Path.GetDirectoryName( _
          System.Reflection.Assembly.GetExecutingAssembly().Location)
    End Function


    Private Sub but_QUIT_Click(sender As System.Object, e As System.EventArgs) Handles but_QUIT.Click
        ' The End statement after these calls stops the process at once.
        Main_Prog()
        UDP_WRITE()

        End


    End Sub


End Class
