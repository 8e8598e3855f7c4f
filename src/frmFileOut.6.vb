' Writes a summary CSV of per-employee attendance totals to the already open file number F_No: one
' header row, then one row per target employee. The header and each data row are both driven by
' the same 出力ファイル flags, so the columns stay aligned only while every branch tests the same Item
' indices in the same order. For each employee the punch card is loaded and calculated first, and
' the row then reads the shared 回数 and 合計 values those calls leave behind.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmFileOut
    Inherits System.Windows.Forms.Form

    Private Sub Write_Syuukei_CSV()


        Dim i, k As Short

        ' Any runtime error, including a failed write, jumps to ErrorHandler, which closes F_No.
        ' On success the file is left open here.
        On Error GoTo ErrorHandler

        ' Three fixed columns come first. Item(2) through Item(8) each add one column group,
        ' always in that order.
        Print(F_No, "社員番号")
        Print(F_No, ", 氏名")
        Print(F_No, ", 勤務日数")

        ' With Time set, each total takes one column exactly as Func_Clock計 returns it. Otherwise
        ' it is split into separate hour and minute columns, so every group gets one extra header
        ' name.
        If 出力ファイル.Time = True Then
            If (出力ファイル.Item(2) = True) Then
                Print(F_No, ", 就業時間")
            End If
            If (出力ファイル.Item(3) = True) Then
                Print(F_No, ", 遅早回数, 遅早時間")
            End If
            If (出力ファイル.Item(4) = True) Then
                Print(F_No, ", 残業回数, 残業時間")
            End If
            If (出力ファイル.Item(5) = True) Then
                Print(F_No, ", 早出回数, 早出時間")
            End If
            If (出力ファイル.Item(6) = True) Then
                Print(F_No, ", 深夜残業回数, 深夜残業時間")
            End If
            If (出力ファイル.Item(7) = True) Then
                Print(F_No, ", 休日回数, 休日時間")
            End If
            If (出力ファイル.Item(8) = True) Then
                Print(F_No, ", 法定外回数, 法定外時間")
            End If
        Else
            If (出力ファイル.Item(2) = True) Then
                Print(F_No, ", 就業時間, 就業分")
            End If
            If (出力ファイル.Item(3) = True) Then
                Print(F_No, ", 遅早回数, 遅早時間, 遅早分")
            End If
            If (出力ファイル.Item(4) = True) Then
                Print(F_No, ", 残業回数, 残業時間, 残業分")
            End If
            If (出力ファイル.Item(5) = True) Then
                Print(F_No, ", 早出回数, 早出時間, 早出分")
            End If
            If (出力ファイル.Item(6) = True) Then
                Print(F_No, ", 深夜残業回数, 深夜残業時間, 深夜残業分")
            End If
            If (出力ファイル.Item(7) = True) Then
                Print(F_No, ", 休日回数, 休日時間, 休日分")
            End If
            If (出力ファイル.Item(8) = True) Then
                Print(F_No, ", 法定外回数, 法定外時間, 法定外分")
            End If
        End If

        ' Ends the header row. Each data row likewise ends with PrintLine after its last optional
        ' group.
        PrintLine(F_No)

        For i = 0 To 対象個人数 - 1
            ' Loading and then calculating must happen before the row is written, because every 回数
            ' and 合計 printed below is read after this pair of calls.
            Call 打刻カード_Load(個人(i).ＩＤ)
            ' 区分 is converted through Double and truncated by Int, so a category of "2" gives k =
            ' 2.
            k = Int(CDbl(個人(i).区分))
            Call 打刻カード_計算(k)
            ' Employee numbers are zero-padded to six digits, so 123 becomes 000123. Trailing
            ' spaces are trimmed from the name.
            Print(F_No, VB6.Format(個人(i).社員番号, "000000"))
            Print(F_No, "," & RTrim(個人(i).氏名))
            ' The working-days column is filled from 就業_回数.
            Print(F_No, "," & 就業_回数)
            If 出力ファイル.Time = True Then
                If 出力ファイル.Item(2) = True Then
                    Print(F_No, "," & Func_Clock計(就業_合計))
                End If
                If 出力ファイル.Item(3) = True Then
                    Print(F_No, "," & 遅早_回数 & "," & Func_Clock計(遅早_合計))
                End If
                If 出力ファイル.Item(4) = True Then
                    Print(F_No, "," & 残業_回数 & "," & Func_Clock計(残業_合計))
                End If
                If 出力ファイル.Item(5) = True Then
                    Print(F_No, "," & 早出_回数 & "," & Func_Clock計(早出_合計))
                End If
                If 出力ファイル.Item(6) = True Then
                    Print(F_No, "," & 深夜_回数 & "," & Func_Clock計(深夜_合計))
                End If
                If 出力ファイル.Item(7) = True Then
                    Print(F_No, "," & 休日_回数 & "," & Func_Clock計(休日_合計))
                End If
                If 出力ファイル.Item(8) = True Then
                    Print(F_No, "," & 法定外_回数 & "," & Func_Clock計(法定外_合計))
                End If
            Else
                ' Each total text is split by position: hours are everything but the last three
                ' characters, and minutes are the last two. A value such as 12:34 gives 12 and 34.
                ' An empty total yields two empty fields instead, since Left with a negative
                ' length would raise an error. All seven totals are split even when their group is
                ' not written.
                If Func_Clock計(就業_合計) <> "" Then
                    就業時 = VB.Left(Func_Clock計(就業_合計), Len(Func_Clock計(就業_合計)) - 3)
                    就業分 = VB.Right(Func_Clock計(就業_合計), 2)
                Else
                    就業時 = ""
                    就業分 = ""
                End If

                If Func_Clock計(遅早_合計) <> "" Then
                    遅早時 = VB.Left(Func_Clock計(遅早_合計), Len(Func_Clock計(遅早_合計)) - 3)
                    遅早分 = VB.Right(Func_Clock計(遅早_合計), 2)
                Else
                    遅早時 = ""
                    遅早分 = ""
                End If

                If Func_Clock計(残業_合計) <> "" Then
                    残業時 = VB.Left(Func_Clock計(残業_合計), Len(Func_Clock計(残業_合計)) - 3)
                    残業分 = VB.Right(Func_Clock計(残業_合計), 2)
                Else
                    残業時 = ""
                    残業分 = ""
                End If

                If Func_Clock計(早出_合計) <> "" Then
                    早出時 = VB.Left(Func_Clock計(早出_合計), Len(Func_Clock計(早出_合計)) - 3)
                    早出分 = VB.Right(Func_Clock計(早出_合計), 2)
                Else
                    早出時 = ""
                    早出分 = ""
                End If

                If Func_Clock計(深夜_合計) <> "" Then
                    深夜残時 = VB.Left(Func_Clock計(深夜_合計), Len(Func_Clock計(深夜_合計)) - 3)
                    深夜残分 = VB.Right(Func_Clock計(深夜_合計), 2)
                Else
                    深夜残時 = ""
                    深夜残分 = ""
                End If

                If Func_Clock計(休日_合計) <> "" Then
                    休日時 = VB.Left(Func_Clock計(休日_合計), Len(Func_Clock計(休日_合計)) - 3)
                    休日分 = VB.Right(Func_Clock計(休日_合計), 2)
                Else
                    休日時 = ""
                    休日分 = ""
                End If

                If Func_Clock計(法定外_合計) <> "" Then
                    法定外時 = VB.Left(Func_Clock計(法定外_合計), Len(Func_Clock計(法定外_合計)) - 3)
                    法定外分 = VB.Right(Func_Clock計(法定外_合計), 2)
                Else
                    法定外時 = ""
                    法定外分 = ""
                End If

                ' Groups are written in the same order as the header groups. 就業 has no count
                ' column in either mode.
                If (出力ファイル.Item(2) = True) Then
                    Print(F_No, "," & 就業時 & "," & 就業分)
                End If
                If (出力ファイル.Item(3) = True) Then
                    Print(F_No, "," & 遅早_回数 & "," & 遅早時 & "," & 遅早分)
                End If
                If (出力ファイル.Item(4) = True) Then
                    Print(F_No, "," & 残業_回数 & "," & 残業時 & "," & 残業分)
                End If
                If (出力ファイル.Item(5) = True) Then
                    Print(F_No, "," & 早出_回数 & "," & 早出時 & "," & 早出分)
                End If
                If (出力ファイル.Item(6) = True) Then
                    Print(F_No, "," & 深夜_回数 & "," & 深夜残時 & "," & 深夜残分)
                End If
                If (出力ファイル.Item(7) = True) Then
                    Print(F_No, "," & 休日_回数 & "," & 休日時 & "," & 休日分)
                End If
                If (出力ファイル.Item(8) = True) Then
                    Print(F_No, "," & 法定外_回数 & "," & 法定外時 & "," & 法定外分)
                End If
            End If
            ' Ends this employee's row before moving to the next one.
            PrintLine(F_No)
        Next i

        Exit Sub
' Closes the file after the failure and reports the error number and description. The Sub then
' returns normally, so the message box is the only sign of the failure.
ErrorHandler:
        FileClose((F_No))
        MsgBox("ファイルを書き込めませんでした。" & vbCrLf & "Error=" & Err.Number & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "集計CSVファイル出力エラー")
        Exit Sub
    End Sub

End Class
