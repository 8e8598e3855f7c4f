' Writes one day's attendance report as CSV text to the file number F_No, which must already be
' open before this is called. It loads and calculates the day's data, then writes a date line, a
' header line, one row per person, optional count and total rows, and a closing blank line. Ten
' flags in 出力ファイル.Item choose the item columns, and 出力ファイル.Time chooses between one cell per time
' value and separate hour and minute cells. On success F_No is left open for the caller; on any
' runtime error it is closed and a message box is shown.
Option Strict Off
Option Explicit On

Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmFileOut
	Inherits System.Windows.Forms.Form
#Region "共通サブルーチン"

	''' <summary>
	''' 日報CSV出力
	''' </summary>
	Private Sub Write_Nippo_CSV(ByRef Hiduke As Date)

        ' f and YMDW hold the month and day of Hiduke as two-digit text, and MM and DD hold them
        ' as numbers.
        Dim i As Short
        Dim f As String
        Dim YMDW As String
        Dim MM As Short
        Dim DD As Short
        Dim 休日指定 As String = ""

        On Error GoTo ErrorPresent


        ' "mm" in VB6.Format gives the month here, so a date in March yields "03", which Int turns
        ' into 3 below.
        f = VB6.Format(Hiduke, "mm")
        YMDW = VB6.Format(Hiduke, "dd")

        MM = Int(f)
        DD = Int(YMDW)


        ' Loading comes before the holiday lookup and the calculation, and all three come before
        ' any output. The row loop reads 打刻 and 勤務データ at the same index i as DB_FILE.個人.
        Call 日報データ_Load(MM, DD)

        ' Scans entries 0 to 31 of 打刻日付 for the one whose month and day match Hiduke. If several
        ' match, the last one wins; if none match, 休日指定 stays empty and is passed on that way.
        For i = 0 To 31
            If 打刻日付(i).月 = Int(f) And 打刻日付(i).日 = Int(YMDW) Then
                休日指定 = 打刻日付(i).休日指定
            End If
        Next i
        ' The holiday setting found above is handed to the calculation, which runs before the rows
        ' and totals are written.
        Call 日報データ_計算(休日指定)


        ' The first line is a label cell, then the date with its short weekday in parentheses
        ' ("aaa" pattern).
        Print(F_No, "年月日")
        PrintLine(F_No, "," & VB6.Format(Hiduke, "yyyy年mm月dd日") & "(" & VB6.Format(Hiduke, "aaa") & ")")

		' The header has three fixed columns: number, name and 区. The item columns follow in Item
		' index order 0 to 9, and the data and total rows must keep that same order or the columns
		' shift.
		Print(F_No, "社員No")
		Print(F_No, ",氏名")
		Print(F_No, ",区")

		' With Time set, each time is one cell. Otherwise each item takes an hour cell and a
		' minute cell, so it uses twice the columns.
		If 出力ファイル.Time = True Then

			If 出力ファイル.Item(0) = True Then
				Print(F_No, ", 出勤, 退勤")
			End If
			If 出力ファイル.Item(1) = True Then
				Print(F_No, ", 出勤2, 退勤2")
			End If
			If 出力ファイル.Item(2) = True Then
				Print(F_No, ", 就業")
			End If
			If 出力ファイル.Item(3) = True Then
				Print(F_No, ", 遅早")
			End If
			If 出力ファイル.Item(4) = True Then
				Print(F_No, ", 残業")
			End If
			If 出力ファイル.Item(5) = True Then
				Print(F_No, ", 早出")
			End If
			If 出力ファイル.Item(6) = True Then
				Print(F_No, ", 深夜")
			End If
			If 出力ファイル.Item(7) = True Then
				Print(F_No, ", 休日")
			End If
			If 出力ファイル.Item(8) = True Then
				Print(F_No, ", 法定外")
			End If
			If 出力ファイル.Item(9) = True Then
				Print(F_No, ", 合計")
			End If

        Else

            ' In split mode Item(0) and Item(1) each add four columns, an hour and a minute for
            ' both clock-in and clock-out.
            If 出力ファイル.Item(0) Then
                Print(F_No, ", 出勤時, 出勤分, 退勤時, 退勤分")
            End If
            If 出力ファイル.Item(1) Then
                Print(F_No, ", 出勤2時, 出勤2分, 退勤2時, 退勤2分")
            End If
            If 出力ファイル.Item(2) Then
                Print(F_No, ", 就業時, 就業分")
            End If
            If 出力ファイル.Item(3) Then
                Print(F_No, ", 遅早時, 遅早分")
            End If
            If 出力ファイル.Item(4) Then
                Print(F_No, ", 残業時, 残業分")
            End If
            If 出力ファイル.Item(5) Then
                Print(F_No, ", 早出時, 早出分")
            End If
            If 出力ファイル.Item(6) Then
                Print(F_No, ", 深夜時, 深夜分")
            End If
            If 出力ファイル.Item(7) Then
                Print(F_No, ", 休日時, 休日分")
            End If
            If 出力ファイル.Item(8) Then
                Print(F_No, ", 法定外時, 法定外分")
            End If
            If 出力ファイル.Item(9) Then
                Print(F_No, ", 合計時, 合計分")
            End If

        End If


		' Ends the header line; the Print calls above only add to the current line.
		PrintLine(F_No)

		' Writes one row per person from 0 to 対象個人数 - 1; a count of zero writes no rows.
		For i = 0 To DB_FILE.対象個人数 - 1

			' The employee number is zero-padded to six digits, e.g. 123 becomes "000123".
			Print(F_No, VB6.Format(DB_FILE.個人(i).社員番号, "000000"))

			' RTrim drops trailing padding from the name and 区 fields before they are written.
			Print(F_No, "," & RTrim(DB_FILE.個人(i).氏名))
			Print(F_No, "," & RTrim(DB_FILE.個人(i).区分))

			If 出力ファイル.Time = True Then

				If 出力ファイル.Item(0) = True Then
					' "  :  " marks a missing stamp. It becomes an empty cell so the row keeps the
					' same column count as the header.
					If 打刻(i).入1打刻データ <> "  :  " Then
						Print(F_No, "," & 打刻(i).入1打刻データ)
					Else
						Print(F_No, ",")
					End If
					If 打刻(i).退1打刻データ <> "  :  " Then
						Print(F_No, "," & 打刻(i).退1打刻データ)
					Else
						Print(F_No, ",")
					End If
				End If
				If 出力ファイル.Item(1) = True Then
					If 打刻(i).入2打刻データ <> "  :  " Then
						Print(F_No, "," & 打刻(i).入2打刻データ)
					Else
						Print(F_No, ",")
					End If
					If 打刻(i).退2打刻データ <> "  :  " Then
						Print(F_No, "," & 打刻(i).退2打刻データ)
					Else
						Print(F_No, ",")
					End If
				End If
				If 出力ファイル.Item(2) = True Then
					' Each flagged item writes the Func_Clock text of the person's calculated
					' value as one cell.
					Print(F_No, "," & Func_Clock(勤務データ(i).就業時間))
				End If
				If 出力ファイル.Item(3) = True Then
					Print(F_No, "," & Func_Clock(勤務データ(i).遅早時間))
				End If
				If 出力ファイル.Item(4) = True Then
					Print(F_No, "," & Func_Clock(勤務データ(i).残業時間))
				End If
				If 出力ファイル.Item(5) = True Then
					Print(F_No, "," & Func_Clock(勤務データ(i).早出時間))
				End If
				If 出力ファイル.Item(6) = True Then
					Print(F_No, "," & Func_Clock(勤務データ(i).深夜時間))
				End If
				If 出力ファイル.Item(7) = True Then
					Print(F_No, "," & Func_Clock(勤務データ(i).休日時間))
				End If
				If 出力ファイル.Item(8) = True Then
					Print(F_No, "," & Func_Clock(勤務データ(i).法定外時間))
				End If
				If 出力ファイル.Item(9) = True Then
					Print(F_No, "," & Func_Clock(勤務データ(i).勤務時間))
				End If
				' Ends this person's row in single-cell mode.
				PrintLine(F_No)

			Else

                If 出力ファイル.Item(0) Then
                    If 打刻(i).入1打刻データ <> "  :  " Then
                        ' The first two and last two characters of the stamp give the hour and
                        ' minute, e.g. "08:30" gives "08" and "30".
                        Print(F_No, "," & Strings.Left(打刻(i).入1打刻データ, 2))
                        Print(F_No, "," & Strings.Right(打刻(i).入1打刻データ, 2))
                    Else
                        ' A missing stamp writes two empty cells, one for the hour and one for the
                        ' minute.
                        Print(F_No, ",,")
                    End If
                    If 打刻(i).退1打刻データ <> "  :  " Then
                        Print(F_No, "," & Strings.Left(打刻(i).退1打刻データ, 2))
                        Print(F_No, "," & Strings.Right(打刻(i).退1打刻データ, 2))
                    Else
                        Print(F_No, ",,")
                    End If
                End If
                If 出力ファイル.Item(1) Then
                    If 打刻(i).入2打刻データ <> "  :  " Then
                        Print(F_No, "," & Strings.Left(打刻(i).入2打刻データ, 2))
                        Print(F_No, "," & Strings.Right(打刻(i).入2打刻データ, 2))
                    Else
                        Print(F_No, ",,")
                    End If
                    If 打刻(i).退2打刻データ <> "  :  " Then
                        Print(F_No, "," & Strings.Left(打刻(i).退2打刻データ, 2))
                        Print(F_No, "," & Strings.Right(打刻(i).退2打刻データ, 2))
                    Else
                        Print(F_No, ",,")
                    End If
                End If
                If 出力ファイル.Item(2) Then
                    ' The hour and minute are the first two and last two characters of the
                    ' Func_Clock text. Func_Clock is called once for each part.
                    Print(F_No, "," & Strings.Left(Func_Clock(勤務データ(i).就業時間), 2) & "," & Strings.Right(Func_Clock(勤務データ(i).就業時間), 2))
                End If
                If 出力ファイル.Item(3) Then
                    Print(F_No, "," & Strings.Left(Func_Clock(勤務データ(i).遅早時間), 2) & "," & Strings.Right(Func_Clock(勤務データ(i).遅早時間), 2))
                End If
                If 出力ファイル.Item(4) Then
                    Print(F_No, "," & Strings.Left(Func_Clock(勤務データ(i).残業時間), 2) & "," & Strings.Right(Func_Clock(勤務データ(i).残業時間), 2))
                End If
                If 出力ファイル.Item(5) Then
                    Print(F_No, "," & Strings.Left(Func_Clock(勤務データ(i).早出時間), 2) & "," & Strings.Right(Func_Clock(勤務データ(i).早出時間), 2))
                End If
                If 出力ファイル.Item(6) Then
                    Print(F_No, "," & Strings.Left(Func_Clock(勤務データ(i).深夜時間), 2) & "," & Strings.Right(Func_Clock(勤務データ(i).深夜時間), 2))
                End If
                If 出力ファイル.Item(7) Then
                    Print(F_No, "," & Strings.Left(Func_Clock(勤務データ(i).休日時間), 2) & "," & Strings.Right(Func_Clock(勤務データ(i).休日時間), 2))
                End If
                If 出力ファイル.Item(8) Then
                    Print(F_No, "," & Strings.Left(Func_Clock(勤務データ(i).法定外時間), 2) & "," & Strings.Right(Func_Clock(勤務データ(i).法定外時間), 2))
                End If
                If 出力ファイル.Item(9) Then
                    Print(F_No, "," & Strings.Left(Func_Clock(勤務データ(i).勤務時間), 2) & "," & Strings.Right(Func_Clock(勤務データ(i).勤務時間), 2))
                End If
                PrintLine(F_No)

            End If

		Next

		' The Total flag appends a 人数 row of counts and a 合計 row of sums under the item columns.
		If 出力ファイル.Total = True Then

			If 出力ファイル.Time Then

				' The ",," after the label fills the 氏名 and 区 columns. Item(0) and Item(1) each
				' write two empty cells to skip the clock-in and clock-out columns.
				Print(F_No, "人数")
				Print(F_No, ",,")

                If 出力ファイル.Item(0) Then
                    Print(F_No, ",,")
                End If
                If 出力ファイル.Item(1) Then
                    Print(F_No, ",,")
                End If
                If 出力ファイル.Item(2) Then
                    ' The counts are read from form-level state, not from this sub's locals.
                    Print(F_No, "," & 就業_回数)
                End If
                If 出力ファイル.Item(3) Then
                    Print(F_No, "," & 遅早_回数)
                End If
                If 出力ファイル.Item(4) Then
                    Print(F_No, "," & 残業_回数)
                End If
                If 出力ファイル.Item(5) Then
                    Print(F_No, "," & 早出_回数)
                End If
                If 出力ファイル.Item(6) Then
                    Print(F_No, "," & 深夜_回数)
                End If
                If 出力ファイル.Item(7) Then
                    Print(F_No, "," & 休日_回数)
                End If
                If 出力ファイル.Item(8) Then
                    Print(F_No, "," & 法定外_回数)
                End If
                If 出力ファイル.Item(9) Then
                    Print(F_No, "," & 勤務_回数)
                End If
                PrintLine(F_No)

                Print(F_No, "合計")
                Print(F_No, ",,")

                If 出力ファイル.Item(0) Then
                    Print(F_No, ",,")
                End If
                If 出力ファイル.Item(1) Then
                    Print(F_No, ",,")
                End If
                If 出力ファイル.Item(2) Then
                    ' The sums are formatted by Func_Clock計, not Func_Clock, as one cell each.
                    Print(F_No, "," & Func_Clock計(就業_合計))
                End If
                If 出力ファイル.Item(3) Then
                    Print(F_No, "," & Func_Clock計(遅早_合計))
                End If
                If 出力ファイル.Item(4) Then
                    Print(F_No, "," & Func_Clock計(残業_合計))
                End If
                If 出力ファイル.Item(5) Then
                    Print(F_No, "," & Func_Clock計(早出_合計))
                End If
                If 出力ファイル.Item(6) Then
                    Print(F_No, "," & Func_Clock計(深夜_合計))
                End If
                If 出力ファイル.Item(7) Then
                    Print(F_No, "," & Func_Clock計(休日_合計))
                End If
                If 出力ファイル.Item(8) Then
                    Print(F_No, "," & Func_Clock計(法定外_合計))
                End If
                If 出力ファイル.Item(9) Then
                    Print(F_No, "," & Func_Clock計(勤務_合計))
                End If
                PrintLine(F_No)


			Else

				' In split mode each total is split differently from the rows. The hours are all
				' but the last three characters, and the minutes are the last two, so long hour
				' parts survive, e.g. "123:45" gives "123" and "45". An empty Func_Clock計 result
				' gives two empty cells.
				If Func_Clock計(就業_合計) <> "" Then
					就業時 = Strings.Left(Func_Clock計(就業_合計), Len(Func_Clock計(就業_合計)) - 3)
					就業分 = Strings.Right(Func_Clock計(就業_合計), 2)
				Else
					就業時 = ""
					就業分 = ""
				End If
				If Func_Clock計(遅早_合計) <> "" Then
					遅早時 = Strings.Left(Func_Clock計(遅早_合計), Len(Func_Clock計(遅早_合計)) - 3)
					遅早分 = Strings.Right(Func_Clock計(遅早_合計), 2)
				Else
					遅早時 = ""
					遅早分 = ""
				End If
				If Func_Clock計(残業_合計) <> "" Then
					残業時 = Strings.Left(Func_Clock計(残業_合計), Len(Func_Clock計(残業_合計)) - 3)
					残業分 = Strings.Right(Func_Clock計(残業_合計), 2)
				Else
					残業時 = ""
					残業分 = ""
				End If
				If Func_Clock計(早出_合計) <> "" Then
					早出時 = Strings.Left(Func_Clock計(早出_合計), Len(Func_Clock計(早出_合計)) - 3)
					早出分 = Strings.Right(Func_Clock計(早出_合計), 2)
				Else
					早出時 = ""
					早出分 = ""
				End If
				' The late-night total is stored in 深夜残時 and 深夜残分.
				If Func_Clock計(深夜_合計) <> "" Then
					深夜残時 = Strings.Left(Func_Clock計(深夜_合計), Len(Func_Clock計(深夜_合計)) - 3)
					深夜残分 = Strings.Right(Func_Clock計(深夜_合計), 2)

				Else
					深夜残時 = ""
					深夜残分 = ""
				End If
				If Func_Clock計(休日_合計) <> "" Then
					休日時 = Strings.Left(Func_Clock計(休日_合計), Len(Func_Clock計(休日_合計)) - 3)
					休日分 = Strings.Right(Func_Clock計(休日_合計), 2)
				Else
					休日時 = ""
					休日分 = ""
				End If
				If Func_Clock計(法定外_合計) <> "" Then
					法定外時 = Strings.Left(Func_Clock計(法定外_合計), Len(Func_Clock計(法定外_合計)) - 3)
					法定外分 = Strings.Right(Func_Clock計(法定外_合計), 2)
				Else
					法定外時 = ""
					法定外分 = ""
				End If
				If Func_Clock計(勤務_合計) <> "" Then
					合計時 = Strings.Left(Func_Clock計(勤務_合計), Len(Func_Clock計(勤務_合計)) - 3)
					合計分 = Strings.Right(Func_Clock計(勤務_合計), 2)
				Else
					合計時 = ""
					合計分 = ""
				End If

                ' Each ",," & count leaves the hour cell empty and puts the count in the minute
                ' cell of that item.
                Print(F_No, "人数")
                Print(F_No, ",,")

                If 出力ファイル.Item(0) Then
                    ' Four empty cells match the 出勤時, 出勤分, 退勤時 and 退勤分 header columns.
                    Print(F_No, ",,,,")
                End If
                If 出力ファイル.Item(1) Then
                    Print(F_No, ",,,,")
                End If
                If 出力ファイル.Item(2) Then
                    Print(F_No, ",," & 就業_回数)
                End If
                If 出力ファイル.Item(3) Then
                    Print(F_No, ",," & 遅早_回数)
                End If
                If 出力ファイル.Item(4) Then
                    Print(F_No, ",," & 残業_回数)
                End If
                If 出力ファイル.Item(5) Then
                    Print(F_No, ",," & 早出_回数)
                End If
                If 出力ファイル.Item(6) Then
                    Print(F_No, ",," & 深夜_回数)
                End If
                If 出力ファイル.Item(7) Then
                    Print(F_No, ",," & 休日_回数)
                End If
                If 出力ファイル.Item(8) Then
                    Print(F_No, ",," & 法定外_回数)
                End If
                If 出力ファイル.Item(9) Then
                    Print(F_No, ",," & 勤務_回数)
                End If
                PrintLine(F_No)

                Print(F_No, "合計")
                Print(F_No, ",,")

                If 出力ファイル.Item(0) Then
                    Print(F_No, ",,,,")
                End If
                If 出力ファイル.Item(1) Then
                    Print(F_No, ",,,,")
                End If
                ' The hour and minute of each total are written as two separate cells, in the same
                ' item order as the header.
                If 出力ファイル.Item(2) Then
                    Print(F_No, "," & 就業時)
                End If
                If 出力ファイル.Item(2) Then
                    Print(F_No, "," & 就業分)
                End If
                If 出力ファイル.Item(3) Then
                    Print(F_No, "," & 遅早時)
                End If
                If 出力ファイル.Item(3) Then
                    Print(F_No, "," & 遅早分)
                End If
                If 出力ファイル.Item(4) Then
                    Print(F_No, "," & 残業時)
                End If
                If 出力ファイル.Item(4) Then
                    Print(F_No, "," & 残業分)
                End If
                If 出力ファイル.Item(5) Then
                    Print(F_No, "," & 早出時)
                End If
                If 出力ファイル.Item(5) Then
                    Print(F_No, "," & 早出分)
                End If
                If 出力ファイル.Item(6) Then
                    Print(F_No, "," & 深夜残時)
                End If
                If 出力ファイル.Item(6) Then
                    Print(F_No, "," & 深夜残分)
                End If
                If 出力ファイル.Item(7) Then
                    Print(F_No, "," & 休日時)
                End If
                If 出力ファイル.Item(7) Then
                    Print(F_No, "," & 休日分)
                End If
                If 出力ファイル.Item(8) Then
                    Print(F_No, "," & 法定外時)
                End If
                If 出力ファイル.Item(8) Then
                    Print(F_No, "," & 法定外分)
                End If
                If 出力ファイル.Item(9) Then
                    Print(F_No, "," & 合計時)
                End If
                If 出力ファイル.Item(9) Then
                    Print(F_No, "," & 合計分)
                End If
                PrintLine(F_No)

            End If

        End If

		' A blank line ends the report after the last row or total row.
		PrintLine(F_No)

		' Leaves before the handler, so F_No stays open on the normal path.
		Exit Sub

' Any runtime error in this sub jumps here. The file is closed and the error number and
' description are shown. The sub then returns normally, so the caller gets no error of its own.
ErrorPresent: 

		FileClose(F_No)
		MsgBox("ファイルを書き込めませんでした。" & vbCrLf & "Error=" & Err.Number & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "日報CSVファイル出力エラー")

	End Sub

#End Region
End Class
