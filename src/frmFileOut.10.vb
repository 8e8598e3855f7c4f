' Writes per-person attendance totals into two fixed-width, comma-separated payroll import
' layouts, and saves the aggregation and payroll-software choice to settings. Both writers follow
' the same steps for each person in DB_FILE. They load the person's punch card, run the
' calculation for the person's category, read the totals from Calculate, and print the fields to
' the already open file number F_No. The helper functions turn minute totals into hour and minute
' text. F_No must be open for output before either writer is called.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmFileOut
	Inherits System.Windows.Forms.Form
	
	'******************************************************
	'   AlphaSoft給与奉行DATファイルの出力
    '   給与奉行Blu-Ray用 KN11追加版
    '******************************************************
    Private Sub Write_給与奉行_DAT()
        Dim I, I2 As Short
        Dim iCnt As Short

        ' Any error in the header, a calculation or a write jumps to ErrHand. The file is closed
        ' only there, and stays open on normal exit.
        On Error GoTo ErrHand

        ' The header line is MK01 followed by comma-prefixed item codes. KN06 is left out, so the
        ' 13 values written per person line up in order with KN01–KN05 and KN07–KN14.
        Print(F_No, """MK01""")     'ユーザー社員番号指示行

        Print(F_No, ",""KN01""")    ' 変動（勤怠）LNo１の指示行開始
        Print(F_No, ",""KN02""")    ' Ｎｏ２作成項目開始
        Print(F_No, ",""KN03""")    ' Ｎｏ３作成項目
        Print(F_No, ",""KN04""")    ' Ｎｏ４作成項目
        Print(F_No, ",""KN05""")    ' Ｎｏ５作成項目
        Print(F_No, ",""KN07""")    ' Ｎｏ７作成項目
        Print(F_No, ",""KN08""")    ' Ｎｏ８作成項目
        Print(F_No, ",""KN09""")    ' Ｎｏ９作成項目
        Print(F_No, ",""KN10""")    ' Ｎｏ１０作成項目
        Print(F_No, ",""KN11""")    ' Ｎｏ１１作成項目
        Print(F_No, ",""KN12""")    ' Ｎｏ１２作成項目
        Print(F_No, ",""KN13""")    ' Ｎｏ１３作成項目
        Print(F_No, ",""KN14""")    ' Ｎｏ１４作成項目
        ' Ends the header line with a trailing comma.
        PrintLine(F_No, ",")        ' 変動（勤怠）LNo１の作成項目終了

        ' With zero target people the body never runs, so the file holds only the header and the
        ' end marker.
        For I = 0 To DB_FILE.対象個人数 - 1    ' 個人単位でデータの作成

            ' 画面に表示してある従業員についてデータを求める
            Call 打刻カード_Load(DB_FILE.個人(I).ＩＤ)
            ' Int truncates the category before it is passed to 打刻カード_計算. All Calculate totals
            ' below are read right after this Load and 計算 pair for the same person.
            I2 = Int(DB_FILE.個人(I).区分)
            Call 打刻カード_計算(I2)

            Print(F_No, DB_FILE.個人(I).社員番号)     ' 社員番号

            ' The day count is written as "n.00" right-aligned in 7 characters, so 21 becomes "
            ' 21.00". Zero uses a literal of the same width.
            iCnt = Calculate.就業_回数
            If (iCnt <> 0) Then
                Print(F_No, "," & VB6.Format(iCnt & ".00", "@@@@@@@"))  ' 日数
            Else
                Print(F_No, ",   0.00")  ' 日数のなしは“０．００”で表示
            End If

            ' Holiday days add the 休日 and 法定外 counts, so 2 and 1 give "   3.00".
            iCnt = Calculate.休日_回数 + Calculate.法定外_回数
            If ((Calculate.休日_回数 <> 0) Or (Calculate.法定外_回数 <> 0)) Then
                iCnt = Calculate.休日_回数 + Calculate.法定外_回数
                Print(F_No, "," & VB6.Format(iCnt & ".00", "@@@@@@@"))  ' 日数
            Else
                Print(F_No, ",   0.00")  ' 日数のなしは“０．００”で表示
            End If

            ' Three columns are always written as zero. The first is one character wider than the
            ' other two.
            Print(F_No, ",    0.00")
            Print(F_No, ",   0.00")
            Print(F_No, ",   0.00")

            ' Times go through Func_給与奉行 and are padded to 6 characters. Zero totals skip the
            ' helper and use "  0.00" directly.
            If (Calculate.就業_合計 <> 0) Then
                Print(F_No, "," & VB6.Format(Func_給与奉行(Calculate.就業_合計), "@@@@@@"))  ' 時間
            Else
                Print(F_No, ",  0.00")  ' 時間のなしは“    0.00”で表示
            End If

            If (Calculate.遅早_合計 <> 0) Then
                Print(F_No, "," & VB6.Format(Func_給与奉行(Calculate.遅早_合計), "@@@@@@"))  ' 時間
            Else
                Print(F_No, ",  0.00")  ' 時間のなしは“    0.00”で表示
            End If

            ' Overtime adds 残業 and 早出 before converting, so 90 and 30 minutes give "  2.00".
            If (Calculate.残業_合計 + Calculate.早出_合計 <> 0) Then
                Print(F_No, "," & VB6.Format(Func_給与奉行(Calculate.残業_合計 + Calculate.早出_合計), "@@@@@@"))  ' 時間
            Else
                Print(F_No, ",  0.00")  ' 時間のなしは“    0.00”で表示
            End If

            If (Calculate.深夜_合計 <> 0) Then
                Print(F_No, "," & VB6.Format(Func_給与奉行(Calculate.深夜_合計), "@@@@@@"))  ' 時間
            Else
                Print(F_No, ",  0.00")  ' 時間のなしは“    0.00”で表示
            End If

            If (Calculate.法定外_合計 <> 0) Then
                Print(F_No, "," & VB6.Format(Func_給与奉行(Calculate.法定外_合計), "@@@@@@"))  ' 時間
            Else
                Print(F_No, ",  0.00")  ' 時間のなしは“    0.00”で表示
            End If

            '法外加算は2016/5/12春時点ではシステムに未実装

            Print(F_No, ",  0.00")      ' 時間

            If (Calculate.休日_合計 <> 0) Then
                Print(F_No, "," & VB6.Format(Func_給与奉行(Calculate.休日_合計), "@@@@@@"))  ' 時間
            Else
                Print(F_No, ",  0.00")  ' 時間のなしは“    0.00”で表示
            End If

            Print(F_No, ",  0.00")      ' 時間。有休、傷病は0で出力

            ' PrintLine with no value ends this person's record.
            PrintLine(F_No)             ' 1行を書き込む

        Next                ' 次の明細を書き込む

        ' After the last record, character 0x1A (Ctrl-Z) is written as an end-of-file marker, with
        ' no line break.
        Print(F_No, Chr(&H1A))

        Exit Sub

