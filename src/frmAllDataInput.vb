' Drives collection of time-card records through device dialogs. It then marks the rows of the
' work table タイムカードテンプ that fall in the processing period, shows how many there are and exports
' them to CSV. Load clears earlier rows with 移行マーク '全' and computes the period through SyorituCal,
' and closing deletes those rows again. kensuuDisp and Write_AllData_CSV read the same table: only
' 月マーク '01' rows when the current-month option is checked, every '全' row otherwise. Export runs
' Write_Dlg to choose and vet a path, opens it on the shared F_No, then lets Write_AllData_CSV
' fill it.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Imports VB = Microsoft.VisualBasic
Friend Class frmAllDataInput
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Two day ranges (month, first day, last day) filled by SyorituCal and used as bounds when
	''' collection marks rows with 月マーク '01', so Load must compute them before any collection.
	''' </summary>
	Private 処理月 As Calculate.処理月_def
    '外部参照される為一旦定義
    Public rst収集 As Integer ' 収集数
    '-------------------------------------------------------------
    '   Private 変数定義
    '-------------------------------------------------------------
    'ファイル関連定数
    Private F_No As Short
    Private Const Ini_Fname_全データ As String = "全打刻データ" '   CSV　ファイル
    Private Const Ini_Ext_標準 As String = "データファイル（csv形式）|*.csv" '   CSV   拡張子

	Private Sub cmdデータ収集_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdデータ収集.Click
        Dim End_Flag As Boolean
        Dim Err_Check_Flag As Boolean
        Dim Err_Check_Cnt As Boolean
        Dim ipcnt As Short

        'エラー処理
        On Error GoTo Err_Renamed

        '機種選択
        frmDeviceSelect.ShowDialog()

        'キャンセル時
        If frmDeviceSelect.機種選択ON = 0 Then Exit Sub

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' Type 0 does nothing here; type 1 queries up to ten LAN slots; any other type reads
        ' through frmCal100. Both non-zero branches set ComInputFlag to 1, which the normal and
        ' error paths later set back to 0.
        If EX_FILE.KisyuInfo.機種タイプ = 0 Then

            'ロータッチ(旧ロータッチは予約なし）

        ElseIf EX_FILE.KisyuInfo.機種タイプ = 1 Then
            ' The index 0 command pair is switched to GTAC/GTAD only for this run and restored to
            ' GTNC/GTND afterwards, both below and in Err_Renamed.
            CalcoloCom.ComInputFlag = 1
            ' CalcoloCmd_GetUnXXの内、0（INTRCAL100）の実行コマンドをシリアル用にする
            CalcoloCom.CalcoloCmd_GetUnTxCnt(0) = "GTAC"
            CalcoloCom.CalcoloCmd_GetUnTxData(0) = "GTAD"

            ' IP_No advances on every pass, selected or not, so counting from 0 it equals the slot
            ' index while that slot's dialog is open; it is reset after the loop so the next run
            ' starts at slot 0.
            For ipcnt = 0 To 9
                If EX_FILE.IP_select(ipcnt) = 1 Then frmLanCom.ShowDialog()
                EX_FILE.IP_No = EX_FILE.IP_No + 1
            Next
            EX_FILE.IP_No = 0 ' 初期化
        Else
            CalcoloCom.ComInputFlag = 1
            frmCal100.ShowDialog()
            'ファイル選択をキャンセルした場合
            If frmCal100.FileOpenCancel = -1 Then
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
        End If

        '問題があればエラーフラグ更新
        Err_Check_Flag = False
        Dim for_i As Short
        ' Only selected slots count. Flags stay set until the clearing loop below, so this scan
        ' and the next one see the same values.
        For for_i = 0 To 9
            If EX_FILE.IP_select(for_i) = 1 And EX_FILE.Err_Flag(for_i) <> 0 Then Err_Check_Flag = True
        Next
        CalcoloCom.ComInputFlag = 0
        CalcoloCom.CalcoloCmd_GetUnTxCnt(0) = "GTNC"
        CalcoloCom.CalcoloCmd_GetUnTxData(0) = "GTND"
        If Err_Check_Flag = False Then
            '   エラーの場合　エラー発生時エラー処理において処理月マーク更新
            MsgBox("正常終了しました。", MsgBoxStyle.Information, "データ収集")
        Else
            'エラー処理メニュー表示
            frmErrInfo.ShowDialog()
            CalcoloCom.ErrorLogFile_Write(CalcoloCom.ComErrMsg) 'エラーログを作成
        End If

        Err_Check_Cnt = False
        ' True when at least one selected slot finished without error, so a partial success still
        ' marks rows; e.g. slots 0 and 3 selected with only slot 3 failing gives Err_Check_Flag
        ' True and Err_Check_Cnt True.
        For for_i = 0 To 9
            If EX_FILE.IP_select(for_i) = 1 And EX_FILE.Err_Flag(for_i) = 0 Then Err_Check_Cnt = True
        Next

        '   エラ処理がキャンセルならスルー
        If (Err_Check_Flag = False) Or (Err_Check_Cnt = True) Then
            '（通信）全件収集なので、すべてのデータを処理月外(00)とし、処理していた月を01とする。それ以外は00,02は取りあえず放置
            mySQL = " update タイムカードテンプ set 月マーク = '00' "
            ' Clears the mark on every row of the table, not only '全' rows, before re-marking the
            ' period.
            dbsmTmp.Execute(mySQL)

            ' AND binds tighter than OR, so a row matches range 1 (month equal to both bound
            ' months, day between first and last) or range 2 likewise. Days compare as text, which
            ' keeps numeric order because SyorituCal pads them to two digits; stored days need the
            ' same padding.
            mySQL = " update タイムカードテンプ set 月マーク = '01' where ( ((月 = '" & 処理月.開始月1 & "' and 日 >= '" & 処理月.開始日1 & "') and (月 = '" & 処理月.終了月1 & "' and 日 <= '" & 処理月.終了日1 & "') ) or (月 = '" & 処理月.開始月2 & "' and 日 >= '" & 処理月.開始日2 & "') and (月 = '" & 処理月.終了月2 & "' and (日 <= '" & 処理月.終了日2 & "'))) "
            dbsmTmp.Execute(mySQL)

            'ボタン設定
            cmdデータ収集.Enabled = False
            ' Export is enabled and the options locked only after a run with some success; Load
            ' starts with export off.
            cmdファイル出力.Enabled = True
            opt当月.Enabled = False
            opt全データ.Enabled = False
        End If

        ' Flags and error texts are cleared for all ten slots whatever the outcome, so the next
        ' run starts without stale errors.
        For for_i = 0 To 9
            'エラーフラグクリア()
            EX_FILE.Err_Flag(for_i) = 0 '   エラーフラグクリア(エラーフラグ)
            EX_FILE.IP_ComErr(for_i) = ""
        Next

        '件数表示
        kensuuDisp()

        '水色のカーソルから矢印に変更
        Me.Cursor = System.Windows.Forms.Cursors.Default

        Exit Sub

