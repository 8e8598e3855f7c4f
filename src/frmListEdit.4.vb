' Validates and normalizes the clock-time boxes of one row in the daily punch list (退1, 入2, 退2),
' writes accepted values back into that row's 打刻_Edit record and marks the edit. Each Adjust
' function parses the box into an HHMM number, reformats it as "HH:MM" and checks it against
' 00:00–71:59. It then calls txt入退_RangeCheck to confirm the row's four times are in order. On
' rejection the box is restored from 打刻_Edit and the function returns Index + 1; otherwise it
' returns 0. The scroll bar handlers send both scroll-end and value changes to VScroll1_Change.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Friend Class frmListEdit
	Inherits System.Windows.Forms.Form
	
	'----------------------------------------------------------------
	'  概要   : 一覧修正
	'  備考   :
	'  機能説明
	'       日付リスト,明細Gridの数値を修正する
	'
	'----------------------------------------------------------------
	
	' 退1
	
	Private Function txt退1_Adjust(ByRef Index As Short) As Short
		
		' 時刻のチェックと修正を行う(その２)
		Dim wHHMM As Short
		Dim wHH As Short
		Dim wMM As Short
		
		With txt退1(Index)
			
			' A blank box or the empty mask is normalized to "  :  ", which counts as no time and
			' skips every check below.
			If Trim(.Text) = "" Or .Text = "  :  " Then
				.Text = "  :  "
			Else
				
				' Only a five-character "HH:MM" or a colon-free number is parsed; 10000 marks
				' anything else as invalid. Example: "830" parses to 830 and becomes 08:30, while
				' "8:30" contains a colon but is not five characters, so it becomes 10000.
				If Len(.Text) = 5 Then
					If Microsoft.VisualBasic.Mid(.Text, 3, 1) <> ":" Or Not Short.TryParse(Microsoft.VisualBasic.Mid(.Text, 1, 2) & Microsoft.VisualBasic.Mid(.Text, 4, 2), wHHMM) Then wHHMM = 10000
				Else
					If InStr(1, .Text, ":") > 0 Then
						wHHMM = 10000
					Else
						If Not Short.TryParse(.Text, wHHMM) Then wHHMM = 10000
					End If
				End If
				
				' For the invalid marker, 10000 \ 100 gives 100 hours, so the range check below
				' always rejects it. A negative entry such as "-5" gives wMM = -5 and is rejected
				' too.
				wHH = wHHMM \ 100
				wMM = wHHMM Mod 100
				
				' The box is reformatted before the checks, so a rejected value is shown formatted
				' only until it is replaced from 打刻_Edit.
				If wHHMM <> 10000 Then .Text = Microsoft.VisualBasic.Compatibility.VB6.Format(wHH, "00") & ":" & Microsoft.VisualBasic.Compatibility.VB6.Format(wMM, "00")
				
				'時刻のチェックを行う
				If wHH > 71 Or wMM > 59 Or wHH < 0 Or wMM < 0 Then
					Call MsgBox("時刻が正しくセットされていません。（00:00 ～ 71:59）" & vbCrLf & "打刻情報を修正してください。", 16, "一覧修正")
					.Text = New String(打刻_Edit(Index).退1打刻データ)
					' A nonzero result is the row index plus one, so row 0 still gives a value
					' distinct from the success result 0.
					txt退1_Adjust = Index + 1
					Exit Function
				End If
				' The box already holds the normalized text, so the ordering check compares this
				' new value with the row's other boxes.
				If txt入退_RangeCheck(Index) = False Then
					Call MsgBox("時刻が正しくセットされていません。（入1 < 退1 < 入2 < 退2）" & vbCrLf & "打刻情報を修正してください。", 16, "一覧修正")
					.Text = New String(打刻_Edit(Index).退1打刻データ)
					txt退1_Adjust = Index + 1
					Exit Function
				End If
				
			End If
			
			'変更があればデータをセットする
			If .Text <> New String(打刻_Edit(Index).退1打刻データ) Then
				打刻_Edit(Index).退1打刻データ = .Text.ToCharArray
				' Red marks a box whose value now differs from the stored punch data, and
				' ChangeFlag records that an edit was made.
				.ForeColor = System.Drawing.Color.Red
				ChangeFlag = True
			End If
			
		End With
		txt退1_Adjust = 0
	End Function
	
	' 入2
	
	Private Function txt入2_Adjust(ByRef Index As Short) As Short
		
		' 時刻のチェックと修正を行う(その２)
		Dim wHHMM As Short
		Dim wHH As Short
		Dim wMM As Short
		
		' Same parsing, range and ordering steps as txt退1_Adjust, applied to the 入2 box and its
		' 入2打刻データ field.
		With txt入2(Index)
			
			If Trim(.Text) = "" Or .Text = "  :  " Then
				.Text = "  :  "
			Else
				
				If Len(.Text) = 5 Then
					If Microsoft.VisualBasic.Mid(.Text, 3, 1) <> ":" Or Not Short.TryParse(Microsoft.VisualBasic.Mid(.Text, 1, 2) & Microsoft.VisualBasic.Mid(.Text, 4, 2), wHHMM) Then wHHMM = 10000
				Else
					If InStr(1, .Text, ":") > 0 Then
						wHHMM = 10000
					Else
						If Not Short.TryParse(.Text, wHHMM) Then wHHMM = 10000
					End If
				End If
				
				wHH = wHHMM \ 100
				wMM = wHHMM Mod 100
				
				If wHHMM <> 10000 Then .Text = Microsoft.VisualBasic.Compatibility.VB6.Format(wHH, "00") & ":" & Microsoft.VisualBasic.Compatibility.VB6.Format(wMM, "00")
				
				'時刻のチェックを行う
				If wHH > 71 Or wMM > 59 Or wHH < 0 Or wMM < 0 Then
					Call MsgBox("時刻が正しくセットされていません。（00:00 ～ 71:59）" & vbCrLf & "打刻情報を修正してください。", 16, "一覧修正")
					.Text = New String(打刻_Edit(Index).入2打刻データ)
					txt入2_Adjust = Index + 1
					Exit Function
				End If
				If txt入退_RangeCheck(Index) = False Then
					Call MsgBox("時刻が正しくセットされていません。（入1 < 退1 < 入2 < 退2）" & vbCrLf & "打刻情報を修正してください。", 16, "一覧修正")
					.Text = New String(打刻_Edit(Index).入2打刻データ)
					txt入2_Adjust = Index + 1
					Exit Function
				End If
				
			End If
			
			'変更があればデータをセットする
			If .Text <> New String(打刻_Edit(Index).入2打刻データ) Then
				打刻_Edit(Index).入2打刻データ = .Text.ToCharArray
				.ForeColor = System.Drawing.Color.Red
				ChangeFlag = True
			End If
			
		End With
		txt入2_Adjust = 0
	End Function
	
	' 退2
	
	Private Function txt退2_Adjust(ByRef Index As Short) As Short
		
		' 時刻のチェックと修正を行う(その２)
		Dim wHHMM As Short
		Dim wHH As Short
		Dim wMM As Short
		
		' Same steps again for the 退2 box and its 退2打刻データ field.
		With txt退2(Index)
			
			If Trim(.Text) = "" Or .Text = "  :  " Then
				.Text = "  :  "
			Else
				
				If Len(.Text) = 5 Then
					If Microsoft.VisualBasic.Mid(.Text, 3, 1) <> ":" Or Not Short.TryParse(Microsoft.VisualBasic.Mid(.Text, 1, 2) & Microsoft.VisualBasic.Mid(.Text, 4, 2), wHHMM) Then wHHMM = 10000
				Else
					If InStr(1, .Text, ":") > 0 Then
						wHHMM = 10000
					Else
						If Not Short.TryParse(.Text, wHHMM) Then wHHMM = 10000
					End If
				End If
				
				wHH = wHHMM \ 100
				wMM = wHHMM Mod 100
				
				If wHHMM <> 10000 Then .Text = Microsoft.VisualBasic.Compatibility.VB6.Format(wHH, "00") & ":" & Microsoft.VisualBasic.Compatibility.VB6.Format(wMM, "00")
				
				'時刻のチェックを行う
				If wHH > 71 Or wMM > 59 Or wHH < 0 Or wMM < 0 Then
					Call MsgBox("時刻が正しくセットされていません。（00:00 ～ 71:59）" & vbCrLf & "打刻情報を修正してください。", 16, "一覧修正")
					.Text = New String(打刻_Edit(Index).退2打刻データ)
					txt退2_Adjust = Index + 1
					Exit Function
				End If
				If txt入退_RangeCheck(Index) = False Then
					Call MsgBox("時刻が正しくセットされていません。（入1 < 退1 < 入2 < 退2）" & vbCrLf & "打刻情報を修正してください。", 16, "一覧修正")
					.Text = New String(打刻_Edit(Index).退2打刻データ)
					txt退2_Adjust = Index + 1
					Exit Function
				End If
				
			End If
			
			'変更があればデータをセットする
			If .Text <> New String(打刻_Edit(Index).退2打刻データ) Then
				打刻_Edit(Index).退2打刻データ = .Text.ToCharArray
				.ForeColor = System.Drawing.Color.Red
				ChangeFlag = True
			End If
			
		End With
		txt退2_Adjust = 0
	End Function
	
	' 入退の時刻範囲チェック
	
	Private Function txt入退_RangeCheck(ByRef Index As Short) As Boolean
		Dim 入1 As String
		Dim 退1 As String
		Dim 入2 As String
		Dim 退2 As String
		
		' An empty 入1 counts as 00:00, and each later empty box takes the previous time, so a
		' blank never breaks the order. Example: 入1 09:00, 退1 blank and 入2 08:00 give 退1 = 09:00 >
		' 入2, so the check fails.
		If txt入1(Index).Text = "  :  " Then
			入1 = "00:00"
		Else
			入1 = txt入1(Index).Text
		End If
		If txt退1(Index).Text = "  :  " Then
			退1 = 入1
		Else
			退1 = txt退1(Index).Text
		End If
		If txt入2(Index).Text = "  :  " Then
			入2 = 退1
		Else
			入2 = txt入2(Index).Text
		End If
		If txt退2(Index).Text = "  :  " Then
			退2 = 入2
		Else
			退2 = txt退2(Index).Text
		End If
		
		' The times are compared as strings, which matches time order for zero-padded "HH:MM" text
		' like the Adjust functions produce; equal adjacent times pass.
		If 入1 > 退1 Or 入2 > 退2 Or 退1 > 入2 Then
			txt入退_RangeCheck = False
		Else
			txt入退_RangeCheck = True
		End If
		
	End Function
	
	Private Sub VScroll1_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles VScroll1.Scroll
		Dim NewScrollValue As System.Windows.Forms.ScrollEventType
		NewScrollValue = eventArgs.Type
		Select Case NewScrollValue
			' Only the end of a drag or click moves the sheet here, using the final position
			' carried by the event.
			Case System.Windows.Forms.ScrollEventType.EndScroll
				VScroll1_Change(eventArgs.NewValue)
		End Select
	End Sub
	
	Private Sub VScroll1_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles VScroll1.ValueChanged
		' The Enter handlers set Value to keep the focused row in view; as VB6's Change event did,
		' that moves the sheet.
		VScroll1_Change(VScroll1.Value)
	End Sub
	
End Class