ErrHand:    ' エラートラップ
        ' Rows already written stay in the closed file. The message shows the error number and
        ' description.
        FileClose(F_No)
        MsgBox("ファイルを書き込めませんでした。" & vbCrLf & "Error=" & Err.Number & vbCrLf & Err.Description, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "給与奉行DATファイル出力エラー")
        Exit Sub
    End Sub

    '******************************************************
    '   弥生給与TXTファイルの出力
    '******************************************************
    Private Sub Write_弥生給与_TXT()
        Dim I, I2 As Short
        Dim iCnt As Short

        On Error GoTo ErrHand

        ' Uses the same per-person load and calculate sequence as the DAT writer, but writes no
        ' header line.
        For I = 0 To DB_FILE.対象個人数 - 1    ' 個人単位でデータの作成

            ' 画面に表示してある従業員についてデータを求める
            Call 打刻カード_Load(DB_FILE.個人(I).ＩＤ)
            I2 = Int(DB_FILE.個人(I).区分)
            Call 打刻カード_計算(I2)

            ' The employee number is zero-padded to four digits, so a numeric 7 becomes "0007".
            Print(F_No, VB6.Format(DB_FILE.個人(I).社員番号, "0000")) ' 社員番号

            ' Day counts here have one decimal and are right-aligned in 7 characters, so 21
            ' becomes "   21.0".
            If (Calculate.就業_回数 <> 0) Then
                Print(F_No, "," & VB6.Format(Calculate.就業_回数 & ".0", "@@@@@@@"))  ' 日数
            Else
                Print(F_No, ",    0.0")  ' 日数のなしは“    0.0”で表示
            End If

            iCnt = Calculate.休日_回数 + Calculate.法定外_回数
            If ((Calculate.休日_回数 <> 0) Or (Calculate.法定外_回数 <> 0)) Then
                iCnt = Calculate.休日_回数 + Calculate.法定外_回数
                Print(F_No, "," & VB6.Format(iCnt & ".0", "@@@@@@@"))  ' 日数
            Else
                Print(F_No, ",    0.0")  ' 日数のなしは“    0.0”で表示
            End If

            ' Four columns are always written as zero.
            Print(F_No, ",     0.0")
            Print(F_No, ",     0.0")
            Print(F_No, ",     0.0")
            Print(F_No, ",     0.0")

            ' Times come from Calculate.Func_Clock計 and are right-aligned in 8 characters. Zero
            ' totals use a literal placeholder instead.
            If (Calculate.就業_合計 <> 0) Then
                Print(F_No, "," & VB6.Format(Calculate.Func_Clock計(Calculate.就業_合計), "@@@@@@@@"))  ' 時間
            Else
                Print(F_No, ",    0:00")  ' 時間のなしは“    0:00”で表示
            End If

            ' Unlike the DAT layout, this layout has a late/early count column before the
            ' late/early time.
            If (Calculate.遅早_回数 <> 0) Then
                Print(F_No, "," & VB6.Format(Calculate.遅早_回数 & ".0", "@@@@@@@@"))  ' 日数
            Else
                Print(F_No, ",     0.0")  ' 日数のなしは“    0.0”で表示
            End If

            If (Calculate.遅早_合計 <> 0) Then
                Print(F_No, "," & VB6.Format(Calculate.Func_Clock計(Calculate.遅早_合計), "@@@@@@@@"))  ' 時間
            Else
                Print(F_No, ",    0.00")  ' 時間のなしは“    0.00”で表示
            End If

            If (Calculate.残業_合計 + Calculate.早出_合計 <> 0) Then
                Print(F_No, "," & VB6.Format(Calculate.Func_Clock計(Calculate.残業_合計 + Calculate.早出_合計), "@@@@@@@@"))  ' 時間
            Else
                Print(F_No, ",    0.00")  ' 時間のなしは“    0.00”で表示
            End If

            If (Calculate.深夜_合計 <> 0) Then
                Print(F_No, "," & VB6.Format(Calculate.Func_Clock計(Calculate.深夜_合計), "@@@@@@@@"))  ' 時間
            Else
                Print(F_No, ",    0.00")  ' 時間のなしは“    0.00”で表示
            End If

            If (Calculate.法定外_合計 <> 0) Then
                Print(F_No, "," & VB6.Format(Calculate.Func_Clock計(Calculate.法定外_合計), "@@@@@@@@"))  ' 時間
            Else
                Print(F_No, ",    0:00")  ' 時間のなしは“    0:00”で表示
            End If

            Print(F_No, ",    0:00")      ' 時間

            If (Calculate.休日_合計 <> 0) Then
                Print(F_No, "," & VB6.Format(Calculate.Func_Clock計(Calculate.休日_合計), "@@@@@@@@"))  ' 時間
            Else
                Print(F_No, ",    0:00")  ' 時間のなしは“    0:00”で表示
            End If

            Print(F_No, ",    0:00")      ' 時間

            ' Five trailing columns are always written as zero.
            Print(F_No, ",     0.0")
            Print(F_No, ",     0.0")
            Print(F_No, ",     0.0")
            Print(F_No, ",     0.0")
            Print(F_No, ",     0.0")

            PrintLine(F_No)             ' 1行を書き込む

        Next                ' 次の明細を書き込む

        ' Writes the same Ctrl-Z end marker as the DAT writer.
        Print(F_No, Chr(&H1A))

        Exit Sub

