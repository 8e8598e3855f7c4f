' Writes a per-person attendance summary as a text report to the already open file number F_No: a
' header row, then one row per person. Each row holds a working-day count and, for each category
' switched on in 出力ファイル.Item(2) through Item(8), a count and a time total. For each person the
' stamp card is loaded and calculated first, and the row is then printed from the totals and
' counts that those calls leave in shared fields. 出力ファイル.Time chooses between a fixed-column
' layout built with TAB(n) and SPC(n), and a print-zone layout that splits each time into separate
' hour and minute fields. Any runtime error closes the file and shows a message box.
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class frmFileOut
    Inherits System.Windows.Forms.Form

#Region "就業集計TXT出力"

    ''' <summary>
    ''' Expects F_No to be open for output. On success the file is left open, so closing it falls to
    ''' the caller.
    ''' </summary>
    Private Sub Write_Syuukei_TXT()

        ' Every runtime error below, including a failed write, jumps to Err_Renamed.
        On Error GoTo Err_Renamed

        Dim Day As Short
        Dim D As Short

        '項目の出力
        Print(F_No, "社員番号")
        Print(F_No, TAB(14), "氏名")
        Print(F_No, TAB(34), "勤務日数")

        ' The header uses the same Time flag and Item indices as the rows below, so changing one
        ' set without the other misaligns the report.
        If 出力ファイル.Time Then

            If 出力ファイル.Item(2) Then
                Print(F_No, TAB(50), "就業時間")
            End If
            If 出力ファイル.Item(3) Then
                Print(F_No, TAB(60), "遅早回数", TAB(70), "遅早時間")
            End If
            If 出力ファイル.Item(4) Then
                Print(F_No, TAB(80), "残業回数", TAB(90), "残業時間")
            End If
            If 出力ファイル.Item(5) Then
                Print(F_No, TAB(100), "早出回数", TAB(110), "早出時間")
            End If
            If 出力ファイル.Item(6) Then
                Print(F_No, TAB(124), "深夜残業回数", TAB(138), "深夜残業時間")
            End If
            If 出力ファイル.Item(7) Then
                Print(F_No, TAB(150), "休日回数", TAB(160), "休日時間")
            End If
            If 出力ファイル.Item(8) Then
                Print(F_No, TAB(174), "法定外回数", TAB(188), "法定外時間")
            End If

        Else

            If 出力ファイル.Item(2) Then
                ' A bare TAB moves to the next 14-column print zone, and in this layout each
                ' category gets an extra minute column.
                Print(F_No, TAB, "就業時間", TAB, "就業分")
            End If
            If 出力ファイル.Item(3) Then
                Print(F_No, TAB, "遅早回数", TAB, "遅早時間", TAB, "遅早分")
            End If
            If 出力ファイル.Item(4) Then
                Print(F_No, TAB, "残業回数", TAB, "残業時間", TAB, "残業分")
            End If
            If 出力ファイル.Item(5) Then
                Print(F_No, TAB, "早出回数", TAB, "早出時間", TAB, "早出分")
            End If
            If 出力ファイル.Item(6) Then
                Print(F_No, TAB, "深夜残業回数", TAB, "深夜残業時間", TAB, "深夜残業分")
            End If
            If 出力ファイル.Item(7) Then
                Print(F_No, TAB, "休日回数", TAB, "休日時間", TAB, "休日分")
            End If
            If 出力ファイル.Item(8) Then
                Print(F_No, TAB, "法定外回数", TAB, "法定外時間", TAB, "法定外分")
            End If

        End If

        ' Ends the header line, because Print itself writes no line break.
        PrintLine(F_No)

        ' Day indexes people, not days, running from 0 to 対象個人数 - 1. With zero people only the
        ' header is written.
        For Day = 0 To DB_FILE.対象個人数 - 1
            ' Loading must come before 打刻カード_計算, and both must come before printing, because the
            ' _回数 and _合計 values printed below are read straight after these calls.
            Call 打刻カード_Load(DB_FILE.個人(Day).ＩＤ)
            ' Int rounds down, so a 区分 of "2.7" gives 2.
            D = Int(CDbl(DB_FILE.個人(Day).区分))

            Call 打刻カード_計算(D)

            ' The "000000" format pads to six digits, so 123 becomes "000123".
            Print(F_No, VB6.Format(DB_FILE.個人(Day).社員番号, "000000"))
            Print(F_No, TAB(14), RTrim(DB_FILE.個人(Day).氏名))
            Print(F_No, TAB(34), 就業_回数)

            If 出力ファイル.Time Then

                If 出力ファイル.Item(2) Then
                    If 就業_合計 > 0 Then
                        ' The padding subtracts the byte width of the day count so the time lands
                        ' at a fixed offset. For example, a count of 20 is 2 bytes and gives
                        ' SPC(13).
                        Print(F_No, SPC(15 - System.Text.Encoding.Default.GetByteCount(CStr(就業_回数))), Func_Clock計(就業_合計))
                    Else
                        Print(F_No, SPC(20 - System.Text.Encoding.Default.GetByteCount(CStr(就業_回数))))
                    End If
                End If

                If 出力ファイル.Item(3) Then
                    If 遅早_合計 > 0 Then
                        Print(F_No, SPC(14), 遅早_回数, SPC(13), Func_Clock計(遅早_合計))
                    Else
                        ' When the total is zero the count is not printed either, and 37 spaces
                        ' stand in for the whole count-and-time field.
                        Print(F_No, SPC(14 + 23))
                    End If
                End If

                If 出力ファイル.Item(4) Then
                    If 残業_合計 > 0 Then
                        Print(F_No, SPC(14), 残業_回数, SPC(13), Func_Clock計(残業_合計))
                    Else
                        Print(F_No, SPC(14 + 23))
                    End If
                End If

                If 出力ファイル.Item(5) Then
                    If 早出_合計 > 0 Then
                        ' From this category on, 16 and 12 spaces are used instead of 14 and 13,
                        ' but the blank case still prints 37.
                        Print(F_No, SPC(16), 早出_回数, SPC(12), Func_Clock計(早出_合計))
                    Else
                        Print(F_No, SPC(14 + 23))
                    End If
                End If

                If 出力ファイル.Item(6) Then
                    If 深夜_合計 > 0 Then
                        Print(F_No, SPC(16), 深夜_回数, SPC(12), Func_Clock計(深夜_合計))
                    Else
                        Print(F_No, SPC(14 + 23))
                    End If
                End If

                If 出力ファイル.Item(7) Then
                    If 休日_合計 > 0 Then
                        Print(F_No, SPC(16), 休日_回数, SPC(12), Func_Clock計(休日_合計))
                    Else
                        Print(F_No, SPC(14 + 23))
                    End If
                End If

                If 出力ファイル.Item(8) Then
                    If 法定外_合計 > 0 Then
                        Print(F_No, SPC(16), 法定外_回数, SPC(12), Func_Clock計(法定外_合計))
                    Else
                        Print(F_No, SPC(14 + 23))
                    End If
                End If

            Else

                ' Left drops the last three characters and Right keeps the last two, so a value
                ' such as "12:34" splits into "12" and "34". An empty result leaves both fields
                ' empty.
                If Func_Clock計(就業_合計) <> "" Then
                    就業時 = Microsoft.VisualBasic.Left(Func_Clock計(就業_合計), Len(Func_Clock計(就業_合計)) - 3)
                    就業分 = Microsoft.VisualBasic.Right(Func_Clock計(就業_合計), 2)
                Else
                    就業時 = ""
                    就業分 = ""
                End If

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

                ' Unlike the fixed-column layout, counts are printed here even when the total is
                ' zero, with empty hour and minute fields.
                If 出力ファイル.Item(2) Then
                    Print(F_No, TAB, 就業時, TAB, 就業分)
                End If

                If 出力ファイル.Item(3) Then
                    Print(F_No, TAB, 遅早_回数, TAB, 遅早時, TAB, 遅早分)
                End If

                If 出力ファイル.Item(4) Then
                    Print(F_No, TAB, 残業_回数, TAB, 残業時, TAB, 残業分)
                End If

                If 出力ファイル.Item(5) Then
                    Print(F_No, TAB, 早出_回数, TAB, 早出時, TAB, 早出分)
                End If

                If 出力ファイル.Item(6) Then
                    Print(F_No, TAB, 深夜_回数, TAB, 深夜残時, TAB, 深夜残分)
                End If

                If 出力ファイル.Item(7) Then
                    Print(F_No, TAB, 休日_回数, TAB, 休日時, TAB, 休日分)
                End If

                If 出力ファイル.Item(8) Then
                    Print(F_No, TAB, 法定外_回数, TAB, 法定外時, TAB, 法定外分)
                End If

            End If

            ' Ends the current person's row.
            PrintLine(F_No)
        Next

        Exit Sub

Err_Renamed:
        ' F_No is closed only on this error path, before the error number and description are
        ' shown.
        FileClose(F_No)
        MsgBox("ファイルを書き込めませんでした。" & vbCrLf _
            & "Error=" & Err.Number & vbCrLf _
            & Err.Description, MsgBoxStyle.Exclamation, "集計TXTファイル出力エラー")

    End Sub
#End Region

End Class
