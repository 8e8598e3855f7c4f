' Runs one collection session with a time recorder over TCP. It connects to the address chosen by
' IP_No and sends three commands in turn: unsent count, unsent data, then delete. The returned
' punch records are parsed into the タイムカードテンプ table and the form closes itself. ComStep is the
' state shared by tmrTxCtrl_Tick, which sends the command for steps 0, 10 and 20, and
' tcpClient_DataArrival, which checks each reply and advances the step. Each send starts a
' one-second reply timeout, the connection attempt has a two-second timeout, and every failure
' sets ComErrFlag and Err_Flag(IP_No) before closing, where frmLanCom_FormClosing turns the flag
' into a message.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmLanCom
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Checked by the socket event handlers: Error acts only above 1, CloseEvent only at 3, and
	''' ConnectEvent closes a connection that completes while this is below 2.
	''' </summary>
	Dim ComConnectSts As Integer  '0: Discon   1: Connect Sts   2:Dummy Hard Connect 3: Connect
	
	''' <summary>
	''' Reply timeout in milliseconds, reloaded into tmrRxOut before each expected packet; with
	''' 1000, one second of silence ends the session with &amp;H100.
	''' </summary>
	Const TM_LAN_RXOUT As Short = 1000
    ''' <summary>
    ''' Connection timeout in milliseconds for tmrConnChk, so a host that never answers ends the
    ''' session after two seconds with &amp;H700.
    ''' </summary>
    Const TM_LAN_CONNECT As Short = 2000
	''' <summary>
	''' Resets the shared counters and flags before opening the socket, so the session starts at
	''' step 0 with no error. Any error in this setup is reported as 3840, which is &amp;HF00, so
	''' the generic communication error message is shown on close.
	''' </summary>
	Private Sub frmLanCom_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Top = 0
        Me.Left = 0
        On Error GoTo L0

        ComLogCnt = 0
        ComErrFlag = 0
        ComStep = 0
        ComConnectSts = 1       '通信中

        TcpOpen()
        Exit Sub
L0:
        ComErrFlag = 3840
        ComErrCode = Err.Number
        Err_Flag(IP_No) = 1
        Me.Close()
    End Sub


	''' <summary>
	''' Shuts the socket, writes the log and converts ComErrFlag into a message. Codes not listed,
	''' including 0 for success, leave ComErrMsg and IP_ComErr as they were, and the message is
	''' stored for the terminal only when IP_select(IP_No) is 1.
	''' </summary>
	Private Sub frmLanCom_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
		' TcpClose runs first so the form's own close of the socket happens with ComConnectSts
		' already at 0.
		TcpClose()
        ComLogFile_Write()
        Select Case ComErrFlag
            Case &H100S         '応答受信タイムアウト
                ComErrMsg = "応答受信がありません。"
                If IP_select(IP_No) = 1 Then IP_ComErr(IP_No) = ComErrMsg
            Case &H200S, &H300S, &H400S   '&H200:コマンド送信後１行目データ受信 NG
                '&H300: 受信データフォーマットエラー
                ComErrMsg = "応答受信が誤っています！"
                If IP_select(IP_No) = 1 Then IP_ComErr(IP_No) = ComErrMsg
            Case &H500S         'Socket エラー
                ComErrMsg = "ＴＣＰエラー 発生！Err : " & ErrorToString(ComErrCode)
                If IP_select(IP_No) = 1 Then IP_ComErr(IP_No) = ComErrMsg
            Case &H600S         'タイムレコーダ側からDisconnect された場合
                ComErrMsg = "タイムレコーダ側が切断されました！"
                If IP_select(IP_No) = 1 Then IP_ComErr(IP_No) = ComErrMsg
            Case &H700S         'コネクション出来ない場合（コネクト中）
                ComErrMsg = "タイムレコーダと接続できません！"
                If IP_select(IP_No) = 1 Then IP_ComErr(IP_No) = ComErrMsg
            Case &HF00S         '通信関係以外でエラーが発生した場合
                ComErrMsg = "通信エラー 発生！Err : " & ErrorToString(ComErrCode)
                If IP_select(IP_No) = 1 Then IP_ComErr(IP_No) = ComErrMsg
            Case &H900S         'データの件数が10000件を超えます。
                ComErrMsg = "データ件数が10000件を超えます！収集データのデータ処理を行ってください。"
                If IP_select(IP_No) = 1 Then IP_ComErr(IP_No) = ComErrMsg
            Case &HA00S             '以前の年度が含まれたデータ
                ComErrMsg = "年度が違うデータがありました。"
                If IP_select(IP_No) = 1 Then IP_ComErr(IP_No) = ComErrMsg
            Case Else
        End Select

        ' Drops the buffered data chunks so the next session starts with an empty buffer.
        RxDataBuff = Nothing
        ' Cancel is written back unchanged, so closing is never cancelled here.
        eventArgs.Cancel = Cancel
	End Sub


    ''' <summary>
    ''' Only a drop during an active session (state 3) counts as a remote disconnect; closes issued
    ''' through TcpClose have already set the state to 0.
    ''' </summary>
    Private Sub tcpClient_CloseEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tcpClient.CloseEvent
        If ComConnectSts = 3 Then           '通信中
            tmrTxCtrl.Enabled = False
            tmrRxOut.Enabled = False
            ComErrFlag = &H600S
            Err_Flag(IP_No) = 1
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' A connect that completes during the trial attempt (state 2) stops the connection timeout and
    ''' fires tmrTxCtrl, which sends the step 0 command. If the state is 0 or 1, the session has
    ''' already ended, so the late connection is closed.
    ''' </summary>
    Private Sub tcpClient_ConnectEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tcpClient.ConnectEvent
        If ComConnectSts = 2 Then              'お試しConnect中
            ComConnectSts = 3
            tmrConnChk.Enabled = False
            tmrTxCtrl.Enabled = True
        Else
            If ComConnectSts < 2 Then
                TcpClose()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Handles every reply packet according to ComStep. Each branch advances the step and rearms
    ''' the reply timeout, arms tmrTxCtrl to send the next command, or sets an error and closes.
    ''' Header checks compare chars 1-4 with the command code and char 11 with a status code.
    ''' </summary>
    Private Sub tcpClient_DataArrival(ByVal eventSender As System.Object, ByVal eventArgs As AxMSWinsockLib.DMSWinsockControlEvents_DataArrivalEvent) Handles tcpClient.DataArrival
        Dim RxDtData_Len, RxDateData必要ﾃﾞｰﾀ年 As Integer
        Dim RxDtTmp_Len, cnt, RxDateData必要ﾃﾞｰﾀ時 As Short
        Dim RxDateData処理日 As Date
        Dim RxDateBff端末 As String
        Dim RxDataMojiBuff As String = ""

        On Error GoTo L0
        ' Stops the reply timeout at once; each branch that expects more data rearms it.
        tmrRxOut.Enabled = False

        Call tcpClient.GetData(RxDataMojiBuff)

        ' Packets are processed only after SendComplete has moved ComFlag from 1 to 2. Anything
        ' read before that, or after a step set ComFlag to 4, is consumed and dropped.
        If ComFlag <> 2 Then
            Exit Sub
        End If
        Call make_ComLogData(1, RxDataMojiBuff)

        Select Case ComStep
            ' Step 0: the first reply to the unsent-count command must carry the Ready status.
            Case 0
                If Mid$(RxDataMojiBuff, 1, 4) = CalcoloCmd_GetUnTxCnt(KisyuInfo.protocol) And Mid$(RxDataMojiBuff, 11, 1) = CalcoloSts_Ready(KisyuInfo.protocol) Then
                    ComStep = 1
                    tmrRxOut.Interval = TM_LAN_RXOUT
                    tmrRxOut.Enabled = True
                Else
                    ComErrFlag = &H200S
                    Err_Flag(IP_No) = 1
                    Me.Close()
                End If
            ' Step 1: the STX packet carries the record count in chars 2-5.
            Case 1
                If Mid$(RxDataMojiBuff, 1, 1) = Chr(2) Then             'STX
                    RxData件数 = Mid$(RxDataMojiBuff, 2, 4)
                    ComStep = 2
                    tmrRxOut.Interval = TM_LAN_RXOUT
                    tmrRxOut.Enabled = True
                Else
                    ComErrFlag = &H200S
                    Err_Flag(IP_No) = 1
                    Me.Close()
                End If
            ' Step 2 expects the closing header with OK status. With records pending, the
            ' collected plus unprocessed totals on frmDataInput plus the new count are checked
            ' against 10000, e.g. 9000 + 800 + 300 = 10100 aborts with &H900. A count of 0 closes
            ' with no error.
            Case 2
                ComFlag = 4
                If Mid$(RxDataMojiBuff, 1, 4) = CalcoloCmd_GetUnTxCnt(KisyuInfo.protocol) And Mid$(RxDataMojiBuff, 11, 1) = CalcoloSts_OK(KisyuInfo.protocol) Then
                    If RxData件数 > 0 Then
                        If CInt(frmDataInput.lbl収集数.Text) + CInt(frmDataInput.lbl未処理数.Text) + RxData件数 > 10000 Then
                            ComErrFlag = &H900S         '件数が10000件を超える場合
                            Err_Flag(IP_No) = 1
                            Me.Close()
                        Else
                            ComStep = 10
                            tmrTxCtrl.Enabled = True
                        End If
                    Else
                        Me.Close()
                    End If
                Else
                    ComErrFlag = &H200S
                    Err_Flag(IP_No) = 1
                    Me.Close()
                End If
            ' Step 10 expects a Ready reply to the unsent-data command, with chars 5-10 giving the
            ' data length. Records are 23 chars, so a length of 47 gives (47 - 1) \ 23 = 2
            ' records. A length of 23 or less goes to step 13, which only waits for the OK reply.
            Case 10
                If Mid$(RxDataMojiBuff, 1, 4) = CalcoloCmd_GetUnTxData(KisyuInfo.protocol) Then
                    If Mid$(RxDataMojiBuff, 11, 1) = CalcoloSts_Ready(KisyuInfo.protocol) Then
                        RxData件数 = 0
                        RxDtData_Len = Mid$(RxDataMojiBuff, 5, 6)
                        If RxDtData_Len > 23 Then
                            RxData件数 = ((RxDtData_Len - 1) \ 23)
                            ComStep = 11
                        Else
                            ComStep = 13
                        End If
                        tmrRxOut.Interval = TM_LAN_RXOUT
                        tmrRxOut.Enabled = True
                    Else
                        ComErrFlag = &H200S
                        Err_Flag(IP_No) = 1
                        Me.Close()
                    End If
                Else
                    ComErrFlag = &H200S
                    Err_Flag(IP_No) = 1
                    Me.Close()
                End If
            ' Step 11: the STX packet starts the data; the buffer counter is reset, but the STX
            ' packet itself isn't stored.
            Case 11
                If Mid$(RxDataMojiBuff, 1, 1) = Chr(2) Then         'STX
                    RxDataCnt = 0
                    ComStep = 12
                    tmrRxOut.Interval = TM_LAN_RXOUT
                    tmrRxOut.Enabled = True
                Else
                    ComErrFlag = &H200S
                    Err_Flag(IP_No) = 1
                    Me.Close()
                End If
            ' Step 12: any packet not starting with the data command code is a data chunk and is
            ' buffered. The command header ends the data and, with OK status, triggers parsing of
            ' every buffered chunk.
            Case 12
                If Mid$(RxDataMojiBuff, 1, 4) = CalcoloCmd_GetUnTxData(KisyuInfo.protocol) Then
                    If Mid$(RxDataMojiBuff, 11, 1) = CalcoloSts_OK(KisyuInfo.protocol) Then
                        '入ったデータ格納処理
                        ComFlag = 4
                        ' Hours before the day-change hour belong to the previous working day;
                        ' only the first two chars of 会社.日替時刻 are compared, as strings.
                        Dim RxTime As String = Strings.Left(会社.日替時刻, 2)
                        Dim W_RxDataCnt As Short = 0
                        ' W_RxDataCnt indexes タイムカード across all chunks, while cnt walks each chunk
                        ' in 23-char records. Loop Until runs the body at least once, even for a
                        ' chunk shorter than one record.
                        For RxDataCount As Short = 0 To RxDataCnt - 1
                            RxDtTmp_Len = Len(RxDataBuff(RxDataCount))
                            cnt = 0
                            Do
                                ' Field widths 2+2+2+2+2+9+1+2+1 add up to the 23-char record
                                ' stride.
                                With タイムカード(W_RxDataCnt)
                                    .月 = Mid$(RxDataBuff(RxDataCount), cnt + 1, 2)
                                    .日 = Mid$(RxDataBuff(RxDataCount), cnt + 3, 2)
                                    .時 = Mid$(RxDataBuff(RxDataCount), cnt + 5, 2)
                                    .分 = Mid$(RxDataBuff(RxDataCount), cnt + 7, 2)
                                    .秒 = Mid$(RxDataBuff(RxDataCount), cnt + 9, 2)
                                    .IDコード = Mid$(RxDataBuff(RxDataCount), cnt + 11, 9)
                                    .入退 = Mid$(RxDataBuff(RxDataCount), cnt + 20, 1)
                                    .異例コード = Mid$(RxDataBuff(RxDataCount), cnt + 21, 2)
                                    .CR = Mid$(RxDataBuff(RxDataCount), cnt + 23, 1)

                                    ' Months are compared as two-digit strings: a record month
                                    ' above the current month must come from last year, e.g. month
                                    ' 12 read in January gives the previous year.
                                    RxDateData必要ﾃﾞｰﾀ年 = Year(Now)
                                    If CStr(.月) > VB6.Format(Now, "mm") Then
                                        RxDateData必要ﾃﾞｰﾀ年 = RxDateData必要ﾃﾞｰﾀ年 - 1
                                    End If

                                    ' A day beyond the month's length for the chosen year sets
                                    ' &HA00 but doesn't stop the loop. The record is still
                                    ' inserted and the session goes on to the delete step. A
                                    ' non-numeric day or month raises an error and ends at L0.
                                    If Integer.Parse(CStr(.日)) <= Common.GetDaysOfMonth(RxDateData必要ﾃﾞｰﾀ年, Integer.Parse(CStr(.月))) Then
                                        ' Records before the day-change hour, or with exception
                                        ' code 07 or 17, move back one day with the hour raised by
                                        ' 24. Both rules can apply: with RxTime 05, a record at
                                        ' 03/10 hour 03 with code 07 becomes 03/08 hour 51.
                                        If CStr(.時) < RxTime Or CStr(.異例コード) = "07" Or CStr(.異例コード) = "17" Then
                                            RxDateData必要ﾃﾞｰﾀ時 = Short.Parse(CStr(.時))
                                            RxDateData処理日 = CDate(VB6.Format(RxDateData必要ﾃﾞｰﾀ年, "0000") & "/" & CStr(.月) & "/" & CStr(.日))
                                            If CStr(.時) < RxTime Then
                                                RxDateData処理日 = DateAdd(DateInterval.Day, -1, RxDateData処理日)
                                                RxDateData必要ﾃﾞｰﾀ時 += 24
                                            End If
                                            If CStr(.異例コード) = "07" Or CStr(.異例コード) = "17" Then ' 出 or 入
                                                RxDateData処理日 = DateAdd(DateInterval.Day, -1, RxDateData処理日)
                                                RxDateData必要ﾃﾞｰﾀ時 += 24
                                            End If
                                            ' The shifted date and hour overwrite the record
                                            ' fields, so the insert below stores working-day
                                            ' values; the hour keeps two digits, e.g. 27.
                                            .月 = CType(VB6.Format(RxDateData処理日, "mm"), Char())
                                            .日 = CType(VB6.Format(RxDateData処理日, "dd"), Char())
                                            .時 = CType(VB6.Format(RxDateData必要ﾃﾞｰﾀ時, "00"), Char())
                                        End If
                                    Else
                                        ComErrFlag = &HA00S
                                        Err_Flag(IP_No) = 1
                                    End If

                                    RxDateBff端末 = ""
                                    ' Terminal code is IP_No + 1 padded to two digits: IP_No 0
                                    ' gives 01, IP_No 9 gives 10.
                                    RxDateBff端末 = (IP_No + 1)
                                    If Trim(Len(RxDateBff端末)) < 2 Then
                                        RxDateBff端末 = "0" & Trim(Str(CDbl(RxDateBff端末)))
                                    Else
                                        RxDateBff端末 = Trim(Str(CDbl(RxDateBff端末)))
                                    End If

                                    ' The two inserts differ only in 移行マーク: 全 when ComInputFlag is
                                    ' 1, otherwise 未. Each value passes through SqlText, which
                                    ' doubles single quotes inside the literal.
                                    If ComInputFlag = 1 Then
                                        mySQL = _
                                      " INSERT INTO タイムカードテンプ " _
                                          & "(月,日,時,分,秒,IDコード,入退,異例コード,CR,移行マーク,端末コード) VALUES ('" _
                                          & SqlText(CStr(.月)) & "' ,'" _
                                          & SqlText(CStr(.日)) & "' ,'" _
                                          & SqlText(CStr(.時)) & "' ,'" _
                                          & SqlText(CStr(.分)) & "' ,'" _
                                          & SqlText(CStr(.秒)) & "','" _
                                          & SqlText(CStr(.IDコード)) & "' ,'" _
                                          & SqlText(CStr(.入退)) & "' ,'" _
                                          & SqlText(CStr(.異例コード)) & "' ,'" _
                                          & SqlText(CStr(.CR)) & "', '全', '" _
                                          & SqlText(RxDateBff端末) & "');"
                                        dbsmTmp.Execute(mySQL)
                                    Else
                                        mySQL = _
                                        " INSERT INTO タイムカードテンプ " _
                                            & "(月,日,時,分,秒,IDコード,入退,異例コード,CR,移行マーク,端末コード) VALUES ('" _
                                            & SqlText(CStr(.月)) & "' ,'" _
                                            & SqlText(CStr(.日)) & "' ,'" _
                                            & SqlText(CStr(.時)) & "' ,'" _
                                            & SqlText(CStr(.分)) & "' ,'" _
                                            & SqlText(CStr(.秒)) & "','" _
                                            & SqlText(CStr(.IDコード)) & "' ,'" _
                                            & SqlText(CStr(.入退)) & "' ,'" _
                                            & SqlText(CStr(.異例コード)) & "' ,'" _
                                            & SqlText(CStr(.CR)) & "', '未', '" _
                                            & SqlText(RxDateBff端末) & "');"
                                        dbsmTmp.Execute(mySQL)
                                    End If

                                    W_RxDataCnt += 1

                                    cnt += 23
                                End With
                            Loop Until cnt >= RxDtTmp_Len
                        Next

                        ' Removes temp-table rows whose 月 column is 未 or empty, then arms
                        ' tmrTxCtrl to send the delete command for step 20.
                        mySQL = " delete * from タイムカードテンプ where ((月 = '未')or (月 = ''));"
                        dbsmTmp.Execute(mySQL)
                        ComStep = 20
                        tmrTxCtrl.Enabled = True
                    Else
                        ComErrFlag = &H200S
                        Err_Flag(IP_No) = 1
                        Me.Close()
                    End If
                Else
                    ' Grows the buffer by one slot per chunk while keeping earlier chunks;
                    ' RxDataCnt is the next free index.
                    ReDim Preserve RxDataBuff(RxDataCnt)
                    RxDataBuff(RxDataCnt) = RxDataMojiBuff
                    RxDataCnt += 1
                    tmrRxOut.Interval = TM_LAN_RXOUT
                    tmrRxOut.Enabled = True
                End If
            ' Step 13: with 23 chars or less there is no data to parse, so the reply is only
            ' checked for the OK header and the form closes either way.
            Case 13
                ComFlag = 4
                '２件目の返信を受信し、データ件数が１件の場合
                If Not (Mid(RxDataMojiBuff, 1, 4) = CalcoloCmd_GetUnTxData(KisyuInfo.protocol)) Or Not (Mid(RxDataMojiBuff, 11, 1) = CalcoloSts_OK(KisyuInfo.protocol)) Then
                    ComErrFlag = &H200S
                    Err_Flag(IP_No) = 1
                End If
                Me.Close()
            ' Steps 20 and 21: the delete command must be answered with Ready and then OK, and OK
            ' ends the session without an error flag.
            Case 20
                If Mid(RxDataMojiBuff, 1, 4) = CalcoloCmd_Delete(KisyuInfo.protocol) And Mid(RxDataMojiBuff, 11, 1) = CalcoloSts_Ready(KisyuInfo.protocol) Then
                    ComStep = 21
                    tmrRxOut.Interval = TM_LAN_RXOUT
                    tmrRxOut.Enabled = True
                Else
                    ComErrFlag = &H200S
                    Err_Flag(IP_No) = 1
                    Me.Close()
                End If
            Case 21
                If Mid(RxDataMojiBuff, 1, 4) = CalcoloCmd_Delete(KisyuInfo.protocol) And Mid(RxDataMojiBuff, 11, 1) = CalcoloSts_OK(KisyuInfo.protocol) Then
                    ComFlag = 4
                    Me.Close()
                Else
                    ComErrFlag = &H200S
                    Err_Flag(IP_No) = 1
                    Me.Close()
                End If
        End Select
        Exit Sub

