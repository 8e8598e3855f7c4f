' Writes one comma-separated record per target employee from DB_FILE.個人 to the already-open file
' number F_No, in one of two layouts. For each employee, Calculate.打刻カード_Load reads the punch card
' by ID, and Calculate.打刻カード_計算 fills the Calculate counts and totals that the record then prints.
' Numeric fields are right-aligned to eight characters, so an empty field ",       0" has the same
' width as a filled one. After the last record a Ctrl-Z character is written. On success F_No is
' left open; on any error it is closed and a message is shown.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmFileOut
	Inherits System.Windows.Forms.Form
#Region "Windowsフォームデザイナで生成されたコード "
	
#End Region 
	Private Sub Write_給料王_TXT()
		
		On Error GoTo FileError
		
		Dim I As Short
		Dim J As Integer
		Dim タイプ As Short
		J = 0 '１はヘッダーあり
		Dim 個人数 As Integer
		Dim 日 As Short
		
		個人数 = DB_FILE.対象個人数
		
		
		'まず働いた,休んだを求める
		Dim 休んだ As Short
		Dim tmp As Short
		' J is the first index; with J = 0 every entry from 0 to 対象個人数 - 1 is written, and none
		' when the count is 0.
		For I = J To 個人数 - 1
			Call Calculate.打刻カード_Load(DB_FILE.個人(I).ＩＤ)
			' Int floors the category before the calculation, so a value of 2.7 becomes 2.
			tmp = Int(CDbl(DB_FILE.個人(I).区分))
			Call Calculate.打刻カード_計算(tmp)

			' Pads the employee number to six digits, e.g. 123 becomes "000123".
			Print(F_No, VB6.Format(DB_FILE.個人(I).社員番号, "000000"))
			Print(F_No, ",       0")
			If Calculate.就業_回数 <> "0" Then
				' "@@@@@@@@" pads from the left with spaces, so a count of 21 prints as "
				' 21".
				Print(F_No, "," & VB6.Format(Calculate.就業_回数, "@@@@@@@@"))
			Else
				Print(F_No, ",       0")
			End If
			Print(F_No, ",       0")
			Print(F_No, ",       0")
			Print(F_No, ",       0")
			' Holiday and non-statutory counts share one field, e.g. 2 + 1 prints "       3".
			If Calculate.休日_回数 <> 0 Or Calculate.法定外_回数 <> 0 Then
				休んだ = Calculate.休日_回数 + Calculate.法定外_回数
				Print(F_No, "," & VB6.Format(休んだ, "@@@@@@@@"))
			Else
				Print(F_No, ",       0")
			End If
			Print(F_No, ",       0")
			If Calculate.遅早_回数 Then
				Print(F_No, "," & VB6.Format(Calculate.遅早_回数, "@@@@@@@@"))
			Else
				Print(F_No, ",       0")
			End If
			' A bare numeric field in an If is tested for nonzero; totals are converted by
			' Func_給料王 before formatting.
			If Calculate.就業_合計 Then
				Print(F_No, "," & VB6.Format(Func_給料王(Calculate.就業_合計), "@@@@@@@@"))
			Else
				Print(F_No, ",       0")
			End If
			If Calculate.遅早_合計 Then
				Print(F_No, "," & VB6.Format(Func_給料王(Calculate.遅早_合計), "@@@@@@@@"))
			Else
				Print(F_No, ",       0")
			End If
			If Calculate.残業_合計 Then
				Print(F_No, "," & VB6.Format(Func_給料王(Calculate.残業_合計), "@@@@@@@@"))
			Else
				Print(F_No, ",       0")
			End If
			If Calculate.深夜_合計 Then
				Print(F_No, "," & VB6.Format(Func_給料王(Calculate.深夜_合計), "@@@@@@@@"))
			Else
				Print(F_No, ",       0")
			End If
			If Calculate.法定外_合計 Then
				Print(F_No, "," & VB6.Format(Func_給料王(Calculate.法定外_合計), "@@@@@@@@"))
			Else
				Print(F_No, ",       0")
			End If
			Print(F_No, ",       0")
			If Calculate.休日_回数 Then
				Print(F_No, "," & VB6.Format(Calculate.休日_回数, "@@@@@@@@"))
			Else
				Print(F_No, ",       0")
			End If
			If Calculate.休日_合計 Then
				Print(F_No, "," & VB6.Format(Func_給料王(Calculate.休日_合計), "@@@@@@@@"))
			Else
				Print(F_No, ",       0")
			End If
			Print(F_No, ",       0")
			Print(F_No, ",       0")
			If Calculate.早出_合計 Then
				Print(F_No, "," & VB6.Format(Func_給料王(Calculate.早出_合計), "@@@@@@@@"))
			Else
				Print(F_No, ",       0")
			End If
			'００列目
			Print(F_No, ",")
			' Together with the line above, these write ten empty trailing fields.
			Print(F_No, ",")
			Print(F_No, ",")
			Print(F_No, ",")
			Print(F_No, ",")
			Print(F_No, ",")
			Print(F_No, ",")
			Print(F_No, ",")
			Print(F_No, ",")
			Print(F_No, ",")
			
			' Ends the employee's record with a line break.
			PrintLine(F_No)
		Next 
		
		' Ctrl-Z written once after all records as an end-of-file marker.
		Print(F_No, Chr(26))
		Exit Sub
		
