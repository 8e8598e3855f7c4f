' Downloads punch records from a time recorder over USB, stores them in a temporary database
' table, then tells the device to delete them. Load names the driver link and starts Timer2.
' Timer2's tick runs the whole exchange once and closes the form, and FormClosing writes the
' communication log and turns the shared ComErrFlag into ComErrMsg. Errors are recorded in
' ComErrFlag rather than raised. TxCmdSend and RxRespRecv share the buffer field, and each moves
' one SZ_USB_BUF-sized bulk packet per call.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.IO
Friend Class frmUsbCom
	Inherits System.Windows.Forms.Form
	
    Private buffer() As Byte '送受信用buff
    ''' <summary>
    ''' Used as the transfer length for every bulk send and receive.
    ''' </summary>
    Private Const SZ_USB_BUF As Short = 64 'USCメーカー提供のSample参照 
	
	Private Sub frmUsbCom_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Me.Top = 0
		Me.Left = 0
		
		'使用デバイス
        On Error GoTo ComOpenErr
		
		ComLogCnt = 0
		ComErrFlag = 0
		
		WinRTUsb1.LinkName = "ML60852A_DRIVER"
		
		ComStep = 0
		
		' The exchange runs from Timer2 instead of here, so Load returns before any blocking USB
		' traffic starts.
		Timer2.Enabled = True
		
		Exit Sub
		'通信オープン異常時 処理（復帰不能）
ComOpenErr: 
		' Reached only if a statement above raises an error. Timer2 is still off, so no transfer
		' happens, and tmrEnd closes the form, where 1792 becomes the cannot-connect message.
		ComErrFlag = 1792 'エラー:Open異常
		
		tmrEnd.Enabled = True '通信データ・エラー補正は、しない
	End Sub
	
	Private Sub frmUsbCom_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancel is read and written back unchanged, so closing is never cancelled here.
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        '通信ログ出力
        Call ComLogFile_Write()

        'エラーの場合、エラーコードによりメッセージ表示
        Select Case ComErrFlag

            ' Codes not listed leave ComErrMsg as it was.
            Case 0 '正常終了：何もしない

            Case 256 'エラー：応答受信なし
                ComErrMsg = "応答受信がありません。"
            Case 512, 768, 1024

                'エラー:受信した応答が異常時 Or 受信したデータ件数or容量が異常時 
                ComErrMsg = "応答受信が誤っています！"
            Case 1792 'エラー：通信Open異常時
                ComErrMsg = "タイムレコーダと接続できません！"

            Case 3840 'エラー：通信処理内で例外発生時
                ' ComErrCode is the Err.Number saved by lbl_Exception in Get_time_data_usb.
                ComErrMsg = "通信エラー 発生！" & vbCrLf & "Err : " & ErrorToString(ComErrCode)
        End Select

        'クリア
        RxDataBuff = Nothing

        eventArgs.Cancel = Cancel
    End Sub

    '****************************************************************************************************
    '   プロセス　内容：タイマー処理
    '*****************************************************************************************************
    Private Sub tmrEnd_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmrEnd.Tick
        Call Me.Close()
    End Sub
	
    '****************************************************************************************************
    '   プロセス　内容：通信スタート
    ' 　　　　　　　　通信データ取得（USB）
    '*****************************************************************************************************
    Private Sub Timer2_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer2.Tick

        ' Disabled first so the exchange runs on only one tick.
        Timer2.Enabled = False

        '通信データ取得（USB）
        Call Get_time_data_usb()

        '終了
        Call Me.Close()

    End Sub

    '****************************************************************************************************
    '   プロセス　内容：通信データ取得（USB）
    '*****************************************************************************************************
    Private Sub Get_time_data_usb()
        On Error GoTo lbl_Exception
        Dim i As Integer
        Dim j As Short
        Dim k As Short
        Dim Len As Short
        Dim RxDataTmp As String = ""
        Dim ComRxData As String

        ' The command code is followed by six zeros and two spaces. TxCmdSend sends at most the
        ' first 12 characters of this string.
        ComRxData = CalcoloCmd_GetUnTxData(KisyuInfo.protocol) & "000000  "

        Call TxCmdSend(ComRxData)
        
        '受信データ件数部 受信 
        Do
            RxDataTmp = RxRespRecv()

            If RxDataTmp = "" Then
                ComErrFlag = ComErr_RXNONE
                Exit Sub
            End If

            ' A reply whose first 4 characters are not the command code is ignored and the next
            ' packet is read. The loop ends only on a matching reply or an empty read.
            If Mid(RxDataTmp, 1, 4) = CalcoloCmd_GetUnTxData(KisyuInfo.protocol) Then
                ' Reply layout: characters 1-4 echo the command, 5-10 hold a six-digit data
                ' length, and 11 holds the status.
                If Mid(RxDataTmp, 11, 1) = CalcoloSts_Ready(KisyuInfo.protocol) Then '応答ステータス

                    RxData件数 = 0
                    ' Example: a length of 70 gives (70-1)\23 = 3 records, while any length of 23
                    ' or less leaves the count at 0 and skips the data phase.
                    i = CInt(Mid(RxDataTmp, 5, 6))
                    If i > 23 Then
                        RxData件数 = (i - 1) \ 23 'タイムレコーダーの仕様書には明記されていないが、「,」（小文字）が最後に出力されるためi-1
                    End If
                    'タイムカードは、カンマ１件につき 23 バイト(仕様書参照) 

                    Exit Do
                Else
                    ComErrFlag = 512
                    Exit Sub
                End If
            End If
        Loop

        If RxData件数 > 0 Then
            'データ部　受信 
            RxDataTmp = RxRespRecv()

            ' The first data-phase packet must start with STX (Chr(2)). It serves only as a marker
            ' and is not stored.
            If Mid(RxDataTmp, 1, 1) = Chr(2) Then
                RxDataCnt = 0
            Else
                ComErrFlag = 512
                Exit Sub
            End If

            ' Each following packet is stored whole as one string, one packet per expected record.
            ' The array gets one slot more than is filled.
            ReDim RxDataBuff(RxData件数)

            For j = 0 To RxData件数 - 1
                '２.ReadFile
                RxDataBuff(RxDataCnt) = RxRespRecv() 'データ部（1byte分 受信）

                RxDataCnt = RxDataCnt + 1
            Next j
        End If


        ' Waits for the closing reply with the command echo and OK status. With no records, other
        ' replies are skipped; with records, any other reply is error 512.
        Do
            RxDataTmp = RxRespRecv()

            If Mid(RxDataTmp, 1, 4) = CalcoloCmd_GetUnTxData(KisyuInfo.protocol) And _
              Mid(RxDataTmp, 11, 1) = CalcoloSts_OK(KisyuInfo.protocol) Then '応答ステータス

                Exit Do
            Else
                If RxData件数 > 0 Then
                    ComErrFlag = 512
                    Exit Sub
                End If
            End If
        Loop

        'タイム・カードをDBに書き込む
        If RxData件数 > 0 Then
            i = 0
            ' A stored packet may hold several 23-character records. i counts rows across all
            ' packets into タイムカード.
            For j = 0 To RxDataCnt - 1
                Len = VB.Len(RxDataBuff(j))

                k = 0
                ' Offsets within the record at k: month 1-2, day 3-4, hour 5-6, minute 7-8, second
                ' 9-10, ID 11-19, in/out 20, exception code 21-22, CR 23. Example: a 46-character
                ' packet yields rows at k=0 and k=23.
                Do
                    '転送時にカンマ除去済のため、カンマ位置を居さの対象からはずす  
                    タイムカード(i).月 = CType(Mid(RxDataBuff(j), k + 1, 2), Char())
                    タイムカード(i).日 = CType(Mid(RxDataBuff(j), k + 3, 2), Char())
                    タイムカード(i).時 = CType(Mid(RxDataBuff(j), k + 5, 2), Char())
                    タイムカード(i).分 = CType(Mid(RxDataBuff(j), k + 7, 2), Char())
                    タイムカード(i).秒 = CType(Mid(RxDataBuff(j), k + 9, 2), Char())
                    タイムカード(i).IDコード = CType(Mid(RxDataBuff(j), k + 11, 9), Char())
                    タイムカード(i).入退 = CType(Mid(RxDataBuff(j), k + 20, 1), Char())
                    タイムカード(i).異例コード = CType(Mid(RxDataBuff(j), k + 21, 2), Char())
                    タイムカード(i).CR = CType(Mid(RxDataBuff(j), k + 23, 1), Char())

                    ' Every value goes through SqlText, and each row gets 未 as its transfer mark.
                    mySQL = " INSERT INTO タイムカードテンプ (月,日,時,分,秒,IDコード,入退,異例コード,CR,移行マーク) VALUES ('" & _
                            SqlText(CStr(タイムカード(i).月)) & "' ,'" & SqlText(CStr(タイムカード(i).日)) & "' ,'" & SqlText(CStr(タイムカード(i).時)) & "' ,'" & SqlText(CStr(タイムカード(i).分)) & "' ,'" & SqlText(CStr(タイムカード(i).秒)) & "','" & _
                            SqlText(CStr(タイムカード(i).IDコード)) & "' ,'" & SqlText(CStr(タイムカード(i).入退)) & "' ,'" & SqlText(CStr(タイムカード(i).異例コード)) & "' ,'" & SqlText(CStr(タイムカード(i).CR)) & "', '" & "未" & "');"
                    dbsmTmp.Execute(mySQL)

                    i = i + 1
                    k = k + 23
                Loop Until k >= Len
            Next

            ' Removes rows whose month column is 未 or empty, such as a row cut from a packet tail
            ' shorter than a record.
            mySQL = " delete * from タイムカードテンプ where ((月 = '未')or (月 = ''));"
            dbsmTmp.Execute(mySQL)
        End If

        'Delete コマンド送信
        ComRxData = CalcoloCmd_Delete(KisyuInfo.protocol) & "000000  "

        ' The delete command is sent even when no records were read, once the OK reply has
        ' arrived.
        Call TxCmdSend(ComRxData)

        ' Skips replies with another command code and fails with 512 on a delete echo without
        ' Ready status.
        Do
            RxDataTmp = RxRespRecv()

            If Mid(RxDataTmp, 1, 4) = CalcoloCmd_Delete(KisyuInfo.protocol) Then

                If Mid(RxDataTmp, 11, 1) = CalcoloSts_Ready(KisyuInfo.protocol) Then '応答ステータス
                    Exit Do
                Else
                    ComErrFlag = 512
                    Exit Sub
                End If
            End If
        Loop

        '応答実データ 受信 
        RxDataTmp = RxRespRecv()

        ' The status of the second reply is checked only if it echoes the delete command.
        ' Otherwise no error is set.
        If Mid(RxDataTmp, 1, 4) = CalcoloCmd_Delete(KisyuInfo.protocol) Then
            If Mid(RxDataTmp, 11, 1) <> CalcoloSts_OK(KisyuInfo.protocol) Then '応答ステータス
                ComErrFlag = 512
            End If
        End If
        Exit Sub

lbl_Exception:
        ' Any runtime error in this method lands here. FormClosing later shows ComErrCode with the
        ' 3840 message.
        ComErrFlag = 3840
        ComErrCode = Err.Number

    End Sub

    '****************************************************************************************************
    '   プロセス　内容：SQL文字列リテラル用に引用符をエスケープ
    '*****************************************************************************************************
    Private Function SqlText(ByVal value As String) As String
        ' Doubles single quotes so a value cannot end the SQL string literal early.
        Return Replace(value, "'", "''")
    End Function
    
    '****************************************************************************************************
    '   プロセス　内容：(USB)コマンド送信データLOG出力
    '   in     条件：
    '   備考　　機能：
    '*****************************************************************************************************
    Private Sub logout(ByRef inout As Short, ByRef buffer() As Byte, ByRef bufsize As Short)
        ' in     ：inout      = 入出力(0:送信/1:受信)
        '
        
        '10.OpenFile
        FnoComLog = CStr(FreeFile())
        ' The log file is opened in append mode and closed on every call, so each call adds
        ' exactly one line.
        FileOpen(CInt(FnoComLog), FnameComLog, OpenMode.Append)
        
        Dim s As String = ""
        
        ' Stops at the first zero byte or after bufsize bytes, whichever comes first.
        For i As Short = 0 To bufsize - 1
            If buffer(i) = 0 Then Exit For
            s = s & Chr(buffer(i))
        Next
        
        Dim p As String
       
        ' 0 marks a sent packet with →, and anything else marks a received one with ←.
        If inout = 0 Then
            p = "→"
        Else
            p = "←"
        End If
        
        '20.WriteFile
        WriteLine(CInt(FnoComLog), VB6.Format(Now, "yyyy/mm/dd hh:mm:ss") & " " & p & " " & Trim(s))
        
        '1000.CloseFile
        FileClose(CInt(FnoComLog))
        
    End Sub

    '****************************************************************************************************
    '   プロセス　内容：(USB)応答exciteへ送信
    ' 　　　　　　　　()
    '   in        条件：
    '   out    条件：
    '   備考　　機能：
    '*****************************************************************************************************
    Private Sub TxCmdSend(ByRef txData As String)
        '送信

        'TxLog File Write
        Call make_ComLogData(0, txData)

        Dim i As Short

        ' ReDim zero-fills indices 0 to 64, so every byte after the copied command stays zero in
        ' the packet.
        ReDim buffer(64)

        For i = 0 To SZ_USB_BUF
            ' Only the first 12 characters of txData are copied.
            If i >= 12 Then Exit For
            buffer(i) = Asc(Mid(txData, (1 + i), 1))
        Next i

        Dim l As Integer

        ' Sends SZ_USB_BUF bytes starting at buffer(0) through endpoint &H0. The returned count is
        ' not checked.
        l = WinRTUsb1.BulkTransfer(&H0, SZ_USB_BUF, buffer(0))

    End Sub

    '****************************************************************************************************
    '   プロセス　内容：(USB)応答exciteの応答を受信
    ' 　　　　　　　　()
    '   in        条件：
    '   out    条件：
    '   備考　　機能：
    '*****************************************************************************************************
    Private Function RxRespRecv() As String
        Dim i As Integer
        Dim j As Integer
        Dim s As String = ""

        '応答受信
        ReDim buffer(64)

        ' Reads from endpoint &H1. The return value is used as the number of bytes received.
        i = WinRTUsb1.BulkTransfer(&H1, SZ_USB_BUF, buffer(0))

        ' A return of zero leaves s empty, which Get_time_data_usb treats as no reply.
        For j = 0 To i - 1
            s = s & Chr(buffer(j))
        Next j

        ' Logs the received text in the same way TxCmdSend logs sent commands.
        Call make_ComLogData(1, s)

        RxRespRecv = s

    End Function
End Class