' Any runtime error in parsing, date math or the database insert ends here as &HF00, with the
' error number kept for the close message.
L0:
        ComErrFlag = &HF00S
        Err_Flag(IP_No) = 1
        ComErrCode = Err.Number
        Me.Close()
    End Sub

    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a quoted SQL literal, e.g. O'B becomes O''B.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function


	''' <summary>
	''' Ignored while the state is 0 or 1. In an active session (3), the socket error number is kept
	''' for the &amp;H500 message. During the connect attempt (2), the error is reported as a failed
	''' connection, &amp;H700, without a number.
	''' </summary>
	Private Sub tcpClient_Error(ByVal eventSender As System.Object, ByVal eventArgs As AxMSWinsockLib.DMSWinsockControlEvents_ErrorEvent) Handles tcpClient.Error
        If ComConnectSts > 1 Then
            tmrTxCtrl.Enabled = False
            tmrRxOut.Enabled = False
            If ComConnectSts = 3 Then
                ComErrFlag = &H500S
                Err_Flag(IP_No) = 1
                ComErrCode = eventArgs.number
            Else
                ComErrFlag = &H700S
                Err_Flag(IP_No) = 1
                tmrConnChk.Enabled = False
            End If
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Marks the command as fully sent so DataArrival starts accepting replies; only 1 moves to 2,
    ''' and 4 is left alone.
    ''' </summary>
    Private Sub tcpClient_SendComplete(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tcpClient.SendComplete
        If ComFlag = 1 Then
            ComFlag = 2
        End If

    End Sub

    ''' <summary>
    ''' Fires when ConnectEvent hasn't arrived within TM_LAN_CONNECT; stops all timers so no send or
    ''' reply timeout runs before the form closes.
    ''' </summary>
    Private Sub tmrConnChk_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmrConnChk.Tick
        tmrConnChk.Enabled = False
        tmrTxCtrl.Enabled = False
        tmrRxOut.Enabled = False
        ComErrFlag = &H700S
        Err_Flag(IP_No) = 1
        Me.Close()

    End Sub

    ''' <summary>
    ''' Fires when no packet arrives within TM_LAN_RXOUT after a send or an accepted packet;
    ''' DataArrival disables it on each arrival.
    ''' </summary>
    Private Sub tmrRxOut_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmrRxOut.Tick
        tmrRxOut.Enabled = False
        ComErrFlag = &H100S
        Err_Flag(IP_No) = 1
        Me.Close()

    End Sub

    ''' <summary>
    ''' One-shot: disables itself, then sends the command matching ComStep, and steps other than 0,
    ''' 10 and 20 send nothing. Each command is the protocol's command code followed by 000000 and
    ''' two spaces.
    ''' </summary>
    Private Sub tmrTxCtrl_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmrTxCtrl.Tick
        Dim TxComDT As String
        On Error GoTo L0
        tmrTxCtrl.Enabled = False

        If ComStep = 0 Then
            TxComDT = CalcoloCmd_GetUnTxCnt(KisyuInfo.protocol) & "000000  "
            Call TxCmdSend(TxComDT)
        ElseIf ComStep = 10 Then
            TxComDT = CalcoloCmd_GetUnTxData(KisyuInfo.protocol) & "000000  "
            Call TxCmdSend(TxComDT)
        ElseIf ComStep = 20 Then
            TxComDT = CalcoloCmd_Delete(KisyuInfo.protocol) & "000000  "
            Call TxCmdSend(TxComDT)
        End If

        Exit Sub
