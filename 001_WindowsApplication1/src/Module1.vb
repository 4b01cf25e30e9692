''' <summary>
''' Variables that the partial files of Moniter share.
''' </summary>
Module Module1

    '''' ファイル
    Public APP_PATH As String
    Public FILE_NAME As String

    '''' 通信設定 (Com_init.CSV)
    Public Com As String
    Public UDP_HOST As String
    Public UDP_PORT As String
    Public Data_Type As String
    Public KISYU As String
    Public KISYU_READ As String
    Public READ_FRAG As String

    '''' 受信データ
    Public Read_Data As String
    ''' <summary>
    ''' Indices 1 to 6 are used, each holding one character of the latest frame as cut by
    ''' Timer2_Tick; index 0 is not used.
    ''' </summary>
    Public RX_Buf(6) As String
    Public Y1_Data As Single
    Public Y2_Data As Single
    Public Y3_Data As Single

    '''' 枠レンジ (0 は間隔、1 は最大)
    Public Renge_X(1) As Integer
    Public Renge_Y1(1) As Integer
    Public Renge_Y2(1) As Integer
    Public Renge_Y3(1) As Integer

    '''' 表示データ
    Public X_Pos As Integer
    Public Test_Pos As Integer
    Public X0 As String
    ''' <summary>
    ''' Timer1_Tick clears up to index Renge_X(1) + 1, which is 601 at the default range, so this
    ''' bound must stay at least that.
    ''' </summary>
    Public XD(601) As String
    Public Y1(601) As Single
    Public Y2(601) As Single
    Public Y3(601) As Single

    '''' 平均データ (XL_Value 回ごとに 1 点)
    Public XL_Value As Integer = 10
    ''' <summary>
    ''' XL_Counter counts ticks up to XL_Value. XL_Pos wraps from 600 to 0, which is when an auto
    ''' save runs.
    ''' </summary>
    Public XL_Counter As Integer
    Public XL_Pos As Integer
    Public XDL(601) As String
    Public Y1L(601) As Single
    Public Y2L(601) As Single
    Public Y3L(601) As Single
    ''' <summary>
    ''' Each holds a running sum for the current averaged point; it is divided by XL_Value, stored
    ''' and reset to 0.
    ''' </summary>
    Public Y1Lx As Single
    Public Y2Lx As Single
    Public Y3Lx As Single

    '''' 表示文字
    Public VIEW_TITL As String
    ''' <summary>
    ''' These also serve as on/off flags, by exact string comparison.
    ''' </summary>
    Public VIEW_AUTO As String
    Public VIEW_DEMO As String

End Module
