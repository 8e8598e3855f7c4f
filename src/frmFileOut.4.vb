' Writes one employee's attendance block to the text file already open as F_No. The block has a
' two-line profile header, a column header row, one row per loaded punch day and, optionally, a
' count row and a total row. 出力ファイル.Item(0..9) chooses which columns appear. 出力ファイル.Time chooses
' between one "hh:mm" cell per value and separate hour and minute cells. The day rows read 打刻日付,
' 打刻 and 勤務データ, and the total rows read the _回数 and _合計 values, only after 打刻カード_Load and 打刻カード_計算
' have run, so those two calls must stay ahead of the loops. Any runtime error closes F_No and
' shows a message box instead of propagating to the caller.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmFileOut
	Inherits System.Windows.Forms.Form
	
	
	'------------------------------------------
	'             個人別TXTファイル書込
	'------------------------------------------
    Private Sub Write_Kojin_TXT(ByRef Syain_Index As Short)
        ' Any error jumps to the handler at the end, which abandons the rest of the block and
        ' closes the file.
        On Error GoTo Write_Kojin_TXT_Error

        Dim 打刻データカウント As Short
        Dim 入1 As String
        Dim 退1 As String
        Dim 入2 As String
        Dim 退2 As String
        Dim 日付 As String
        Dim 曜日 As String
        Dim 年日 As String

        ' Profile labels are padded with SPC so the values printed on the next line fall roughly
        ' beneath them.
        Print(F_No, "社員番号")
        Print(F_No, SPC(9), "氏名")
        Print(F_No, SPC(10), "カード番号")
        Print(F_No, SPC(10), "区分")
        PrintLine(F_No, SPC(10), "対象")
        ' The employee number is zero-padded to six digits, for example 123 becomes "000123". The
        ' card number below is padded to nine digits the same way.
        Print(F_No, VB6.Format(DB_FILE.個人(Syain_Index).社員番号, "000000"))
        ' RTrim removes trailing blanks from the name and category fields before they are written.
        Print(F_No, TAB, SPC(3), RTrim(DB_FILE.個人(Syain_Index).氏名))
        Print(F_No, TAB, VB6.Format(DB_FILE.個人(Syain_Index).カード番号, "000000000"))
        Print(F_No, TAB, SPC(5), RTrim(DB_FILE.個人(Syain_Index).区分))
        ' Only a value of exactly 1 prints あり; any other value prints なし.
        If DB_FILE.個人(Syain_Index).対象 = 1 Then
            PrintLine(F_No, TAB, SPC(5), "あり")
        Else
            PrintLine(F_No, TAB, SPC(5), "なし")
        End If
        ' The Item flags and the Time switch used here must match the ones used for the data and
        ' total rows below. Adding or reordering a column means changing every section alike, or
        ' the headers will drift from the values.
        Print(F_No, "月日(曜)")

        ' In Time mode each value takes a single column, so the in/out pair needs only two
        ' headings.
        If 出力ファイル.Time = True Then
            If 出力ファイル.Item(0) = True Then
                Print(F_No, TAB, "出勤", SPC(10), "退勤")
            End If
            If 出力ファイル.Item(1) = True Then
                Print(F_No, SPC(10), "出勤2", SPC(9), "退勤2")
            End If
            If 出力ファイル.Item(2) = True Then
                Print(F_No, SPC(10), "就業")
            End If
            If 出力ファイル.Item(3) = True Then
                Print(F_No, SPC(10), "遅早")
            End If
            If 出力ファイル.Item(4) = True Then
                Print(F_No, SPC(10), "残業")
            End If
            If 出力ファイル.Item(5) = True Then
                Print(F_No, SPC(10), "早出")
            End If
            If 出力ファイル.Item(6) = True Then
                Print(F_No, SPC(10), "深夜")
            End If
            If 出力ファイル.Item(7) = True Then
                Print(F_No, SPC(10), "休日")
            End If
            If 出力ファイル.Item(8) = True Then
                Print(F_No, SPC(10), "法定外")
            End If
            If 出力ファイル.Item(9) = True Then
                Print(F_No, SPC(7), "合計")
            End If
        Else
            ' In hour/minute mode every value takes two tab-separated cells, and the punch groups
            ' take four, so headers are emitted per cell.
            If 出力ファイル.Item(0) = True Then
                Print(F_No, TAB, "出勤時", TAB, "出勤分", TAB, "退勤時", TAB, "退勤分")
            End If
            If 出力ファイル.Item(1) = True Then
                Print(F_No, TAB, "出勤2時", TAB, "出勤2分", TAB, "退勤2時", TAB, "退勤2分")
            End If
            If 出力ファイル.Item(2) = True Then
                Print(F_No, TAB, "就業時", TAB, "就業分")
            End If
            If 出力ファイル.Item(3) = True Then
                Print(F_No, TAB, "遅早時", TAB, "遅早分")
            End If
            If 出力ファイル.Item(4) = True Then
                Print(F_No, TAB, "残業時", TAB, "残業分")
            End If
            If 出力ファイル.Item(5) = True Then
                Print(F_No, TAB, "早出時", TAB, "早出分")
            End If
            If 出力ファイル.Item(6) = True Then
                Print(F_No, TAB, "深夜時", TAB, "深夜分")
            End If
            If 出力ファイル.Item(7) = True Then
                Print(F_No, TAB, "休日時", TAB, "休日分")
            End If
            If 出力ファイル.Item(8) = True Then
                Print(F_No, TAB, "法定外時", TAB, "法定外分")
            End If
            If 出力ファイル.Item(9) = True Then
                Print(F_No, TAB, "合計時", TAB, "合計分")
            End If
        End If
        ' Ends the column header line, which was built with Print calls that leave the line open.
        PrintLine(F_No)
        ' The employee's ID is handed to the load routine before any day row is written.
        Call 打刻カード_Load(DB_FILE.個人(Syain_Index).ＩＤ)     '社員の打刻データをロード
        ' The category string goes through CDbl and then Int, so "2" becomes 2 and "2.7" becomes
        ' 2. A non-numeric category raises an error and lands in the handler.
        Call 打刻カード_計算(Int(CDbl(DB_FILE.個人(Syain_Index).区分)))      '個人の当月合計計算
        ' Scans 32 slots, 0 through 31. A slot whose month compares equal to Nothing (the type's
        ' default value) produces no row, so short months simply leave trailing slots unused.
        For 打刻データカウント = 0 To 31
            ' The date text is built from two-digit month and day, for example month 3 day 7 gives
            ' "03月07日". The weekday comes from formatting the year/month/day string with the "aaa"
            ' pattern and is printed in parentheses.
            If 打刻日付(打刻データカウント).月 <> Nothing Then
                日付 = VB.Right("00" & 打刻日付(打刻データカウント).月, 2) & "月" & _
                       VB.Right("00" & 打刻日付(打刻データカウント).日, 2) & "日"
                年日 = VB6.Format(打刻日付(打刻データカウント).年 & "/" & 打刻日付(打刻データカウント).月 & "/" & 打刻日付(打刻データカウント).日, "aaa")
                Print(F_No, 日付 & "(" & 年日 & ")")
                ' Each cell below is preceded by TAB. Every branch, including empty ones, must
                ' print the same number of TABs, or later columns shift.
                If 出力ファイル.Time = True Then
                    '時間で出力
                    If 出力ファイル.Item(0) = True Then     '出勤１
                        ' The text "  :  " marks a missing punch. A lone TAB is printed so the
                        ' following columns keep their position.
                        If CStr(打刻(打刻データカウント).入1打刻データ) <> "  :  " Then
                            入1 = CStr(打刻(打刻データカウント).入1打刻データ)
                            Print(F_No, TAB, 入1)
                        Else
                            Print(F_No, TAB)
                        End If
                        If CStr(打刻(打刻データカウント).退1打刻データ) <> "  :  " Then
                            退1 = CStr(打刻(打刻データカウント).退1打刻データ)
                            Print(F_No, TAB, 退1)
                        Else
                            Print(F_No, TAB)
                        End If
                    End If
                    If 出力ファイル.Item(1) = True Then     '出勤２
                        If CStr(打刻(打刻データカウント).入2打刻データ) <> "  :  " Then
                            入2 = CStr(打刻(打刻データカウント).入2打刻データ)
                            Print(F_No, TAB, 入2)
                        Else
                            Print(F_No, TAB)
                        End If
                        If CStr(打刻(打刻データカウント).退2打刻データ) <> "  :  " Then
                            退2 = CStr(打刻(打刻データカウント).退2打刻データ)
                            Print(F_No, TAB, 退2)
                        Else
                            Print(F_No, TAB)
                        End If
                    End If
                    If 出力ファイル.Item(2) = True Then     '就業
                        ' Computed values go through Func_Clock before printing, so the format
                        ' here matches whatever that function returns.
                        Print(F_No, TAB, Func_Clock(勤務データ(打刻データカウント).就業時間))
                    End If
                    If 出力ファイル.Item(3) = True Then     '遅早
                        Print(F_No, TAB, Func_Clock(勤務データ(打刻データカウント).遅早時間))
                    End If
                    If 出力ファイル.Item(4) = True Then     '残業
                        Print(F_No, TAB, Func_Clock(勤務データ(打刻データカウント).残業時間))
                    End If
                    If 出力ファイル.Item(5) = True Then     '早出
                        Print(F_No, TAB, Func_Clock(勤務データ(打刻データカウント).早出時間))
                    End If
                    If 出力ファイル.Item(6) = True Then     '深夜
                        Print(F_No, TAB, Func_Clock(勤務データ(打刻データカウント).深夜時間))
                    End If
                    If 出力ファイル.Item(7) = True Then     '休日
                        Print(F_No, TAB, Func_Clock(勤務データ(打刻データカウント).休日時間))
                    End If
                    If 出力ファイル.Item(8) = True Then     '法定外
                        Print(F_No, TAB, Func_Clock(勤務データ(打刻データカウント).法定外時間))
                    End If
                    If 出力ファイル.Item(9) = True Then     '合計
                        Print(F_No, TAB, Func_Clock(勤務データ(打刻データカウント).勤務時間))
                    End If
                    ' Closes the day row; each loaded day produces exactly one line.
                    PrintLine(F_No)
                Else
                    '時分で出力
                    If 出力ファイル.Item(0) = True Then     '出勤１
                        ' Splits a punch such as "08:45" into its first and last two characters,
                        ' "08" and "45". This relies on the punch text having a two-digit hour.
                        If CStr(打刻(打刻データカウント).入1打刻データ) <> "  :  " Then
                            Print(F_No, TAB, VB.Left(CStr(打刻(打刻データカウント).入1打刻データ), 2))  '出勤時
                            Print(F_No, TAB, VB.Right(CStr(打刻(打刻データカウント).入1打刻データ), 2))  '出勤分
                        Else
                            ' A missing punch still needs two cells, hour and minute, so two TABs
                            ' are written.
                            Print(F_No, TAB, TAB)
                        End If
                        If CStr(打刻(打刻データカウント).退1打刻データ) <> "  :  " Then
                            Print(F_No, TAB, VB.Left(CStr(打刻(打刻データカウント).退1打刻データ), 2))  '退勤時
                            Print(F_No, TAB, VB.Right(CStr(打刻(打刻データカウント).退1打刻データ), 2))  '退勤分
                        Else
                            Print(F_No, TAB, TAB)
                        End If
                    End If
                    If 出力ファイル.Item(1) = True Then     '出勤２
                        If CStr(打刻(打刻データカウント).入2打刻データ) <> "  :  " Then
                            Print(F_No, TAB, VB.Left(CStr(打刻(打刻データカウント).入2打刻データ), 2))  '出勤２時
                            Print(F_No, TAB, VB.Right(CStr(打刻(打刻データカウント).入2打刻データ), 2))  '出勤２分
                        Else
                            Print(F_No, TAB, TAB)
                        End If
                        If CStr(打刻(打刻データカウント).退2打刻データ) <> "  :  " Then
                            Print(F_No, TAB, VB.Left(CStr(打刻(打刻データカウント).退2打刻データ), 2))  '退勤２時
                            Print(F_No, TAB, VB.Right(CStr(打刻(打刻データカウント).退2打刻データ), 2))  '退勤２分
                        Else
                            Print(F_No, TAB, TAB)
                        End If
                    End If
                    If 出力ファイル.Item(2) = True Then     '就業
                        ' Func_Clock is called twice, and its result is cut into its first two and
                        ' last two characters for the hour and minute cells.
                        Print(F_No, TAB, VB.Left(Func_Clock(勤務データ(打刻データカウント).就業時間), 2), TAB, VB.Right(Func_Clock(勤務データ(打刻データカウント).就業時間), 2))
                    End If
                    If 出力ファイル.Item(3) = True Then     '遅早
                        Print(F_No, TAB, VB.Left(Func_Clock(勤務データ(打刻データカウント).遅早時間), 2), TAB, VB.Right(Func_Clock(勤務データ(打刻データカウント).遅早時間), 2))
                    End If
                    If 出力ファイル.Item(4) = True Then     '残業
                        Print(F_No, TAB, VB.Left(Func_Clock(勤務データ(打刻データカウント).残業時間), 2), TAB, VB.Right(Func_Clock(勤務データ(打刻データカウント).残業時間), 2))
                    End If
                    If 出力ファイル.Item(5) = True Then     '早出
                        Print(F_No, TAB, VB.Left(Func_Clock(勤務データ(打刻データカウント).早出時間), 2), TAB, VB.Right(Func_Clock(勤務データ(打刻データカウント).早出時間), 2))
                    End If
                    If 出力ファイル.Item(6) = True Then     '深夜
                        Print(F_No, TAB, VB.Left(Func_Clock(勤務データ(打刻データカウント).深夜時間), 2), TAB, VB.Right(Func_Clock(勤務データ(打刻データカウント).深夜時間), 2))
                    End If
                    If 出力ファイル.Item(7) = True Then     '休日
                        Print(F_No, TAB, VB.Left(Func_Clock(勤務データ(打刻データカウント).休日時間), 2), TAB, VB.Right(Func_Clock(勤務データ(打刻データカウント).休日時間), 2))
                    End If
                    If 出力ファイル.Item(8) = True Then     '法定外
                        Print(F_No, TAB, VB.Left(Func_Clock(勤務データ(打刻データカウント).法定外時間), 2), TAB, VB.Right(Func_Clock(勤務データ(打刻データカウント).法定外時間), 2))
                    End If
                    If 出力ファイル.Item(9) = True Then     '合計
                        Print(F_No, TAB, VB.Left(Func_Clock(勤務データ(打刻データカウント).勤務時間), 2), TAB, VB.Right(Func_Clock(勤務データ(打刻データカウント).勤務時間), 2))
                    End If
                    PrintLine(F_No)
                End If
            End If
        Next 打刻データカウント
        ' Count and total rows are written only when the Total flag is set; otherwise the block
        ' ends after the day rows.
        If 出力ファイル.Total = True Then
            If 出力ファイル.Time = True Then
                ' The punch groups have no count, so each selected pair is skipped with two TABs
                ' (in and out) to keep the counts under the right headings.
                Print(F_No, "回数")
                If 出力ファイル.Item(0) = True Then
                    Print(F_No, TAB, TAB)
                End If
                If 出力ファイル.Item(1) = True Then
                    Print(F_No, TAB, TAB)
                End If
                If 出力ファイル.Item(2) = True Then
                    ' SPC(1) adds one leading blank before each count in this mode.
                    Print(F_No, TAB, SPC(1), 就業_回数)
                End If
                If 出力ファイル.Item(3) = True Then
                    Print(F_No, TAB, SPC(1), 遅早_回数)
                End If
                If 出力ファイル.Item(4) = True Then
                    Print(F_No, TAB, SPC(1), 残業_回数)
                End If
                If 出力ファイル.Item(5) = True Then
                    Print(F_No, TAB, SPC(1), 早出_回数)
                End If
                If 出力ファイル.Item(6) = True Then
                    Print(F_No, TAB, SPC(1), 深夜_回数)
                End If
                If 出力ファイル.Item(7) = True Then
                    Print(F_No, TAB, SPC(1), 休日_回数)
                End If
                If 出力ファイル.Item(8) = True Then
                    Print(F_No, TAB, SPC(1), 法定外_回数)
                End If
                If 出力ファイル.Item(9) = True Then
                    Print(F_No, TAB, SPC(1), 勤務_回数)
                End If
                PrintLine(F_No)
                Print(F_No, "合計")
                If 出力ファイル.Item(0) = True Then
                    Print(F_No, TAB, TAB)
                End If
                If 出力ファイル.Item(1) = True Then
                    Print(F_No, TAB, TAB)
                End If
                If 出力ファイル.Item(2) = True Then
                    ' Totals are formatted with Func_Clock計 rather than Func_Clock.
                    Print(F_No, TAB, Func_Clock計(就業_合計))
                End If
                If 出力ファイル.Item(3) = True Then
                    Print(F_No, TAB, Func_Clock計(遅早_合計))
                End If
                If 出力ファイル.Item(4) = True Then
                    Print(F_No, TAB, Func_Clock計(残業_合計))
                End If
                If 出力ファイル.Item(5) = True Then
                    Print(F_No, TAB, Func_Clock計(早出_合計))
                End If
                If 出力ファイル.Item(6) = True Then
                    Print(F_No, TAB, Func_Clock計(深夜_合計))
                End If
                If 出力ファイル.Item(7) = True Then
                    Print(F_No, TAB, Func_Clock計(休日_合計))
                End If
                If 出力ファイル.Item(8) = True Then
                    Print(F_No, TAB, Func_Clock計(法定外_合計))
                End If
                If 出力ファイル.Item(9) = True Then
                    Print(F_No, TAB, Func_Clock計(勤務_合計))
                End If

                PrintLine(F_No)
            Else
                ' For totals, the hour part is everything except the last three characters, so
                ' long totals keep all their digits: "123:45" gives "123" and "45". This differs
                ' from the day rows, which always take only two hour characters. An empty result
                ' leaves both cells blank.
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
                ' The late-night total is stored in 深夜残時 and 深夜残分, not in a 深夜時 pair.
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
                ' The hour and minute variables set in this group are assigned to names declared
                ' outside this method, so each call overwrites the previous employee's values.
                If Func_Clock計(勤務_合計) <> "" Then
                    合計時 = VB.Left(Func_Clock計(勤務_合計), Len(Func_Clock計(勤務_合計)) - 3)
                    合計分 = VB.Right(Func_Clock計(勤務_合計), 2)
                Else
                    合計時 = ""
                    合計分 = ""
                End If
                ' In hour/minute mode each punch pair spans four cells, so four TABs skip it.
                Print(F_No, "回数")
                If 出力ファイル.Item(0) = True Then
                    Print(F_No, TAB, TAB, TAB, TAB)
                End If
                If 出力ファイル.Item(1) = True Then
                    Print(F_No, TAB, TAB, TAB, TAB)
                End If
                If 出力ファイル.Item(2) = True Then
                    ' Two TABs place each count in the minute cell of its pair, leaving the hour
                    ' cell empty.
                    Print(F_No, TAB, TAB, 就業_回数)
                End If
                If 出力ファイル.Item(3) = True Then
                    Print(F_No, TAB, TAB, 遅早_回数)
                End If
                If 出力ファイル.Item(4) = True Then
                    Print(F_No, TAB, TAB, 残業_回数)
                End If
                If 出力ファイル.Item(5) = True Then
                    Print(F_No, TAB, TAB, 早出_回数)
                End If
                If 出力ファイル.Item(6) = True Then
                    Print(F_No, TAB, TAB, 深夜_回数)
                End If
                If 出力ファイル.Item(7) = True Then
                    Print(F_No, TAB, TAB, 休日_回数)
                End If
                If 出力ファイル.Item(8) = True Then
                    Print(F_No, TAB, TAB, 法定外_回数)
                End If
                If 出力ファイル.Item(9) = True Then
                    Print(F_No, TAB, TAB, 勤務_回数)
                End If
                PrintLine(F_No)
                Print(F_No, "合計")
                If 出力ファイル.Item(0) = True Then
                    Print(F_No, TAB, TAB, TAB, TAB)
                End If
                If 出力ファイル.Item(1) = True Then
                    Print(F_No, TAB, TAB, TAB, TAB)
                End If
                ' Hour and minute are printed under separate checks of the same flag, giving the
                ' two cells each selected value needs.
                If 出力ファイル.Item(2) = True Then
                    Print(F_No, TAB, 就業時)
                End If
                If 出力ファイル.Item(2) = True Then
                    Print(F_No, TAB, 就業分)
                End If
                If 出力ファイル.Item(3) = True Then
                    Print(F_No, TAB, 遅早時)
                End If
                If 出力ファイル.Item(3) = True Then
                    Print(F_No, TAB, 遅早分)
                End If
                If 出力ファイル.Item(4) = True Then
                    Print(F_No, TAB, 残業時)
                End If
                If 出力ファイル.Item(4) = True Then
                    Print(F_No, TAB, 残業分)
                End If
                If 出力ファイル.Item(5) = True Then
                    Print(F_No, TAB, 早出時)
                End If
                If 出力ファイル.Item(5) = True Then
                    Print(F_No, TAB, 早出分)
                End If
                If 出力ファイル.Item(6) = True Then
                    Print(F_No, TAB, 深夜残時)
                End If
                If 出力ファイル.Item(6) = True Then
                    Print(F_No, TAB, 深夜残分)
                End If
                If 出力ファイル.Item(7) = True Then
                    Print(F_No, TAB, 休日時)
                End If
                If 出力ファイル.Item(7) = True Then
                    Print(F_No, TAB, 休日分)
                End If
                If 出力ファイル.Item(8) = True Then
                    Print(F_No, TAB, 法定外時)
                End If
                If 出力ファイル.Item(8) = True Then
                    Print(F_No, TAB, 法定外分)
                End If
                If 出力ファイル.Item(9) = True Then
                    Print(F_No, TAB, 合計時)
                End If
                If 出力ファイル.Item(9) = True Then
                    Print(F_No, TAB, 合計分)
                End If
                ' Ends the total row.
                PrintLine(F_No)
            End If
        End If
        ' A blank line separates this employee's block from the next one written to the same file.
        PrintLine(F_No)
        ' Exit Sub keeps a successful run from falling into the error handler below.
        Exit Sub
Write_Kojin_TXT_Error:
        ' Closing F_No here means a caller that keeps writing employees after this failure is
        ' writing to a closed file number. The message shows the error number and its description.
        FileClose(F_No)
        MsgBox("ファイルを書き込めませんでした。" & vbCrLf & "Error=" & Err.Number & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "個人TXTファイル出力エラー")
    End Sub
End Class