L0:
        ComErrFlag = &HF00S
        Err_Flag(IP_No) = 1
        ComErrCode = Err.Number
        Me.Close()

    End Sub
	
	''' <summary>
	''' Starts the connection timeout before Connect so a host that never answers still ends the
	''' session; the state stays 2 until ConnectEvent moves it to 3.
	''' </summary>
	Private Sub TcpOpen()

        tmrConnChk.Interval = TM_LAN_CONNECT
        tmrConnChk.Enabled = True               'Connectタイマイベントスタート
        ComConnectSts = 2                       'Connect中（試し）

        Dim IP_COUNT As Short '計算機ＣＯＭ設定数 

        ' Picks IP_adrs(IP_No) only for IP_No 0 to 9; any other index leaves RemoteHost as it was.
        For IP_COUNT = 0 To 9
            If IP_No = IP_COUNT Then
                tcpClient.RemoteHost = IP_adrs(IP_COUNT)
            End If
        Next
        tcpClient.RemotePort = KisyuInfo.PortNo
        tcpClient.Connect()

    End Sub

    ''' <summary>
    ''' A second call while the state is already 0 does nothing. Setting 0 before Close keeps
    ''' CloseEvent from reporting a remote disconnect.
    ''' </summary>
    Private Sub TcpClose()
        If ComConnectSts <> 0 Then
            tmrConnChk.Enabled = False          'Connectタイマーオフ
            ComConnectSts = 0                   '未接続
            tcpClient.Close()
        End If
    End Sub

    ''' <summary>
    ''' Reads and discards whatever is pending so a stale packet isn't taken as the reply. It then
    ''' arms the reply timeout and sets ComFlag to 1, so DataArrival ignores data until
    ''' SendComplete.
    ''' </summary>
    Private Sub TxCmdSend(ByRef txData As String)
        Dim RxDummyBuff As String = ""

        Call tcpClient.GetData(RxDummyBuff)         '送信前にバッファクリア

        tmrRxOut.Interval = TM_LAN_RXOUT
        tmrRxOut.Enabled = True

        ComFlag = 1

        Call make_ComLogData(0, txData)
        tcpClient.SendData(txData)
    End Sub

End Class
