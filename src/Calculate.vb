' Turns raw time-clock punches into work-time figures in minutes, counted from 00:00, with "  :  "
' marking an empty punch. There are two paths. In the card path, 打刻カード日付_Set fills the shared 打刻日付
' table with the dates and calendar designations of one closing-day period; a card loader then
' reads one person's punches per day slot into 打刻; 打刻カード_計算 runs Calc勤務時間 on each dated slot. In
' the daily-report path, the 日報 loaders read one given day for every person into 打刻 or 全打刻,
' indexed by person, and 日報データ_計算 runs Calc勤務時間 per person. All steps talk only through
' module-level arrays and totals, so they must run in that order on the same rows.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Module Calculate

	''' <summary>
	''' Four fixed five-character "HH:MM" texts for one row: the first entry/exit pair and the
	''' second entry/exit pair. The loaders reset each field to "  :  ", which Func_CInt_Hour_Min
	''' turns into its invalid value, so a punch that is never filled invalidates its pair in
	''' Calc勤務時間.
	''' </summary>
	Public Structure 打刻_def
		<VBFixedString(5), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=5)> Public 入1打刻データ() As Char
		<VBFixedString(5), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=5)> Public 退1打刻データ() As Char
		<VBFixedString(5), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=5)> Public 入2打刻データ() As Char
		<VBFixedString(5), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=5)> Public 退2打刻データ() As Char
	End Structure

	''' <summary>
	''' Twelve fixed five-character punch slots, filled in time order by the 全データ loaders with no
	''' entry/exit interpretation; "  :  " marks a free slot, and the first free slot receives the
	''' next punch.
	''' </summary>
	Public Structure 全打刻_def
		<VBFixedString(5), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=5)> Public 打刻1データ() As Char
		<VBFixedString(5), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=5)> Public 打刻2データ() As Char
		<VBFixedString(5), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=5)> Public 打刻3データ() As Char
		<VBFixedString(5), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=5)> Public 打刻4データ() As Char
		<VBFixedString(5), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=5)> Public 打刻5データ() As Char
		<VBFixedString(5), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=5)> Public 打刻6データ() As Char
		<VBFixedString(5), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=5)> Public 打刻7データ() As Char
		<VBFixedString(5), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=5)> Public 打刻8データ() As Char
		<VBFixedString(5), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=5)> Public 打刻9データ() As Char
		<VBFixedString(5), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=5)> Public 打刻10データ() As Char
		<VBFixedString(5), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=5)> Public 打刻11データ() As Char
		<VBFixedString(5), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=5)> Public 打刻12データ() As Char
	End Structure

	''' <summary>
	''' Per-row result written only by Calc勤務時間, all in minutes. The four time fields hold the
	''' parsed punches (rounded under rounding method 0), with -1 for an invalid second pair. The
	''' other fields hold the computed category figures. A row whose first entry is invalid stays
	''' all zero.
	''' </summary>
	Public Structure 勤務計算結果_def
		Dim 入場1時刻 As Short '入場時刻１
		Dim 退場1時刻 As Short '退場時刻１
		Dim 入場2時刻 As Short '入場時刻２
		Dim 退場2時刻 As Short '退場時刻２
		Dim 就業時間 As Short '就業時間
		Dim 遅早時間 As Short '遅早時間
		Dim 残業時間 As Short '残業時間
		Dim 早出時間 As Short '早出時間
		Dim 深夜時間 As Short '深夜時間
		Dim 休日時間 As Short '休日時間
		Dim 法定外時間 As Short '法定外時間
		Dim 勤務時間 As Short '勤務時間
	End Structure


	''' <summary>
	''' One slot of the period table. 年 = 0 marks an unused slot, which every later loop skips. 休日指定
	''' is the trimmed fourth column of the matching カレンダー row, or "平日" when no row exists, and it
	''' selects the branch taken in Calc勤務時間.
	''' </summary>
	Public Structure 打刻日付_def
		Dim 年 As Short
		Dim 月 As Short
		Dim 日 As Short
		Dim 休日指定 As String
	End Structure

	''' <summary>
	''' Start and end month/day values, each held as a fixed two-character text.
	''' </summary>
	Public Structure 処理月_def
		<VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 開始月1() As Char
		<VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 開始日1() As Char
		<VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 開始月2() As Char
		<VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 開始日2() As Char
		<VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 終了月1() As Char
		<VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 終了日1() As Char
		<VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 終了月2() As Char
		<VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 終了日2() As Char
	End Structure

	Public Youbi(8) As Object
	''' <summary>
	''' Processing year and month as text; the date routines convert them with CShort, so both must
	''' hold numeric text before those routines run.
	''' </summary>
	Public 処理年次 As String
	Public 処理月次 As String
	Public Syori_NenTuki_moto As String
	''' <summary>
	''' Period bounds written by 処理日_Set and 日報日付_Set; 打刻カード日付_Set derives the same range into 打刻日付
	''' but leaves these untouched.
	''' </summary>
	Public 処理開始日 As Date
	Public 処理終了日 As Date
	''' <summary>
	''' Category number forced for "特日" days in 打刻カード_計算; the 全データ loaders also use the same value
	''' as the index of the eleventh slot.
	''' </summary>
	Public Const KUBUN10 As Integer = 10

	''' <summary>
	''' Shared 301-row tables. In the card path, rows 0–31 are day slots aligned with 打刻日付. In the
	''' daily-report path, row i is a person, with regular persons first and 名寄せ persons after them.
	''' Calc勤務時間 reads 打刻 and writes 勤務データ at the same index.
	''' </summary>
	Public 打刻(300) As 打刻_def
	Public 全打刻(300) As 全打刻_def
	Public 勤務データ(300) As 勤務計算結果_def
	Public 打刻日付(300) As 打刻日付_def

	''' <summary>
	''' Number of rows whose category value came out nonzero; both calculate routines reset these
	''' and Calc勤務時間 increments them.
	''' </summary>
	Public 就業_回数, 遅早_回数, 残業_回数, 早出_回数, 深夜_回数, 休日_回数, 法定外_回数, 勤務_回数 As Short '勤務項目の回数
	''' <summary>
	''' Running sums in minutes for the same categories, held as Integer, wider than the per-row
	''' Short values they accumulate.
	''' </summary>
	Public 就業_合計, 遅早_合計, 残業_合計, 早出_合計, 深夜_合計, 休日_合計, 法定外_合計, 勤務_合計 As Integer '勤務項目の合計

	''' <summary>
	''' Sets 処理開始日 and 処理終了日 from the processing month and DB_FILE.締め日. With 締め日 31 the range is the
	''' whole processing month. A smaller closing day that falls before the previous month's end
	''' gives a range from the day after 締め日 in the previous month to 締め日 in the processing month.
	''' Example: processing month 3 and 締め日 20 give the 21st of month 2 through the 20th of month 3.
	''' </summary>
	Public Sub 処理日_Set()
		'処理日自動計算 (基本処理日変更時処理方法が１（末日自動）の場合に処理日設定)
		Dim 前月年, 前月月, 月日数 As Short
		Dim 処理年, 処理月 As Short

		処理年 = CShort(処理年次)
		処理月 = CShort(処理月次)

		If DB_FILE.締め日 = 31 Then '締め日が末日なら
			前月年 = 処理年
			前月月 = 処理月
		Else
			' January rolls back to December of the previous year.
			If 処理月 = 1 Then
				前月年 = 処理年 - 1
				前月月 = 12
			Else
				前月年 = 処理年
				前月月 = 処理月 - 1
			End If
		End If

		月日数 = GetDaysOfMonth(前月年, 前月月)

		' A previous-month part exists only when the closing day is earlier than the previous
		' month's last day; otherwise the range starts on day 1.
		If DB_FILE.締め日 <> 31 And DB_FILE.締め日 < 月日数 Then
			処理開始日 = DateValue(前月年 & "/" & 前月月 & "/" & Str(DB_FILE.締め日 + 1))
			処理終了日 = DateValue(処理年 & "/" & VB6.Format(処理月, "00") & "/" & Str(DB_FILE.締め日))
		Else
			' A closing day not below the previous month's length, e.g. 締め日 30 after a 28-day
			' month, collapses the range to day 1 through day 締め日 of the processing month. With
			' 締め日 31, 月日数 already holds the processing month's own length.
			If DB_FILE.締め日 <> 31 Then
				前月年 = 処理年
				前月月 = 処理月
				月日数 = DB_FILE.締め日
			End If
			処理開始日 = DateValue(前月年 & "/" & 前月月 & "/01")
			処理終了日 = DateValue(処理年 & "/" & VB6.Format(処理月, "00") & "/" & Str(月日数))
		End If

	End Sub

	''' <summary>
	''' Fills 打刻日付 slots 0–31 with the dates of one card period plus each date's calendar
	''' designation. Returns 0, or the error number on failure. The layout gives each day number a
	''' fixed slot whatever the month lengths; slots without a date get 年 = 0.
	''' </summary>
	Public Function 打刻カード日付_Set() As Short
		'打刻カード日付設定
		On Error GoTo ERROR_CODE
		Dim i, k As Short
		Dim l As Short '締め日対応処理年
		Dim s_mon As Short '締め日対応処理月
		Dim year, mon, day As Short
		Dim 処理年, 処理月 As Short
		Dim 月日数 As Short '処理年月の月日数
		Dim 前月年, 前月月, 前月日数 As Short '当月の前月年、前月月、前月日数
		'カード月の処理月の締め日当日分、月末日までの日数を計算

		処理年 = CShort(処理年次)
		処理月 = CShort(処理月次)

		If DB_FILE.締め日 = 31 Then '締め日が末日なら
			前月年 = 処理年
			前月月 = 処理月
		Else
			If 処理月 = 1 Then
				前月年 = 処理年 - 1
				前月月 = 12
			Else
				前月年 = 処理年
				前月月 = 処理月 - 1
			End If
		End If
		前月日数 = GetDaysOfMonth(前月年, 前月月)

		' Split period. Slots start at day 締め日+1 of the previous month, and l keeps counting up to
		' 32 through empty padding slots before the processing month begins. So processing-month
		' day d always lands in slot 31−締め日+d, and 締め日 itself in slot 31. Example: 締め日 20 after a
		' 30-day month gives days 21–30 in slots 0–9, empty slots 10–11, and days 1–20 in slots
		' 12–31.
		If DB_FILE.締め日 <> 31 And DB_FILE.締め日 < 前月日数 Then
			l = DB_FILE.締め日 + 1
			s_mon = 1

			For k = 0 To 31

				If l <= 前月日数 Then
					打刻日付(CShort(k)).年 = 前月年
					打刻日付(CShort(k)).月 = 前月月
					打刻日付(CShort(k)).日 = l
					l = l + 1
				ElseIf l <= 31 + 1 Then
					打刻日付(CShort(k)).年 = 0
					打刻日付(CShort(k)).月 = 0
					打刻日付(CShort(k)).日 = 0
					l = l + 1
				Else
					' The processing month is filled only up to the closing day.
					If DB_FILE.締め日 >= s_mon Then
						打刻日付(CShort(k)).年 = 処理年
						打刻日付(CShort(k)).月 = 処理月
						打刻日付(CShort(k)).日 = s_mon
						s_mon = s_mon + 1
					Else
						打刻日付(CShort(k)).年 = 0
						打刻日付(CShort(k)).月 = 0
						打刻日付(CShort(k)).日 = 0
					End If
				End If

			Next k
		Else
			' Single-month period: when 締め日 is not 31 but reaches the previous month's length, the
			' period becomes days 1 through 締め日 of the processing month. With 31, 前月 already
			' equals the processing month.
			If DB_FILE.締め日 <> 31 Then
				前月年 = 処理年
				前月月 = 処理月
				前月日数 = DB_FILE.締め日
			End If
			l = 1
			s_mon = 1

			For k = 0 To 31

				' Slot 0 stays empty so that day d sits in slot d, e.g. day 15 in slot 15,
				' matching the fixed-slot idea of the split layout.
				If k = 0 Then
					打刻日付(CShort(k)).年 = 0
					打刻日付(CShort(k)).月 = 0
					打刻日付(CShort(k)).日 = 0
				ElseIf l <= 前月日数 Then
					打刻日付(CShort(k)).年 = 前月年
					打刻日付(CShort(k)).月 = 前月月
					打刻日付(CShort(k)).日 = l
					l = l + 1
				Else
					打刻日付(CShort(k)).年 = 0
					打刻日付(CShort(k)).月 = 0
					打刻日付(CShort(k)).日 = 0
				End If
			Next 
		End If

		' Second pass: each filled slot is looked up in the カレンダー table by zero-padded year, month
		' and day, and the result later steers Calc勤務時間.
		For k = 0 To 31

			With 打刻日付(CShort(k))
				If .年 <> 0 Then
					'再度休日指定取得
					DB_FILE.recCal = DB_FILE.dbsmCal.OpenRecordset("SELECT * FROM カレンダー where (年 = '" & VB6.Format(.年, "0000") & "' and 月 = '" & VB6.Format(.月, "00") & "' and 日 = '" & VB6.Format(.日, "00") & "') order by 年,月,日; ")
					' Column index 3 of the matched row becomes the designation; a date missing
					' from the calendar counts as a weekday.
					If DB_FILE.recCal.RecordCount > 0 Then
						.休日指定 = Trim(DB_FILE.recCal.Fields(3).Value) 'データ作成年に一致する休日データが存在
					Else
						.休日指定 = "平日"

					End If
					DB_FILE.recCal.Close()
				End If
			End With
		Next 
		Return 0
' Any runtime error, such as non-numeric 処理年次 or a database failure, lands here and returns its
' number; slots already written keep their values.
ERROR_CODE: 
		Return Err.Number
	End Function

	''' <summary>
	''' Loads one person's punches for each dated card slot into 打刻, mapping each day's records to
	''' at most two entry/exit pairs according to EX_FILE.KisyuInfo.機種タイプ. It depends on 打刻カード日付_Set
	''' having run: slots with 年 = 0 are only reset, never queried. The query matches month, day and
	''' ID, with single quotes in the ID doubled.
	''' </summary>
	Public Function 打刻カード_Load(ByRef ID番号 As String) As Short

		Dim 開始 As Integer
		Dim 終了 As Integer '一日分の開始終了時刻
		Dim remcode As Integer
		Dim remcode2 As Integer
		Dim k As Short

		Dim cards(300) As String
		Dim remcode1 As String
		Dim i, ii As Integer
		Dim workstr As String
		Dim d1start(300), d1end(300) As Date
		Dim flag_disp As Short

		'個人情報を読み込む
		For k = 0 To 31
			打刻(CShort(k)).入1打刻データ = "  :  " '入場時刻１
			打刻(CShort(k)).退1打刻データ = "  :  " '退場時刻1
			打刻(CShort(k)).入2打刻データ = "  :  " '入場時刻2
			打刻(CShort(k)).退2打刻データ = "  :  " '退場時刻2
			開始 = 0 '入場１Value
			終了 = 0 '退場１Value
			' Together with 開始 and 終了 just above, these flags are cleared per slot; machine type 2
			' sets them to 1 as in1, out1, in2 and out2 get written.
			remcode = 0 '入場２Value
			remcode2 = 0 '退場２Value
			If 打刻日付(CShort(k)).年 <> 0 Then

				'対象IDコードに一致するデータのみの取得
				DB_FILE.recCard = DB_FILE.dbsmMon.OpenRecordset("SELECT * FROM タイムカード where (月 = '" & VB6.Format(打刻日付(CShort(k)).月, "00") & "' AND 日 = '" & VB6.Format(打刻日付(CShort(k)).日, "00") & "' AND IDコード = '" & Replace(ID番号, "'", "''") & "') ORDER BY 時, 分, 秒; ")

				' RecordCount is completed by moving to the last record and back before it bounds
				' the loop; an empty result skips both moves and the loop body.
				If DB_FILE.recCard.RecordCount <> 0 Then
					DB_FILE.recCard.MoveLast() 'データ個数が分からないため
					DB_FILE.recCard.MoveFirst()
				End If
				'対象月のデータ全件をカード順に対応させる。
				'次Ｋ機種タイプ
				flag_disp = 0
				ii = 0

				' Records arrive ordered by 時, 分, 秒. Fields(2) and Fields(3) supply the hour and
				' minute texts, and Fields(6) the in/out code, with "0" for entry and "1" for
				' exit.
				For i = 0 To DB_FILE.recCard.RecordCount - 1

					workstr = DB_FILE.recCard.Fields(2).Value '時を取得
					remcode1 = DB_FILE.recCard.Fields(3).Value '分を取得
					' cards() is a normalized copy of the in/out codes, read only by machine type
					' 1. The first record is forced to entry. A code equal to the previous
					' normalized code is flipped. The last of several records is forced to exit.
					' Example: raw 0,0,0,1 becomes 0,1,0,1.
					cards(i) = Trim(DB_FILE.recCard.Fields(6).Value)
					'データの最初は必ず入場とする。
					If i = 0 Then
						cards(i) = "0"
					End If
					'入場か退場かをチェック連続入場時は先のデータを入場にする。
					If i >= 1 Then
						If cards(i) = cards(i - 1) Then
							If cards(i) = "0" Then
								cards(i) = "1"
							ElseIf cards(i) = "1" Then 
								cards(i) = "0"
							End If
						End If
					End If
					'最後のデータは必ず退場とする。
					If i <> 0 And i = DB_FILE.recCard.RecordCount - 1 Then
						cards(i) = "1"
					End If
					'機種タイプ出し分け
					If EX_FILE.KisyuInfo.機種タイプ = 0 Then 'ABCG機種
						' Type 0 reads the raw code together with the Fields(7) sub-code. 0/00
						' selects in1. 1/00 selects out1 right after an in1, and out2 otherwise.
						' 0/04 selects in2. Any other pair falls back to in1. Later records
						' overwrite earlier ones in the same field. Example: 0/00, 1/00, 0/04,
						' 1/00 fill in1, out1, in2, out2.
						If Trim(DB_FILE.recCard.Fields(6).Value) = "0" And Trim(DB_FILE.recCard.Fields(7).Value) = "00" Then 'IN
							flag_disp = 0

						ElseIf Trim(DB_FILE.recCard.Fields(6).Value) = "1" And Trim(DB_FILE.recCard.Fields(7).Value) = "00" Then 'OUT
							If flag_disp = 0 Then
								flag_disp = 1
							Else
								flag_disp = 3
							End If
						ElseIf Trim(DB_FILE.recCard.Fields(6).Value) = "0" And Trim(DB_FILE.recCard.Fields(7).Value) = "04" Then 'OUT Return
							flag_disp = 2
						Else
							flag_disp = 0
						End If
						Select Case flag_disp
							Case 0
								'入場
								打刻(CShort(k)).入1打刻データ = Chang24(workstr & ":" & remcode1)
							Case 1
								'退場
								打刻(CShort(k)).退1打刻データ = Chang24(workstr & ":" & remcode1)
							Case 2
								'入場2打刻(k)
								打刻(CShort(k)).入2打刻データ = Chang24(workstr & ":" & remcode1)
							Case 3
								'退場2打刻(k)
								打刻(CShort(k)).退2打刻データ = Chang24(workstr & ":" & remcode1)
						End Select
					ElseIf EX_FILE.KisyuInfo.機種タイプ = 1 Then 'シンプルFX機種
						' Type 1 uses the normalized codes. An entry goes to pair 1 while pair 1
						' is blank, else to pair 2 while that is blank. An exit goes to out1 right
						' after an in1, and to out2 only when it is the last record. A flag of -1
						' writes nothing. Example, six records 0,1,0,1,0,1: in1, out1 and in2
						' fill, records 3 and 4 are skipped, and record 5 fills out2.
						If cards(i) = "0" Then
							If 打刻(CShort(k)).入1打刻データ = "  :  " And 打刻(CShort(k)).退1打刻データ = "  :  " Then
								flag_disp = 0
							ElseIf 打刻(CShort(k)).入2打刻データ = "  :  " And 打刻(CShort(k)).退2打刻データ = "  :  " Then
								flag_disp = 2
							Else '	何らかのエラー情報処理
								flag_disp = -1
							End If
						ElseIf cards(i) = "1" Then 
							If flag_disp = 0 Then
								flag_disp = 1
							ElseIf i = DB_FILE.recCard.RecordCount - 1 Then 
								flag_disp = 3
							Else '	何らかのエラー情報処理
								flag_disp = -1
							End If
						End If
						Select Case flag_disp
							Case 0
								'入場
								打刻(CShort(k)).入1打刻データ = Chang24(workstr & ":" & remcode1)
							Case 1
								'退場
								打刻(CShort(k)).退1打刻データ = Chang24(workstr & ":" & remcode1)
							Case 2
								'入場2打刻(k)
								打刻(CShort(k)).入2打刻データ = Chang24(workstr & ":" & remcode1)
							Case 3
								'退場2打刻(k)
								打刻(CShort(k)).退2打刻データ = Chang24(workstr & ":" & remcode1)
								' Filling out2 leaves the record loop, so no later punch of that
								' day can replace it; the recordset is still closed below.
								Exit For '  4カード目以降のデータは捨てる
						End Select
					ElseIf EX_FILE.KisyuInfo.機種タイプ = 2 AndAlso ii <= 3 Then 'さくら機種
						'１Ｋ４カード
						If Trim(DB_FILE.recCard.Fields(6).Value) = "0" Then '入場を表す
							' Type 2 reads raw codes and handles only the first four records. An
							' entry takes in1 while nothing is set, else in2 while neither in2 nor
							' out2 is set. An exit takes out1 while out1 and pair 2 are unset,
							' else out2 while out2 is unset. The flags allow each field to be
							' written once.
							If 開始 <> 1 And 終了 <> 1 And remcode <> 1 And remcode2 <> 1 Then
								flag_disp = 0
							ElseIf remcode <> 1 And remcode2 <> 1 Then 
								flag_disp = 2
							Else '	何らかのエラー情報処理
								flag_disp = -1
							End If
						ElseIf Trim(DB_FILE.recCard.Fields(6).Value) = "1" Then 
							If 終了 <> 1 And remcode <> 1 And remcode2 <> 1 Then
								flag_disp = 1
							ElseIf remcode2 <> 1 Then 
								flag_disp = 3
							Else '	何らかのエラー情報処理
								flag_disp = -1
							End If
						End If
						Select Case flag_disp
							Case 0
								'入場
								打刻(CShort(k)).入1打刻データ = Chang24(workstr & ":" & remcode1)
								開始 = 1
							Case 1
								'退場
								打刻(CShort(k)).退1打刻データ = Chang24(workstr & ":" & remcode1)
								終了 = 1
							Case 2
								'入場2打刻(k)
								打刻(CShort(k)).入2打刻データ = Chang24(workstr & ":" & remcode1)
								remcode = 1
							Case 3
								'退場2打刻(k)
								打刻(CShort(k)).退2打刻データ = Chang24(workstr & ":" & remcode1)
								remcode2 = 1
						End Select
						' ii counts every record offered to type 2, written or not, so the fifth
						' and later records of a day fail the ii <= 3 test and are ignored.
						ii = ii + 1
					End If
					DB_FILE.recCard.MoveNext()
				Next i
				' Each day's recordset is closed before the next slot reassigns DB_FILE.recCard.
				DB_FILE.recCard.Close()
			End If
		Next k
	End Function


	''' <summary>
	''' Runs the same per-day pair mapping as 打刻カード_Load, but reads the 名寄せタイムカード table. It writes
	''' the same 打刻 slots, so whichever loader runs last decides their contents for 打刻カード_計算.
	''' </summary>
	Public Function 名寄せ_打刻カード_Load(ByRef ID番号 As String) As Short
		'打刻カードをロード
		Dim 開始 As Integer
		Dim 終了 As Integer '一日分の開始終了時刻
		Dim remcode As Integer
		Dim remcode2 As Integer
		Dim k As Short

		Dim cards(300) As String
		Dim remcode1 As String
		Dim i, ii As Integer
		Dim workstr As String
		Dim d1start(300), d1end(300) As Date
		Dim flag_disp As Short

		'個人情報を読み込む
		For k = 0 To 31
			打刻(CShort(k)).入1打刻データ = "  :  " '入場時刻１
			打刻(CShort(k)).退1打刻データ = "  :  " '退場時刻1
			打刻(CShort(k)).入2打刻データ = "  :  " '入場時刻2
			打刻(CShort(k)).退2打刻データ = "  :  " '退場時刻2
			開始 = 0 '入場１Value
			終了 = 0 '退場１Value
			remcode = 0 '入場２Value
			remcode2 = 0 '退場２Value
			' Undated slots stay at "  :  " and are skipped later by 打刻カード_計算 as well.
			If 打刻日付(CShort(k)).年 <> 0 Then

				'対象IDコードに一致するデータのみの取得
				DB_FILE.recCard = DB_FILE.dbsmMon.OpenRecordset("SELECT * FROM 名寄せタイムカード where (月 = '" & VB6.Format(打刻日付(CShort(k)).月, "00") & "' AND 日 = '" & VB6.Format(打刻日付(CShort(k)).日, "00") & "' AND IDコード = '" & Replace(ID番号, "'", "''") & "') ORDER BY 時, 分, 秒; ")

				If DB_FILE.recCard.RecordCount <> 0 Then
					DB_FILE.recCard.MoveLast() 'データ個数が分からないため
					DB_FILE.recCard.MoveFirst()
				End If
				'対象月のデータ全件をカード順に対応させる。
				'次Ｋ機種タイプ
				flag_disp = 0
				ii = 0

				For i = 0 To DB_FILE.recCard.RecordCount - 1

					workstr = DB_FILE.recCard.Fields(2).Value '時を取得
					remcode1 = DB_FILE.recCard.Fields(3).Value '分を取得
					cards(i) = Trim(DB_FILE.recCard.Fields(6).Value)
					'データの最初は必ず入場とする。
					If i = 0 Then
						cards(i) = "0"
					End If
					'入場か退場かをチェック連続入場時は先のデータを入場にする。
					If i >= 1 Then
						If cards(i) = cards(i - 1) Then
							If cards(i) = "0" Then
								cards(i) = "1"
							ElseIf cards(i) = "1" Then 
								cards(i) = "0"
							End If
						End If
					End If
					'最後のデータは必ず退場とする。
					If i <> 0 And i = DB_FILE.recCard.RecordCount - 1 Then
						cards(i) = "1"
					End If
					'機種タイプ出し分け
					If EX_FILE.KisyuInfo.機種タイプ = 0 Then 'ABCG機種
						If Trim(DB_FILE.recCard.Fields(6).Value) = "0" And Trim(DB_FILE.recCard.Fields(7).Value) = "00" Then 'IN
							flag_disp = 0

						ElseIf Trim(DB_FILE.recCard.Fields(6).Value) = "1" And Trim(DB_FILE.recCard.Fields(7).Value) = "00" Then 'OUT
							If flag_disp = 0 Then
								flag_disp = 1
							Else
								flag_disp = 3
							End If
						ElseIf Trim(DB_FILE.recCard.Fields(6).Value) = "0" And Trim(DB_FILE.recCard.Fields(7).Value) = "04" Then 'OUT Return
							flag_disp = 2
						Else
							flag_disp = 0
						End If
						Select Case flag_disp
							Case 0
								'入場
								打刻(CShort(k)).入1打刻データ = Chang24(workstr & ":" & remcode1)
							Case 1
								'退場
								打刻(CShort(k)).退1打刻データ = Chang24(workstr & ":" & remcode1)
							Case 2
								'入場2打刻(k)
								打刻(CShort(k)).入2打刻データ = Chang24(workstr & ":" & remcode1)
							Case 3
								'退場2打刻(k)
								打刻(CShort(k)).退2打刻データ = Chang24(workstr & ":" & remcode1)
						End Select
					ElseIf EX_FILE.KisyuInfo.機種タイプ = 1 Then 'シンプルFX機種
						If cards(i) = "0" Then
							If 打刻(CShort(k)).入1打刻データ = "  :  " And 打刻(CShort(k)).退1打刻データ = "  :  " Then
								flag_disp = 0
							ElseIf 打刻(CShort(k)).入2打刻データ = "  :  " And 打刻(CShort(k)).退2打刻データ = "  :  " Then
								flag_disp = 2
							Else '	何らかのエラー情報処理
								flag_disp = -1
							End If
						ElseIf cards(i) = "1" Then 
							If flag_disp = 0 Then
								flag_disp = 1
							ElseIf i = DB_FILE.recCard.RecordCount - 1 Then 
								flag_disp = 3
							Else '	何らかのエラー情報処理
								flag_disp = -1
							End If
						End If
						Select Case flag_disp
							Case 0
								'入場
								打刻(CShort(k)).入1打刻データ = Chang24(workstr & ":" & remcode1)
							Case 1
								'退場
								打刻(CShort(k)).退1打刻データ = Chang24(workstr & ":" & remcode1)
							Case 2
								'入場2打刻(k)
								打刻(CShort(k)).入2打刻データ = Chang24(workstr & ":" & remcode1)
							Case 3
								'退場2打刻(k)
								打刻(CShort(k)).退2打刻データ = Chang24(workstr & ":" & remcode1)
								Exit For '  4カード目以降のデータは捨てる
						End Select
					ElseIf EX_FILE.KisyuInfo.機種タイプ = 2 AndAlso ii <= 3 Then 'さくら機種
						'１Ｋ４カード
						If Trim(DB_FILE.recCard.Fields(6).Value) = "0" Then '入場を表す
							If 開始 <> 1 And 終了 <> 1 And remcode <> 1 And remcode2 <> 1 Then
								flag_disp = 0
							ElseIf remcode <> 1 And remcode2 <> 1 Then 
								flag_disp = 2
							Else '	何らかのエラー情報処理
								flag_disp = -1
							End If
						ElseIf Trim(DB_FILE.recCard.Fields(6).Value) = "1" Then 
							If 終了 <> 1 And remcode <> 1 And remcode2 <> 1 Then
								flag_disp = 1
							ElseIf remcode2 <> 1 Then 
								flag_disp = 3
							Else '	何らかのエラー情報処理
								flag_disp = -1
							End If
						End If
						Select Case flag_disp
							Case 0
								'入場
								打刻(CShort(k)).入1打刻データ = Chang24(workstr & ":" & remcode1)
								開始 = 1
							Case 1
								'退場
								打刻(CShort(k)).退1打刻データ = Chang24(workstr & ":" & remcode1)
								終了 = 1
							Case 2
								'入場2打刻(k)
								打刻(CShort(k)).入2打刻データ = Chang24(workstr & ":" & remcode1)
								remcode = 1
							Case 3
								'退場2打刻(k)
								打刻(CShort(k)).退2打刻データ = Chang24(workstr & ":" & remcode1)
								remcode2 = 1
						End Select
						ii = ii + 1
					End If
					DB_FILE.recCard.MoveNext()
				Next i
				DB_FILE.recCard.Close()

			End If
		Next k

	End Function

	''' <summary>
	''' Resets the module totals and counts, then runs Calc勤務時間 on every dated card slot with the
	''' given category. Afterwards the totals cover exactly one card period. "特日" days are always
	''' computed under category KUBUN10 instead of KubunNo.
	''' </summary>
	Public Sub 打刻カード_計算(ByRef KubunNo As Short)

		'初期化
		就業_回数 = 0
		遅早_回数 = 0
		残業_回数 = 0
		早出_回数 = 0
		深夜_回数 = 0
		休日_回数 = 0
		法定外_回数 = 0
		勤務_回数 = 0
		就業_合計 = 0
		遅早_合計 = 0
		残業_合計 = 0
		早出_合計 = 0
		深夜_合計 = 0
		休日_合計 = 0
		法定外_合計 = 0
		勤務_合計 = 0

		Dim i, 打刻Pos As Short

		' Slots 0–31 match 打刻日付, so the results depend on 打刻カード日付_Set and a card loader having run
		' for the same period and person.
		For 打刻Pos = 0 To 31
			If 打刻日付(打刻Pos).年 <> 0 Then
				If 打刻日付(打刻Pos).休日指定 = "特日" Then
					Call Calc勤務時間(打刻日付(打刻Pos).休日指定, KUBUN10, 打刻Pos)
				Else
					Call Calc勤務時間(打刻日付(打刻Pos).休日指定, KubunNo, 打刻Pos)
				End If
			End If
		Next 

	End Sub

	''' <summary>
	''' Fills 打刻日付 like 打刻カード日付_Set and also sets 処理開始日 and 処理終了日. Dates are packed into consecutive
	''' slots from slot 0 with no padding. Example: 締め日 20 after a 30-day month gives days 21–30 in
	''' slots 0–9, days 1–20 in slots 10–29, and empty slots 30–31.
	''' </summary>
	Public Function 日報日付_Set() As Short
		'日報日付設定
		On Error GoTo ERROR_CODE
		Dim i, k As Short
		Dim l As Short '締め日対応処理年
		Dim s_mon As Short '締め日対応処理月
		Dim year, mon, day As Short
		Dim 処理年, 処理月 As Short
		Dim 月日数 As Short '処理年月の月日数
		Dim 前月年, 前月月, 前月日数 As Short '当月の前月年、前月月、前月日数
		'カード月の処理月の締め日当日分、月末日までの日数を計算

		処理年 = CShort(処理年次)
		処理月 = CShort(処理月次)

		If DB_FILE.締め日 = 31 Then '締め日が末日なら
			前月年 = 処理年
			前月月 = 処理月
		Else
			If 処理月 = 1 Then
				前月年 = 処理年 - 1
				前月月 = 12
			Else
				前月年 = 処理年
				前月月 = 処理月 - 1
			End If
		End If
		前月日数 = GetDaysOfMonth(前月年, 前月月)

		If DB_FILE.締め日 <> 31 And DB_FILE.締め日 < 前月日数 Then
			l = DB_FILE.締め日 + 1
			s_mon = 1

			For k = 0 To 31

				' Once the previous month is exhausted, the next slot continues directly with day
				' 1 of the processing month.
				If l <= 前月日数 Then
					打刻日付(CShort(k)).年 = 前月年
					打刻日付(CShort(k)).月 = 前月月
					打刻日付(CShort(k)).日 = l
					l = l + 1
				Else
					If DB_FILE.締め日 >= s_mon Then
						打刻日付(CShort(k)).年 = 処理年
						打刻日付(CShort(k)).月 = 処理月
						打刻日付(CShort(k)).日 = s_mon
						s_mon = s_mon + 1
					Else
						打刻日付(CShort(k)).年 = 0
						打刻日付(CShort(k)).月 = 0
						打刻日付(CShort(k)).日 = 0
					End If
				End If

			Next k
			処理開始日 = DateValue(CStr(前月年) & "/" & CStr(前月月) & "/" & Str(DB_FILE.締め日 + 1))
			処理終了日 = DateValue(CStr(処理年) & "/" & CStr(処理月) & "/" & Str(DB_FILE.締め日))
		Else
			' In the single-month case, day d lands in slot d−1; the card layout instead leaves
			' slot 0 empty.
			If DB_FILE.締め日 <> 31 Then
				前月年 = 処理年
				前月月 = 処理月
				前月日数 = DB_FILE.締め日
			End If
			l = 1
			s_mon = 1

			For k = 0 To 31

				If l <= 前月日数 Then
					打刻日付(CShort(k)).年 = 前月年
					打刻日付(CShort(k)).月 = 前月月
					打刻日付(CShort(k)).日 = l
					l = l + 1
				Else
					打刻日付(CShort(k)).年 = 0
					打刻日付(CShort(k)).月 = 0
					打刻日付(CShort(k)).日 = 0
				End If
			Next 
			処理開始日 = DateValue(CStr(前月年) & "/" & CStr(前月月) & "/01")
			処理終了日 = DateValue(CStr(処理年) & "/" & CStr(処理月) & "/" & Str(前月日数))

		End If

		' Same calendar lookup as the card routine; a date missing from カレンダー becomes "平日".
		For k = 0 To 31

			With 打刻日付(CShort(k))
				If .年 <> 0 Then
					'再度休日指定取得
					DB_FILE.recCal = DB_FILE.dbsmCal.OpenRecordset("SELECT * FROM カレンダー where (年 = '" & VB6.Format(.年, "0000") & "' and 月 = '" & VB6.Format(.月, "00") & "' and 日 = '" & VB6.Format(.日, "00") & "') order by 年,月,日; ")
					If DB_FILE.recCal.RecordCount > 0 Then
						.休日指定 = Trim(DB_FILE.recCal.Fields(3).Value) 'データ作成年に一致する休日データが存在
					Else
						.休日指定 = "平日"

					End If
					DB_FILE.recCal.Close()
				End If
			End With
		Next 


		Return 0
ERROR_CODE: 
		Return Err.Number
	End Function

	''' <summary>
	''' Loads the given month and day for every regular person into 打刻(i), where i is the person's
	''' index in DB_FILE.個人. It uses the same per-machine-type pair mapping as 打刻カード_Load. Rows 0 to
	''' 対象個人数−1 are reset and overwritten whether or not the person has punches, and 打刻日付 is not
	''' consulted.
	''' </summary>
	Public Function 日報データ_Load(ByRef 月 As Short, ByRef 日 As Short) As Short
		'データをロード
		Dim 開始 As Integer
		Dim 終了 As Integer '一日分の開始終了時刻
		Dim remcode As Integer
		Dim remcode2 As Integer

		Dim k, i As Short '個人番号
		Dim cards(300) As String
		Dim remcode1 As String
		Dim ii As Integer
		Dim workstr As String
		Dim aa As Date
		Dim d1start(300), d1end(300) As Date
		Dim flag_disp As Short
		'個人情報を読み込む
		For i = 0 To DB_FILE.対象個人数 - 1
			打刻(i).入1打刻データ = "  :  " '入場時刻１
			打刻(i).退1打刻データ = "  :  " '退場時刻1
			打刻(i).入2打刻データ = "  :  " '入場時刻2
			打刻(i).退2打刻データ = "  :  " '退場時刻2
			開始 = 0 '入場１Value
			終了 = 0 '退場１Value
			remcode = 0 '入場２Value
			remcode2 = 0 '退場２Value

			'対象IDコードに一致するデータのみの取得
			DB_FILE.recCard = DB_FILE.dbsmMon.OpenRecordset("SELECT * FROM タイムカード where (月 = '" & VB6.Format(月, "00") & "' AND 日 = '" & VB6.Format(日, "00") & "' AND IDコード = '" & Replace(DB_FILE.個人(i).ＩＤ, "'", "''") & "') ORDER BY 時, 分, 秒; ")

			If DB_FILE.recCard.RecordCount <> 0 Then
				DB_FILE.recCard.MoveLast() 'データ個数が分からないため
				DB_FILE.recCard.MoveFirst()
			End If
			'対象月のデータ全件をカード順に対応させる。
			'次Ｋ機種タイプ
			flag_disp = 0
			ii = 0

			' Here k walks the records and i is the person, the reverse of the card loaders'
			' naming; the per-day flags above are reset per person.
			For k = 0 To DB_FILE.recCard.RecordCount - 1

				workstr = DB_FILE.recCard.Fields(2).Value '時を取得
				remcode1 = DB_FILE.recCard.Fields(3).Value '分を取得
				cards(k) = Trim(DB_FILE.recCard.Fields(6).Value)
				'データの最初は必ず入場とする。
				If k = 0 Then
					cards(k) = "0"
				End If
				'入場か退場かをチェック連続入場時は先のデータを入場にする。
				If k >= 1 Then
					If cards(k) = cards(k - 1) Then
						If cards(k) = "0" Then
							cards(k) = "1"
						ElseIf cards(k) = "1" Then 
							cards(k) = "0"
						End If
					End If
				End If
				'最後のデータは必ず退場とする。
				If k <> 0 And k = DB_FILE.recCard.RecordCount - 1 Then
					cards(k) = "1"
				End If
				'機種タイプ出し分け
				If EX_FILE.KisyuInfo.機種タイプ = 0 Then 'ABCG機種
					If Trim(DB_FILE.recCard.Fields(6).Value) = "0" And Trim(DB_FILE.recCard.Fields(7).Value) = "00" Then 'IN
						flag_disp = 0

					ElseIf Trim(DB_FILE.recCard.Fields(6).Value) = "1" And Trim(DB_FILE.recCard.Fields(7).Value) = "00" Then 'OUT
						If flag_disp = 0 Then
							flag_disp = 1
						Else
							flag_disp = 3
						End If
					ElseIf Trim(DB_FILE.recCard.Fields(6).Value) = "0" And Trim(DB_FILE.recCard.Fields(7).Value) = "04" Then 'OUT Return
						flag_disp = 2
					Else
						flag_disp = 0
					End If
					Select Case flag_disp
						Case 0
							'入場
							打刻(i).入1打刻データ = Chang24(workstr & ":" & remcode1)
						Case 1
							'退場
							打刻(i).退1打刻データ = Chang24(workstr & ":" & remcode1)
						Case 2
							'入場2打刻(k)
							打刻(i).入2打刻データ = Chang24(workstr & ":" & remcode1)
						Case 3
							'退場2打刻(k)
							打刻(i).退2打刻データ = Chang24(workstr & ":" & remcode1)
					End Select
				ElseIf EX_FILE.KisyuInfo.機種タイプ = 1 Then 'シンプルFX機種
					If cards(k) = "0" Then
						If 打刻(i).入1打刻データ = "  :  " And 打刻(i).退1打刻データ = "  :  " Then
							flag_disp = 0
						ElseIf 打刻(i).入2打刻データ = "  :  " And 打刻(i).退2打刻データ = "  :  " Then
							flag_disp = 2
						Else '	何らかのエラー情報処理
							flag_disp = -1
						End If
					ElseIf cards(k) = "1" Then 
						If flag_disp = 0 Then
							flag_disp = 1
						ElseIf k = DB_FILE.recCard.RecordCount - 1 Then 
							flag_disp = 3
						Else '	何らかのエラー情報処理
							flag_disp = -1
						End If
					End If
					Select Case flag_disp
						Case 0
							'入場
							打刻(i).入1打刻データ = Chang24(workstr & ":" & remcode1)
						Case 1
							'退場
							打刻(i).退1打刻データ = Chang24(workstr & ":" & remcode1)
						Case 2
							'入場2打刻(k)
							打刻(i).入2打刻データ = Chang24(workstr & ":" & remcode1)
						Case 3
							'退場2打刻(k)
							打刻(i).退2打刻データ = Chang24(workstr & ":" & remcode1)
							Exit For '  4カード目以降のデータは捨てる
					End Select
				ElseIf EX_FILE.KisyuInfo.機種タイプ = 2 AndAlso ii <= 3 Then 'さくら機種
					'１Ｋ４カード
					If Trim(DB_FILE.recCard.Fields(6).Value) = "0" Then '入場を表す
						If 開始 <> 1 And 終了 <> 1 And remcode <> 1 And remcode2 <> 1 Then
							flag_disp = 0
						ElseIf remcode <> 1 And remcode2 <> 1 Then 
							flag_disp = 2
						Else '	何らかのエラー情報処理
							flag_disp = -1
						End If
					ElseIf Trim(DB_FILE.recCard.Fields(6).Value) = "1" Then 
						If 終了 <> 1 And remcode <> 1 And remcode2 <> 1 Then
							flag_disp = 1
						ElseIf remcode2 <> 1 Then 
							flag_disp = 3
						Else '	何らかのエラー情報処理
							flag_disp = -1
						End If
					End If
					Select Case flag_disp
						Case 0
							'入場
							打刻(i).入1打刻データ = Chang24(workstr & ":" & remcode1)
							開始 = 1
						Case 1
							'退場
							打刻(i).退1打刻データ = Chang24(workstr & ":" & remcode1)
							終了 = 1
						Case 2
							'入場2打刻(k)
							打刻(i).入2打刻データ = Chang24(workstr & ":" & remcode1)
							remcode = 1
						Case 3
							'退場2打刻(k)
							打刻(i).退2打刻データ = Chang24(workstr & ":" & remcode1)
							remcode2 = 1
					End Select
					ii = ii + 1
				End If
				DB_FILE.recCard.MoveNext()
			Next k
			DB_FILE.recCard.Close()

		Next i
	End Function


	''' <summary>
	''' Same as 日報データ_Load but for 名寄せ persons, reading 名寄せタイムカード. Rows continue after the regular
	''' persons: row i holds 名寄せ個人(i − 対象個人数). It must use the same 対象個人数 as the regular load to
	''' keep rows and people aligned.
	''' </summary>
	Public Function 名寄せ_日報データ_Load(ByRef 月 As Short, ByRef 日 As Short) As Short
		'データをロード
		Dim 開始 As Integer
		Dim 終了 As Integer '一日分の開始終了時刻
		Dim remcode As Integer
		Dim remcode2 As Integer

		Dim k, i As Short '個人番号
		Dim cards(300) As String
		Dim remcode1 As String
		Dim ii As Integer
		Dim workstr As String
		Dim aa As Date
		Dim d1start(300), d1end(300) As Date
		Dim flag_disp As Short
		'個人情報を読み込む
		For i = DB_FILE.対象個人数 To DB_FILE.全対象個人数 - 1
			打刻(i).入1打刻データ = "  :  " '入場時刻１
			打刻(i).退1打刻データ = "  :  " '退場時刻1
			打刻(i).入2打刻データ = "  :  " '入場時刻2
			打刻(i).退2打刻データ = "  :  " '退場時刻2
			開始 = 0 '入場１Value
			終了 = 0 '退場１Value
			remcode = 0 '入場２Value
			remcode2 = 0 '退場２Value

			'対象IDコードに一致するデータのみの取得
			DB_FILE.recCard = DB_FILE.dbsmMon.OpenRecordset("SELECT * FROM 名寄せタイムカード where (月 = '" & VB6.Format(月, "00") & "' AND 日 = '" & VB6.Format(日, "00") & "' AND IDコード = '" & Replace(DB_FILE.名寄せ個人(i - DB_FILE.対象個人数).ＩＤ, "'", "''") & "') ORDER BY 時, 分, 秒; ")

			' Same RecordCount preparation as the other loaders before the record loop.
			If DB_FILE.recCard.RecordCount <> 0 Then
				DB_FILE.recCard.MoveLast() 'データ個数が分からないため
				DB_FILE.recCard.MoveFirst()
			End If
			'対象月のデータ全件をカード順に対応させる。
			'次Ｋ機種タイプ
			flag_disp = 0
			ii = 0

			For k = 0 To DB_FILE.recCard.RecordCount - 1

				workstr = DB_FILE.recCard.Fields(2).Value '時を取得
				remcode1 = DB_FILE.recCard.Fields(3).Value '分を取得
				cards(k) = Trim(DB_FILE.recCard.Fields(6).Value)
				'データの最初は必ず入場とする。
				If k = 0 Then
					cards(k) = "0"
				End If
				'入場か退場かをチェック連続入場時は先のデータを入場にする。
				If k >= 1 Then
					If cards(k) = cards(k - 1) Then
						If cards(k) = "0" Then
							cards(k) = "1"
						ElseIf cards(k) = "1" Then 
							cards(k) = "0"
						End If
					End If
				End If
				'最後のデータは必ず退場とする。
				If k <> 0 And k = DB_FILE.recCard.RecordCount - 1 Then
					cards(k) = "1"
				End If
				'機種タイプ出し分け
				If EX_FILE.KisyuInfo.機種タイプ = 0 Then 'ABCG機種
					If Trim(DB_FILE.recCard.Fields(6).Value) = "0" And Trim(DB_FILE.recCard.Fields(7).Value) = "00" Then 'IN
						flag_disp = 0

					ElseIf Trim(DB_FILE.recCard.Fields(6).Value) = "1" And Trim(DB_FILE.recCard.Fields(7).Value) = "00" Then 'OUT
						If flag_disp = 0 Then
							flag_disp = 1
						Else
							flag_disp = 3
						End If
					ElseIf Trim(DB_FILE.recCard.Fields(6).Value) = "0" And Trim(DB_FILE.recCard.Fields(7).Value) = "04" Then 'OUT Return
						flag_disp = 2
					Else
						flag_disp = 0
					End If
					Select Case flag_disp
						Case 0
							'入場
							打刻(i).入1打刻データ = Chang24(workstr & ":" & remcode1)
						Case 1
							'退場
							打刻(i).退1打刻データ = Chang24(workstr & ":" & remcode1)
						Case 2
							'入場2打刻(k)
							打刻(i).入2打刻データ = Chang24(workstr & ":" & remcode1)
						Case 3
							'退場2打刻(k)
							打刻(i).退2打刻データ = Chang24(workstr & ":" & remcode1)
					End Select
				ElseIf EX_FILE.KisyuInfo.機種タイプ = 1 Then 'シンプルFX機種
					If cards(k) = "0" Then
						If 打刻(i).入1打刻データ = "  :  " And 打刻(i).退1打刻データ = "  :  " Then
							flag_disp = 0
						ElseIf 打刻(i).入2打刻データ = "  :  " And 打刻(i).退2打刻データ = "  :  " Then
							flag_disp = 2
						Else '	何らかのエラー情報処理
							flag_disp = -1
						End If
					ElseIf cards(k) = "1" Then 
						If flag_disp = 0 Then
							flag_disp = 1
						ElseIf k = DB_FILE.recCard.RecordCount - 1 Then 
							flag_disp = 3
						Else '	何らかのエラー情報処理
							flag_disp = -1
						End If
					End If
					Select Case flag_disp
						Case 0
							'入場
							打刻(i).入1打刻データ = Chang24(workstr & ":" & remcode1)
						Case 1
							'退場
							打刻(i).退1打刻データ = Chang24(workstr & ":" & remcode1)
						Case 2
							'入場2打刻(k)
							打刻(i).入2打刻データ = Chang24(workstr & ":" & remcode1)
						Case 3
							'退場2打刻(k)
							打刻(i).退2打刻データ = Chang24(workstr & ":" & remcode1)
							Exit For '  4カード目以降のデータは捨てる
					End Select
				ElseIf EX_FILE.KisyuInfo.機種タイプ = 2 AndAlso ii <= 3 Then 'さくら機種
					'１Ｋ４カード
					If Trim(DB_FILE.recCard.Fields(6).Value) = "0" Then '入場を表す
						If 開始 <> 1 And 終了 <> 1 And remcode <> 1 And remcode2 <> 1 Then
							flag_disp = 0
						ElseIf remcode <> 1 And remcode2 <> 1 Then 
							flag_disp = 2
						Else '	何らかのエラー情報処理
							flag_disp = -1
						End If
					ElseIf Trim(DB_FILE.recCard.Fields(6).Value) = "1" Then 
						If 終了 <> 1 And remcode <> 1 And remcode2 <> 1 Then
							flag_disp = 1
						ElseIf remcode2 <> 1 Then 
							flag_disp = 3
						Else '	何らかのエラー情報処理
							flag_disp = -1
						End If
					End If
					Select Case flag_disp
						Case 0
							'入場
							打刻(i).入1打刻データ = Chang24(workstr & ":" & remcode1)
							開始 = 1
						Case 1
							'退場
							打刻(i).退1打刻データ = Chang24(workstr & ":" & remcode1)
							終了 = 1
						Case 2
							'入場2打刻(k)
							打刻(i).入2打刻データ = Chang24(workstr & ":" & remcode1)
							remcode = 1
						Case 3
							'退場2打刻(k)
							打刻(i).退2打刻データ = Chang24(workstr & ":" & remcode1)
							remcode2 = 1
					End Select
					ii = ii + 1
				End If
				DB_FILE.recCard.MoveNext()
			Next k
			DB_FILE.recCard.Close()

		Next i
	End Function

	''' <summary>
	''' Copies every punch of one day for each regular person into the twelve slots of 全打刻(i), in
	''' time order and without entry/exit logic, reading タイムカードテンプ. All slots are reset first so the
	''' first-free-slot search starts from an empty row.
	''' </summary>
	Public Function 日報全データ_Load(ByRef 月 As Short, ByRef 日 As Short) As Short
		'全データをロード
		Dim remcode As Integer

		Dim k, i As Short '個人番号
		Dim cards(300) As String
		Dim remcode1 As String
		Dim ii As Integer
		Dim workstr As String
		Dim aa As Date
		Dim disp_num As Short '表示位置
		Dim kubun As Short
		'個人情報を読み込む
		For i = 0 To DB_FILE.対象個人数 - 1
			全打刻(i).打刻1データ = "  :  "
			全打刻(i).打刻2データ = "  :  "
			全打刻(i).打刻3データ = "  :  "
			全打刻(i).打刻4データ = "  :  "
			全打刻(i).打刻5データ = "  :  "
			全打刻(i).打刻6データ = "  :  "
			全打刻(i).打刻7データ = "  :  "
			全打刻(i).打刻8データ = "  :  "
			全打刻(i).打刻9データ = "  :  "
			全打刻(i).打刻10データ = "  :  "
			全打刻(i).打刻11データ = "  :  "
			全打刻(i).打刻12データ = "  :  "
			'対象IDコードに一致するデータのみの取得
			DB_FILE.recCard = DB_FILE.dbsmMon.OpenRecordset("SELECT * FROM タイムカードテンプ where (月 = '" & VB6.Format(月, "00") & "' AND 日 = '" & VB6.Format(日, "00") & "' AND IDコード = '" & Replace(DB_FILE.個人(i).ＩＤ, "'", "''") & "') ORDER BY 時, 分, 秒; ")


			If DB_FILE.recCard.RecordCount <> 0 Then
				DB_FILE.recCard.MoveLast() 'データ個数が分からないため
				DB_FILE.recCard.MoveFirst()
			End If
			'対象月のデータ全件をカード順に対応させる。
			For k = 0 To DB_FILE.recCard.RecordCount - 1
				' -1 means no slot; a record still at -1 matches no Case below and is dropped.
				disp_num = -1
				workstr = DB_FILE.recCard.Fields(2).Value '時を取得
				remcode1 = DB_FILE.recCard.Fields(3).Value '分を取得
				cards(k) = Trim(DB_FILE.recCard.Fields(6).Value)
				'最後のデータでない場合空テーブルを探す。

				If 全打刻(i).打刻1データ = "  :  " Then
					' The first blank slot among slots 1–11 takes the record; since slots fill in
					' order, records 0–10 go to slots 1–11.
					disp_num = 0
				ElseIf 全打刻(i).打刻2データ = "  :  " Then 
					disp_num = 1
				ElseIf 全打刻(i).打刻3データ = "  :  " Then 
					disp_num = 2
				ElseIf 全打刻(i).打刻4データ = "  :  " Then 
					disp_num = 3
				ElseIf 全打刻(i).打刻5データ = "  :  " Then 
					disp_num = 4
				ElseIf 全打刻(i).打刻6データ = "  :  " Then 
					disp_num = 5
				ElseIf 全打刻(i).打刻7データ = "  :  " Then 
					disp_num = 6
				ElseIf 全打刻(i).打刻8データ = "  :  " Then 
					disp_num = 7
				ElseIf 全打刻(i).打刻9データ = "  :  " Then 
					disp_num = 8
				ElseIf 全打刻(i).打刻10データ = "  :  " Then 
					disp_num = 9
				ElseIf 全打刻(i).打刻11データ = "  :  " Then 
					disp_num = KUBUN10
				End If
				'最後のデータの場合

				If DB_FILE.recCard.RecordCount > 11 Then
					'場合12行目が既に埋まっている。
					If k = DB_FILE.recCard.RecordCount - 1 Then
						'最終データである場合
						disp_num = 11
					End If
				End If

				' When the day has more than 11 records, the last record is forced into slot 12
				' and the loop stops. Records between the eleventh and the last are dropped.
				' Example with 14 records: records 0–10 fill slots 1–11, records 11 and 12 are
				' dropped, record 13 fills slot 12. With 11 or fewer records, slot 12 stays blank.
				Select Case disp_num
					Case 0
						'1行目
						全打刻(i).打刻1データ = Chang24(workstr & ":" & remcode1)
					Case 1
						'2行目
						全打刻(i).打刻2データ = Chang24(workstr & ":" & remcode1)
					Case 2
						'3行目
						全打刻(i).打刻3データ = Chang24(workstr & ":" & remcode1)
					Case 3
						'4行目
						全打刻(i).打刻4データ = Chang24(workstr & ":" & remcode1)
					Case 4
						'5行目
						全打刻(i).打刻5データ = Chang24(workstr & ":" & remcode1)
					Case 5
						'6行目
						全打刻(i).打刻6データ = Chang24(workstr & ":" & remcode1)
					Case 6
						'7行目
						全打刻(i).打刻7データ = Chang24(workstr & ":" & remcode1)
					Case 7
						'8行目
						全打刻(i).打刻8データ = Chang24(workstr & ":" & remcode1)
					Case 8
						'9行目
						全打刻(i).打刻9データ = Chang24(workstr & ":" & remcode1)
					Case 9
						'10行目
						全打刻(i).打刻10データ = Chang24(workstr & ":" & remcode1)
					Case KUBUN10
						'11行目
						全打刻(i).打刻11データ = Chang24(workstr & ":" & remcode1)
					Case 11
						'12行目
						全打刻(i).打刻12データ = Chang24(workstr & ":" & remcode1)
						Exit For '	２Ｋ ６打刻以降は表示しない
				End Select
				DB_FILE.recCard.MoveNext()
			Next k
			DB_FILE.recCard.Close()
		Next i
	End Function


	''' <summary>
	''' Same twelve-slot copy as 日報全データ_Load, for 名寄せ persons from 名寄せタイムカードテンプ. Person 名寄せ個人(j) is
	''' stored at row 対象個人数 + j, after the regular persons.
	''' </summary>
	Public Function 名寄せ_日報全データ_Load(ByRef 月 As Short, ByRef 日 As Short) As Short
		'全データをロード
		Dim remcode As Integer

		Dim k, i As Short '個人番号
		Dim cards(300) As String
		Dim remcode1 As String
		Dim ii As Integer
		Dim workstr As String
		Dim aa As Date
		Dim disp_num As Short '表示位置
		Dim kubun As Short
		'個人情報を読み込む
		For i = DB_FILE.対象個人数 To DB_FILE.全対象個人数 - 1
			全打刻(i).打刻1データ = "  :  "
			全打刻(i).打刻2データ = "  :  "
			全打刻(i).打刻3データ = "  :  "
			全打刻(i).打刻4データ = "  :  "
			全打刻(i).打刻5データ = "  :  "
			全打刻(i).打刻6データ = "  :  "
			全打刻(i).打刻7データ = "  :  "
			全打刻(i).打刻8データ = "  :  "
			全打刻(i).打刻9データ = "  :  "
			全打刻(i).打刻10データ = "  :  "
			全打刻(i).打刻11データ = "  :  "
			全打刻(i).打刻12データ = "  :  "
			'対象IDコードに一致するデータのみの取得
			DB_FILE.recCard = DB_FILE.dbsmMon.OpenRecordset("SELECT * FROM 名寄せタイムカードテンプ where (月 = '" & VB6.Format(月, "00") & "' AND 日 = '" & VB6.Format(日, "00") & "' AND IDコード = '" & Replace(DB_FILE.名寄せ個人(i - DB_FILE.対象個人数).ＩＤ, "'", "''") & "') ORDER BY 時, 分, 秒; ")

			If DB_FILE.recCard.RecordCount <> 0 Then
				DB_FILE.recCard.MoveLast() 'データ個数が分からないため
				DB_FILE.recCard.MoveFirst()
			End If
			'対象月のデータ全件をカード順に対応させる。
			For k = 0 To DB_FILE.recCard.RecordCount - 1
				disp_num = -1
				workstr = DB_FILE.recCard.Fields(2).Value '時を取得
				remcode1 = DB_FILE.recCard.Fields(3).Value '分を取得
				cards(k) = Trim(DB_FILE.recCard.Fields(6).Value)
				'最後のデータでない場合空テーブルを探す。

				If 全打刻(i).打刻1データ = "  :  " Then
					disp_num = 0
				ElseIf 全打刻(i).打刻2データ = "  :  " Then 
					disp_num = 1
				ElseIf 全打刻(i).打刻3データ = "  :  " Then 
					disp_num = 2
				ElseIf 全打刻(i).打刻4データ = "  :  " Then 
					disp_num = 3
				ElseIf 全打刻(i).打刻5データ = "  :  " Then 
					disp_num = 4
				ElseIf 全打刻(i).打刻6データ = "  :  " Then 
					disp_num = 5
				ElseIf 全打刻(i).打刻7データ = "  :  " Then 
					disp_num = 6
				ElseIf 全打刻(i).打刻8データ = "  :  " Then 
					disp_num = 7
				ElseIf 全打刻(i).打刻9データ = "  :  " Then 
					disp_num = 8
				ElseIf 全打刻(i).打刻10データ = "  :  " Then 
					disp_num = 9
				ElseIf 全打刻(i).打刻11データ = "  :  " Then 
					disp_num = KUBUN10
				End If
				'最後のデータの場合

				If DB_FILE.recCard.RecordCount > 11 Then
					'場合12行目が既に埋まっている。
					If k = DB_FILE.recCard.RecordCount - 1 Then
						'最終データである場合
						disp_num = 11
					End If
				End If

				Select Case disp_num
					Case 0
						'1行目
						全打刻(i).打刻1データ = Chang24(workstr & ":" & remcode1)
					Case 1
						'2行目
						全打刻(i).打刻2データ = Chang24(workstr & ":" & remcode1)
					Case 2
						'3行目
						全打刻(i).打刻3データ = Chang24(workstr & ":" & remcode1)
					Case 3
						'4行目
						全打刻(i).打刻4データ = Chang24(workstr & ":" & remcode1)
					Case 4
						'5行目
						全打刻(i).打刻5データ = Chang24(workstr & ":" & remcode1)
					Case 5
						'6行目
						全打刻(i).打刻6データ = Chang24(workstr & ":" & remcode1)
					Case 6
						'7行目
						全打刻(i).打刻7データ = Chang24(workstr & ":" & remcode1)
					Case 7
						'8行目
						全打刻(i).打刻8データ = Chang24(workstr & ":" & remcode1)
					Case 8
						'9行目
						全打刻(i).打刻9データ = Chang24(workstr & ":" & remcode1)
					Case 9
						'10行目
						全打刻(i).打刻10データ = Chang24(workstr & ":" & remcode1)
					Case KUBUN10
						'11行目
						全打刻(i).打刻11データ = Chang24(workstr & ":" & remcode1)
					Case 11
						'12行目
						全打刻(i).打刻12データ = Chang24(workstr & ":" & remcode1)
						Exit For '	２Ｋ ６打刻以降は表示しない
				End Select
				DB_FILE.recCard.MoveNext()
			Next k
			DB_FILE.recCard.Close()
		Next i
	End Function

	''' <summary>
	''' Resets the totals, then computes every regular person and then every 名寄せ person for one day.
	''' All use the same 休日指定, each with the person's own 区分 converted by CShort. Unlike the card
	''' path, "特日" does not switch to KUBUN10 here.
	''' </summary>
	Public Sub 日報データ_計算(ByRef 休日指定 As String)
		Dim i, 打刻Pos As Short
		'初期化

		就業_回数 = 0
		遅早_回数 = 0
		残業_回数 = 0
		早出_回数 = 0
		深夜_回数 = 0
		休日_回数 = 0
		法定外_回数 = 0
		勤務_回数 = 0
		就業_合計 = 0
		遅早_合計 = 0
		残業_合計 = 0
		早出_合計 = 0
		深夜_合計 = 0
		休日_合計 = 0
		法定外_合計 = 0
		勤務_合計 = 0

		For i = 0 To DB_FILE.対象個人数 - 1
			Call Calc勤務時間(休日指定, CShort(DB_FILE.個人(i).区分), i)
		Next 
		' A For loop leaves its counter one past its limit, so i equals 対象個人数 here. That also
		' holds with no regular persons, where i stays 0. So 名寄せ rows start right after the
		' regular ones.
		For 打刻Pos = i To DB_FILE.名寄せ対象個人数 + DB_FILE.対象個人数 - 1
			Call Calc勤務時間(休日指定, CShort(DB_FILE.名寄せ個人(打刻Pos - DB_FILE.対象個人数).区分), 打刻Pos)

		Next 
	End Sub
	''' <summary>
	''' Computes one row's minutes from 打刻(打刻Pos) under category DB_FILE.区分(KubunNo) and the day's
	''' 休日指定. It stores them in 勤務データ(打刻Pos) and adds nonzero values to the module totals. "平日" and
	''' "特日" yield late/early, work, overtime, early-start and night figures; "休日" yields holiday
	''' work; any other designation yields 法定外 work. Returns -1 for an invalid first entry, an error
	''' number on failure, and otherwise 0.
	''' </summary>
	Public Function Calc勤務時間(ByRef 休日指定 As String, ByRef KubunNo As Short, ByRef 打刻Pos As Short) As Integer
		Dim Start As Short '仮始業時刻(日によっては遅刻早退などで変わったりする)
		Dim Leave As Short '仮就業時刻(日によっては遅刻早退などで変わるので)
		Dim Resttime As Object '休日時間1
		Dim Overtime As Object '残業時間1
		Dim Netwtime As Object

		'就業時間（勤務時間-休憩時間)
		Dim Delatime As Object '遅刻
		Dim Earlytime As Object '早退
		Dim Dayovertime As Object '法定外時間
		Dim RealLeave As Object
		Dim Realstart As Object
		Dim 勤務 As Object

		Dim 休出 As Short '時間(休出)
		Dim 就業, 遅早, 残業, 法定外, i As Short

		' 退場時刻 holds exit 1 and 短縮 holds exit 2; 退場1時刻 and 退場2時刻 are reused below for the break
		' minutes of pair 1 and pair 2.
		Dim 入場1時刻, 退場1時刻, 入場2時刻, 退場2時刻 As Short
		Dim 退場時刻 As Short
		Dim 短縮 As Short
		Dim 休憩時間 As Short
		Dim en_time(10) As Short
		Dim 総勤務, 法定外2, 早出, 深夜 As Short

		Dim 遅早丸め, 休日丸め, 打刻丸め, 遅早丸め_add As Short

		就業 = 0
		遅早 = 0
		残業 = 0
		早出 = 0
		早出 = 0
		休出 = 0
		法定外2 = 0

		On Error GoTo starterr
		'入場退場時刻を変数に取得（１分単位に変換）
		'入退場時刻が不正なら−1に設定  '合計表にて集計したいため
		With 勤務データ(打刻Pos)
			' The stored row is cleared first, so an early -1 return leaves zeros at this index.
			.入場1時刻 = 0
			.退場1時刻 = 0
			.入場2時刻 = 0
			.退場2時刻 = 0
			.就業時間 = 0
			.遅早時間 = 0
			.残業時間 = 0
			.早出時間 = 0
			.深夜時間 = 0
			.休日時間 = 0
			.法定外時間 = 0
			.勤務時間 = 0
		End With

		入場1時刻 = Func_CInt_Hour_Min(Mid(打刻(CShort(打刻Pos)).入1打刻データ, 1, 2), Mid(打刻(CShort(打刻Pos)).入1打刻データ, 4, 2))
		退場時刻 = Func_CInt_Hour_Min(Mid(打刻(CShort(打刻Pos)).退1打刻データ, 1, 2), Mid(打刻(CShort(打刻Pos)).退1打刻データ, 4, 2))
		' Func_CInt_Hour_Min gives hour×60+minute, or 4320 when a part fails to parse; a blank "
		' :  " punch always produces 4320. If either half of pair 1 reaches 4320, both halves
		' become -1. For example, "08:30" parses to 510, but a missing exit still invalidates the
		' pair.
		If 入場1時刻 >= 4320 Or 退場時刻 >= 4320 Then
			入場1時刻 = -1
			退場時刻 = -1
		End If
		入場2時刻 = Func_CInt_Hour_Min(Mid(打刻(CShort(打刻Pos)).入2打刻データ, 1, 2), Mid(打刻(CShort(打刻Pos)).入2打刻データ, 4, 2))
		短縮 = Func_CInt_Hour_Min(Mid(打刻(CShort(打刻Pos)).退2打刻データ, 1, 2), Mid(打刻(CShort(打刻Pos)).退2打刻データ, 4, 2))
		' The second pair is invalidated the same way. The -1 values make the clipping comparisons
		' below yield zero for that pair.
		If 入場2時刻 >= 4320 Or 短縮 >= 4320 Then
			入場2時刻 = -1
			短縮 = -1
		End If
		' Without a valid first entry nothing is computed, and totals and counts stay unchanged.
		If 入場1時刻 = -1 Then
			Calc勤務時間 = -1
			Exit Function
		End If

		' Every setting below comes from this category record: rounding units and method, break
		' windows, late/early, work, overtime, early-start and night windows, and the overtime
		' base. All are compared directly with the punch minutes.
		With DB_FILE.区分(CInt(KubunNo))
			'入退場時刻を区分の丸め方法にて丸める。
			If .n丸め方法 = 0 Then  '通常
				' Rounding method 0 snaps the punches themselves: entries round up and exits round
				' down to the work unit within their hour. Example with a 15-minute unit: entry
				' 487 (8:07) becomes 495 (8:15), and exit 1072 (17:52) becomes 1065 (17:45).
				If 入場1時刻 >= 0 Then
					入場1時刻 = Calc丸め(0, CShort(入場1時刻), CStr(KubunNo), 1)
					退場時刻 = Calc丸め(0, CShort(退場時刻), CStr(KubunNo), 2) '最小勤務分丸め時下から一個上なのか下から一個下なのか？
				End If
				If 入場2時刻 >= 0 Then
					入場2時刻 = Calc丸め(0, CShort(入場2時刻), CStr(KubunNo), 1)
					短縮 = Calc丸め(0, CShort(短縮), CStr(KubunNo), 2) '最小勤務分丸め時下から一個上なのか下から一個下なのか？

				End If
			End If
			'休憩時間計算（開始、終了時点は関係なく、休憩時間帯をスライドさせる）
			退場1時刻 = 0
			' Breaks inside pair 1's whole punch span, summed over the three break windows. The
			' holiday and other-designation branches subtract this total, while the weekday branch
			' recomputes breaks for its clipped spans.
			If 入場1時刻 >= 0 Then
				退場1時刻 = 休憩(入場1時刻, 退場時刻, .n休憩1開始時刻, .n休憩1終了時刻)
				退場1時刻 = 退場1時刻 + 休憩(入場1時刻, 退場時刻, .n休憩2開始時刻, .n休憩2終了時刻)
				'休憩時間３を休憩２に変換     外出-復帰
				退場1時刻 = 退場1時刻 + 休憩(入場1時刻, 退場時刻, .n休憩3開始時刻, .n休憩3終了時刻)
			End If

			'休憩時間計算
			退場2時刻 = 0
			' Pair 2's break total stays 0 when that pair is invalid.
			If 入場2時刻 >= 0 Then
				退場2時刻 = 休憩(入場2時刻, 短縮, .n休憩1開始時刻, .n休憩1終了時刻)
				退場2時刻 = 退場2時刻 + 休憩(入場2時刻, 短縮, .n休憩2開始時刻, .n休憩2終了時刻)
				'休憩時間３を休憩２に変換
				退場2時刻 = 退場2時刻 + 休憩(入場2時刻, 短縮, .n休憩3開始時刻, .n休憩3終了時刻)
			End If
			'遅早処理１

			'遅早時間の集計対象
			If 休日指定 = "平日" Or 休日指定 = "特日" Then

				' Late minutes count only when entry 1 falls inside the configured late/early
				' window; equal start and end means the window is unset. Breaks between window
				' start and entry are excluded before rounding up with the late/early unit.
				' Example: window start 510, entry 525, unit 10: 15 minutes round up to 20.
				If 入場1時刻 < .n遅刻早退開始時刻 Or .n遅刻早退開始時刻 = .n遅刻早退終了時刻 Or 入場1時刻 < 0 Or 入場1時刻 > .n遅刻早退終了時刻 Then
					Delatime = 0

				Else
					'外出時間を計算する （休憩２を外出として１８：１７～２０：４０＋ｎ分休みとした場合を想定する）
					'外出時間を省いたあとの正味出社時間を計算する
					休憩時間 = 休憩(.n遅刻早退開始時刻, 入場1時刻, .n休憩1開始時刻, .n休憩1終了時刻)
					休憩時間 = 休憩時間 + 休憩(.n遅刻早退開始時刻, 入場1時刻, .n休憩2開始時刻, .n休憩2終了時刻)
					休憩時間 = 休憩時間 + 休憩(.n遅刻早退開始時刻, 入場1時刻, .n休憩3開始時刻, .n休憩3終了時刻)
					Delatime = Calc丸め(1, CShort(入場1時刻 - .n遅刻早退開始時刻 - 休憩時間), CStr(KubunNo), 1)
					If Delatime <= 0 Then
						Delatime = 0
					End If
				End If
				' Early leave is measured from the last exit: exit 1 when pair 2 is invalid, else
				' exit 2. The exit must be after the window start and not after its end. The
				' minutes up to the window end, less breaks, are rounded up with the late/early
				' unit. The exit-1 case also requires a positive entry 1.
				If 短縮 < 0 Then
					If .n遅刻早退開始時刻 < 退場時刻 And 退場時刻 <= .n遅刻早退終了時刻 And .n遅刻早退開始時刻 <> .n遅刻早退終了時刻 And 入場1時刻 > 0 Then

						休憩時間 = 休憩(退場時刻, .n遅刻早退終了時刻, .n休憩1開始時刻, .n休憩1終了時刻)
						休憩時間 = 休憩時間 + 休憩(退場時刻, .n遅刻早退終了時刻, .n休憩2開始時刻, .n休憩2終了時刻)
						休憩時間 = 休憩時間 + 休憩(退場時刻, .n遅刻早退終了時刻, .n休憩3開始時刻, .n休憩3終了時刻)

						Earlytime = Calc丸め(1, CShort(.n遅刻早退終了時刻 - 退場時刻 - 休憩時間), CStr(KubunNo), 1)

					Else

						Earlytime = 0

					End If
					If Earlytime <= 0 Then
						Earlytime = 0
					End If

				Else
					If .n遅刻早退開始時刻 < 短縮 And 短縮 <= .n遅刻早退終了時刻 And .n遅刻早退開始時刻 <> .n遅刻早退終了時刻 Then

						休憩時間 = 休憩(短縮, .n遅刻早退終了時刻, .n休憩1開始時刻, .n休憩1終了時刻)
						休憩時間 = 休憩時間 + 休憩(短縮, .n遅刻早退終了時刻, .n休憩2開始時刻, .n休憩2終了時刻)
						休憩時間 = 休憩時間 + 休憩(短縮, .n遅刻早退終了時刻, .n休憩3開始時刻, .n休憩3終了時刻)

						Earlytime = Calc丸め(1, CShort(.n遅刻早退終了時刻 - 短縮 - 休憩時間), CStr(KubunNo), 1)

					Else

						Earlytime = 0

					End If
					If Earlytime <= 0 Then
						Earlytime = 0
					End If
				End If

				Dayovertime = 0
				'総遅早時間計算（1日分)
				遅早 = Delatime + Earlytime + Dayovertime

				'分単位丸め（就業丸め)
				'仮実就業開始時間の設定

				If .n就業開始時刻 <> 0 Then '規定就業開始時刻が設定してある場合で同時刻で始まらない限り切り上げ
					' Pair 1's work span is clipped to the work window. An entry before the start
					' counts from the start, and an exit after the end counts to the end; a zero
					' setting leaves that side unclipped.
					If 入場1時刻 <= .n就業開始時刻 Then
						Start = .n就業開始時刻 '就業開始時刻で就業開始
					ElseIf 入場1時刻 > .n就業開始時刻 Then 
						Start = 入場1時刻 '打刻時刻で就業開始
					End If
				Else '規定就業開始時刻が設定されていない場合打刻時刻で開始
					Start = 入場1時刻
				End If
				If .n就業終了時刻 <> 0 Then
					If 退場時刻 < .n就業終了時刻 Then
						Leave = 退場時刻
					ElseIf 退場時刻 >= .n就業終了時刻 Then 
						'就業終了時刻以降に退社しても、就業終了時刻まででしかカウントしない。
						Leave = .n就業終了時刻
					End If
				Else
					Leave = 退場時刻

				End If
				' Example: window 510–1050, break 720–780, punches 500 and 1100 give Start 510,
				' Leave 1050, and 540 − 60 = 480 minutes of work.
				If Leave <= Start Then
					RealLeave = 0
				Else
					退場1時刻 = 0
					'外出時間を省いたあとの正味出社時間を計算する
					If Start >= 0 Then
						退場1時刻 = 休憩(Start, Leave, .n休憩1開始時刻, .n休憩1終了時刻)
						退場1時刻 = 退場1時刻 + 休憩(Start, Leave, .n休憩2開始時刻, .n休憩2終了時刻)
						退場1時刻 = 退場1時刻 + 休憩(Start, Leave, .n休憩3開始時刻, .n休憩3終了時刻)
					End If
					' Under method 0 the punches are already rounded, so the span is kept as is
					' (state 0); otherwise it is rounded down with the work unit.
					If DB_FILE.区分(CInt(KubunNo)).n丸め方法 = 0 Then '外出時間、休憩時間を省いてから最小勤務単位時間で丸める(遅刻減点対応）
						RealLeave = Calc丸め(0, CShort(Leave - Start - 退場1時刻), CStr(KubunNo), 0) '最小勤務分丸め時下から一個上なのか下から一個下なのか？
					Else
						RealLeave = Calc丸め(0, CShort(Leave - Start - 退場1時刻), CStr(KubunNo), 2) '最小勤務分丸め時下から一個上なのか下から一個下なのか？

					End If

				End If
				'遅刻猶予時間なんかを配慮するとした場合ここ
				If RealLeave <= 0 Then
					RealLeave = 0
				End If

				' Pair 2 follows the same rules. For an invalid pair (-1), Leave ends up not after
				' Start, so it contributes 0.
				If .n就業開始時刻 <> 0 Then '規定就業開始時刻が設定してある場合で同時刻で始まらない限り切り上げ
					If 入場2時刻 <= .n就業開始時刻 Then
						Start = .n就業開始時刻 '就業開始時刻で就業開始
					ElseIf 入場2時刻 > .n就業開始時刻 Then 
						Start = 入場2時刻 '打刻時刻で就業開始
					End If
				Else '規定就業開始時刻が設定されていない場合打刻時刻で開始
					Start = 入場2時刻
				End If

				If .n就業終了時刻 <> 0 Then
					If 短縮 < .n就業終了時刻 Then
						Leave = 短縮
					ElseIf 短縮 >= .n就業終了時刻 Then 
						'就業終了時刻以降に退社しても、就業終了時刻まででしかカウントしない。
						Leave = .n就業終了時刻
					End If
				Else
					Leave = 短縮
				End If
				If Leave <= Start Then
					Realstart = 0
				Else
					退場2時刻 = 0
					'外出時間を省いたあとの正味出社時間を計算する
					If Start >= 0 Then
						退場2時刻 = 休憩(Start, Leave, .n休憩1開始時刻, .n休憩1終了時刻)
						退場2時刻 = 退場2時刻 + 休憩(Start, Leave, .n休憩2開始時刻, .n休憩2終了時刻)
						退場2時刻 = 退場2時刻 + 休憩(Start, Leave, .n休憩3開始時刻, .n休憩3終了時刻)
					End If

					If DB_FILE.区分(CInt(KubunNo)).n丸め方法 = 0 Then '外出時間、休憩時間を省いてから最小勤務単位時間で丸める(遅刻減点対応）
						Realstart = Calc丸め(0, CShort(Leave - Start - 退場2時刻), CStr(KubunNo), 0) '最小勤務分丸め時下から一個上なのか下から一個下なのか？
					Else
						Realstart = Calc丸め(0, CShort(Leave - Start - 退場2時刻), CStr(KubunNo), 2) '最小勤務分丸め時下から一個上なのか下から一個下なのか？

					End If

				End If
				If Realstart <= 0 Then
					Realstart = 0
				End If
				就業 = RealLeave + Realstart

				'職務中残業時間計算１
				勤務 = RealLeave + Realstart
				'規定就業時間を超過しているならば規定就業時間で置き換える
				If .n残業基準時数 <> 0 Then
					' 勤務 keeps the uncapped sum for the excess-overtime step below, while 就業 is
					' capped at the base; e.g. 540 worked against a base of 480 stores 480.
					If 就業 >= .n残業基準時数 Then
						就業 = .n残業基準時数
					End If
				End If
				'残業計算開始、終了時刻にそってOverTimeを挟み込む

				If .n残業開始時刻 <> .n残業終了時刻 Then 'ゼロは除外
					' Window overtime: each pair's overlap with the overtime window, less breaks,
					' rounded down with the overtime unit. Both rounding methods call Calc丸め
					' identically. An invalid pair 2 gets Leave -1 and adds 0.
					If 入場1時刻 < .n残業開始時刻 Then '比べる値は入場１Value
						Start = .n残業開始時刻
					ElseIf .n残業開始時刻 <= 入場1時刻 Then 
						Start = 入場1時刻
					End If
					If 退場時刻 < .n残業終了時刻 Then '比べる値は退場１Value
						Leave = 退場時刻
					ElseIf .n残業終了時刻 <= 退場時刻 Then 
						Leave = .n残業終了時刻

					End If
					If Leave > Start Then
						'外出時間を計算
						休憩時間 = 休憩(Start, Leave, .n休憩1開始時刻, .n休憩1終了時刻)
						休憩時間 = 休憩時間 + 休憩(Start, Leave, .n休憩2開始時刻, .n休憩2終了時刻)
						休憩時間 = 休憩時間 + 休憩(Start, Leave, .n休憩3開始時刻, .n休憩3終了時刻)
						'外出時間を除いた残業時間を計算する

						If .n丸め方法 = 0 Then
							Resttime = Calc丸め(2, CShort(Leave - Start - 休憩時間), CStr(KubunNo), 2)
						Else
							Resttime = Calc丸め(2, CShort(Leave - Start - 休憩時間), CStr(KubunNo), 2)
						End If
					Else
						Resttime = 0
					End If
					If Resttime <= 0 Then
						Resttime = 0
					End If

					If 入場2時刻 < .n残業開始時刻 Then '比べる値は入場２Value
						Start = .n残業開始時刻
					ElseIf .n残業開始時刻 <= 入場2時刻 Then 
						Start = 入場2時刻
					End If
					If 短縮 < .n残業終了時刻 Then
						Leave = 短縮
					ElseIf .n残業終了時刻 <= 短縮 Then 
						Leave = .n残業終了時刻

					End If
					If Leave > Start Then
						'外出時間を計算

						休憩時間 = 休憩(Start, Leave, .n休憩1開始時刻, .n休憩1終了時刻)
						休憩時間 = 休憩時間 + 休憩(Start, Leave, .n休憩2開始時刻, .n休憩2終了時刻)
						休憩時間 = 休憩時間 + 休憩(Start, Leave, .n休憩3開始時刻, .n休憩3終了時刻)
						If .n丸め方法 = 0 Then
							Overtime = Calc丸め(2, CShort(Leave - Start - 休憩時間), CStr(KubunNo), 2)
						Else
							Overtime = Calc丸め(2, CShort(Leave - Start - 休憩時間), CStr(KubunNo), 2)
						End If
					Else
						Overtime = 0
					End If
					If Overtime <= 0 Then
						Overtime = 0
					End If

					残業 = Resttime + Overtime
				Else
					残業 = 0
				End If

				'職務外残業時間計算１
				'勤務時間が規約勤務時間を超える場合
				If .n残業基準時数 <> 0 And .n残業基準時数 < 勤務 Then
					' Excess overtime: the minutes of 勤務 beyond the base are rounded down and
					' added on top of the window overtime. Example: 勤務 540, base 480, unit 15: 60
					' stays 60, so 残業 grows by 60.
					Netwtime = 0 '定時超過時間での残業、丸め方法によってカウント開始制限を追加
					If .n丸め方法 = 0 Then
						Netwtime = Calc丸め(2, CShort(勤務 - .n残業基準時数), CStr(KubunNo), 2) '最小勤務分丸め時下から一個上なのか下から一個下なのか？
					Else
						Netwtime = Calc丸め(2, CShort(勤務 - .n残業基準時数), CStr(KubunNo), 2) '最小勤務分丸め時下から一個上なのか下から一個下なのか？
					End If

					If Netwtime <= 0 Then
						Netwtime = 0
					End If
					残業 = Netwtime + 残業
				Else
					残業 = 残業
				End If

				'早出処理６
				If .n早出開始時刻 <> .n早出終了時刻 Then 'ゼロは除外
					' Early-start minutes use the same overlap-minus-breaks calculation with the
					' early-start window; an unset window (equal bounds) gives 0.
					If 入場1時刻 < .n早出開始時刻 Then '比べる値は入場１Value
						Start = .n早出開始時刻
					ElseIf .n早出開始時刻 <= 入場1時刻 Then 
						Start = 入場1時刻
					End If
					If 退場時刻 < .n早出終了時刻 Then '比べる値は退場１Value
						Leave = 退場時刻
					ElseIf .n早出終了時刻 <= 退場時刻 Then 
						Leave = .n早出終了時刻

					End If
					If Leave > Start Then
						休憩時間 = 休憩(Start, Leave, .n休憩1開始時刻, .n休憩1終了時刻)
						休憩時間 = 休憩時間 + 休憩(Start, Leave, .n休憩2開始時刻, .n休憩2終了時刻)
						休憩時間 = 休憩時間 + 休憩(Start, Leave, .n休憩3開始時刻, .n休憩3終了時刻)
						If .n丸め方法 = 0 Then
							Resttime = Calc丸め(2, CShort(Leave - Start - 休憩時間), CStr(KubunNo), 2)

						Else
							Resttime = Calc丸め(2, CShort(Leave - Start - 休憩時間), CStr(KubunNo), 2)

						End If
					Else
						Resttime = 0
					End If
					If Resttime <= 0 Then
						Resttime = 0
					End If


					If 入場2時刻 < .n早出開始時刻 Then '比べる値は入場２Value
						Start = .n早出開始時刻
					ElseIf .n早出開始時刻 <= 入場2時刻 Then 
						Start = 入場2時刻
					End If
					If 短縮 < .n早出終了時刻 Then
						Leave = 短縮
					ElseIf .n早出終了時刻 <= 短縮 Then 
						Leave = .n早出終了時刻

					End If
					If Leave > Start Then
						休憩時間 = 休憩(Start, Leave, .n休憩1開始時刻, .n休憩1終了時刻)
						休憩時間 = 休憩時間 + 休憩(Start, Leave, .n休憩2開始時刻, .n休憩2終了時刻)
						休憩時間 = 休憩時間 + 休憩(Start, Leave, .n休憩3開始時刻, .n休憩3終了時刻)
						If .n丸め方法 = 0 Then
							Overtime = Calc丸め(2, CShort(Leave - Start - 休憩時間), CStr(KubunNo), 2)

						Else
							Overtime = Calc丸め(2, CShort(Leave - Start - 休憩時間), CStr(KubunNo), 2)


						End If
					Else
						Overtime = 0
					End If
					If Overtime <= 0 Then
						Overtime = 0
					End If
					早出 = Resttime + Overtime
				Else
					早出 = 0
				End If
				If .n深夜開始時刻 <> .n深夜終了時刻 Then 'ゼロは除外
					If 入場1時刻 < .n深夜開始時刻 Then '比べる値は入場１Value
						Start = .n深夜開始時刻
					ElseIf .n深夜開始時刻 <= 入場1時刻 Then 
						Start = 入場1時刻
					End If
					' For pair 1, an exit before the night start sets Leave to that start, which
					' is never after Start, so the pair adds nothing.
					If 退場時刻 < .n深夜開始時刻 Then
						Leave = .n深夜開始時刻
					ElseIf 退場時刻 < .n深夜終了時刻 Then 
						Leave = 退場時刻
					ElseIf .n深夜終了時刻 <= 退場時刻 Then 
						Leave = .n深夜終了時刻

					End If
					If Leave > Start Then
						休憩時間 = 休憩(Start, Leave, .n休憩1開始時刻, .n休憩1終了時刻)
						休憩時間 = 休憩時間 + 休憩(Start, Leave, .n休憩2開始時刻, .n休憩2終了時刻)
						休憩時間 = 休憩時間 + 休憩(Start, Leave, .n休憩3開始時刻, .n休憩3終了時刻)
						If .n丸め方法 = 0 Then
							Resttime = Calc丸め(2, CShort(Leave - Start - 休憩時間), CStr(KubunNo), 2)
						Else
							Resttime = Calc丸め(2, CShort(Leave - Start - 休憩時間), CStr(KubunNo), 2)

						End If
					Else
						Resttime = 0
					End If
					If Resttime <= 0 Then
						Resttime = 0
					End If


					' Pair 2 uses the plain overlap with the night window; an invalid pair gets
					' Leave -1 and adds 0.
					If 入場2時刻 < .n深夜開始時刻 Then '比べる値は入場２Value
						Start = .n深夜開始時刻
					ElseIf .n深夜開始時刻 <= 入場2時刻 Then 
						Start = 入場2時刻
					End If
					If 短縮 < .n深夜終了時刻 Then
						Leave = 短縮
					ElseIf .n深夜終了時刻 <= 短縮 Then 
						Leave = .n深夜終了時刻

					End If
					If Leave > Start Then
						休憩時間 = 休憩(Start, Leave, .n休憩1開始時刻, .n休憩1終了時刻)
						休憩時間 = 休憩時間 + 休憩(Start, Leave, .n休憩2開始時刻, .n休憩2終了時刻)
						休憩時間 = 休憩時間 + 休憩(Start, Leave, .n休憩3開始時刻, .n休憩3終了時刻)
						If .n丸め方法 = 0 Then
							Overtime = Calc丸め(2, CShort(Leave - Start - 休憩時間), CStr(KubunNo), 2)
						Else
							Overtime = Calc丸め(2, CShort(Leave - Start - 休憩時間), CStr(KubunNo), 2)


						End If
					Else
						Overtime = 0
					End If
					If Overtime <= 0 Then
						Overtime = 0
					End If
					深夜 = Resttime + Overtime
				Else
					深夜 = 0
				End If
			ElseIf 休日指定 = "休日" Then 
				'休日計算
				Start = 入場1時刻
				' Holiday work is each pair's full punch span, less the break minutes computed at
				' the start, rounded down with the overtime unit and summed into 休出. No
				' work-window clipping applies, and the weekday figures stay 0.
				Leave = 退場時刻
				If Leave <= Start Then
					Resttime = 0
				Else '外出時間を省く
					If DB_FILE.区分(CInt(KubunNo)).n丸め方法 = 0 Then  '休憩除外した時間を最小丸め単位周期でナナメに丸める
						Resttime = Calc丸め(2, CShort(Leave - Start - 退場1時刻), CStr(KubunNo), 2)
					Else
						Resttime = Calc丸め(2, CShort(Leave - Start - 退場1時刻), CStr(KubunNo), 2) '最小勤務分丸め時下から一個上なのか下から一個下なのか？
					End If
				End If
				If Resttime <= 0 Then
					Resttime = 0
				End If

				' An invalid second pair has Start and Leave both -1, so it contributes 0.
				Start = 入場2時刻
				Leave = 短縮
				If Leave <= Start Then
					Overtime = 0
				Else
					If DB_FILE.区分(CInt(KubunNo)).n丸め方法 = 0 Then
						Overtime = Calc丸め(2, CShort(Leave - Start - 退場2時刻), CStr(KubunNo), 2)
					Else
						Overtime = Calc丸め(2, CShort(Leave - Start - 退場2時刻), CStr(KubunNo), 2) '最小勤務分丸め時下から一個上なのか下から一個下なのか？
					End If
				End If
				If Overtime <= 0 Then
					Overtime = 0
				End If

				休出 = Resttime + Overtime
			Else
				' Any designation other than 平日, 特日 and 休日 uses the holiday formula, but the
				' result is stored as 法定外2.
				Start = 入場1時刻
				Leave = 退場時刻
				If Leave <= Start Then
					Resttime = 0
				Else '外出時間を省く
					If DB_FILE.区分(CInt(KubunNo)).n丸め方法 = 0 Then  '休憩除外した時間を最小丸め単位周期でナナメに丸める
						Resttime = Calc丸め(2, CShort(Leave - Start - 退場1時刻), CStr(KubunNo), 2)
					Else
						Resttime = Calc丸め(2, CShort(Leave - Start - 退場1時刻), CStr(KubunNo), 2) '最小勤務分丸め時下から一個上なのか下から一個下なのか？

					End If
				End If
				If Resttime <= 0 Then
					Resttime = 0
				End If

				Start = 入場2時刻
				Leave = 短縮

				If Leave <= Start Then
					Overtime = 0
				Else
					If DB_FILE.区分(CInt(KubunNo)).n丸め方法 = 0 Then
						Overtime = Calc丸め(2, CShort(Leave - Start - 退場2時刻), CStr(KubunNo), 2)

					Else
						Overtime = Calc丸め(2, CShort(Leave - Start - 退場2時刻), CStr(KubunNo), 2) '最小勤務分丸め時下から一個上なのか下から一個下なのか？
					End If
				End If
				If Overtime <= 0 Then
					Overtime = 0
				End If

				法定外2 = Resttime + Overtime

			End If
		End With

		総勤務 = 就業 + 残業 + 早出 + 深夜 + 休出 + 法定外2
		' 総勤務 sums every category except 遅早. The stored punch fields hold the possibly rounded
		' values, with -1 for an invalid second pair.
		With 勤務データ(CInt(打刻Pos))

			.入場1時刻 = 入場1時刻  'DBへの出力
			.退場1時刻 = 退場時刻  'DBへの出力
			.入場2時刻 = 入場2時刻  'DBへの出力
			.退場2時刻 = 短縮  'DBへの出力

			.就業時間 = 就業  'DBへの出力
			.遅早時間 = 遅早 'DBへの出力
			.残業時間 = 残業 'DBへの出力
			.早出時間 = 早出 'DBへの出力
			.深夜時間 = 深夜 'DBへの出力
			.休日時間 = 休出 'DBへの出力
			.法定外時間 = 法定外2 'DBへの出力
			.勤務時間 = 総勤務 ' 日報出力用
		End With

		' A total grows only on a nonzero value, so each count is the number of rows where that
		' category occurred.
		If 就業 <> 0 Then
			就業_合計 = 就業_合計 + 就業
			就業_回数 = 就業_回数 + 1
		End If
		If 遅早 <> 0 Then
			遅早_合計 = 遅早_合計 + 遅早
			遅早_回数 = 遅早_回数 + 1
		End If
		If 残業 <> 0 Then
			残業_合計 = 残業_合計 + 残業
			残業_回数 = 残業_回数 + 1
		End If
		If 早出 <> 0 Then
			早出_合計 = 早出_合計 + 早出
			早出_回数 = 早出_回数 + 1
		End If
		If 深夜 <> 0 Then
			深夜_合計 = 深夜_合計 + 深夜
			深夜_回数 = 深夜_回数 + 1
		End If
		If 休出 <> 0 Then
			休日_合計 = 休日_合計 + 休出
			休日_回数 = 休日_回数 + 1
		End If
		If 法定外2 <> 0 Then
			法定外_合計 = 法定外_合計 + 法定外2
			法定外_回数 = 法定外_回数 + 1
		End If
		If 総勤務 <> 0 Then

			'日報計算用
			勤務_合計 = 勤務_合計 + 総勤務
			勤務_回数 = 勤務_回数 + 1
		End If
		Exit Function

' A runtime error, such as a CShort overflow, returns the error number instead of a computed
' result.
starterr: 
		Calc勤務時間 = Err.Number
	End Function
	''' <summary>
	''' Returns the minutes of the span 入場–退出 that fall inside the break window 開始時間–終了時間, or 0 when
	''' the window is empty. Example with a 720–780 break: span 540–1080 gives 60, span 750–1080
	''' gives 30, span 540–700 gives 0.
	''' </summary>
	Public Function 休憩(ByVal 入場 As Short, ByVal 退出 As Short, ByVal 開始時間 As Short, ByVal 終了時間 As Short) As Short

		休憩 = 0
		' An entry exactly at the window end with a later exit matches no branch and keeps the
		' initial 0.
		If 開始時間 = 終了時間 Then '指定時間がゼロ時間
			休憩 = 0
		ElseIf 退出 <= 開始時間 Then '外出時間前退出
			休憩 = 0
		ElseIf 入場 <= 開始時間 And 退出 <= 終了時間 Then 
			休憩 = 退出 - 開始時間
		ElseIf 入場 <= 開始時間 And 退出 > 終了時間 Then 
			休憩 = 終了時間 - 開始時間

		ElseIf 入場 > 開始時間 And 退出 <= 終了時間 Then 
			休憩 = 退出 - 入場
		ElseIf 入場 > 開始時間 And 入場 < 終了時間 And 退出 > 終了時間 Then 
			休憩 = 終了時間 - 入場


		ElseIf 入場 > 終了時間 Then 
			休憩 = 0
		End If
	End Function

	''' <summary>
	''' Rounds a minute value within its hour, using the category's unit for the chosen kind: 0
	''' work, 1 late/early, 2 overtime. state_flag 0 returns the value unchanged. 1 rounds the
	''' minute part up to a multiple of the unit counted from 0. Any other value rounds it down to a
	''' multiple counted back from 60. The hour part is kept, and both rounding methods take
	''' identical steps.
	''' </summary>
	Private Function Calc丸め(ByVal 丸めtype As Short, ByVal Invalue As Short, ByVal KubunNo As String, ByVal state_flag As Short) As Short
		'てきとー計欠や引欠の場合を考慮していない悪しからず
		Dim Minimum As Short
		Dim Ment As Short
		Dim Minute As Short
		Dim i As Short
		Dim j As Short
		Dim Val1 As Short
		Dim Val2 As Short
		Dim Maru_start As Short

		With DB_FILE.区分(CInt(KubunNo))
			If 丸めtype = 0 Then '就業時間丸め（仮就業時間変数に対する丸め）
				Minimum = .n就業丸め単位
			ElseIf 丸めtype = 1 Then '遅早時間丸め
				Minimum = .n遅早丸め単位
			ElseIf 丸めtype = 2 Then '残業時間丸め
				Minimum = .n残業丸め単位
			End If
			If DB_FILE.区分(CInt(KubunNo)).n丸め方法 = 0 Then '方法１　最小勤務単位で丸める
				If state_flag = 0 Then
					Calc丸め = CInt(Invalue)
				ElseIf state_flag = 1 Then 
					' Example, unit 10: 75 splits into 1 hour and 15 minutes; stepping 0, 10, 20
					' stops at 20, giving 80. A minute part that rounds to 60 carries over, e.g.
					' 50 with unit 15 becomes 60, giving the next full hour.
					Val1 = Int(Invalue / 60)
					Val2 = Invalue Mod 60
					j = 0
					Maru_start = 0 - Minimum
					Do While True
						If 60 < Maru_start Then
							Exit Do
						End If
						Maru_start = Maru_start + Minimum
						If Maru_start >= Val2 Then
							Val2 = Maru_start
							Exit Do
						End If
					Loop 
					Calc丸め = CShort(Val1 * 60 + Val2)
				Else
					' Example, unit 30: 97 splits into 1 hour and 37; stepping down 60, 30 stops
					' at 30, giving 90. With 0 minutes the steps reach 0, so whole hours are kept.
					Val1 = Int(Invalue / 60)
					Val2 = Invalue Mod 60
					j = 0
					Maru_start = 60 + Minimum
					Do While True
						If 0 >= Maru_start Then
							Exit Do
						End If
						Maru_start = Maru_start - Minimum
						If Maru_start <= Val2 Then
							Val2 = Maru_start
							Exit Do
						End If
					Loop 
					Calc丸め = CShort(Val1 * 60 + Val2)
				End If
			Else
				If state_flag = 0 Then
					Calc丸め = CInt(Invalue)
				ElseIf state_flag = 1 Then 
					Val1 = Int(Invalue / 60)
					Val2 = Invalue Mod 60
					j = 0
					Maru_start = 0 - Minimum
					Do While True
						If 60 < Maru_start Then
							Exit Do
						End If
						Maru_start = Maru_start + Minimum
						If Maru_start >= Val2 Then
							Val2 = Maru_start
							Exit Do
						End If
					Loop 
					Calc丸め = CShort(Val1 * 60 + Val2)
				Else
					Val1 = Int(Invalue / 60)
					Val2 = Invalue Mod 60
					j = 0
					Maru_start = 60 + Minimum
					Do While True
						If 0 >= Maru_start Then
							Exit Do
						End If
						Maru_start = Maru_start - Minimum
						If Maru_start <= Val2 Then
							Val2 = Maru_start
							Exit Do
						End If
					Loop 
					Calc丸め = CShort(Val1 * 60 + Val2)
				End If
			End If
		End With
	End Function

	''' <summary>
	''' Converts hour and minute texts to minutes since 00:00. A part that parses to 0 without being
	''' written "0" or "00" counts as invalid. Any invalid part makes the result 270×16 = 4320, the
	''' value Calc勤務時間 tests for. Example: "08" and "30" give 510; "  " and "  " give 4320.
	''' </summary>
	Public Function Func_CInt_Hour_Min(ByRef StrH As Object, ByRef strM As Object) As Short
		'処理日はCint出来ない余計なものが入ってるため
		'時間と分を数値型に変換する

		Dim hh, mm, cnt As Short
		Dim DataStr As String
		Dim workstr As String
		Dim yen As Boolean

		hh = 0
		mm = 0
		cnt = 0
		'書式変換
		DataStr = CStr(VB6.Format(StrH))
		On Error Resume Next

		' TryParse leaves hh at 0 on failure, so the text test below separates a real zero hour
		' from unparsable text.
		yen = Short.TryParse(DataStr, hh)
		If hh = 0 Then
			If CStr(Trim(DataStr)) <> "00" And Trim(DataStr) <> "0" Then
				cnt = cnt + 1
			End If
		End If
		DataStr = CStr(VB6.Format(strM))
		On Error Resume Next

		yen = Short.TryParse(DataStr, mm)
		If mm = 0 Then
			If CStr(Trim(DataStr)) <> "00" And Trim(DataStr) <> "0" Then
				cnt = cnt + 1
			End If
		End If

		' Only when both parts passed is the minute sum returned; hours above 71 still yield
		' values the caller's 4320 check rejects.
		If cnt = 0 Then
			Func_CInt_Hour_Min = hh * 60 + mm
		Else
			Func_CInt_Hour_Min = 270 * 16
		End If
	End Function


	''' <summary>
	''' Parses a Short from the formatted text; text that does not parse yields 0, because TryParse
	''' sets its target to 0 on failure.
	''' </summary>
	Public Function Func_CInt(ByRef str_Renamed As Object) As Short
		'時間と分を数値型に変換する
		'続　時給システムの勤怠システムの遅刻入力によます
		Dim DataStr As String
		Dim Data As Short

		'書式変換
		DataStr = CStr(VB6.Format(str_Renamed))
		On Error Resume Next

		Dim yen As Boolean
		yen = Short.TryParse(DataStr, Data)
		Func_CInt = Data
	End Function

	''' <summary>
	''' Formats minutes as hours:minutes, with hours below 10 padded by a leading space, and returns
	''' an empty string for 0. Example: 485 gives " 8:05", and 605 gives "10:05".
	''' </summary>
	Public Function Func_Clock(ByVal str_Renamed As Short) As String
		'数値を時間表現に変換する（給与明細でClock反復利用へ）
		If str_Renamed <> 0 Then

			'１０時間未満
			If Int(str_Renamed / 60) < 10 Then
				Func_Clock = VB6.Format(Int(str_Renamed / 60), " 0") & ":" & VB6.Format(str_Renamed Mod 60, "00")
			Else
				'１０時間以上
				Func_Clock = VB6.Format(Int(str_Renamed / 60), "00") & ":" & VB6.Format(str_Renamed Mod 60, "00")
			End If
		Else
			Func_Clock = ""
		End If

	End Function

	''' <summary>
	''' Formats a minute total with hours right-aligned in three columns: 485 gives "  8:05", 750
	''' gives " 12:30", and 7530 gives "125:30". 0 gives an empty string.
	''' </summary>
	Public Function Func_Clock計(ByVal str_Renamed As Integer) As String
		'所定の為
		'数値を時間表現に変換する（給与明細でClock反復利用へ）
		If str_Renamed <> 0 Then
			'１０時間未満
			If Int(str_Renamed / 60) < 10 Then
				Func_Clock計 = VB6.Format(Int(str_Renamed / 60), "  0") & ":" & VB6.Format(str_Renamed Mod 60, "00")
			ElseIf Int(str_Renamed / 60) < 100 Then 
				'１００時間未満
				Func_Clock計 = VB6.Format(Int(str_Renamed / 60), " 00") & ":" & VB6.Format(str_Renamed Mod 60, "00")
			Else
				'１００時間超
				Func_Clock計 = VB6.Format(Int(str_Renamed / 60), "000") & ":" & VB6.Format(str_Renamed Mod 60, "00")
			End If
		Else
			Func_Clock計 = ""
		End If

	End Function

	''' <summary>
	''' Normalizes an "HH:MM"-shaped text to two-digit hours and minutes by converting to minutes
	''' and back; "  :  " passes through unchanged. Hours are not wrapped, so "25:30" stays "25:30".
	''' Minutes carry, so "08:75" becomes "09:15". A part that does not parse counts as 0.
	''' </summary>
	Public Function Chang24(ByRef str_Renamed As String) As String
		'２４時間に変換してみる。
		Dim Tmp_val As Short
		'未入力時スキップ
		If str_Renamed = "  :  " Then
			Chang24 = str_Renamed
		Else
			Tmp_val = Func_CInt(Mid(str_Renamed, 1, 2)) * 60 + Func_CInt(Mid(str_Renamed, 4, 2))

			Chang24 = VB6.Format(Int(Tmp_val / 60), "00") & ":" & VB6.Format(Tmp_val Mod 60, "00")
		End If
	End Function

	''' <summary>
	''' Performs the same conversion as Chang24, step for step, including the "  :  " pass-through.
	''' </summary>
	Public Function Chang48(ByRef str_Renamed As String) As String
		'２４時間超表記（４８時間表記）に変換
		Dim Tmp_val As Short
		'未入力時スキップ
		If str_Renamed = "  :  " Then
			Chang48 = str_Renamed
		Else
			Tmp_val = Func_CInt(Mid(str_Renamed, 1, 2)) * 60 + Func_CInt(Mid(str_Renamed, 4, 2))
			Chang48 = VB6.Format(Int(Tmp_val / 60), "00") & ":" & VB6.Format(Tmp_val Mod 60, "00")
		End If
	End Function



End Module
