' Writes one day's attendance report as text to the already-open file number F_No. It first loads
' punch data for the given date, then looks up that date's holiday flag in 打刻日付 and runs the
' calculation. It then writes a date line, a heading line, one line per employee and, when
' 出力ファイル.Total is set, a count line and a sum line. 出力ファイル.Time chooses between clock-style cells
' padded with spaces and separate hour and minute columns split by tabs. 出力ファイル.Item(0) to Item(9)
' switch each column on or off, in the same order in every section. Values come from the shared
' arrays 打刻 and 勤務データ and from shared totals, so the load and calculation calls must run before
' any writing.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmFileOut
	Inherits System.Windows.Forms.Form
	
	
	
	'****************************************************************************
	'*  日報txtデータ書込
	'*
	'* 機能　　： 1.日報のかわりにtxtファイルに書き込みます。
	'****************************************************************************
	Private Sub Write_Nippo_TXT(ByRef Hiduke As Date)
		
		' 入1 to 退2 hold a punch's text just before it is written, and only in Time mode.
		Dim 入1 As String
		Dim 退1 As String
		Dim 入2 As String
		Dim 退2 As String
		' Count of spaces written after the name so that the 区分 column lines up.
		Dim 空白数 As Short
		Dim Month_Start As Short
		Dim Month_End As Short
		Dim intIndex As Short
		
		' Stays empty when no 打刻日付 entry matches the date, and that empty value is what the
		' calculation receives.
		Dim 休日指定 As String = ""
		
		'エラー時の処理へ飛ぶ
		On Error GoTo Err_Renamed
		
		'日付指定がなくてもカレンダーマスタから
		'休日指定は取得できるようにする
		
		Dim Month_Renamed As String
		Dim Day_Renamed As String
		' The "mm" and "dd" formats give two-digit strings such as "05" and "09"; Int(CDbl())
		' below turns them into 5 and 9.
		Month_Renamed = VB6.Format(Hiduke, "mm")
		Day_Renamed = VB6.Format(Hiduke, "dd")
		
		Month_Start = CShort(Int(CDbl(Month_Renamed)))
		' Month_End receives the day of the month, so the load call is passed (month, day).
		Month_End = CShort(Int(CDbl(Day_Renamed)))
		
		'日報データに対して打刻データをロードします。
		Call 日報データ_Load(Month_Start, Month_End)
		
		'休日取得
		For intIndex = 0 To 31
			' Indices 0 to 31 are scanned, so 打刻日付 must reach index 31 or the error handler runs.
			' If several entries match, the last one wins.
			If 打刻日付(intIndex).月 = Int(CDbl(Month_Renamed)) And 打刻日付(intIndex).日 = Int(CDbl(Day_Renamed)) Then
				休日指定 = 打刻日付(intIndex).休日指定
			End If
		Next 
		
		'出力データを計算します。
		Call 日報データ_計算(休日指定)
		
		'見出しを書き込みます
		Print(F_No, "年月日")
		' The previous Print leaves the line open. PrintLine adds a tab and the date with the
		' "aaa" weekday abbreviation, then ends the first line.
		PrintLine(F_No, TAB, VB6.Format(Hiduke, "yyyy年mm月dd日") & "(" & VB6.Format(Hiduke, "aaa") & ")")
		
		' The heading starts with the employee number, name and 区 columns. The Item flags below
		' add only the selected headings, so headings match the data cells written per employee.
		Print(F_No, "社員No")
		Print(F_No, TAB, "氏名")
		Print(F_No, TAB, "区")
		
		' In Time mode each punch pair gets two headings. In the other mode it gets four, the hour
		' and minute for both in and out.
		If 出力ファイル.Time Then
			'まず、単位が時刻の場合の見出しを書き込みます。
			If 出力ファイル.Item(0) Then
				Print(F_No, TAB, "出勤", TAB, "退勤")
			End If
			If 出力ファイル.Item(1) Then
				Print(F_No, TAB, "出勤2", TAB, "退勤2")
			End If
			If 出力ファイル.Item(2) Then
				Print(F_No, TAB, "就業")
			End If
			If 出力ファイル.Item(3) Then
				Print(F_No, TAB, "遅早")
			End If
			If 出力ファイル.Item(4) Then
				Print(F_No, TAB, "残業")
			End If
			If 出力ファイル.Item(5) Then
				Print(F_No, TAB, "早出")
			End If
			If 出力ファイル.Item(6) Then
				Print(F_No, TAB, "深夜")
			End If
			If 出力ファイル.Item(7) Then
				Print(F_No, TAB, "休日")
			End If
			If 出力ファイル.Item(8) Then
				Print(F_No, TAB, "法定外")
			End If
			If 出力ファイル.Item(9) Then
				Print(F_No, TAB, "合計")
			End If
		Else
			'単位が時刻・分の場合の見出しを書き込みます。
			If 出力ファイル.Item(0) Then
				Print(F_No, TAB, "出勤時", TAB, "出勤分", TAB, "退勤時", TAB, "退勤分")
			End If
			If 出力ファイル.Item(1) Then
				Print(F_No, TAB, "出勤2時", TAB, "出勤2分", TAB, "退勤2時", TAB, "退勤2分")
			End If
			If 出力ファイル.Item(2) Then
				Print(F_No, TAB, "就業時", TAB, "就業分")
			End If
			If 出力ファイル.Item(3) Then
				Print(F_No, TAB, "遅早時", TAB, "遅早分")
			End If
			If 出力ファイル.Item(4) Then
				Print(F_No, TAB, "残業時", TAB, "残業分")
			End If
			If 出力ファイル.Item(5) Then
				Print(F_No, TAB, "早出時", TAB, "早出分")
			End If
			If 出力ファイル.Item(6) Then
				Print(F_No, TAB, "深夜時", TAB, "深夜分")
			End If
			If 出力ファイル.Item(7) Then
				Print(F_No, TAB, "休日時", TAB, "休日分")
			End If
			If 出力ファイル.Item(8) Then
				Print(F_No, TAB, "法定外時", TAB, "法定外分")
			End If
			If 出力ファイル.Item(9) Then
				Print(F_No, TAB, "合計時", TAB, "合計分")
			End If
		End If
		
		' Ends the heading line.
		PrintLine(F_No)
		
		' Writes one line per employee. The same index is used for DB_FILE.個人, 打刻 and 勤務データ, so
		' all three must describe the same person at each position. With 対象個人数 of 0 no employee
		' lines are written.
		For intIndex = 0 To DB_FILE.対象個人数 - 1
			'一人ずつの出力です。
			Print(F_No, VB6.Format(DB_FILE.個人(intIndex).社員番号, "000000"))
			Print(F_No, TAB, RTrim(DB_FILE.個人(intIndex).氏名))
			
			空白数 = 18 - System.Text.Encoding.GetEncoding(932).GetByteCount(RTrim(DB_FILE.個人(intIndex).氏名))
			
			' 空白数 is 18 minus the name's byte length in code page 932, where full-width characters
			' take two bytes. A four-character full-width name (8 bytes) therefore gets 10 spaces,
			' and 区分 starts at the same place for every name.
			Print(F_No, SPC(空白数), RTrim(DB_FILE.個人(intIndex).区分))
			
			'日報ファイルを単位が時刻あるいは分かで場合分けして書き込みます
			If 出力ファイル.Time Then
				'データ書き込み
				If 出力ファイル.Item(0) Then
					' "  :  " marks an empty punch. A filled cell is 12 spaces plus a
					' five-character value such as "08:30", which is 17 columns, the same width as
					' the blank SPC(17), so later columns stay aligned.
					If CStr(打刻(intIndex).入1打刻データ) <> "  :  " Then
						入1 = CStr(打刻(intIndex).入1打刻データ)
						Print(F_No, SPC(12), 入1)
					Else
						Print(F_No, SPC(17))
					End If
					' Here the widths are 11 spaces plus 5 characters against a blank of 16.
					If CStr(打刻(intIndex).退1打刻データ) <> "  :  " Then
						退1 = CStr(打刻(intIndex).退1打刻データ)
						Print(F_No, SPC(11), 退1)
					Else
						Print(F_No, SPC(16))
					End If
				End If
				If 出力ファイル.Item(1) Then
					If CStr(打刻(intIndex).入2打刻データ) <> "  :  " Then
						入2 = CStr(打刻(intIndex).入2打刻データ)
						Print(F_No, SPC(11), 入2)
					Else
						Print(F_No, SPC(16))
					End If
					
					If CStr(打刻(intIndex).退2打刻データ) <> "  :  " Then
						退2 = CStr(打刻(intIndex).退2打刻データ)
						Print(F_No, SPC(11), 退2)
					Else
						Print(F_No, SPC(16))
					End If
				End If
				If 出力ファイル.Item(2) Then
					' A zero or negative time is written as a blank cell of the same 16-column
					' width instead of a value.
					If 勤務データ(intIndex).就業時間 > 0 Then
						Print(F_No, SPC(11), Func_Clock(勤務データ(intIndex).就業時間))
					Else
						Print(F_No, SPC(16))
					End If
				End If
				
				If 出力ファイル.Item(3) Then
					If 勤務データ(intIndex).遅早時間 > 0 Then
						Print(F_No, SPC(11), Func_Clock(勤務データ(intIndex).遅早時間))
					Else
						Print(F_No, SPC(16))
					End If
				End If
				If 出力ファイル.Item(4) Then
					If 勤務データ(intIndex).残業時間 > 0 Then
						Print(F_No, SPC(11), Func_Clock(勤務データ(intIndex).残業時間))
					Else
						Print(F_No, SPC(16))
					End If
				End If
				If 出力ファイル.Item(5) Then
					If 勤務データ(intIndex).早出時間 > 0 Then
						Print(F_No, SPC(11), Func_Clock(勤務データ(intIndex).早出時間))
					Else
						Print(F_No, SPC(16))
					End If
				End If
				If 出力ファイル.Item(6) Then
					If 勤務データ(intIndex).深夜時間 > 0 Then
						Print(F_No, SPC(11), Func_Clock(勤務データ(intIndex).深夜時間))
					Else
						Print(F_No, SPC(16))
					End If
				End If
				If 出力ファイル.Item(7) Then
					If 勤務データ(intIndex).休日時間 > 0 Then
						Print(F_No, SPC(11), Func_Clock(勤務データ(intIndex).休日時間))
					Else
						Print(F_No, SPC(16))
					End If
				End If
				If 出力ファイル.Item(8) Then
					If 勤務データ(intIndex).法定外時間 > 0 Then
						Print(F_No, SPC(11), Func_Clock(勤務データ(intIndex).法定外時間))
					Else
						Print(F_No, SPC(16))
					End If
				End If
				If 出力ファイル.Item(9) Then
					If 勤務データ(intIndex).勤務時間 > 0 Then
						Print(F_No, SPC(11), Func_Clock(勤務データ(intIndex).勤務時間))
					Else
						Print(F_No, SPC(16))
					End If
				End If
				' Ends the employee's line in Time mode.
				PrintLine(F_No)
			Else
				If 出力ファイル.Item(0) Then
					'データ書き込み
					If CStr(打刻(intIndex).入1打刻データ) <> "  :  " Then
						' For "08:30", Left 2 and Right 2 give "08" and "30", each in its own tab
						' column.
						Print(F_No, TAB, Microsoft.VisualBasic.Left(CStr(打刻(intIndex).入1打刻データ), 2)) '時間
						Print(F_No, TAB, Microsoft.VisualBasic.Right(CStr(打刻(intIndex).入1打刻データ), 2)) '分
					Else
						' An empty punch still writes two tabs so that the hour and minute columns
						' after it keep their places.
						Print(F_No, TAB, TAB)
					End If
					If CStr(打刻(intIndex).退1打刻データ) <> "  :  " Then
						Print(F_No, TAB, Microsoft.VisualBasic.Left(CStr(打刻(intIndex).退1打刻データ), 2)) '時間
						Print(F_No, TAB, Microsoft.VisualBasic.Right(CStr(打刻(intIndex).退1打刻データ), 2)) '分
					Else
						Print(F_No, TAB, TAB)
					End If
				End If
				If 出力ファイル.Item(1) Then
					'データ書き込み
					If CStr(打刻(intIndex).入2打刻データ) <> "  :  " Then
						Print(F_No, TAB, Microsoft.VisualBasic.Left(CStr(打刻(intIndex).入2打刻データ), 2)) '時間
						Print(F_No, TAB, Microsoft.VisualBasic.Right(CStr(打刻(intIndex).入2打刻データ), 2)) '分
					Else
						Print(F_No, TAB, TAB)
					End If
					If CStr(打刻(intIndex).退2打刻データ) <> "  :  " Then
						Print(F_No, TAB, Microsoft.VisualBasic.Left(CStr(打刻(intIndex).退2打刻データ), 2)) '時間
						Print(F_No, TAB, Microsoft.VisualBasic.Right(CStr(打刻(intIndex).退2打刻データ), 2)) '分
					Else
						Print(F_No, TAB, TAB)
					End If
				End If
				
				'時・分
				If 出力ファイル.Item(2) Then
					' Unlike Time mode there is no greater-than-zero test. Whatever Func_Clock
					' returns is split into its first two and last two characters.
					Print(F_No, TAB, Microsoft.VisualBasic.Left(Func_Clock(勤務データ(intIndex).就業時間), 2), TAB, Microsoft.VisualBasic.Right(Func_Clock(勤務データ(intIndex).就業時間), 2))
				End If
				If 出力ファイル.Item(3) Then
					Print(F_No, TAB, Microsoft.VisualBasic.Left(Func_Clock(勤務データ(intIndex).遅早時間), 2), TAB, Microsoft.VisualBasic.Right(Func_Clock(勤務データ(intIndex).遅早時間), 2))
				End If
				If 出力ファイル.Item(4) Then
					Print(F_No, TAB, Microsoft.VisualBasic.Left(Func_Clock(勤務データ(intIndex).残業時間), 2), TAB, Microsoft.VisualBasic.Right(Func_Clock(勤務データ(intIndex).残業時間), 2))
				End If
				If 出力ファイル.Item(5) Then
					Print(F_No, TAB, Microsoft.VisualBasic.Left(Func_Clock(勤務データ(intIndex).早出時間), 2), TAB, Microsoft.VisualBasic.Right(Func_Clock(勤務データ(intIndex).早出時間), 2))
				End If
				If 出力ファイル.Item(6) Then
					Print(F_No, TAB, Microsoft.VisualBasic.Left(Func_Clock(勤務データ(intIndex).深夜時間), 2), TAB, Microsoft.VisualBasic.Right(Func_Clock(勤務データ(intIndex).深夜時間), 2))
				End If
				If 出力ファイル.Item(7) Then
					Print(F_No, TAB, Microsoft.VisualBasic.Left(Func_Clock(勤務データ(intIndex).休日時間), 2), TAB, Microsoft.VisualBasic.Right(Func_Clock(勤務データ(intIndex).休日時間), 2))
				End If
				If 出力ファイル.Item(8) Then
					Print(F_No, TAB, Microsoft.VisualBasic.Left(Func_Clock(勤務データ(intIndex).法定外時間), 2), TAB, Microsoft.VisualBasic.Right(Func_Clock(勤務データ(intIndex).法定外時間), 2))
				End If
				If 出力ファイル.Item(9) Then
					Print(F_No, TAB, Microsoft.VisualBasic.Left(Func_Clock(勤務データ(intIndex).勤務時間), 2), TAB, Microsoft.VisualBasic.Right(Func_Clock(勤務データ(intIndex).勤務時間), 2))
				End If
				' Ends the employee's line in split mode.
				PrintLine(F_No)
			End If
		Next 
		
		'合計の処理です。
		If 出力ファイル.Total Then
			' In Time mode the count row is written first, then the sum row, both padded with
			' spaces under the data cells.
			If 出力ファイル.Time Then
				Print(F_No, "人数")
				' Two tabs skip the name and 区 columns, and Item(0) and Item(1) each skip two more
				' for their in and out cells.
				Print(F_No, TAB, TAB)
				If 出力ファイル.Item(0) Then
					Print(F_No, TAB, TAB)
				End If
				If 出力ファイル.Item(1) Then
					Print(F_No, TAB, TAB)
				End If
				If 出力ファイル.Item(2) Then
					' A zero count prints as blanks. The filled and blank widths differ per
					' column, 24/26 for the first and 13/15 after it.
					If 就業_回数 > 0 Then
						Print(F_No, SPC(24), 就業_回数)
					Else
						Print(F_No, SPC(26))
					End If
				End If
				If 出力ファイル.Item(3) Then
					If 遅早_回数 > 0 Then
						Print(F_No, SPC(13), 遅早_回数)
					Else
						Print(F_No, SPC(15))
					End If
				End If
				If 出力ファイル.Item(4) Then
					If 残業_回数 > 0 Then
						Print(F_No, SPC(13), 残業_回数)
					Else
						Print(F_No, SPC(15))
					End If
				End If
				If 出力ファイル.Item(5) Then
					If 早出_回数 > 0 Then
						Print(F_No, SPC(13), 早出_回数)
					Else
						Print(F_No, SPC(15))
					End If
				End If
				If 出力ファイル.Item(6) Then
					If 深夜_回数 > 0 Then
						Print(F_No, SPC(13), 深夜_回数)
					Else
						Print(F_No, SPC(15))
					End If
				End If
				If 出力ファイル.Item(7) Then
					If 休日_回数 > 0 Then
						Print(F_No, SPC(13), 休日_回数)
					Else
						Print(F_No, SPC(15))
					End If
				End If
				If 出力ファイル.Item(8) Then
					If 法定外_回数 > 0 Then
						Print(F_No, SPC(13), 法定外_回数)
					Else
						Print(F_No, SPC(15))
					End If
				End If
				If 出力ファイル.Item(9) Then
					If 勤務_回数 > 0 Then
						Print(F_No, SPC(13), 勤務_回数)
					Else
						Print(F_No, SPC(15))
					End If
				End If
				PrintLine(F_No)
				' The sum row formats totals with Func_Clock計, using 10 spaces before a value or
				' 16 blanks, and 24/30 for the first column.
				Print(F_No, "合計")
				Print(F_No, TAB, TAB)
				If 出力ファイル.Item(0) Then
					Print(F_No, TAB, TAB)
				End If
				If 出力ファイル.Item(1) Then
					Print(F_No, TAB, TAB)
				End If
				If 出力ファイル.Item(2) Then
					If 就業_合計 > 0 Then
						Print(F_No, SPC(24), Func_Clock計(就業_合計))
					Else
						Print(F_No, SPC(30))
					End If
				End If
				If 出力ファイル.Item(3) Then
					If 遅早_合計 > 0 Then
						Print(F_No, SPC(10), Func_Clock計(遅早_合計))
					Else
						Print(F_No, SPC(16))
					End If
				End If
				If 出力ファイル.Item(4) Then
					If 残業_合計 > 0 Then
						Print(F_No, SPC(10), Func_Clock計(残業_合計))
					Else
						Print(F_No, SPC(16))
					End If
				End If
				If 出力ファイル.Item(5) Then
					If 早出_合計 > 0 Then
						Print(F_No, SPC(10), Func_Clock計(早出_合計))
					Else
						Print(F_No, SPC(16))
					End If
				End If
				If 出力ファイル.Item(6) Then
					If 深夜_合計 > 0 Then
						Print(F_No, SPC(10), Func_Clock計(深夜_合計))
					Else
						Print(F_No, SPC(16))
					End If
				End If
				If 出力ファイル.Item(7) Then
					If 休日_合計 > 0 Then
						Print(F_No, SPC(10), Func_Clock計(休日_合計))
					Else
						Print(F_No, SPC(16))
					End If
				End If
				If 出力ファイル.Item(8) Then
					If 法定外_合計 > 0 Then
						Print(F_No, SPC(10), Func_Clock計(法定外_合計))
					Else
						Print(F_No, SPC(16))
					End If
				End If
				If 出力ファイル.Item(9) Then
					If 勤務_合計 > 0 Then
						Print(F_No, SPC(10), Func_Clock計(勤務_合計))
					Else
						Print(F_No, SPC(16))
					End If
				End If
				PrintLine(F_No)
			Else
				'データ有り
				If Func_Clock計(就業_合計) <> "" Then
					就業時 = Microsoft.VisualBasic.Left(Func_Clock計(就業_合計), Len(Func_Clock計(就業_合計)) - 3)
					就業分 = Microsoft.VisualBasic.Right(Func_Clock計(就業_合計), 2)
				Else
					就業時 = ""
					就業分 = ""
				End If
				
				' Each total from Func_Clock計 is split into hours, meaning everything except the
				' last three characters, and minutes, the last two. So "123:45" gives "123" and
				' "45", and hour counts longer than two digits survive. An empty result gives two
				' empty cells. The parts go into shared variables that are not declared here.
				If Func_Clock計(遅早_合計) <> "" Then
					遅早時 = Microsoft.VisualBasic.Left(Func_Clock計(遅早_合計), Len(Func_Clock計(遅早_合計)) - 3)
					遅早分 = Microsoft.VisualBasic.Right(Func_Clock計(遅早_合計), 2)
				Else
					遅早時 = ""
					遅早分 = ""
				End If
				
				If Func_Clock計(残業_合計) <> "" Then
					残業時 = Microsoft.VisualBasic.Left(Func_Clock計(残業_合計), Len(Func_Clock計(残業_合計)) - 3)
					残業分 = Microsoft.VisualBasic.Right(Func_Clock計(残業_合計), 2)
				Else
					残業時 = ""
					残業分 = ""
				End If
				
				If Func_Clock計(早出_合計) <> "" Then
					早出時 = Microsoft.VisualBasic.Left(Func_Clock計(早出_合計), Len(Func_Clock計(早出_合計)) - 3)
					早出分 = Microsoft.VisualBasic.Right(Func_Clock計(早出_合計), 2)
				Else
					早出時 = ""
					早出分 = ""
				End If
				
				' The 深夜 total is stored in 深夜残時 and 深夜残分 and printed from them below.
				If Func_Clock計(深夜_合計) <> "" Then
					深夜残時 = Microsoft.VisualBasic.Left(Func_Clock計(深夜_合計), Len(Func_Clock計(深夜_合計)) - 3)
					深夜残分 = Microsoft.VisualBasic.Right(Func_Clock計(深夜_合計), 2)
				Else
					深夜残時 = ""
					深夜残分 = ""
				End If
				
				If Func_Clock計(休日_合計) <> "" Then
					休日時 = Microsoft.VisualBasic.Left(Func_Clock計(休日_合計), Len(Func_Clock計(休日_合計)) - 3)
					休日分 = Microsoft.VisualBasic.Right(Func_Clock計(休日_合計), 2)
				Else
					休日時 = ""
					休日分 = ""
				End If
				
				If Func_Clock計(法定外_合計) <> "" Then
					法定外時 = Microsoft.VisualBasic.Left(Func_Clock計(法定外_合計), Len(Func_Clock計(法定外_合計)) - 3)
					法定外分 = Microsoft.VisualBasic.Right(Func_Clock計(法定外_合計), 2)
				Else
					法定外時 = ""
					法定外分 = ""
				End If
				
				If Func_Clock計(勤務_合計) <> "" Then
					合計時 = Microsoft.VisualBasic.Left(Func_Clock計(勤務_合計), Len(Func_Clock計(勤務_合計)) - 3)
					合計分 = Microsoft.VisualBasic.Right(Func_Clock計(勤務_合計), 2)
				Else
					合計時 = ""
					合計分 = ""
				End If
				
				
				' The split-mode count row has no blank substitution, so zero counts are printed.
				Print(F_No, "人数")
				Print(F_No, TAB, TAB)
				If 出力ファイル.Item(0) Then
					' Four tabs per punch pair, because split mode has hour and minute columns for
					' both in and out.
					Print(F_No, TAB, TAB, TAB, TAB)
				End If
				If 出力ファイル.Item(1) Then
					Print(F_No, TAB, TAB, TAB, TAB)
				End If
				If 出力ファイル.Item(2) Then
					Print(F_No, TAB, TAB, 就業_回数)
				End If
				If 出力ファイル.Item(3) Then
					Print(F_No, TAB, TAB, 遅早_回数)
				End If
				If 出力ファイル.Item(4) Then
					Print(F_No, TAB, TAB, 残業_回数)
				End If
				If 出力ファイル.Item(5) Then
					Print(F_No, TAB, TAB, 早出_回数)
				End If
				If 出力ファイル.Item(6) Then
					Print(F_No, TAB, TAB, 深夜_回数)
				End If
				If 出力ファイル.Item(7) Then
					Print(F_No, TAB, TAB, 休日_回数)
				End If
				If 出力ファイル.Item(8) Then
					Print(F_No, TAB, TAB, 法定外_回数)
				End If
				If 出力ファイル.Item(9) Then
					Print(F_No, TAB, TAB, 勤務_回数)
				End If
				PrintLine(F_No)
				
				' The sum row writes the hour part, then the minute part, for each selected
				' column.
				Print(F_No, "合計")
				Print(F_No, TAB, TAB)
				If 出力ファイル.Item(0) Then
					Print(F_No, TAB, TAB, TAB, TAB)
				End If
				If 出力ファイル.Item(1) Then
					Print(F_No, TAB, TAB, TAB, TAB)
				End If
				If 出力ファイル.Item(2) Then
					Print(F_No, TAB, 就業時)
				End If
				If 出力ファイル.Item(2) Then
					Print(F_No, TAB, 就業分)
				End If
				If 出力ファイル.Item(3) Then
					Print(F_No, TAB, 遅早時)
				End If
				If 出力ファイル.Item(3) Then
					Print(F_No, TAB, 遅早分)
				End If
				If 出力ファイル.Item(4) Then
					Print(F_No, TAB, 残業時)
				End If
				If 出力ファイル.Item(4) Then
					Print(F_No, TAB, 残業分)
				End If
				If 出力ファイル.Item(5) Then
					Print(F_No, TAB, 早出時)
				End If
				If 出力ファイル.Item(5) Then
					Print(F_No, TAB, 早出分)
				End If
				If 出力ファイル.Item(6) Then
					Print(F_No, TAB, 深夜残時)
				End If
				If 出力ファイル.Item(6) Then
					Print(F_No, TAB, 深夜残分)
				End If
				If 出力ファイル.Item(7) Then
					Print(F_No, TAB, 休日時)
				End If
				If 出力ファイル.Item(7) Then
					Print(F_No, TAB, 休日分)
				End If
				If 出力ファイル.Item(8) Then
					Print(F_No, TAB, 法定外時)
				End If
				If 出力ファイル.Item(8) Then
					Print(F_No, TAB, 法定外分)
				End If
				If 出力ファイル.Item(9) Then
					Print(F_No, TAB, 合計時)
				End If
				If 出力ファイル.Item(9) Then
					Print(F_No, TAB, 合計分)
				End If
				PrintLine(F_No)
			End If
		End If
		
		' Writes an empty line after the report.
		PrintLine(F_No)
		' On success F_No is left open, so closing it is up to the caller.
		Exit Sub
Err_Renamed: 
		' Any runtime error in this routine lands here, including errors from the load and
		' calculation calls, array bounds and conversions. The handler closes F_No and shows the
		' error number and description, then the routine returns normally without raising the
		' error again.
		FileClose(F_No)
		MsgBox("ファイルを書き込めませんでした。" & vbCrLf & "Error=" & CStr(Err.Number) & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "日報TXTファイル出力エラー")
	End Sub
End Class