ErrHand:    ' エラートラップ
        ' Handles errors the same way as the DAT writer, with its own dialog title.
        FileClose(F_No)
        MsgBox("ファイルを書き込めませんでした。" & vbCrLf & "Error=" & Err.Number & vbCrLf & Err.Description, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "弥生給与TXTファイル出力エラー")
        Exit Sub
    End Sub

    '******************************************************
    '   給料計算時間表記変換関数(ContWorld給料王用)
    '******************************************************
    Private Function Func_給料王(ByVal str_Renamed As Integer) As String

        ' Converts minutes into hours, a point, then two-digit minutes from 0 to 59. For example,
        ' 125 gives "  2.05", 1505 gives " 25.05" and 6005 gives "100.05". Hours are padded to
        ' three characters. Zero returns the unpadded "0.00".
        If (str_Renamed <> 0) Then
            If Int(str_Renamed / 60) < 10 Then
                Func_給料王 = VB6.Format(Int(str_Renamed / 60), "  0") & "." & VB6.Format(str_Renamed Mod 60, "00")
            ElseIf Int(str_Renamed / 60) < 100 Then
                Func_給料王 = VB6.Format(Int(str_Renamed / 60), " 00") & "." & VB6.Format(str_Renamed Mod 60, "00")
            Else
                Func_給料王 = VB6.Format(Int(str_Renamed / 60), "000") & "." & VB6.Format(str_Renamed Mod 60, "00")
            End If
        Else
            Func_給料王 = "0.00"
        End If
    End Function

    '******************************************************
    '   PCA給与ファイル時間表記変換関数
    '   Value->String
    '******************************************************
    Private Function Func_PCA給与(ByVal str As Long) As String
        Dim sRtn As String

        Dim s As String


        ' Builds hours followed by two-digit minutes with no separator. Integer.Parse and "#####"
        ' then strip the padding, so 125 minutes becomes "  205" and then "205". Zero yields no
        ' digits at all, because "#####" prints nothing for zero.
        If (str <> 0) Then
            If Int(str / 60) < 10 Then
                s = Format(Int(str / 60), "  0") & Format(Int(str Mod 60), "00")
            ElseIf Int(str / 60) < 100 Then
                s = Format(Int(str / 60), " 00") & Format(Int(str Mod 60), "00")
            Else
                s = Format(Int(str / 60), "000") & Format(Int(str Mod 60), "00")
            End If
        Else
            s = "0"
        End If

        sRtn = Integer.Parse(s).ToString("#####")

        Func_PCA給与 = sRtn

    End Function


    '******************************************************
    '   給料計算時間表記変換関数(AlphaSoft給与奉行DAT用)
    '******************************************************
    Private Function Func_給与奉行(ByVal str_Renamed As Integer) As String

        ' Gives the same result as Func_給料王. Write_給与奉行_DAT passes only nonzero totals, so its
        ' zero branch is not reached from there.
        If (str_Renamed <> 0) Then
            If Int(str_Renamed / 60) < 10 Then
                Func_給与奉行 = VB6.Format(Int(str_Renamed / 60), "  0") & "." & VB6.Format(str_Renamed Mod 60, "00")
            ElseIf Int(str_Renamed / 60) < 100 Then
                Func_給与奉行 = VB6.Format(Int(str_Renamed / 60), " 00") & "." & VB6.Format(str_Renamed Mod 60, "00")
            Else
                Func_給与奉行 = VB6.Format(Int(str_Renamed / 60), "000") & "." & VB6.Format(str_Renamed Mod 60, "00")
            End If
        Else
            Func_給与奉行 = "0.00"
        End If
    End Function

    '******************************************************
    '   集計方法・給与ソフトの選択をレジストリに保存
    '******************************************************
    Public Function App_RegSet() As Integer
        Dim iRtn As Integer = 0
        Dim iSel As Short
        Dim I As Short

        ' -1 means opt集計(1) with no payroll option checked, or neither aggregation option checked.
        ' -2 means opt集計(2). 0 to 2 give the index of the checked opt給与ソフト.
        iSel = -1
        If opt集計(1).Checked Then
            ' If more than one option were checked, the highest index would win, because the loop
            ' keeps overwriting iSel.
            For I = 0 To 2
                If opt給与ソフト(I).Checked Then
                    iSel = I
                End If
            Next
        ElseIf opt集計(2).Checked Then
            iSel = -2
        End If

        ' SaveSetting stores the code as text under key Syuukei in the per-user application
        ' settings of the registry.
        SaveSetting("NIPPO", "eXcite100", "Syuukei", CStr(iSel))

        ' Always returns 0, because iRtn is never changed.
        App_RegSet = iRtn
    End Function

End Class
