' Writes one employee's attendance record as CSV to the file number F_No, which must already be
' open. The record has a header block with the employee's fields, then a column-header row, one
' row per populated day, and optional count and total rows. Every row tests the same 出力ファイル.Item
' flags in the same order, so the columns line up. 出力ファイル.Time picks one text field per value, or
' separate hour and minute fields. The day and total data come from shared arrays and counters
' that 打刻カード_Load and 打刻カード_計算 fill just before the day loop.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class frmFileOut
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Syain_Index selects the employee in DB_FILE.個人. The routine never opens F_No and leaves it
    ''' open on success, so the caller owns opening and closing it. On any runtime error it closes
    ''' F_No, shows a message and returns normally, so the caller gets no failure value.
    ''' </summary>
    Private Sub Write_Kojin_CSV(ByRef Syain_Index As Short)
        On Error GoTo File_Error

        Dim i As Short
        Dim t As String
        Dim w As String

        ' Print writes without ending the line, so successive Print calls build one CSV row and
        ' PrintLine ends it. This first row labels the five employee fields written on the next
        ' row.
        Print(F_No, "社員番号")
        Print(F_No, ",氏名")
        Print(F_No, ",カード番号")
        Print(F_No, ",区分")
        PrintLine(F_No, ",対象")
        ' The employee number is zero-padded to six digits and the card number to nine. For
        ' example, 123 becomes "000123" and 4567 becomes "000004567".
        Print(F_No, VB6.Format(DB_FILE.個人(Syain_Index).社員番号, "000000"))
        ' RTrim removes trailing spaces from the stored name and 区分 before they are written.
        Print(F_No, "," & RTrim(DB_FILE.個人(Syain_Index).氏名))
        Print(F_No, "," & VB6.Format(DB_FILE.個人(Syain_Index).カード番号, "000000000"))
        Print(F_No, "," & RTrim(DB_FILE.個人(Syain_Index).区分))
        ' Only a 対象 value of exactly 1 prints あり; any other value prints なし.
        If DB_FILE.個人(Syain_Index).対象 = 1 Then
            PrintLine(F_No, ",あり")
        Else
            PrintLine(F_No, ",なし")
        End If

        ' Column-header row for the day rows. Items 0 and 1 add two columns each in time mode and
        ' four in split mode. Items 2 to 9 add one or two columns.
        Print(F_No, "月日（曜）")
        If 出力ファイル.Time Then
            If 出力ファイル.Item(0) Then Print(F_No, ", 出勤, 退勤")
            If 出力ファイル.Item(1) Then Print(F_No, ", 出勤2, 退勤2")
            If 出力ファイル.Item(2) Then Print(F_No, ", 就業")
            If 出力ファイル.Item(3) Then Print(F_No, ", 遅早")
            If 出力ファイル.Item(4) Then Print(F_No, ", 残業")
            If 出力ファイル.Item(5) Then Print(F_No, ", 早出")
            If 出力ファイル.Item(6) Then Print(F_No, ", 深夜")
            If 出力ファイル.Item(7) Then Print(F_No, ", 休日")
            If 出力ファイル.Item(8) Then Print(F_No, ", 法定外")
            If 出力ファイル.Item(9) Then Print(F_No, ", 合計")
        Else
            ' In split mode every value gets separate hour and minute columns, doubling the column
            ' count of each item.
            If 出力ファイル.Item(0) Then Print(F_No, ", 出勤時, 出勤分, 退勤時, 退勤分")
            If 出力ファイル.Item(1) Then Print(F_No, ", 出勤2時, 出勤2分, 退勤2時, 退勤2分")
            If 出力ファイル.Item(2) Then Print(F_No, ", 就業時, 就業分")
            If 出力ファイル.Item(3) Then Print(F_No, ", 遅早時, 遅早分")
            If 出力ファイル.Item(4) Then Print(F_No, ", 残業時, 残業分")
            If 出力ファイル.Item(5) Then Print(F_No, ", 早出時, 早出分")
            If 出力ファイル.Item(6) Then Print(F_No, ", 深夜時, 深夜分")
            If 出力ファイル.Item(7) Then Print(F_No, ", 休日時, 休日分")
            If 出力ファイル.Item(8) Then Print(F_No, ", 法定外時, 法定外分")
            If 出力ファイル.Item(9) Then Print(F_No, ", 合計時, 合計分")
        End If
        PrintLine(F_No)

        ' These two calls must run before the loop, because the loop reads 打刻日付, 打刻 and 勤務データ and
        ' the totals section reads the counters. Int turns 区分 into a whole number, so non-numeric
        ' text there raises an error that jumps to File_Error.
        Call 打刻カード_Load(DB_FILE.個人(Syain_Index).ＩＤ)
        Call 打刻カード_計算(Int(DB_FILE.個人(Syain_Index).区分))
        ' Slots 0 to 31 give 32 entries. A slot whose month is 0 is skipped, so only populated
        ' days produce rows.
        For i = 0 To 31
            If 打刻日付(i).月 = 0 Then
            Else
                ' The month and day are zero-padded to two characters; for example, month 3 and
                ' day 5 give "03月05日".
                t = Microsoft.VisualBasic.Strings.Right("00" & 打刻日付(i).月, 2) & "月" & Microsoft.VisualBasic.Strings.Right("00" & 打刻日付(i).日, 2) & "日"
                ' The date is rebuilt as year/month/day text. The "aaa" pattern gives the short
                ' weekday name, which is printed in parentheses after the date.
                w = VB6.Format(打刻日付(i).年 & "/" & 打刻日付(i).月 & "/" & 打刻日付(i).日, "aaa")
                Print(F_No, t & "(" & w & ")")
                If 出力ファイル.Time Then
                    If 出力ファイル.Item(0) Then
                        ' The text "  :  " marks a missing punch. An empty field is still written
                        ' in that case, so later columns do not shift left.
                        If Not (打刻(i).入1打刻データ = "  :  ") Then
                            Print(F_No, "," & 打刻(i).入1打刻データ)
                        Else
                            Print(F_No, ",")
                        End If
                        If Not (打刻(i).退1打刻データ = "  :  ") Then
                            Print(F_No, "," & 打刻(i).退1打刻データ)
                        Else
                            Print(F_No, ",")
                        End If
                    End If
                    If 出力ファイル.Item(1) Then
                        If Not (打刻(i).入2打刻データ = "  :  ") Then
                            Print(F_No, "," & 打刻(i).入2打刻データ)
                        Else
                            Print(F_No, ",")
                        End If
                        If Not (打刻(i).退2打刻データ = "  :  ") Then
                            Print(F_No, "," & 打刻(i).退2打刻データ)
                        Else
                            Print(F_No, ",")
                        End If
                    End If
                    ' Each enabled computed value goes through Func_Clock. The order here matches
                    ' the header row, item 2 to item 9.
                    If 出力ファイル.Item(2) Then Print(F_No, "," & Func_Clock(勤務データ(i).就業時間))
                    If 出力ファイル.Item(3) Then Print(F_No, "," & Func_Clock(勤務データ(i).遅早時間))
                    If 出力ファイル.Item(4) Then Print(F_No, "," & Func_Clock(勤務データ(i).残業時間))
                    If 出力ファイル.Item(5) Then Print(F_No, "," & Func_Clock(勤務データ(i).早出時間))
                    If 出力ファイル.Item(6) Then Print(F_No, "," & Func_Clock(勤務データ(i).深夜時間))
                    If 出力ファイル.Item(7) Then Print(F_No, "," & Func_Clock(勤務データ(i).休日時間))
                    If 出力ファイル.Item(8) Then Print(F_No, "," & Func_Clock(勤務データ(i).法定外時間))
                    If 出力ファイル.Item(9) Then Print(F_No, "," & Func_Clock(勤務データ(i).勤務時間))
                    PrintLine(F_No)
                Else

                    If 出力ファイル.Item(0) Then
                        If Not (打刻(i).入1打刻データ = "  :  ") Then
                            ' The first two and last two characters of the punch text become the
                            ' hour and minute fields; for example, "08:30" gives "08" and "30". A
                            ' missing punch writes ",", two empty fields, so the two columns stay
                            ' filled.
                            Print(F_No, "," & Microsoft.VisualBasic.Strings.Left(打刻(i).入1打刻データ, 2))
                            Print(F_No, "," & Microsoft.VisualBasic.Strings.Right(打刻(i).入1打刻データ, 2))
                        Else
                            Print(F_No, ",,")
                        End If
                        If Not (打刻(i).退1打刻データ = "  :  ") Then
                            Print(F_No, "," & Microsoft.VisualBasic.Strings.Left(打刻(i).退1打刻データ, 2))
                            Print(F_No, "," & Microsoft.VisualBasic.Strings.Right(打刻(i).退1打刻データ, 2))
                        Else
                            Print(F_No, ",,")
                        End If
                    End If
                    If 出力ファイル.Item(1) Then
                        If Not (打刻(i).入2打刻データ = "  :  ") Then
                            Print(F_No, "," & Microsoft.VisualBasic.Strings.Left(打刻(i).入2打刻データ, 2))
                            Print(F_No, "," & Microsoft.VisualBasic.Strings.Right(打刻(i).入2打刻データ, 2))
                        Else
                            Print(F_No, ",,")
                        End If
                        If Not (打刻(i).退2打刻データ = "  :  ") Then
                            Print(F_No, "," & Microsoft.VisualBasic.Strings.Left(打刻(i).退2打刻データ, 2))
                            Print(F_No, "," & Microsoft.VisualBasic.Strings.Right(打刻(i).退2打刻データ, 2))
                        Else
                            Print(F_No, ",,")
                        End If
                    End If
                    ' Func_Clock is evaluated twice per value here. The first two and last two
                    ' characters of its result become the hour and minute columns.
                    If 出力ファイル.Item(2) Then Print(F_No, "," & Microsoft.VisualBasic.Strings.Left(Func_Clock(勤務データ(i).就業時間), 2) & "," & Microsoft.VisualBasic.Strings.Right(Func_Clock(勤務データ(i).就業時間), 2))
                    If 出力ファイル.Item(3) Then Print(F_No, "," & Microsoft.VisualBasic.Strings.Left(Func_Clock(勤務データ(i).遅早時間), 2) & "," & Microsoft.VisualBasic.Strings.Right(Func_Clock(勤務データ(i).遅早時間), 2))
                    If 出力ファイル.Item(4) Then Print(F_No, "," & Microsoft.VisualBasic.Strings.Left(Func_Clock(勤務データ(i).残業時間), 2) & "," & Microsoft.VisualBasic.Strings.Right(Func_Clock(勤務データ(i).残業時間), 2))
                    If 出力ファイル.Item(5) Then Print(F_No, "," & Microsoft.VisualBasic.Strings.Left(Func_Clock(勤務データ(i).早出時間), 2) & "," & Microsoft.VisualBasic.Strings.Right(Func_Clock(勤務データ(i).早出時間), 2))
                    If 出力ファイル.Item(6) Then Print(F_No, "," & Microsoft.VisualBasic.Strings.Left(Func_Clock(勤務データ(i).深夜時間), 2) & "," & Microsoft.VisualBasic.Strings.Right(Func_Clock(勤務データ(i).深夜時間), 2))
                    If 出力ファイル.Item(7) Then Print(F_No, "," & Microsoft.VisualBasic.Strings.Left(Func_Clock(勤務データ(i).休日時間), 2) & "," & Microsoft.VisualBasic.Strings.Right(Func_Clock(勤務データ(i).休日時間), 2))
                    If 出力ファイル.Item(8) Then Print(F_No, "," & Microsoft.VisualBasic.Strings.Left(Func_Clock(勤務データ(i).法定外時間), 2) & "," & Microsoft.VisualBasic.Strings.Right(Func_Clock(勤務データ(i).法定外時間), 2))
                    If 出力ファイル.Item(9) Then Print(F_No, "," & Microsoft.VisualBasic.Strings.Left(Func_Clock(勤務データ(i).勤務時間), 2) & "," & Microsoft.VisualBasic.Strings.Right(Func_Clock(勤務データ(i).勤務時間), 2))
                    PrintLine(F_No)
                End If
            End If
        Next

        '合計
        If 出力ファイル.Total Then
            ' Total rows are written only when 出力ファイル.Total is set. A counts row comes first, then
            ' a totals row.
            If 出力ファイル.Time Then
                Print(F_No, "回数")
                ' Punch items have no count or total, so blank fields keep the columns aligned:
                ' two per item in time mode.
                If 出力ファイル.Item(0) Then Print(F_No, ",,")
                If 出力ファイル.Item(1) Then Print(F_No, ",,")
                If 出力ファイル.Item(2) Then Print(F_No, "," & 就業_回数)
                If 出力ファイル.Item(3) Then Print(F_No, "," & 遅早_回数)
                If 出力ファイル.Item(4) Then Print(F_No, "," & 残業_回数)
                If 出力ファイル.Item(5) Then Print(F_No, "," & 早出_回数)
                If 出力ファイル.Item(6) Then Print(F_No, "," & 深夜_回数)
                If 出力ファイル.Item(7) Then Print(F_No, "," & 休日_回数)
                If 出力ファイル.Item(8) Then Print(F_No, "," & 法定外_回数)
                If 出力ファイル.Item(9) Then Print(F_No, "," & 勤務_回数)
                PrintLine(F_No)
                Print(F_No, "合計")
                If 出力ファイル.Item(0) Then Print(F_No, ",,")
                If 出力ファイル.Item(1) Then Print(F_No, ",,")
                ' Totals use Func_Clock計 rather than Func_Clock, and the result goes out as a
                ' single field per item.
                If 出力ファイル.Item(2) Then Print(F_No, "," & Func_Clock計(就業_合計))
                If 出力ファイル.Item(3) Then Print(F_No, "," & Func_Clock計(遅早_合計))
                If 出力ファイル.Item(4) Then Print(F_No, "," & Func_Clock計(残業_合計))
                If 出力ファイル.Item(5) Then Print(F_No, "," & Func_Clock計(早出_合計))
                If 出力ファイル.Item(6) Then Print(F_No, "," & Func_Clock計(深夜_合計))
                If 出力ファイル.Item(7) Then Print(F_No, "," & Func_Clock計(休日_合計))
                If 出力ファイル.Item(8) Then Print(F_No, "," & Func_Clock計(法定外_合計))
                If 出力ファイル.Item(9) Then Print(F_No, "," & Func_Clock計(勤務_合計))
                PrintLine(F_No)
            Else

                ' The hour part is everything except the last three characters, so hours longer
                ' than two digits survive; for example, "123:45" gives "123" and "45". An empty
                ' total gives empty hour and minute fields.
                If Not (Func_Clock計(就業_合計) = "") Then
                    就業時 = Microsoft.VisualBasic.Strings.Left(Func_Clock計(就業_合計), Microsoft.VisualBasic.Strings.Len(Func_Clock計(就業_合計)) - 3)
                    就業分 = Microsoft.VisualBasic.Strings.Right(Func_Clock計(就業_合計), 2)
                Else
                    就業時 = ""
                    就業分 = ""
                End If
                If Not (Func_Clock計(遅早_合計) = "") Then
                    遅早時 = Microsoft.VisualBasic.Strings.Left(Func_Clock計(遅早_合計), Microsoft.VisualBasic.Strings.Len(Func_Clock計(遅早_合計)) - 3)
                    遅早分 = Microsoft.VisualBasic.Strings.Right(Func_Clock計(遅早_合計), 2)
                Else
                    遅早時 = ""
                    遅早分 = ""
                End If
                If Not (Func_Clock計(残業_合計) = "") Then
                    残業時 = Microsoft.VisualBasic.Strings.Left(Func_Clock計(残業_合計), Microsoft.VisualBasic.Strings.Len(Func_Clock計(残業_合計)) - 3)
                    残業分 = Microsoft.VisualBasic.Strings.Right(Func_Clock計(残業_合計), 2)
                Else
                    残業時 = ""
                    残業分 = ""
                End If
                If Not (Func_Clock計(早出_合計) = "") Then
                    早出時 = Microsoft.VisualBasic.Strings.Left(Func_Clock計(早出_合計), Microsoft.VisualBasic.Strings.Len(Func_Clock計(早出_合計)) - 3)
                    早出分 = Microsoft.VisualBasic.Strings.Right(Func_Clock計(早出_合計), 2)
                Else
                    早出時 = ""
                    早出分 = ""
                End If
                If Not (Func_Clock計(深夜_合計) = "") Then
                    深夜残時 = Microsoft.VisualBasic.Strings.Left(Func_Clock計(深夜_合計), Microsoft.VisualBasic.Strings.Len(Func_Clock計(深夜_合計)) - 3)
                    深夜残分 = Microsoft.VisualBasic.Strings.Right(Func_Clock計(深夜_合計), 2)
                Else
                    深夜残時 = ""
                    深夜残分 = ""
                End If
                If Not (Func_Clock計(休日_合計) = "") Then
                    休日時 = Microsoft.VisualBasic.Strings.Left(Func_Clock計(休日_合計), Microsoft.VisualBasic.Strings.Len(Func_Clock計(休日_合計)) - 3)
                    休日分 = Microsoft.VisualBasic.Strings.Right(Func_Clock計(休日_合計), 2)
                Else
                    休日時 = ""
                    休日分 = ""
                End If
                If Not (Func_Clock計(法定外_合計) = "") Then
                    法定外時 = Microsoft.VisualBasic.Strings.Left(Func_Clock計(法定外_合計), Microsoft.VisualBasic.Strings.Len(Func_Clock計(法定外_合計)) - 3)
                    法定外分 = Microsoft.VisualBasic.Strings.Right(Func_Clock計(法定外_合計), 2)
                Else
                    法定外時 = ""
                    法定外分 = ""
                End If
                If Not (Func_Clock計(勤務_合計) = "") Then
                    合計時 = Microsoft.VisualBasic.Strings.Left(Func_Clock計(勤務_合計), Microsoft.VisualBasic.Strings.Len(Func_Clock計(勤務_合計)) - 3)
                    合計分 = Microsoft.VisualBasic.Strings.Right(Func_Clock計(勤務_合計), 2)
                Else
                    合計時 = ""
                    合計分 = ""
                End If

                ' Counts row in split mode. Each ",," prefix leaves the hour column empty, so the
                ' count sits in that item's minute column.
                Print(F_No, "回数")
                If 出力ファイル.Item(0) Then Print(F_No, ",,,,")
                If 出力ファイル.Item(1) Then Print(F_No, ",,,,")
                If 出力ファイル.Item(2) Then Print(F_No, ",," & 就業_回数)
                If 出力ファイル.Item(3) Then Print(F_No, ",," & 遅早_回数)
                If 出力ファイル.Item(4) Then Print(F_No, ",," & 残業_回数)
                If 出力ファイル.Item(5) Then Print(F_No, ",," & 早出_回数)
                If 出力ファイル.Item(6) Then Print(F_No, ",," & 深夜_回数)
                If 出力ファイル.Item(7) Then Print(F_No, ",," & 休日_回数)
                If 出力ファイル.Item(8) Then Print(F_No, ",," & 法定外_回数)
                If 出力ファイル.Item(9) Then Print(F_No, ",," & 勤務_回数)
                PrintLine(F_No)

                Print(F_No, "合計")
                ' Each enabled punch item is skipped with four empty fields, matching the four
                ' split columns in the header.
                If 出力ファイル.Item(0) Then Print(F_No, ",,,,")
                If 出力ファイル.Item(1) Then Print(F_No, ",,,,")
                ' Each total is written as its hour field followed by its minute field, taken from
                ' the values split above.
                If 出力ファイル.Item(2) Then Print(F_No, "," & 就業時)
                If 出力ファイル.Item(2) Then Print(F_No, "," & 就業分)
                If 出力ファイル.Item(3) Then Print(F_No, "," & 遅早時)
                If 出力ファイル.Item(3) Then Print(F_No, "," & 遅早分)
                If 出力ファイル.Item(4) Then Print(F_No, "," & 残業時)
                If 出力ファイル.Item(4) Then Print(F_No, "," & 残業分)
                If 出力ファイル.Item(5) Then Print(F_No, "," & 早出時)
                If 出力ファイル.Item(5) Then Print(F_No, "," & 早出分)
                If 出力ファイル.Item(6) Then Print(F_No, "," & 深夜残時)
                If 出力ファイル.Item(6) Then Print(F_No, "," & 深夜残分)
                If 出力ファイル.Item(7) Then Print(F_No, "," & 休日時)
                If 出力ファイル.Item(7) Then Print(F_No, "," & 休日分)
                If 出力ファイル.Item(8) Then Print(F_No, "," & 法定外時)
                If 出力ファイル.Item(8) Then Print(F_No, "," & 法定外分)
                If 出力ファイル.Item(9) Then Print(F_No, "," & 合計時)
                If 出力ファイル.Item(9) Then Print(F_No, "," & 合計分)
                PrintLine(F_No)

            End If
        End If

        ' An empty line ends this employee's block in the file.
        PrintLine(F_No)
        ' Exit Sub stops the normal path here, so it never runs the error handler below.
        Exit Sub
File_Error:
        ' The handler closes F_No, so any later writes to that file number fail until it is
        ' reopened. The message shows the error number and description.
        FileClose(F_No)
        MsgBox("ファイルを書き込めませんでした。" & vbCrLf & "Error=" & _
            Err.Number & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "個人CSVファイル出力エラー")
    End Sub

End Class
