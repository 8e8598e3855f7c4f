' Imports one month's punch-clock CSV file into the temporary time-card table when the form loads,
' then closes the form. Cal100_FileRead asks for a file whose name matches the processing month,
' or an adjacent month after the user confirms. It then reads the file twice: one reader checks
' the header count, line length, characters and hours, and the other turns each filled punch slot
' into a time-card row. Each row can be shifted to the previous day, is checked for duplicates
' against the temporary and monthly databases, and is inserted either as new or flagged as a
' duplicate; matching name-merged employees also get a copy. The outcome is reported through
' FileOpenCancel, DakokuFileErr and the shared ComErrFlag, which FormClosing turns into ComErrMsg
' after writing the log.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports System.Text.RegularExpressions
Friend Class frmCal100
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to -1 when the user cancels the file dialog or declines an adjacent-month file, and
    ''' reset to 0 each time the dialog is shown; at -1, FormClosing skips the log write and message
    ''' mapping.
    ''' </summary>
    Public FileOpenCancel As Integer    ' 0=ok , -1=cancel
    ''' <summary>
    ''' Set to -1 on any validation failure or runtime error in Cal100_FileRead and reset to 0 at
    ''' the start of each read. The capacity overflow path leaves it at 0 and reports through
    ''' ComErrFlag instead.
    ''' </summary>
    Public DakokuFileErr As Integer     ' 0=ok , -1=file error
    ''' <summary>
    ''' Every data line after the header must be exactly this many characters, because the column
    ''' offsets used below (17, 20 and 23 plus 0, 9, 18 or 27) rely on that fixed layout.
    ''' </summary>
    Const MAX_LINE As Integer = 78


    ''' <summary>
    ''' The whole import runs synchronously inside Load, so the form closes as soon as the read
    ''' finishes, fails or is cancelled.
    ''' </summary>
    Private Sub frmCal100_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Call Cal100_FileRead()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on every close, including the extra Me.Close on the capacity overflow path. Cancel is
    ''' copied out and written back unchanged, so the close is never blocked.
    ''' </summary>
    Private Sub frmCal100_FormClosing(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        '-------------------------------------------------------------
        If FileOpenCancel = -1 Then
            Exit Sub    'in case of Cancel button
        End If
        '------------------------------------------------------------- 
        Call ComLogFile_Write()
        ' Maps the flag set during the import to a message: 2304 for the 10000-record limit and
        ' 2560 for a day outside its month. Any other value leaves ComErrMsg untouched.
        Select Case ComErrFlag
            Case 2304
                ComErrMsg = "データ件数が10000件を超えます！収集データのデータ処理を行ってください。"
            Case 2560
                ComErrMsg = "年度が違うデータがありました。"
        End Select

        ' Clears the shared receive buffer on every close that was not a user cancel.
        RxDataBuff = Nothing
        eventArgs.Cancel = Cancel
    End Sub


    ''' <summary>
    ''' Control flows in order: pick a file, looping until its name fits; run a validation pass over
    ''' stm2; check capacity; run an import pass over stm that builds and inserts rows; then delete
    ''' unwanted rows. Every error path closes both readers and sets DakokuFileErr before leaving.
    ''' </summary>
    Private Sub Cal100_FileRead()

        '==================================================================================================
        '==================================================================================================
        '         月毎データシーケンシャルファイルのＯＰＥＮ
        '==================================================================================================
        '==================================================================================================
        Dim StTimeKinmuOpen As Date
        Dim j0 As Short
        Dim work_str As String
        '----------------------------------------------
        Dim cal100_year As Integer
        Dim cal100_time As Short
        Dim num_st_time As Integer
        '----------------------------------------------
        Dim kaisya_time As String
        '----------------------------------------------
        Dim opd As OpenFileDialog
        Dim tmp_str2 As String
        Dim Open_File_Name As String
        Dim work_strFullPath As String     '2021/10/07 add
        Dim work_strFileOnly As String     '2021/10/07 add
        Dim Cal100_TimeCount As Integer
        Dim FileRecordCnt As Integer
        Dim Cal100_TmefoEval As String
        Dim Cal100_HourEval As String
        Dim wn As Short
        Dim wm As Integer
        Dim yloop3 As Integer
        Dim loop_1 As Integer
        Dim nayoase_loop As Integer
        Dim loop_cnt As Integer
        '------------------------------------------------------------------
        Dim ComNumber_str As String
        Dim ComNumber As String
        '----

        '------------------------------------------------------------------
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '      変数初期化
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '----------------------------------------------------------
        ComNumber_str = excite100.frmDeviceSelect.lst選択端末一覧.SelectedItem
        ' Takes the second and third characters of the selected terminal entry as the two-digit
        ' terminal number used in each ID; for example, an item "[07]..." gives "07". This runs
        ' before On Error is set, so an empty selection or a short entry raises straight out of
        ' Load.
        ComNumber = ComNumber_str.Substring(1, 2)
        '----------------------------------------------------------
        ''''''''''''''''''''''''''''''''''''''''''''''
        'ダイヤログボックス初期設定
        ''''''''''''''''''''''''''''''''''''''''''''''
        opd = New OpenFileDialog
        '--------------------------
        DakokuFileErr = 0
        Cal100_TimeCount = 0
        FileRecordCnt = 0
        ' From here on, any runtime error, such as a parse or database failure, jumps to
        ' cal100_err.
        On Error GoTo cal100_err
        opd.InitialDirectory = "::{20D04FE0-3AEA-1069-A2D8-08002B30309D}"
        opd.Filter = "CSVファイル(*.csv)|*.csv"
        opd.Title = "打刻データファイルを選択して下さい。"
        '=========================================================
        ' MADE FILE ONLY NAME  20060706
        '=========================================================
        work_str = excite100.MDIForm1.LabelMonth.Text
        ' Builds a yy/MM/01 string from characters 3-4 and 6-7 of the month label and parses it
        ' with the current culture; for example, a label "2024/03" gives "24/03/01".
        Dim full_date As String = work_str.Substring(2, 2) & "/" & work_str.Substring(5, 2) & "/" & "01"
        Dim yymm_NowMonth As Date = Date.Parse(full_date)
        Dim yymm_PreviousMonth As Date = Date.Parse(full_date)
        Dim yymm_NextMonth As Date = Date.Parse(full_date)
        ' The three dates are turned into strings implicitly (Option Strict Off), and each prefix
        ' takes characters 3-4 and 6-7 of its string. That yields year and month only when dates
        ' render as yyyy/MM/dd; for example, March 2024 gives "dakoku-2403", with "dakoku-2402"
        ' and "dakoku-2404" for the neighbouring months.
        Dim s_NowMonth As String = yymm_NowMonth.AddMonths(0)
        Dim s_PreviousMonth As String = yymm_PreviousMonth.AddMonths(-1)
        Dim s_NextMonth As String = yymm_NextMonth.AddMonths(1)
        Dim NowMonthFile As String = "dakoku-" & s_NowMonth.Substring(2, 2) & s_NowMonth.Substring(5, 2)
        Dim PrevousMonthFile As String = "dakoku-" & s_PreviousMonth.Substring(2, 2) & s_PreviousMonth.Substring(5, 2)
        Dim NextMonthFile As String = "dakoku-" & s_NextMonth.Substring(2, 2) & s_NextMonth.Substring(5, 2)

' Retry target when a chosen file name matches none of the three months; FileOpenCancel is cleared
' on each attempt.
TryAgein:
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        FileOpenCancel = 0
        '----------------------------------------------------------
        If opd.ShowDialog() = DialogResult.OK Then      '1
            Open_File_Name = opd.FileName() 'OK
            work_strFileOnly = System.IO.Path.GetFileName(Open_File_Name)
            work_strFullPath = opd.FileName     '2021/10/07 add
        Else
            FileOpenCancel = -1
            Exit Sub    'in case of Cancel button
        End If

        ' Names are tested only by prefix and the .csv suffix, so anything after dakoku-yyMM is
        ' accepted. In the ElseIf, And binds tighter than Or, so each prefix is paired with its
        ' own suffix test.
        If work_strFileOnly.StartsWith(NowMonthFile) And work_strFileOnly.EndsWith(".csv") Then
            '処理月打刻データファイルを選んだとき
        ElseIf work_strFileOnly.StartsWith(PrevousMonthFile) And work_strFileOnly.EndsWith(".csv") Or work_strFileOnly.StartsWith(NextMonthFile) And work_strFileOnly.EndsWith(".csv") Then
            '前月か翌月の打刻データファイルを選んだとき
            Select Case MessageBox.Show("当月のファイルではありませんがよろしいですか？", "質問", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                Case DialogResult.OK
                    ' OK
                Case DialogResult.Cancel
                    FileOpenCancel = -1
                    Exit Sub
            End Select
        Else
            '処理月以外を選んだか、ファイル名が違うとき
            MessageBox.Show("処理月の打刻データではないか、ファイル名が違います。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Reopens the dialog; the loop ends only on a matching name or a cancel.
            GoTo TryAgein
        End If

        Open_File_Name = work_strFullPath     '2021/10/07 modify

        ' Two independent readers open the same file. stm2 is consumed by the validation pass
        ' while stm stays at the start for the import pass, so nothing is inserted unless the
        ' whole file validates first.
        Dim stm As New System.IO.StreamReader(Open_File_Name, System.Text.Encoding.Default)
        Dim stm2 As New System.IO.StreamReader(Open_File_Name, System.Text.Encoding.Default)
        Dim Buf As String
        Dim Buf2 As String = Nothing

        ' The first line is a header on both readers; only stm2's copy is used, and reading it on
        ' stm skips it in the import pass.
        Buf = stm.ReadLine()
        Buf2 = stm2.ReadLine()
        Cal100_TmefoEval = Mid(Buf2, 1, 5)
        ' The first five header characters give the expected number of data lines; for example,
        ' "00120" means 120 lines. A blank or non-numeric header makes Integer.Parse fail and
        ' lands in cal100_err.
        FileRecordCnt = Integer.Parse(Cal100_TmefoEval)
        j0 = 0
        Dim Cal100_AllTimeCnt As Integer = 0
        While stm2.Peek >= 0
            wn = 0  'pos
            Buf2 = stm2.ReadLine()
            ' Length is checked before any Mid offsets are used, so a short or long line cannot
            ' shift the columns read below.
            If Buf2.Length <> MAX_LINE Then     'added 2021/10/08 'データ異常
                MsgBox("ファイル読み込み中にエラーが発生しました。" & vbNewLine _
                       & "ファイルが壊れている可能性があります。(不正レコード長)" _
                       & " (" & Err.Number & ")", MsgBoxStyle.Exclamation)
                stm.Close()
                stm2.Close()
                DakokuFileErr = -1 'terminate program
                Exit Sub
            End If
            ' Every field is later placed inside single quotes in SQL text, so a line containing
            ' an apostrophe is rejected here rather than breaking those statements.
            If Buf2.Contains("'") Then 'データ異常
                MsgBox("ファイル読み込み中にエラーが発生しました。" & vbNewLine _
                       & "ファイルが壊れている可能性があります。(不正な文字)", MsgBoxStyle.Exclamation)
                stm.Close()
                stm2.Close()
                DakokuFileErr = -1 'terminate program
                Exit Sub
            End If
            '-------------------------
            For yloop3 = 0 To 3
                wm = j0 '0 to 23
                Cal100_HourEval = Mid(Buf2, 17 + wn, 2)

                ' A slot counts as filled when its two hour characters contain at least one digit;
                ' blank slots are skipped and not counted.
                If System.Text.RegularExpressions.Regex.IsMatch(Cal100_HourEval, "\d") Then     'added 2023/01/31 数字以外除外
                    'データが存在する
                    num_st_time = Integer.Parse(Cal100_HourEval)
                    ' Hours of 24 and above are rejected here; hours of 24 or more are produced
                    ' only later, by the day-change shift.
                    If 24 <= num_st_time Then 'データ異常
                        MsgBox("ファイル読み込み中にエラーが発生しました。" & vbNewLine _
                               & "ファイルが壊れている可能性があります。(不正な時刻)" _
                               & " (" & Err.Number & ")", MsgBoxStyle.Exclamation)
                        stm.Close()
                        stm2.Close()
                        DakokuFileErr = -1 'terminate program
                        Exit Sub
                    End If
                    Cal100_AllTimeCnt += 1
                End If
                wn = wn + 9
            Next yloop3
            ' This counts data lines, not punches, and must equal the header count;
            ' Cal100_AllTimeCnt separately counts filled slots for the capacity check.
            Cal100_TimeCount += 1
        End While

        If Cal100_TimeCount <> FileRecordCnt Then
            MsgBox("ファイル読み込み中にエラーが発生しました。" & vbNewLine _
                   & "ファイルが壊れている可能性があります。(データ件数不一致)" _
                   & " (" & Err.Number & ")", MsgBoxStyle.Exclamation)
            stm.Close()
            stm2.Close()
            DakokuFileErr = -1 'terminate program
            Exit Sub
        End If

        '-------------------------

        If Cal100_AllTimeCnt > 0 Then
            ' Refuses the import when collected plus unprocessed plus this file's punches would
            ' exceed 10000; for example, 9800 + 150 + 60 = 10010 is refused. The form is closed
            ' here so that FormClosing reports flag 2304, and DakokuFileErr stays 0.
            If (CInt(frmDataInput.lbl収集数.Text) + CInt(frmDataInput.lbl未処理数.Text) + Cal100_AllTimeCnt) > 10000 Then
                ComErrFlag = 2304
                stm.Close()
                stm2.Close()
                Me.Close()
                Exit Sub
            End If
        End If

        ' Only the first two characters of the company day-change time are kept, and they are
        ' compared as strings with the two-digit punch hour.
        kaisya_time = VB.Left(会社.日替時刻, 2)

        j0 = 0
        Dim pos As Integer = 0  'added 2021/10/04 'pos
        ' The import pass relies on the validation pass having already proved that every line has
        ' the right length, characters and hours.
        While stm.Peek >= 0
            Buf = stm.ReadLine()
            wn = 0
            pos = 0     'added 2021/10/04
            For yloop3 = 0 To 3
                wm = j0 '0 to 23
                ' pos steps through 0, 9, 18 and 27 across the same four slots the validation pass
                ' checked; hour, minute and exception code sit at columns 17, 20 and 23 plus pos.
                Cal100_HourEval = Mid(Buf, 17 + pos, 2)
                If System.Text.RegularExpressions.Regex.IsMatch(Cal100_HourEval, "\d") Then     'chk if exists 2023/01/31
                    ' The first four characters are the card number. The ID becomes "F" plus the
                    ' terminal number plus the card number zero-padded to nine digits; for
                    ' example, terminal 07 and card 1234 give F07000001234.
                    Cal100_TmefoEval = Mid(Buf, 1, 4)
                    タイムカード(wm).IDコード = ("F" & ComNumber & Cal100_TmefoEval.PadLeft(9, "0")).ToCharArray
                    タイムカード(wm).月 = Mid(Buf, 11, 2)
                    タイムカード(wm).日 = Mid(Buf, 14, 2)

                    タイムカード(wm).時 = Mid(Buf, 17 + pos, 2)
                    タイムカード(wm).分 = Mid(Buf, 20 + pos, 2)
                    タイムカード(wm).秒 = "00".ToCharArray
                    ' Slot parity sets the in/out flag: slots 0 and 2 are written as "0", and
                    ' slots 1 and 3 as "1".
                    Cal100_TmefoEval = CStr(yloop3 Mod 2)
                    タイムカード(wm).入退 = Cal100_TmefoEval.ToCharArray
                    タイムカード(wm).異例コード = Mid(Buf, 23 + pos, 2)
                    タイムカード(wm).CR = "0x0d".ToCharArray
                    '==============================================================================================
                    cal100_year = Year(Now)
                    If (タイムカード(wm).月) > VB6.Format(Now, "mm") Then
                        cal100_year = cal100_year - 1
                    End If
                    '-----------------------------------------------------------------------------------------------------
                    '2020/10/29 add
                    'ファイル異常データ（存在しない日付）のチェックと処理
                    If Integer.Parse(タイムカード(wm).日) <= GetDaysOfMonth(cal100_year, Integer.Parse(タイムカード(wm).月)) Then 'カレンダー範囲内の日付データ
                        ' A punch before the day-change hour moves back to the day before, and
                        ' its hour is raised by 24. With a day-change hour of 05, 02:30 on the 4th
                        ' becomes 26:30 on the 3rd. Codes 07 and 17 move back one more day on
                        ' their own test, so the two changes stack.
                        If ((タイムカード(wm).時) < kaisya_time Or タイムカード(wm).異例コード = "07" Or タイムカード(wm).異例コード = "17") Then        '日替時刻前の時刻の場合, or 仮休開始 or 仮休終了
                            ' The hour is held as a number so it can go past 23 after the shifts
                            ' below.
                            cal100_time = CShort(Integer.Parse(タイムカード(wm).時))
                            StTimeKinmuOpen = CDate(VB6.Format(cal100_year, "0000") & "/" & タイムカード(wm).月 & "/" & タイムカード(wm).日)
                            If (タイムカード(wm).時) < kaisya_time Then
                                StTimeKinmuOpen = DateAdd(DateInterval.Day, -1, StTimeKinmuOpen)
                                cal100_time = cal100_time + 24
                            End If
                            If タイムカード(wm).異例コード = "07" Or タイムカード(wm).異例コード = "17" Then
                                StTimeKinmuOpen = DateAdd(DateInterval.Day, -1, StTimeKinmuOpen)
                                cal100_time = cal100_time + 24
                            End If
                            タイムカード(wm).月 = VB6.Format(StTimeKinmuOpen, "mm")
                            タイムカード(wm).日 = VB6.Format(StTimeKinmuOpen, "dd")
                            タイムカード(wm).時 = VB6.Format(cal100_time, "00")
                        End If
                    Else    'ファイル異常データ（存在しない日付）
                        ' A day past the end of its month is not shifted and only sets the flag;
                        ' the record still goes through the duplicate checks and the insert below.
                        ComErrFlag = 2560
                    End If

                    '-----------------------------------------------------------------------------------------------
                    tmp_str2 = ""
                    ' This terminal code is written into every inserted row; it is the fixed value
                    ' "01", not ComNumber.
                    tmp_str2 = "01"
                    '---------------------------------------------------------------------------------------

                    '一時ファイルに重複データが無い場合は書き込む
                    Dim rs_tmp_Exsist_NotSame As DAO.Recordset = dbsmTmp.OpenRecordset("SELECT * FROM タイムカードテンプ where " _
                                  & "(月 = '" & (タイムカード(wm).月) & "' and " _
                                  & "日 = '" & (タイムカード(wm).日) & "' and " _
                                  & "時 = '" & (タイムカード(wm).時) & "' and " _
                                  & "分 = '" & (タイムカード(wm).分) & "' and " _
                                  & "秒 = '" & (タイムカード(wm).秒) & "' and " _
                                  & "IDコード = '" & (タイムカード(wm).IDコード) & "' and " _
                                  & "入退 = '" & (タイムカード(wm).入退) & "' and " _
                                  & "異例コード = '" & (タイムカード(wm).異例コード) & "' and " _
                                  & "移行マーク <> '04' );")

                    '同じ個人の同じ日時のデータが異なる端末がすでに登録している場合は、重複と判定する
                    Dim rs_tmp_Exsist_jyuufuku As DAO.Recordset = DB_FILE.dbsmMon.OpenRecordset("SELECT * FROM タイムカードテンプ where " _
                                  & "(月 = '" & (タイムカード(wm).月) & "' and " _
                                  & "日 = '" & (タイムカード(wm).日) & "' and " _
                                  & "時 = '" & (タイムカード(wm).時) & "' and " _
                                  & "分 = '" & (タイムカード(wm).分) & "' and " _
                                  & "秒 = '" & (タイムカード(wm).秒) & "' and " _
                                  & "IDコード = '" & (タイムカード(wm).IDコード) & "' and " _
                                  & "入退 = '" & (タイムカード(wm).入退) & "' and " _
                                  & "異例コード = '" & (タイムカード(wm).異例コード) & "' );")

                    ' The first two queries look for an exact copy of this punch (same time, ID,
                    ' in/out flag and exception code): one in the temporary database, ignoring
                    ' rows marked 04, and one in the monthly database. This query and the next
                    ' look for any punch with the same ID at the same time, whatever its flag or
                    ' code; this one ignores rows marked 04 or 重.
                    Dim rs_tmp_Exsist_OtherID As DAO.Recordset = dbsmTmp.OpenRecordset("SELECT * FROM タイムカードテンプ where " _
                                  & "(月 = '" & (タイムカード(wm).月) & "' and " _
                                  & "日 = '" & (タイムカード(wm).日) & "' and " _
                                  & "時 = '" & (タイムカード(wm).時) & "' and " _
                                  & "分 = '" & (タイムカード(wm).分) & "' and " _
                                  & "秒 = '" & (タイムカード(wm).秒) & "' and " _
                                  & "IDコード = '" & (タイムカード(wm).IDコード) & "' and " _
                                  & "移行マーク <> '04' and " _
                                  & "移行マーク <> '重' );")

                    Dim rs_mon_Exsist As DAO.Recordset = DB_FILE.dbsmMon.OpenRecordset("SELECT * FROM タイムカードテンプ where " _
                                  & "(月 = '" & (タイムカード(wm).月) & "' and " _
                                  & "日 = '" & (タイムカード(wm).日) & "' and " _
                                  & "時 = '" & (タイムカード(wm).時) & "' and " _
                                  & "分 = '" & (タイムカード(wm).分) & "' and " _
                                  & "秒 = '" & (タイムカード(wm).秒) & "' and " _
                                  & "IDコード = '" & (タイムカード(wm).IDコード) & "' );")

                    ' An exact copy is dropped with no insert. Otherwise the punch is added as 未
                    ' when no same-time punch exists, or as 重 when one does, so a different flag
                    ' or code at the same time is kept but marked as a duplicate.
                    If rs_tmp_Exsist_NotSame.RecordCount = 0 And rs_tmp_Exsist_jyuufuku.RecordCount = 0 Then    '一時ファイルに重複データが無い
                        '_______重複データ以外だったら________
                        If rs_tmp_Exsist_OtherID.RecordCount = 0 And rs_mon_Exsist.RecordCount = 0 Then    '月次データファイルに重複データが見つからなかった場合  ''2017/03/29 (月次にもタイムカードテンプにも、同じ日時のデータが無かったとき)
                            '_______重複データではなかったので，データベースに追加_______
                            mySQL = " INSERT INTO タイムカードテンプ (月,日,時,分,秒,IDコード,入退,異例コード,CR,移行マーク,端末コード) VALUES ('" _
                    & タイムカード(wm).月 & "' ,'" _
                & タイムカード(wm).日 & "' ,'" _
                & タイムカード(wm).時 & "' ,'" _
                & タイムカード(wm).分 & "' ,'" _
                & タイムカード(wm).秒 & "','" _
                & タイムカード(wm).IDコード & "' ,'" _
                & タイムカード(wm).入退 & "' ,'" _
                & タイムカード(wm).異例コード & "' ,'" _
                & タイムカード(wm).CR & "', '未', '" _
                & tmp_str2 & "');"

                            dbsmTmp.Execute(mySQL)

                        Else
                            '_______重複データだったので，重複データ表示する_______
                            mySQL = " INSERT INTO タイムカードテンプ (月,日,時,分,秒,IDコード,入退,異例コード,CR,移行マーク,端末コード) VALUES ('" _
                    & タイムカード(wm).月 & "' ,'" _
                & タイムカード(wm).日 & "' ,'" _
                & タイムカード(wm).時 & "' ,'" _
                & タイムカード(wm).分 & "' ,'" _
                & タイムカード(wm).秒 & "','" _
                & タイムカード(wm).IDコード & "' ,'" _
                & タイムカード(wm).入退 & "' ,'" _
                & タイムカード(wm).異例コード & "' ,'" _
                & タイムカード(wm).CR & "', '重', '" _
                & tmp_str2 & "');"

                            dbsmTmp.Execute(mySQL)
                        End If
                    End If
                    ' All four recordsets are closed on every path through the check, before the
                    ' name-merge step.
                    rs_tmp_Exsist_NotSame.Close()
                    rs_tmp_Exsist_jyuufuku.Close()
                    rs_tmp_Exsist_OtherID.Close()
                    rs_mon_Exsist.Close()

                    ' Both person tables are read again for every punch. Each active person (対象 =
                    ' 1) whose ID matches the punch gets a copy in 名寄せタイムカードテンプ in the monthly
                    ' database, once for every name-merge entry with the same employee number and
                    ' under that entry's ID. This runs even when the punch itself was dropped as
                    ' an exact copy.
                    Dim TopNum As Short = 1
                    対象個人数 = 個人_TBL_Read(TopNum)
                    名寄せ対象個人数 = 名寄せ個人_TBL_Read()
                    For loop_1 = 0 To 対象個人数 - 1
                        If 個人(loop_1).ＩＤ = CStr(タイムカード(wm).IDコード) And 個人(loop_1).対象 = 1 Then
                            '------------------------------------------------------------------------------------------------------------------
                            'レコードに関連付いた名寄せファイルの社員を名寄せテーブルに書き込む
                            For nayoase_loop = 0 To 名寄せ対象個人数 - 1
                                If 個人(loop_1).社員番号 = 名寄せ個人(nayoase_loop).社員番号 Then
                                    mySQL = " INSERT INTO 名寄せタイムカードテンプ (月,日,時,分,秒,IDコード,入退,異例コード,CR) VALUES ('" _
                            & タイムカード(wm).月 & "' ,'" _
                            & タイムカード(wm).日 & "' ,'" _
                            & タイムカード(wm).時 & "' ,'" _
                            & タイムカード(wm).分 & "' ,'" _
                            & タイムカード(wm).秒 & "','" _
                            & 名寄せ個人(nayoase_loop).ＩＤ & "' ,'" _
                            & タイムカード(wm).入退 & "' ,'" _
                            & タイムカード(wm).異例コード & "' ,'" _
                            & タイムカード(wm).CR & "');"

                                    dbsmMon.Execute(mySQL)
                                End If
                            Next nayoase_loop
                        End If
                    Next loop_1
                    ' j0 advances only for filled slots, so each imported punch gets its own
                    ' タイムカード entry in file order.
                    j0 = j0 + 1
                End If  'added 2021/10/08
                '=========================================================================================
                wn = wn + 23
                pos = pos + 9   'added 2021/10/04 'pos
            Next yloop3

            loop_cnt = loop_cnt + 1
        End While

        ' Both readers are closed only after both passes finish; stm2 has already been read to the
        ' end.
        stm.Close()
        stm2.Close()

        '-----------------------------------------------------------------------------------------------
        'table dataを作成
        '-----------------------------------------------------------------------------------------------
        mySQL = " delete * from タイムカードテンプ where ((月 = '未')or (月 = ''));"
        ' After the import, removes rows from the temporary table whose month is 未 or empty.
        dbsmTmp.Execute(mySQL)

        Exit Sub



        '--------------------------------------------
        ' ERROR CHECK>>>>><<<<<
        '--------------------------------------------
cal100_err:

        ' Reached by any runtime error after On Error is set. The readers are closed only if they
        ' were created, and the import stops with DakokuFileErr = -1 even when some rows are
        ' already inserted.
        MsgBox("ファイル読み込み中にエラーが発生しました。" & vbNewLine _
       & "ファイルが壊れている可能性があります。(不明なエラー)" _
       & " (" & Err.Number & ")", MsgBoxStyle.Exclamation)

        If stm IsNot Nothing Then stm.Close()
        If stm2 IsNot Nothing Then stm2.Close()
        DakokuFileErr = -1 ' terminate program
        Exit Sub
    End Sub
End Class
