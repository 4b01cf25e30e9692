''' <summary>
''' Variables that the Moniter form's routines share.
''' </summary>
Module Module1

    '''' ファイル
    Public APP_PATH As String
    Public FILE_NAME As String

    '''' 通信
    Public ComName As String
    Public RX_Buf(5) As String
    ''' <summary>
    ''' These hold the latest sample for each channel; a tick advances X_Pos and copies them to
    ''' Y1(X_Pos), Y2(X_Pos) and Y3(X_Pos).
    ''' </summary>
    Public Y1x As Single
    Public Y2x As Single
    Public Y3x As Single

    '''' 枠レンジ (0 は間隔、1 は最大)
    Public R_X(1) As Integer
    Public R_Y1(1) As Integer
    Public R_Y2(1) As Integer
    Public R_Y3(1) As Integer

    '''' 表示データ
    Public X_Pos As Integer
    Public Test_Pos As Integer
    Public X0 As String
    ''' <summary>
    ''' The tests use sample slots 1 through 600: a saved file holds 600 rows, and the plot scrolls
    ''' once X_Pos reaches 599.
    ''' </summary>
    Public XD(601) As String
    Public Y1(601) As Single
    Public Y2(601) As Single
    Public Y3(601) As Single

    '''' 平均データ (XL_Value 回ごとに 1 点)
    Public XL_Value As Integer = 10
    ''' <summary>
    ''' Counts ticks since the last averaged point; every XL_Value ticks, one point is added at
    ''' XL_Pos.
    ''' </summary>
    Public XL_Counter As Integer
    Public XL_Pos As Integer
    Public XDL(601) As String
    Public Y1L(601) As Single
    Public Y2L(601) As Single
    Public Y3L(601) As Single
    Public Y1Lx As Single
    Public Y2Lx As Single
    Public Y3Lx As Single

    '''' 表示文字
    Public VIEW_TITL As String
    Public VIEW_AUTO As String
    Public VIEW_DEMO As String

End Module
