' Saves the two months shown on the form to the カレンダー table, classifying each day by the text
' colour of its label, and checks for unsaved edits. Calendar_Check acts only when ChangeFlag is
' set. It asks Calendar_Save to confirm and write both months. If the user declines, it redraws
' both grids from 選択年月, discarding the edits. Calendar_Save takes the first month from カレンダ年月 and
' writes the following month second, through dbsmCal.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmCalendar
	Inherits System.Windows.Forms.Form

	'変更されたカレンダー変更の判断用
	'カレンダー表示年月
	
	
	'******************************************************************************
	'''	<summary>
	'''	カレンダー設定保存
	'''	</summary>
	'''	<param name="saveKaku">Boolean</param>
	'''	<return> short 0の場合は終了</return>
	'''	<remarks>
	'''	</remarks>
	'''--------------------------------------------------------------------------
	Private Function Calendar_Save(ByRef saveKaku As Boolean) As Short
		
		Dim i As Integer
		Dim ans As Integer
		Dim youbi As Integer
		Dim datestr As Date
		Dim year_Renamed As String
		Dim Month_Renamed As String
		
		Calendar_Save = 0
		
		'変更がない場合はここで終了
		If saveKaku = True Then
			ans = MsgBox("変更されたカレンダー設定を保存します。よろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "カレンダー設定")
			
			' Choosing No returns 1, telling Calendar_Check that nothing was written.
			If ans = MsgBoxResult.No Then
				Calendar_Save = 1
				Exit Function
			End If
		End If
		
		'ｶﾚﾝﾀﾞｰ1の保存
		datestr = カレンダ年月
		' Year and month are stored as zero-padded text, so month 3 becomes "03".
		year_Renamed = VB6.Format(datestr, "yyyy")
		Month_Renamed = VB6.Format(datestr, "mm")
		
		'***DB登録
		'既存データの削除(対象年月)
		mySQL = " delete * from カレンダー WHERE '" & year_Renamed & "' = 年 and '" & Month_Renamed & "' = 月;"
		' Deleting the month's rows first means each save replaces the month instead of adding
		' duplicate day rows.
		dbsmCal.Execute(mySQL)
		
		'曜日の計算 ： 0=日曜  1=月曜
		youbi = Weekday(datestr) - 1
		
		' Labels form a grid starting on Sunday, so day 1 sits at index youbi; a month starting on
		' Wednesday gives youbi 3, and day 31 is read from index 33.
		For i = 0 To GetDaysOfMonth(Year(datestr), Month(datestr)) - 1
			
			' 255 is red and 16711680 is blue as OLE colours; any colour not matched below is
			' saved as 平日.
			If ColorTranslator.ToOle(lblDay1(i + youbi).ForeColor) = 255 Then
				'休日（文字色で判断）-- 赤
				mySQL = " INSERT INTO カレンダー (年,月,日,設定) VALUES ('" & year_Renamed & "' ,'" & Month_Renamed & "','" & VB6.Format(i + 1, "00") & "','休日');"
			ElseIf ColorTranslator.ToOle(lblDay1(i + youbi).ForeColor) = 16711680 Then 
				'法定外休日（文字色で判断）-- 青
				mySQL = " INSERT INTO カレンダー (年,月,日,設定) VALUES ('" & year_Renamed & "' ,'" & Month_Renamed & "','" & VB6.Format(i + 1, "00") & "','法定外');"
			ElseIf ColorTranslator.ToOle(lblDay1(i + youbi).ForeColor) = 52377 Then 
                '特日（文字色で判断）
                mySQL = " INSERT INTO カレンダー (年,月,日,設定) VALUES ('" & year_Renamed & "' ,'" & Month_Renamed & "','" & VB6.Format(i + 1, "00") & "','特日');"
            Else
				'平日（文字色で判断）-- 黒
				mySQL = " INSERT INTO カレンダー (年,月,日,設定) VALUES ('" & year_Renamed & "' ,'" & Month_Renamed & "','" & VB6.Format(i + 1, "00") & "','平日');"
			End If
			' Day i is written as i+1 formatted "00", so i = 0 stores "01".
			dbsmCal.Execute(mySQL)
		Next i
		
		
		'ｶﾚﾝﾀﾞｰ2の保存
		datestr = DateAdd(Microsoft.VisualBasic.DateInterval.Month, 1, カレンダ年月)
		year_Renamed = VB6.Format(datestr, "yyyy")
		Month_Renamed = VB6.Format(datestr, "mm")
		
		'***DB登録
		'既存データの削除(対象年月)
		mySQL = " delete * from カレンダー WHERE '" & year_Renamed & "' = 年 and '" & Month_Renamed & "' = 月;"
		dbsmCal.Execute(mySQL)
		
		'曜日の計算 ： 0=日曜  1=月曜
		youbi = Weekday(datestr) - 1
		
		For i = 0 To GetDaysOfMonth(Year(datestr), Month(datestr)) - 1
			
			If ColorTranslator.ToOle(lblDay2(i + youbi).ForeColor) = 255 Then
				'休日（文字色で判断）-- 赤
				mySQL = " INSERT INTO カレンダー (年,月,日,設定) VALUES ('" & year_Renamed & "' ,'" & Month_Renamed & "','" & VB6.Format(i + 1, "00") & "','休日');"
			ElseIf ColorTranslator.ToOle(lblDay2(i + youbi).ForeColor) = 16711680 Then 
				'法定外休日（文字色で判断）-- 青
				mySQL = " INSERT INTO カレンダー (年,月,日,設定) VALUES ('" & year_Renamed & "' ,'" & Month_Renamed & "','" & VB6.Format(i + 1, "00") & "','法定外');"
			ElseIf ColorTranslator.ToOle(lblDay2(i + youbi).ForeColor) = 52377 Then 
                '特日（文字色で判断）
                mySQL = " INSERT INTO カレンダー (年,月,日,設定) VALUES ('" & year_Renamed & "' ,'" & Month_Renamed & "','" & VB6.Format(i + 1, "00") & "','特日');"
            Else
				'平日（文字色で判断）-- 黒
				mySQL = " INSERT INTO カレンダー (年,月,日,設定) VALUES ('" & year_Renamed & "' ,'" & Month_Renamed & "','" & VB6.Format(i + 1, "00") & "','平日');"
			End If
			dbsmCal.Execute(mySQL)
		Next i
		
	End Function
	
	'******************************************************************************
	'''	<summary>
	'''	カレンダー変更の確認
	'''	</summary>
	'''	<return> short 0=カレンダー確認OK、保存は実行</return>
	'''	<remarks>
	'''	</remarks>
	'''--------------------------------------------------------------------------
	Public Function Calendar_Check() As Short
		Dim dispDate As Date
		If ChangeFlag = True Then
			
			' A non-zero result means the user declined, so the grids are redrawn without the
			' edits.
			If Calendar_Save(True) <> 0 Then
				'月末の場合
				If 締め日 = 31 Then
					Calandar1_disp(選択年月)
					カレンダ年月 = 選択年月
					Calandar2_disp(DateAdd(Microsoft.VisualBasic.DateInterval.Month, 1, 選択年月))
					'月末より前の場合
				Else
					' The first grid shows the month before 選択年月 and the second shows 選択年月; for
					' example, 選択年月 in May gives April and May.
					dispDate = DateAdd(Microsoft.VisualBasic.DateInterval.Month, - 1, 選択年月)
					Calandar1_disp(dispDate)
					カレンダ年月 = dispDate
					Calandar2_disp(選択年月)
				End If
			End If
		End If
		' The flag is cleared whether the edits were saved or discarded, and the function returns
		' 0 in every case.
		ChangeFlag = False
		Calendar_Check = 0
	End Function
End Class