FileError: 
		' Closes F_No before reporting, so the caller cannot keep writing to it.
		FileClose(F_No)
		MsgBox("ファイルを書き込めませんでした。" & vbCrLf & "Error=" & CStr(Err.Number) & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "給料王txtファイル出力エラー")
		Exit Sub
	End Sub
	
	''' <summary>
	''' Uses the same per-employee flow, but with a different field order and fewer leading zeros,
	''' with totals converted by Func_PCA給与.
	''' </summary>
	Private Sub Write_給与2000_TXT()
		On Error GoTo FileError
		
		Dim I As Integer
		Dim J As Integer
		Dim タイプ As Short
		
		J = 0 '１はヘッダーあり
		Dim 個人数 As Integer
		Dim 日 As Short
		
		個人数 = DB_FILE.対象個人数
		
		Dim 休んだ As Short
		Dim tmp As Short
		For I = J To 個人数 - 1
			Call Calculate.打刻カード_Load(DB_FILE.個人(I).ＩＤ)
			tmp = Int(DB_FILE.個人(I).区分)
			Call Calculate.打刻カード_計算(tmp)

			' Keeps only the last four characters of the employee number, e.g. "001234" becomes
			' "1234".
			Print(F_No, VB6.Format(Microsoft.VisualBasic.Right(DB_FILE.個人(I).社員番号, 4), "0000"))

			If Calculate.就業_回数 <> "0" Then
				' Appending "00" scales the day count by 100, so 21 prints as "    2100".
				Print(F_No, "," & VB6.Format(CStr(Calculate.就業_回数) & "00", "@@@@@@@@"))
			Else
				Print(F_No, ",       0")
			End If
			If Calculate.就業_合計 Then
				Print(F_No, "," & VB6.Format(Func_PCA給与(Calculate.就業_合計), "@@@@@@@@"))
			Else
				Print(F_No, ",       0")
			End If
			Print(F_No, ",       0")
			Print(F_No, ",       0")
			Print(F_No, ",       0")
			If Calculate.休日_回数 <> 0 Or Calculate.法定外_回数 <> 0 Then
				休んだ = Calculate.休日_回数 + Calculate.法定外_回数
				Print(F_No, "," & VB6.Format(CStr(休んだ) & "00", "@@@@@@@@"))
			Else
				Print(F_No, ",       0")
			End If
			Print(F_No, ",       0")
			If Calculate.遅早_回数 Then
				Print(F_No, "," & VB6.Format(CStr(Calculate.遅早_回数) & "00", "@@@@@@@@"))
			Else
				Print(F_No, ",       0")
			End If
			If Calculate.遅早_合計 Then
				Print(F_No, "," & VB6.Format(Func_PCA給与(Calculate.遅早_合計), "@@@@@@@@"))
			Else
				Print(F_No, ",       0")
			End If
			' Overtime and early-arrival totals go into one field here, whereas the other layout
			' writes early arrival separately.
			If Calculate.残業_合計 + Calculate.早出_合計 Then
				Print(F_No, "," & VB6.Format(Func_PCA給与(Calculate.残業_合計 + Calculate.早出_合計), "@@@@@@@@"))
			Else
				Print(F_No, ",       0")
			End If
			If Calculate.深夜_合計 Then
				Print(F_No, "," & VB6.Format(Func_PCA給与(Calculate.深夜_合計), "@@@@@@@@"))
			Else
				Print(F_No, ",       0")
			End If
			If Calculate.法定外_合計 Then
				Print(F_No, "," & VB6.Format(Func_PCA給与(Calculate.法定外_合計), "@@@@@@@@"))
			Else
				Print(F_No, ",       0")
			End If
			Print(F_No, ",       0")
			If Calculate.休日_合計 Then
				Print(F_No, "," & VB6.Format(Func_PCA給与(Calculate.休日_合計), "@@@@@@@@"))
			Else
				Print(F_No, ",       0")
			End If
			' Eleven zero-filled trailing fields complete the record.
			Print(F_No, ",       0")
			Print(F_No, ",       0")
			Print(F_No, ",       0")
			Print(F_No, ",       0")
			Print(F_No, ",       0")
			Print(F_No, ",       0")
			Print(F_No, ",       0")
			Print(F_No, ",       0")
			Print(F_No, ",       0")
			Print(F_No, ",       0")
			Print(F_No, ",       0")
			PrintLine(F_No)
		Next 
		Print(F_No, Chr(26))
		Exit Sub
		
FileError: 
		FileClose(F_No)
		MsgBox("ファイルを書き込めませんでした。" & vbCrLf & "Error=" & CStr(Err.Number) & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "給与2000TXTファイル出力エラー")
		Exit Sub
	End Sub
End Class