Err_Renamed:
        ' Any runtime error above lands here; restoring the flag and command pair keeps later
        ' communication out of collection mode.
        CalcoloCom.ComInputFlag = 0
        CalcoloCom.CalcoloCmd_GetUnTxCnt(0) = "GTNC"
        CalcoloCom.CalcoloCmd_GetUnTxData(0) = "GTND"
        Me.Cursor = System.Windows.Forms.Cursors.Default
        MsgBox("ドライバが使用できません。" & " (" & Err.Number & ")")
        Exit Sub

    End Sub

    ''' <summary>
    ''' Both option branches run the same steps; the filter differs only inside Write_Dlg and
    ''' Write_AllData_CSV, which read the option buttons themselves.
    ''' </summary>
    Private Sub cmdファイル出力_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdファイル出力.Click
        'エラー処理
        On Error GoTo ErrHandler

        If opt当月.Checked = True Then
            If Write_Dlg() Then
                'ファイルを開いてファイルを書く処理を実行
                'マウスカーソル変更
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                ' A fresh number is taken after Write_Dlg, since it may have used and closed F_No
                ' for its test write; Output mode truncates the chosen file.
                F_No = FreeFile()
                FileOpen(F_No, CommonDialog1Save.FileName, OpenMode.Output)

                'ファイルに書き込む
                Write_AllData_CSV()

                ' Reached only if Write_AllData_CSV returned normally; on failure it closes F_No,
                ' shows its own message and re-raises, so ErrHandler reports again and the form
                ' stays open.
                FileClose(F_No)
                'マウスカーソル変更
                Me.Cursor = System.Windows.Forms.Cursors.Default
                MsgBox("ファイルを出力しました", MsgBoxStyle.Information, "全打刻データ出力")
                Me.Close()
            End If
        End If
        If opt全データ.Checked = True Then
            If Write_Dlg() Then
                'ファイルを開いてファイルを書く処理を実行
                'マウスカーソル変更
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                F_No = FreeFile()
                FileOpen(F_No, CommonDialog1Save.FileName, OpenMode.Output)

                'ファイルに書き込む
                Write_AllData_CSV()

                FileClose(F_No)
                'マウスカーソル変更
                Me.Cursor = System.Windows.Forms.Cursors.Default
                MsgBox("ファイルを出力しました", MsgBoxStyle.Information, "全打刻データ出力")
                Me.Close()
            End If
        End If

        Exit Sub

