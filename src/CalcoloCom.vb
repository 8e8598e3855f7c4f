' Holds the shared state for TCP/IP communication with a terminal. That state covers step and flag
' variables, a received-data buffer, an error code and message, bit-valued flag and error
' constants, and command/status tables with one slot per protocol. Calcolo_Protocol_Init fills
' those tables and must run before any code indexes them. make_ComLogData collects traffic lines
' in memory, and ComLogFile_Write appends them to the communication log file in one pass and then
' empties the buffer. ErrorLogFile_Write appends single timestamped messages to the error log.
Imports Microsoft.VisualBasic.Compatibility
Imports excite100.Common
Imports excite100.EX_FILE

Module CalcoloCom
    'TCP/IP通信用
    Public ComStep As Integer

    Public RxData件数 As Integer
    Public RxDataCnt As Integer
    Public RxDataBuff() As String

    Public ComFlag As Short
    Public ComErrFlag As Short

    Public ComErrCode As Integer
    Public ComErrMsg As String

    Private ComLogBuff() As String
    Public ComLogCnt As Short

    Public Const C_STX As Integer = 2

    Public ComInputFlag As Short

    Public ComPingFlag As Boolean

    '通信用Flag
    Public Const ComFlag_TXSTART = 1
    ''' <summary>
    ''' The flag values are distinct powers of two (1, 2, 4), so they can be combined in one field
    ''' and tested bit by bit.
    ''' </summary>
    Public Const ComFlag_RXWAIT = 2
    Public Const ComFlag_RXEND = 4

    '通信エラーコード
    Public Const ComErr_RXNONE As Integer = &H100&       '受信待ちタイムアウト
    Public Const ComErr_ACKERR As Integer = &H200&       'ACKフォーマットエラー
    Public Const ComErr_LENERR As Integer = &H300&       'データ長エラー
    Public Const ComErr_FMTERR As Integer = &H400&       'フォーマットエラー
    Public Const ComErr_TCPERR As Integer = &H500&       'TCP通信エラー
    Public Const ComErr_DISCONNECT As Integer = &H600&
    Public Const ComErr_CONNERR As Integer = &H700&
    Public Const ComErr_DRVERR As Integer = &H800&
    Public Const ComErr_CNTOVER As Integer = &H900&
    Public Const ComErr_NENERR As Integer = &HA00&
    ''' <summary>
    ''' Every error code above sets bits only inside &amp;HF00, so And-ing a value with this mask is
    ''' nonzero for any of them; e.g. &amp;H300 And &amp;HF00 = &amp;H300.
    ''' </summary>
    Public Const ComFlag_COMERR As Integer = &HF00&

    ''' <summary>
    ''' PELBEZO protocol. These values go in slot 0 of the Calcolo tables.
    ''' </summary>
    Public Const PELBEZO_CMD_GetUnTxCnt As String = "GTNC"
    Public Const PELBEZO_CMD_GetUnTxData As String = "GTND"
    Private Const PELBEZO_CMD_Delete As String = "DELT"

    Public Const PELBEZO_CMD_GetAllTxCnt As String = "GTAC"
    Public Const PELBEZO_CMD_GetAllTxData As String = "GTAD"
    Private Const PELBEZO_STS_Ready As String = "S"
    Private Const PELBEZO_STS_Busy As String = "C"
    Private Const PELBEZO_STS_OK As String = "G"
    Private Const PELBEZO_STS_NG As String = "N"

    Private Const LSI_CMD_GetUnTxCnt As String = "NUMU"
    Private Const LSI_CMD_GetUnTxData As String = "GETU"
    Private Const LSI_CMD_Delete As String = "DELE"
    Private Const LSI_STS_Ready As String = "R"
    Private Const LSI_STS_Busy As String = "B"
    Private Const LSI_STS_OK As String = "O"
    Private Const LSI_STS_NG As String = "E"

    ''' <summary>
    ''' Each table has two slots, indexed 0 = PELBEZO and 1 = LSI. The slots stay Nothing until
    ''' Calcolo_Protocol_Init runs.
    ''' </summary>
    Public CalcoloCmd_GetUnTxCnt(1) As String
    Public CalcoloCmd_GetUnTxData(1) As String
    Public CalcoloCmd_Delete(1) As String
    Public CalcoloSts_Ready(1) As String
    Public CalcoloSts_Busy(1) As String
    Public CalcoloSts_OK(1) As String
    Public CalcoloSts_NG(1) As String


    ''' <summary>
    ''' Fills slot 0 and slot 1 of each table from the private constants, so callers pick a command
    ''' or status string by protocol index instead of naming the constant.
    ''' </summary>
    Public Sub Calcolo_Protocol_Init()
        CalcoloCmd_GetUnTxCnt(0) = PELBEZO_CMD_GetUnTxCnt
        CalcoloCmd_GetUnTxData(0) = PELBEZO_CMD_GetUnTxData
        CalcoloCmd_Delete(0) = PELBEZO_CMD_Delete

        CalcoloSts_Ready(0) = PELBEZO_STS_Ready   '"S"
        CalcoloSts_Busy(0) = PELBEZO_STS_Busy     '"C"
        CalcoloSts_OK(0) = PELBEZO_STS_OK         '"G"
        CalcoloSts_NG(0) = PELBEZO_STS_NG         '"N"


        'LSI
        CalcoloCmd_GetUnTxCnt(1) = LSI_CMD_GetUnTxCnt
        CalcoloCmd_GetUnTxData(1) = LSI_CMD_GetUnTxData
        CalcoloCmd_Delete(1) = LSI_CMD_Delete

        CalcoloSts_Ready(1) = LSI_STS_Ready     '"R"
        CalcoloSts_Busy(1) = LSI_STS_Busy       '"B"
        CalcoloSts_OK(1) = LSI_STS_OK           '"O"
        CalcoloSts_NG(1) = LSI_STS_NG           '"E"



    End Sub

    Public Sub make_ComLogData(ByRef DataType As Integer, ByRef comData As String)
        '   通信ログデータを作成する

        '   データ領域を用意する
        ReDim Preserve ComLogBuff(ComLogCnt)

        ' DataType 0 marks data sent (→), and any other value marks data received (←); either way
        ' the text is trimmed and prefixed with the current time.
        If DataType = 0 Then
            ComLogBuff(ComLogCnt) = VB6.Format(Now, "yyyy/mm/dd hh:mm:ss") & " → " & Trim(comData)
        Else
            ComLogBuff(ComLogCnt) = VB6.Format(Now, "yyyy/mm/dd hh:mm:ss") & " ← " & Trim(comData)
        End If

        ComLogCnt = ComLogCnt + 1

        Return

    End Sub

    Public Sub ComLogFile_Write()
        '   通信ログファイルのファイル書込みルーチン
        On Error GoTo ComLogFileWriteErRtn
        Dim i, ErrorFlag As Integer

        ErrorFlag = 0

        FnoComLog = CStr(FreeFile())
        FileOpen(FnoComLog, FnameComLog, OpenMode.Append)

        ' ErrorFlag becomes 1 only after FileOpen succeeds, so the handler closes the file only
        ' when it was actually opened; on failure the buffer is still discarded.
        ErrorFlag = 1
        For i = 0 To ComLogCnt - 1
            WriteLine(FnoComLog, ComLogBuff(i))
        Next
        FileClose(FnoComLog)
        ComLogBuff = Nothing

        Exit Sub

ComLogFileWriteErRtn:
        If ErrorFlag = 1 Then
            FileClose(FnoComLog)
        End If
        ComLogBuff = Nothing
    End Sub

    Public Sub ErrorLogFile_Write(ByRef ErrMsg As String)
        '   ERRORログファイルのファイル書込みルーチン
        On Error GoTo ErrorLogFileWriteErrRtn
        Dim ErrorFlag As Integer

        ErrorFlag = 0

        FnoErrLog = CStr(FreeFile())
        FileOpen(FnoErrLog, FnameErrLog, OpenMode.Append)

        ErrorFlag = 1
        WriteLine(FnoErrLog, VB6.Format(Now, "yyyy/mm/dd hh:mm:ss") & " ： " & ErrMsg)
        FileClose(FnoErrLog)

        Exit Sub

ErrorLogFileWriteErrRtn:
        ' Same open-then-flag pattern as ComLogFile_Write; any error ends here without reaching
        ' the caller.
        If ErrorFlag = 1 Then
            FileClose(FnoErrLog)
        End If
    End Sub

End Module
