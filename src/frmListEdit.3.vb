' Shows one day's punch times per employee in a grid of text boxes, lets the user edit them,
' validates each edited cell and writes changed rows back to the タイムカード and 名寄せタイムカード tables.
' ListEdit_Start loads and displays the current date's rows, then copies 打刻 into the 打刻_Edit
' buffer. Each cell's adjust routine compares its text with that buffer; an accepted change is
' stored there, the box turns red and ChangeFlag is set. ListEdit_check runs the focused cell's
' Leave validation first, and calls ListEdit_Save only when EditError stays zero. ListEdit_Save
' copies 打刻_Edit back into 打刻 and rewrites records only for rows with a red cell; rows below 対象個人数
' map to 個人 and later rows to 名寄せ個人(row - 対象個人数).
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Drawing
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class frmListEdit
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Entering an out-2 cell selects its whole text so typing replaces it, and records the cell
	''' being edited: EditFlag is the row plus one (zero means no edit), EditXPos 3 is the fourth
	''' column and EditYPos is the row.
	''' </summary>
	Private Sub txt退2_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt退2.Enter
        Dim Index As Short = txt退2.GetIndex(eventSender)
		With txt退2(Index)
			.SelectionStart = 0 : .SelectionLength = Len(.Text)
		End With
		EditFlag = Index + 1 : EditXPos = 3 : EditYPos = Index
		' Keeps the row inside a 16-row visible window starting at ScrollPos; for example, with
		' ScrollPos 0 and Index 20, 0 + 15 < 20, so the scroll bar is set to 5 and rows 5 to 20
		' are shown.
		If ScrollPos > Index Then
			VScroll1.Value = Index
		ElseIf ScrollPos + 15 < Index Then
			VScroll1.Value = Index - 15
		End If
	End Sub
	
	Private Sub txt退2_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txt退2.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		' Dividing KeyData by &H10000 leaves the modifier bits, so bit 1 is Shift; only Tab checks
		' it, because And binds tighter than Or, while Right and Return move on whether or not
		' Shift is held.
		Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = txt退2.GetIndex(eventSender)
        ' Forward movement wraps to the in-1 cell of the next row and stops at row 対象個人数 - 1.
        If KeyCode = System.Windows.Forms.Keys.Right Or KeyCode = System.Windows.Forms.Keys.Return Or KeyCode = System.Windows.Forms.Keys.Tab And (Shift And 1) = 0 Then
            KeyCode = 0
            If Index < 対象個人数 - 1 Then
                txt入1(Index + 1).Focus()
            End If

        ElseIf KeyCode = System.Windows.Forms.Keys.Left Or KeyCode = System.Windows.Forms.Keys.Tab And (Shift And 1) = 1 Then
            ' KeyCode is a local copy, so setting it to zero does not cancel the key for the
            ' control.
            KeyCode = 0
            ' Left or Shift+Tab moves back to the in-2 cell of the same row.
            txt入2(Index).Focus()

        ElseIf KeyCode = System.Windows.Forms.Keys.Up Then
            KeyCode = 0
            ' Up from the first row goes to the in-2 cell of the row 対象個人数 - 1; otherwise it goes
            ' to the out-2 cell one row higher.
            If Index = 0 Then
                txt入2(対象個人数 - 1).Focus()
            Else
                txt退2(Index - 1).Focus()
            End If

        ElseIf KeyCode = System.Windows.Forms.Keys.Down Then
            KeyCode = 0
            If Index < 対象個人数 - 1 Then
                txt退2(Index + 1).Focus()
            End If

        ElseIf KeyCode = System.Windows.Forms.Keys.End Or KeyCode = System.Windows.Forms.Keys.Home Then
            ' Home and End get no navigation here.
            KeyCode = 0

        End If

	End Sub
	
    Private Sub txt退2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txt退2.KeyPress
        ' Only Backspace and the digits 0-9 are accepted, so a time is typed as up to four digits
        ' without the colon (for example 0830) and the adjust routine adds the colon.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Index As Short = txt退2.GetIndex(eventSender)
		With txt退2(Index)
			Select Case KeyAscii
				Case 8 'BackSpace
				Case 48 To 57 '０～９
					' A digit is refused once four characters would remain after replacing the
					' selection: with "123" and nothing selected 3 < 4 allows it, with "1234" it
					' is refused unless some text is selected.
					If Len(.Text) - .SelectionLength >= 4 Then
						KeyAscii = 0
					End If
				Case Else
					KeyAscii = 0
			End Select
		End With
        eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
            eventArgs.Handled = True
		End If
	End Sub

	Private Sub txt退2_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt退2.Leave
        Dim Index As Short = txt退2.GetIndex(eventSender)
		' A nonzero result from the adjust routine marks a rejected value; focus is pulled back to
		' the cell and EditError is kept for ListEdit_check to read.
		EditError = txt退2_Adjust(Index)
		If EditError Then
            txt退2(Index).Focus()
		Else
			EditFlag = 0
		End If
	End Sub
	
	Private Sub txt退2_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txt退2.MouseUp
        Dim Button As Short = eventArgs.Button \ &H100000
		Dim Index As Short
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim x As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		
        ' A mouse click also selects the whole text, like entering the cell does.
        Index = Me.txt退2.GetIndex(eventSender)
        With Me.txt退2(Index)
            .SelectionStart = 0
            .SelectionLength = VB.Len(.Text)
        End With
	End Sub
	
	''' <summary>
	''' Returns nonzero when 日報日付_Set fails, leaving the grid untouched; otherwise enables the four
	''' time boxes and fills the number and name labels of each listed person, and returns 0.
	''' </summary>
	Private Function 日報表示_Init() As Short
		Dim i, j As Short
		日報表示_Init = 日報日付_Set
		If 日報表示_Init <> 0 Then Exit Function
		対象個人数 = 個人_TBL_Read(1)
		名寄せ対象個人数 = 0
		全対象個人数 = +対象個人数 + 名寄せ対象個人数
		For i = 0 To 対象個人数 - 1
			txt入1(i).Enabled = True
			txt退1(i).Enabled = True
			txt入2(i).Enabled = True
			txt退2(i).Enabled = True
			lbl社員番号(i).Text = " " & 個人(i).社員番号
			lbl氏名(i).Text = " " & 個人(i).氏名
		Next 
		' After the first loop i equals 対象個人数, so j - 対象個人数 starts at index 0 of 名寄せ個人.
		For j = i To 全対象個人数 - 1
			txt入1(j).Enabled = True
			txt退1(j).Enabled = True
			txt入2(j).Enabled = True
			txt退2(j).Enabled = True
			lbl社員番号(j).Text = " " & 名寄せ個人(j - 対象個人数).社員番号
			lbl氏名(j).Text = " " & 名寄せ個人(j - 対象個人数).氏名
		Next 
		日報表示_Init = 0
	End Function
	
	''' <summary>
	''' Runs the daily calculation with the current date's holiday flag, then writes the four punch
	''' times and the computed hour totals into every row; resetting the text colour to black clears
	''' the red marks that ListEdit_Save looks for.
	''' </summary>
	Private Sub 日報データ_計算表示()
		Dim i As Short
		Call 日報データ_計算(打刻日付(DatePos).休日指定)
		
		For i = 0 To 名寄せ対象個人数 + 対象個人数 - 1
			txt入1(i).Text = New String(打刻(i).入1打刻データ)
			txt入1(i).ForeColor = System.Drawing.Color.Black
			txt退1(i).Text = New String(打刻(i).退1打刻データ)
			txt退1(i).ForeColor = System.Drawing.Color.Black
			txt入2(i).Text = New String(打刻(i).入2打刻データ)
			txt入2(i).ForeColor = System.Drawing.Color.Black
			txt退2(i).Text = New String(打刻(i).退2打刻データ)
			txt退2(i).ForeColor = System.Drawing.Color.Black
			
			With 勤務データ(i)
				lbl就業(i).Text = Func_Clock(.就業時間)
				lbl遅早(i).Text = Func_Clock(.遅早時間)
				lbl残業(i).Text = Func_Clock(.残業時間)
                lbl早出(i).Text = Func_Clock(.早出時間)
                lbl深夜(i).Text = Func_Clock(.深夜時間)
				lbl休日(i).Text = Func_Clock(.休日時間)
				lbl法定外(i).Text = Func_Clock(.法定外時間)
				lbl合計(i).Text = Func_Clock(.勤務時間)
			End With 
		Next 
	End Sub
	
	''' <summary>
	''' The result of 日報表示_Init is not checked, so the loads run whenever 対象個人数 is above zero.
	''' </summary>
	Public Sub ListEdit_Start()
        Dim i As Short
        Call 日報表示_Init()

        If 対象個人数 > 0 Then
            Call 日報データ_Load(打刻日付(DatePos).月, 打刻日付(DatePos).日)
            Call 名寄せ_日報データ_Load(打刻日付(DatePos).月, 打刻日付(DatePos).日)
            Call 日報データ_計算表示()
            ' Snapshots the loaded punches into 打刻_Edit; the adjust routines compare against this
            ' copy to detect edits, and ListEdit_Save copies it back.
            For i = 0 To 全対象個人数 - 1
                打刻_Edit(i).入1打刻データ = 打刻(i).入1打刻データ
                打刻_Edit(i).退1打刻データ = 打刻(i).退1打刻データ
                打刻_Edit(i).入2打刻データ = 打刻(i).入2打刻データ
                打刻_Edit(i).退2打刻データ = 打刻(i).退2打刻データ
            Next
        End If

	End Sub
	
	''' <summary>
	''' Returns -1 when a cell failed validation, otherwise 0 after the save step; checkType 0 first
	''' moves focus to cmdReCalc and pumps messages so the active cell's Leave handler can validate
	''' it and set EditError.
	''' </summary>
	Public Function ListEdit_check(ByRef checkType As Short) As Short
		ListEdit_check = 0
		EditError = 0
        If checkType = 0 Then
            Call cmdReCalc.Focus()
            System.Windows.Forms.Application.DoEvents()
        End If
		
		If EditError Then
            ListEdit_check = -1
            Exit Function
		Else
            ' The return value of ListEdit_Save is not examined, so ChangeFlag is cleared even
            ' when the user answers No to the prompt.
            Call ListEdit_Save(打刻日付(DatePos).月, 打刻日付(DatePos).日, True)
			ChangeFlag = False
		End If
	End Function
	
	''' <summary>
	''' Does nothing and returns 0 when ChangeFlag is False; returns 1 when saveKaku asks for
	''' confirmation and the user declines; otherwise saves every changed row and returns 0.
	''' </summary>
	Private Function ListEdit_Save(ByRef 月 As Short, ByRef 日 As Short, ByRef saveKaku As Boolean) As Short
        Dim strTime As String
        Dim i As Short
        Dim ans As Integer
		
		ListEdit_Save = 0
        If ChangeFlag Then
            If saveKaku Then
                ans = MsgBox("変更した時刻を保存します。よろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "一覧修正")
                If ans = MsgBoxResult.No Then
                    ListEdit_Save = 1
                    Exit Function
                End If
            End If
			
			' Every row's 打刻 gets the edited values, but only rows with at least one red cell are
			' written to the database.
			For i = 0 To 対象個人数 - 1
                With 打刻(i)
                    .入1打刻データ = 打刻_Edit(i).入1打刻データ
                    .退1打刻データ = 打刻_Edit(i).退1打刻データ
                    .入2打刻データ = 打刻_Edit(i).入2打刻データ
                    .退2打刻データ = 打刻_Edit(i).退2打刻データ

                    ' A red fore colour is the mark an adjust routine sets when a cell's value
                    ' changed.
                    If System.Drawing.ColorTranslator.ToOle(txt入1(i).ForeColor) = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Red) Or System.Drawing.ColorTranslator.ToOle(txt退1(i).ForeColor) = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Red) Or System.Drawing.ColorTranslator.ToOle(txt入2(i).ForeColor) = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Red) Or System.Drawing.ColorTranslator.ToOle(txt退2(i).ForeColor) = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Red) Then
                        ' A changed row is rewritten whole: every タイムカード record for this month,
                        ' day and ID is deleted, then one record is inserted per non-empty time.
                        ' Doubling single quotes keeps an ID containing a quote inside its SQL
                        ' string literal.
                        mySQL = " delete * from タイムカード where 月 = '" _
                                & VB6.Format(月, "00") & "' AND 日 = '" _
                                & VB6.Format(日, "00") & "' AND IDコード = '" _
                                & Replace(個人(i).ＩＤ, "'", "''") & "';"
                        dbsmMon.Execute(mySQL)

                        ' An empty cell holds "  :  " and gets no record, so clearing a time
                        ' removes its punch from the table.
                        If New String(打刻(i).入1打刻データ) <> "  :  " Then
                            strTime = New String(打刻(i).入1打刻データ)
                            ' For a value such as "08:30", characters 1-2 give 時 '08' and 4-5 give
                            ' 分 '30'; 秒 is always '0'. 入退 is '0' for the in columns and '1' for
                            ' the out columns.
                            mySQL = " INSERT INTO タイムカード (月,日,時,分,秒,IDコード,入退,異例コード,CR) VALUES ('" _
                             & VB6.Format(月, "00") & "' ,'" _
                             & VB6.Format(日, "00") & "' ,'" _
                             & Mid(strTime, 1, 2) & "' ,'" _
                             & Mid(strTime, 4, 2) & "' ,'" _
                             & "0" & "','" _
                             & Replace(個人(i).ＩＤ, "'", "''") & "' ,'0" _
                             & "' ,'00" _
                             & "' ,'0');"
                            dbsmMon.Execute(mySQL)
                        End If

                        If New String(打刻(i).退1打刻データ) <> "  :  " Then
                            strTime = New String(打刻(i).退1打刻データ)
                            mySQL = " INSERT INTO タイムカード (月,日,時,分,秒,IDコード,入退,異例コード,CR) VALUES ('" _
                             & VB6.Format(月, "00") & "' ,'" _
                             & VB6.Format(日, "00") & "' ,'" _
                             & Mid(strTime, 1, 2) & "' ,'" _
                             & Mid(strTime, 4, 2) & "' ,'" _
                             & "0" & "','" _
                             & Replace(個人(i).ＩＤ, "'", "''") & "' ,'1" _
                             & "' ,'00" _
                             & "' ,'0');"
                            dbsmMon.Execute(mySQL)
                        End If
                        If New String(打刻(i).入2打刻データ) <> "  :  " Then
                            strTime = New String(打刻(i).入2打刻データ)
                            ' The in-2 record differs from the others only in 異例コード, which is '04'
                            ' instead of '00'.
                            mySQL = " INSERT INTO タイムカード (月,日,時,分,秒,IDコード,入退,異例コード,CR) VALUES ('" _
                             & VB6.Format(月, "00") & "' ,'" _
                             & VB6.Format(日, "00") & "' ,'" _
                             & Mid(strTime, 1, 2) & "' ,'" _
                             & Mid(strTime, 4, 2) & "' ,'" _
                             & "0" & "','" _
                             & Replace(個人(i).ＩＤ, "'", "''") & "' ,'0" _
                             & "' ,'04" _
                             & "' ,'0');"
                            dbsmMon.Execute(mySQL)
                        End If
                        If New String(打刻(i).退2打刻データ) <> "  :  " Then
                            strTime = New String(打刻(i).退2打刻データ)
                            mySQL = " INSERT INTO タイムカード (月,日,時,分,秒,IDコード,入退,異例コード,CR) VALUES ('" _
                             & VB6.Format(月, "00") & "' ,'" _
                            & VB6.Format(日, "00") & "' ,'" _
                             & Mid(strTime, 1, 2) & "' ,'" _
                             & Mid(strTime, 4, 2) & "' ,'" _
                             & "0" & "','" _
                            & Replace(個人(i).ＩＤ, "'", "''") & "' ,'1" _
                            & "' ,'00" _
                            & "' ,'0');"
                            dbsmMon.Execute(mySQL)
                        End If
                    End If
                End With
			Next 
			
			If 名寄せ対象個人数 > 0 Then
                For i = 0 To 名寄せ対象個人数 - 1
                    ' 名寄せ rows follow the regular rows in 打刻, 打刻_Edit and the text boxes, so they
                    ' are offset by 対象個人数, while the ID comes from 名寄せ個人(i).
                    With 打刻(i + 対象個人数)
                        .入1打刻データ = 打刻_Edit(i + 対象個人数).入1打刻データ
                        .退1打刻データ = 打刻_Edit(i + 対象個人数).退1打刻データ
                        .入2打刻データ = 打刻_Edit(i + 対象個人数).入2打刻データ
                        .退2打刻データ = 打刻_Edit(i + 対象個人数).退2打刻データ
                        If (System.Drawing.ColorTranslator.ToOle(txt入1(i + 対象個人数).ForeColor) = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Red)) Or System.Drawing.ColorTranslator.ToOle(txt退1(i + 対象個人数).ForeColor) = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Red) Or System.Drawing.ColorTranslator.ToOle(txt入2(i + 対象個人数).ForeColor) = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Red) Or System.Drawing.ColorTranslator.ToOle(txt退2(i + 対象個人数).ForeColor) = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Red) Then
                            ' Same delete-and-reinsert rule as for the regular rows, but against
                            ' 名寄せタイムカード.
                            mySQL = " delete * from 名寄せタイムカード where 月 = '" _
                                    & VB6.Format(月, "00") & "' AND 日 = '" _
                                    & VB6.Format(日, "00") & "' AND IDコード = '" _
                                    & Replace(名寄せ個人(i).ＩＤ, "'", "''") & "';"
                            dbsmMon.Execute(mySQL)

                            If New String(打刻(i + 対象個人数).入1打刻データ) <> "  :  " Then
                                strTime = New String(打刻(i + 対象個人数).入1打刻データ)
                                mySQL = " INSERT INTO 名寄せタイムカード (月,日,時,分,秒,IDコード,入退,異例コード,CR) VALUES ('" _
                                 & VB6.Format(月, "00") & "' ,'" _
                                 & VB6.Format(日, "00") & "' ,'" _
                                 & Mid(strTime, 1, 2) & "' ,'" _
                                 & Mid(strTime, 4, 2) & "' ,'" _
                                 & "0" & "','" _
                                 & Replace(名寄せ個人(i).ＩＤ, "'", "''") & "' ,'0" _
                                 & "' ,'00" _
                                 & "' ,'0');"
                                dbsmMon.Execute(mySQL)
                            End If
                            If New String(打刻(i + 対象個人数).退1打刻データ) <> "  :  " Then
                                strTime = New String(打刻(i + 対象個人数).退1打刻データ)
                                mySQL = " INSERT INTO 名寄せタイムカード (月,日,時,分,秒,IDコード,入退,異例コード,CR) VALUES ('" _
                                 & VB6.Format(月, "00") & "' ,'" _
                                 & VB6.Format(日, "00") & "' ,'" _
                                 & Mid(strTime, 1, 2) & "' ,'" _
                                 & Mid(strTime, 4, 2) & "' ,'" _
                                 & "0" & "','" _
                                 & Replace(名寄せ個人(i).ＩＤ, "'", "''") & "' ,'1" _
                                 & "' ,'00" _
                                 & "' ,'0');"
                                dbsmMon.Execute(mySQL)
                            End If
                            If New String(打刻(i + 対象個人数).入2打刻データ) <> "  :  " Then
                                strTime = New String(打刻(i + 対象個人数).入2打刻データ)
                                mySQL = " INSERT INTO 名寄せタイムカード (月,日,時,分,秒,IDコード,入退,異例コード,CR) VALUES ('" _
                                 & VB6.Format(月, "00") & "' ,'" _
                                 & VB6.Format(日, "00") & "' ,'" _
                                 & Mid(strTime, 1, 2) & "' ,'" _
                                 & Mid(strTime, 4, 2) & "' ,'" _
                                 & "0" & "','" _
                                 & Replace(名寄せ個人(i).ＩＤ, "'", "''") & "' ,'0" _
                                 & "' ,'04" _
                                 & "' ,'0');"
                                dbsmMon.Execute(mySQL)
                            End If
                            If New String(打刻(i + 対象個人数).退2打刻データ) <> "  :  " Then
                                strTime = New String(打刻(i + 対象個人数).退2打刻データ)
                                mySQL = " INSERT INTO 名寄せタイムカード (月,日,時,分,秒,IDコード,入退,異例コード,CR) VALUES ('" _
                                 & VB6.Format(月, "00") & "' ,'" _
                                 & VB6.Format(日, "00") & "' ,'" _
                                 & Mid(strTime, 1, 2) & "' ,'" _
                                 & Mid(strTime, 4, 2) & "' ,'" _
                                 & "0" & "','" _
                                 & Replace(名寄せ個人(i).ＩＤ, "'", "''") & "' ,'1" _
                                 & "' ,'00" _
                                 & "' ,'0');"
                                dbsmMon.Execute(mySQL)
                            End If
                        End If
                    End With
                Next
            End If
            ChangeFlag = False
        End If
	End Function
	
	''' <summary>
	''' Validates and normalises the in-1 cell of a row. It returns 0 when the value is accepted or
	''' unchanged and Index + 1 when it is rejected, so that even row 0 gives a nonzero result. A
	''' rejected cell gets back its value from 打刻_Edit.
	''' </summary>
	Private Function txt入1_AdJust(ByRef Index As Short) As Short
		Dim val_Renamed As Short
		Dim HH As Short
		Dim MM As Short
		With txt入1(Index)
			' Blank input is normalised to the empty-time pattern "  :  " and treated as a valid
			' value.
			If Trim(.Text) = "" Or .Text = "  :  " Then
                .Text = "  :  "
			Else
				' A five-character entry must be HH:MM with the colon in position 3; any bad form
				' becomes the marker 10000, which later fails the hour check because 10000 \ 100
				' is 100.
				If Len(.Text) = 5 Then
                    If Mid(.Text, 3, 1) <> ":" Or Not Short.TryParse(Mid(.Text, 1, 2) & Mid(.Text, 4, 2), val_Renamed) Then val_Renamed = 10000
				Else
					' Other lengths must be plain digits; for example "830" parses to 830, giving
					' HH 8 and MM 30 and the text "08:30".
					If InStr(1, .Text, ":") > 0 Then
                        val_Renamed = 10000
					Else
                        If Not Short.TryParse(.Text, val_Renamed) Then val_Renamed = 10000
					End If
				End If
				' Integer division and Mod split the number into hours and minutes; "0875" gives
				' HH 8 and MM 75, which the range check rejects.
				HH = val_Renamed \ 100
				MM = val_Renamed Mod 100
                If val_Renamed <> 10000 Then
                    .Text = VB6.Format(HH, "00") & ":" & VB6.Format(MM, "00")
                End If
				' Hours up to 71 are allowed; a negative value such as -5 gives MM -5 and is
				' rejected too.
				If HH > 71 Or MM > 59 Or HH < 0 Or MM < 0 Then
                    MsgBox("時刻が正しくセットされていません。（00:00 ～ 71:59）" & vbCrLf & "打刻情報を修正してください。", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "一覧修正")
                    .Text = New String(打刻_Edit(Index).入1打刻データ)
                    txt入1_AdJust = Index + 1
                    Exit Function
                Else
                    ' txt入退_RangeCheck must also pass; its message states the order in-1 < out-1 <
                    ' in-2 < out-2 for the row.
                    If txt入退_RangeCheck(Index) = False Then
                        MsgBox("時刻が正しくセットされていません。（入1 < 退1 < 入2 < 退2）" & vbCrLf & "打刻情報を修正してください。", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "一覧修正")
                        .Text = New String(打刻_Edit(Index).入1打刻データ)
                        txt入1_AdJust = Index + 1
                        Exit Function
                    End If
                End If
            End If
            ' Only a value that differs from the buffer is stored, so re-entering the same time
            ' does not turn the cell red or set ChangeFlag.
            If .Text <> New String(打刻_Edit(Index).入1打刻データ) Then
                打刻_Edit(Index).入1打刻データ = CStr(.Text).ToCharArray
                .ForeColor = System.Drawing.Color.Red
                ChangeFlag = True
            End If
        End With
        txt入1_AdJust = 0
    End Function
End Class