ErrHandler:
        Me.Cursor = System.Windows.Forms.Cursors.Default
        MsgBox("ファイル出力に失敗しました。" & " (" & Err.Number & ")")
        Exit Sub

    End Sub

	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
	
	Private Sub cmd収集一覧_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd収集一覧.Click
		
		If opt当月.Checked = True Then
			frmDataList.DataListType = 7
			frmDataList.DataListTitle = "収集データ一覧"
			frmDataList.ShowDialog()
		End If
		
		If opt全データ.Checked = True Then
			frmDataList.DataListType = 6
			frmDataList.DataListTitle = "収集データ一覧"
			frmDataList.ShowDialog()
		End If
		
	End Sub
	
	Private Sub frmAllDataInput_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		
		'エラー処理
		On Error GoTo ErrHandler
		
		'処理中テーブル初期化
		mySQL = " delete * from タイムカードテンプ where (移行マーク = '全');"
		' Removes rows left by an earlier use so the count starts from an empty '全' set.
		dbsmTmp.Execute(mySQL)

        '処理月日取得
        Call SyorituCal()

        '件数表示
        Call kensuuDisp()

        opt当月.Checked = True
        cmdファイル出力.Enabled = False

        Exit Sub

ErrHandler:
        ' A failure in the delete, the period calculation or the count closes the form.
        MsgBox("フォームロードに失敗しました。" & " (" & Err.Number & ")")
        Me.Close()
        Exit Sub

    End Sub

    ''' <summary>
    ''' Refreshes the count label and enables the list button only when rows exist; called on load
    ''' and after each collection run.
    ''' </summary>
    Public Sub kensuuDisp()

        '件数表示（前の月の修正後データファイルおよび、
        'ファイル読み込み処理中テーブル（タイムカードテンプ）においての件数）
        'レコードセットのオープン
        If opt当月.Checked = True Then
            '収集数を表示
            recTmp = dbsmTmp.OpenRecordset("SELECT * FROM タイムカードテンプ where (移行マーク = '全') and (月マーク = '01')")
        Else
            recTmp = dbsmTmp.OpenRecordset("SELECT * FROM タイムカードテンプ where (移行マーク = '全')")
        End If

        '件数をラベルに表示
        If recTmp.RecordCount > 0 Then
            ' As with DAO recordsets, RecordCount covers only rows visited so far; moving to the
            ' last row makes it the full total.
            recTmp.MoveLast()
            lbl収集数.Text = CStr(recTmp.RecordCount)
            cmd収集一覧.Enabled = True
        Else
            lbl収集数.Text = CStr(0)
            cmd収集一覧.Enabled = False
        End If
        recTmp.Close() ' "レコードセットクローズ

    End Sub

    ''' <summary>
    ''' With 締め日 = 31 both ranges are the whole processing month, e.g. month 4 gives 04/01–04/30.
    ''' Otherwise range 1 runs from 締め日+1 to the end of the previous month and range 2 from the 1st
    ''' to 締め日: month 3 with 締め日 20 gives 02/21–end of February and 03/01–03/20. If 締め日+1 exceeds
    ''' the previous month's length, range 1 matches no day.
    ''' </summary>
    Public Sub SyorituCal()

        '処理月
        If Calculate.処理月次 = "" Then
            ' DateString is MM-dd-yyyy, so its first two characters give the current month when
            ' none was set.
            Calculate.処理月次 = Mid(DateString, 1, 2)
        End If
        '処理月日
        '1月だったら12月を対象とする

        '月が1桁ならば0埋め２桁にする
        Dim Month_end_tmp As String
        Dim Month_end As String
        Dim nextMonth As Short
        Dim end_year As Short
        nextMonth = CShort(Calculate.処理月次)
        ' January's previous month is December of the previous year; otherwise it is month minus
        ' one in the same year, e.g. '07' gives Month_end '06'.
        If nextMonth = 1 Then ' 処理月=1の場合
            Month_end_tmp = "01"
            Month_end = "12"
            end_year = CShort(Calculate.処理年次) - 1

        Else
            Month_end_tmp = VB6.Format(CShort(Calculate.処理月次), "00")
            '処理開始月=2以降の場合(3、4、5、7、・・）
            '処理終了月=処理年の処理月 - 1（一ヶ月前）
            Month_end = VB6.Format(CShort(Calculate.処理月次) - 1, "00")
            end_year = CShort(Calculate.処理年次)
        End If

        '処理開始月=1 or Month_startの1日始まり、処理終了月=2 or Month_endの末日まで
        If 締め日 = 31 Then
            処理月.開始月1 = CStr(VB6.Format(Month_end_tmp, "00")).ToCharArray
            処理月.開始日1 = CStr("01").ToCharArray
            処理月.終了月1 = CStr(VB6.Format(Month_end_tmp, "00")).ToCharArray
            処理月.終了日1 = CStr(VB6.Format(GetDaysOfMonth(CInt(Calculate.処理年次), CInt(Month_end_tmp)), "00")).ToCharArray
            処理月.開始月2 = CStr(VB6.Format(Month_end_tmp, "00")).ToCharArray
            処理月.開始日2 = CStr("01").ToCharArray
            処理月.終了月2 = CStr(VB6.Format(Month_end_tmp, "00")).ToCharArray
            処理月.終了日2 = CStr(VB6.Format(GetDaysOfMonth(CInt(Calculate.処理年次), CInt(Month_end_tmp)), "00")).ToCharArray
        Else
            処理月.開始月1 = CStr(VB6.Format(Month_end, "00")).ToCharArray
            処理月.開始日1 = CStr(VB6.Format(締め日 + 1, "00")).ToCharArray
            処理月.終了月1 = CStr(VB6.Format(Month_end, "00")).ToCharArray
            処理月.終了日1 = CStr(VB6.Format(GetDaysOfMonth(end_year, CInt(Month_end)), "00")).ToCharArray
            処理月.開始月2 = CStr(VB6.Format(Month_end_tmp, "00")).ToCharArray
            処理月.開始日2 = CStr("01").ToCharArray
            処理月.終了月2 = CStr(VB6.Format(Month_end_tmp, "00")).ToCharArray
            処理月.終了日2 = CStr(VB6.Format(締め日, "00")).ToCharArray
        End If

    End Sub
    ''' <summary>
    ''' Runs whatever the close reason; Cancel is read and written back unchanged, so closing is
    ''' never blocked here.
    ''' </summary>
    Private Sub frmAllDataInput_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason

        '処理中テーブル初期化
        mySQL = " delete * from タイムカードテンプ where (移行マーク = '全');"
        dbsmTmp.Execute(mySQL)

        frmBackUp = Nothing
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Returns True only for a chosen path that passed the checks below, and stores its folder in
    ''' 起動.書き出しpath and the 起動 table so the next dialog opens there.
    ''' </summary>
    Private Function Write_Dlg() As Boolean
        'エラー処理
        On Error GoTo ErrHandler

        '起動時のパスを取得
        Dim dtstr As String
        Dim f_day As String
        Dim f_month As String
        Dim f_year As String
        Dim temp_Path As String
        Dim Slash_pos As Short
        Dim int_Dir_Name As String
        Dim File_file As Double

        ' Year, month and day are cut by position, which assumes the date text reads yyyy/MM/dd;
        ' the all-data default name is then yyyyMMdd_全打刻データ.
        dtstr = CStr(System.DateTime.FromOADate(Today.ToOADate))
        f_year = VB.Left(dtstr, 4)
        f_month = Mid(dtstr, 6, 2)
        f_day = VB.Right(dtstr, 2)
        '    Form表示なし、ファイル出力失敗など
        Write_Dlg = False
        int_Dir_Name = 起動.書き出しpath



        If opt当月.Checked = True Then
            CommonDialog1Save.FileName = MDIForm1.LabelMonth.Text & "_" & "全打刻データ"
        Else
            CommonDialog1Save.FileName = f_year & f_month & f_day & "_" & "全打刻データ"
        End If

        CommonDialog1Save.Filter = Ini_Ext_標準
        '   コモンダイアログタイトル
        CommonDialog1Save.Title = "ファイル出力"

        CommonDialog1Save.InitialDirectory = int_Dir_Name

        Do While True
            If CommonDialog1Save.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then Exit Function
            ' 指定のファイルがあるか？影への対応
            If Dir(CommonDialog1Save.FileName, FileAttribute.ReadOnly Or FileAttribute.Hidden Or FileAttribute.System) <> "" Then
                File_file = GetAttr(CommonDialog1Save.FileName)
                If (File_file And 7) Then
                    If (File_file And FileAttribute.System) = FileAttribute.System Then
                        MsgBox("そのファイル名は使用できません。" & vbCrLf & "別のファイル名にして下さい。", MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "ファイル出力エラー")
                    ElseIf (File_file And FileAttribute.Hidden) = FileAttribute.Hidden Then
                        MsgBox("そのファイル名は使用できません。" & vbCrLf & "別のファイル名にして下さい。", MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "ファイル出力エラー")
                    ElseIf (File_file And FileAttribute.ReadOnly) = FileAttribute.ReadOnly Then
                        MsgBox("次のファイルは書き込み禁止になっています。" & vbCrLf & CommonDialog1Save.FileName, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "ファイル出力エラー")
                    End If
                Else
                    File_file = MsgBox("次のファイルは既に存在します。上書きしてもよろしいですか？" & vbCrLf & CommonDialog1Save.FileName, MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation, "ファイル出力")
                    If File_file = MsgBoxResult.Yes Then Exit Do
                End If
            Else
                'ファイルのオープンをチェック
                F_No = FreeFile()
                FileOpen(F_No, CommonDialog1Save.FileName, OpenMode.Output)
                FileClose(F_No)
                Exit Do
            End If
        Loop

        temp_Path = CommonDialog1Save.FileName
        ' Keeps the folder part before the last backslash; a name without one leaves the previous
        ' folder.
        Slash_pos = InStrRev(temp_Path, "\")
        If Slash_pos > 0 Then
            int_Dir_Name = VB.Left(temp_Path, Slash_pos - 1)
        End If

        起動.書き出しpath = int_Dir_Name
        ' Single quotes in the path are doubled so the SQL literal stays intact.
        mySQL = " update 起動 set 書き出しpath =  '" & Replace(起動.書き出しpath, "'", "''") & "' "
        dbsmMst.Execute(mySQL)

        ' Case-sensitive suffix test: .csv clears 出力ファイル.Time, .txt sets it, any other ending
        ' leaves it unchanged.
        If VB.Right(CommonDialog1Save.FileName, 4) = ".csv" Then
            '.csvだったー
            出力ファイル.Time = False
        ElseIf VB.Right(CommonDialog1Save.FileName, 4) = ".txt" Then
            '.txtだったー
            出力ファイル.Time = True
        End If

        Write_Dlg = True

        Exit Function

ErrHandler:
        ' Closes F_No in case the test write had it open.
        FileClose(F_No)
        Write_Dlg = False
        If Err.Number = 32755 Then
            ' --- 何もしない（キャンセルでＯＫ）
            'エラー処理を実行せずにメソッドを終了
        ElseIf Err.Number = 75 Then
            MsgBox("ファイルを書き込めませんでした。" & vbCrLf & "書き込み禁止になっています。", MsgBoxStyle.Exclamation, "ファイル出力エラー")
        Else
            MsgBox("ファイルを書き込めませんでした。" & vbCrLf & "Error=" & CInt(Err.Number) & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "ファイル出力エラー")
        End If
    End Function
    ''' <summary>
    ''' Copies the filtered rows, sorted by month, day, hour, minute and second, into the shared
    ''' タイムカードテンプ array, then prints a header and one line per row to F_No.
    ''' </summary>
    Private Sub Write_AllData_CSV()
        Dim csv_errchk As Boolean
        Dim i As Short
        Dim tmp_cnt As Short
        Dim tmp_data As Short
        Dim rec_open As Boolean
        'エラー処理
        On Error GoTo ErrHandler

        'レコードセットのオープン
        If opt当月.Checked = True Then
            recTmp = dbsmTmp.OpenRecordset("SELECT * FROM タイムカードテンプ where (移行マーク = '全') and (月マーク = '01') order by 月,日,時,分,秒;")
        Else
            recTmp = dbsmTmp.OpenRecordset("SELECT * FROM タイムカードテンプ where (移行マーク = '全') order by 月,日,時,分,秒;")
        End If
        rec_open = True

        'レコードがある？
        If recTmp.RecordCount > 0 Then
            With recTmp

                ' RecordCount sizes the copy loop, so it must be the full count; above 32767 rows
                ' CShort overflows and the error path runs.
                recTmp.MoveLast()
                recTmp.MoveFirst()

                '配列に一時保管
                tmp_cnt = CShort(recTmp.RecordCount)
                For tmp_data = 0 To tmp_cnt - 1
                    タイムカードテンプ(tmp_data).月 = CStr(Trim$(recTmp.Fields(0).Value)).ToCharArray
                    タイムカードテンプ(tmp_data).日 = CStr(Trim$(recTmp.Fields(1).Value)).ToCharArray
                    タイムカードテンプ(tmp_data).時 = CStr(Trim$(recTmp.Fields(2).Value)).ToCharArray
                    タイムカードテンプ(tmp_data).分 = CStr(Trim$(recTmp.Fields(3).Value)).ToCharArray
                    タイムカードテンプ(tmp_data).IDコード = CStr(Trim$(recTmp.Fields(5).Value)).ToCharArray
                    タイムカードテンプ(tmp_data).入退 = CStr(Trim$(recTmp.Fields(6).Value)).ToCharArray
                    タイムカードテンプ(tmp_data).異例コード = CStr(Trim$(recTmp.Fields(7).Value)).ToCharArray
                    タイムカードテンプ(tmp_data).端末コード = CStr(Trim$(recTmp.Fields(12).Value)).ToCharArray
                    recTmp.MoveNext()
                Next tmp_data

            End With '"recTmp
        End If

        ' For an empty set tmp_cnt stays 0, so only the header line is written.
        recTmp.Close() ' "レコードセットクローズ
        rec_open = False

        'CSVファイルを一旦ダンプする
        'フィールド名書き込み
        Print(F_No, "No.")
        Print(F_No, ",端末番号")
        Print(F_No, ",月")
        Print(F_No, ",日")
        Print(F_No, ",時")
        Print(F_No, ",分")
        Print(F_No, ",IDコード")
        Print(F_No, ",入退")
        PrintLine(F_No, ",異例コード")


        'ファイルに書き込み
        tmp_data = 0
        For i = 0 To CShort(tmp_cnt - 1)
            'csvファイルの場合
            tmp_data = i + 1
            Print(F_No, tmp_data)
            Print(F_No, "," & CStr(タイムカードテンプ(i).端末コード))
            Print(F_No, "," & CStr(タイムカードテンプ(i).月))
            Print(F_No, "," & CStr(タイムカードテンプ(i).日))
            Print(F_No, "," & CStr(タイムカードテンプ(i).時))
            Print(F_No, "," & CStr(タイムカードテンプ(i).分))
            Print(F_No, "," & CStr(タイムカードテンプ(i).IDコード))
            ' 0 prints as 入 and any other number as 退, overwriting the array entry; a non-numeric
            ' value raises an error and goes to ErrHandler.
            If Integer.Parse(CStr(タイムカードテンプ(i).入退)) = 0 Then
                タイムカードテンプ(i).入退 = "入".ToCharArray
            Else
                タイムカードテンプ(i).入退 = "退".ToCharArray
            End If
            Print(F_No, "," & CStr(タイムカードテンプ(i).入退))
            PrintLine(F_No, "," & CStr(タイムカードテンプ(i).異例コード))
        Next i

        Exit Sub
ErrHandler:
        ' rec_open shows whether the recordset still needs closing; re-raising after the message
        ' hands the error to the caller's handler.
        If rec_open Then recTmp.Close()
        FileClose(F_No)
        'エラー処理
        MsgBox("ファイルを書き込めませんでした。" & vbCrLf & "Error=" & CInt(Err.Number) & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "全打刻ファイル出力エラー")
        Err.Raise(Err.Number, , Err.Description)

        Exit Sub

    End Sub
	Private Sub CmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
		

	End Sub
End Class
