' Maintains the ten work-category records (区分 1 to 10) held in the shared 区分 table. One record at
' a time is copied into the 区分_Edit buffer by KubunEdit_Start, shown in seventeen txtTime boxes
' and four rounding combos, and edited there. Each box is normalised as it loses focus by
' txtTime_AdJust, and each combo change goes through its _Adjust routine; both write only to the
' buffer, paint the control red and set ChangeFlag. Switching category, pressing the set or print
' button, or an outside call to KubunSet_check first runs txtTime_RangeCheck; KubunSet_Save then
' copies the buffer back into the table, writes it and re-reads it. Printing also switches the
' Windows default printer to the chosen one for the print run and then switches it back.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6

Friend Class frmKubunSet
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' True once any box or combo differs from the buffered values; KubunSet_Save does nothing
	''' while it is False, and it is cleared after each save or reload.
	''' </summary>
	Private ChangeFlag As Boolean
	''' <summary>
	''' Number of the category being edited, 1 to 10, used as the index into the 区分 table by
	''' KubunEdit_Start and KubunSet_Save.
	''' </summary>
	Private 現区分 As Short
	''' <summary>
	''' Working copy of the current category's record; edits land here and reach the 区分 table only
	''' through KubunSet_Save.
	''' </summary>
	Private 区分_Edit As 区分_TBL
	''' <summary>
	''' Holds the focused txtTime index plus one while a box is being edited, and 0 once it has been
	''' left without error.
	''' </summary>
	Private EditFlag As Short
	''' <summary>
	''' Result of the last txtTime_AdJust or txtTime_RangeCheck: 0 means no error, and any other
	''' value means an error.
	''' </summary>
	Private EditError As Short
	''' <summary>
	''' True only while the Load handler runs, so the category combo's change handler skips
	''' validation while the form is being filled.
	''' </summary>
	Private FormIniFlag As Boolean
	''' <summary>
	''' Set when a failed range check reverts the category combo; if that revert raises the change
	''' event again, the flag lets that pass skip the check once and clears itself.
	''' </summary>
	Private ErrorFlag As Boolean
	
	''' <summary>
	''' Builds the combo lists, loads the table and shows category 1; FormIniFlag stays True
	''' throughout, so setting combo texts here does not trigger validation.
	''' </summary>
	Private Sub frmKubunSet_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim i As Short
		Me.Top = 0
		Me.Left = 0
		
		FormIniFlag = True
		ChangeFlag = False
		
		lbl日替.Text = 会社.日替時刻
		
		' Right("00" & i, 2) pads to two digits: i = 1 gives "001" → "01", and i = 10 gives "0010"
		' → "10".
		For i = 1 To 10
			cbo区分.Items.Add(VB.Right("00" & i, 2))
		Next 
		cbo丸め.Items.Add("0：時刻丸め")
		cbo丸め.Items.Add("1：時数丸め")
		
		' The same eight minute units are offered for working, lateness/early-leave and overtime
		' rounding; the stored unit text is later assigned straight to the combo Text.
		cbo就業丸め.Items.Add("01分")
		cbo就業丸め.Items.Add("05分")
		cbo就業丸め.Items.Add("06分")
		cbo就業丸め.Items.Add("10分")
		cbo就業丸め.Items.Add("15分")
		cbo就業丸め.Items.Add("20分")
		cbo就業丸め.Items.Add("30分")
		cbo就業丸め.Items.Add("60分")
		
		cbo遅早丸め.Items.Add("01分")
		cbo遅早丸め.Items.Add("05分")
		cbo遅早丸め.Items.Add("06分")
		cbo遅早丸め.Items.Add("10分")
		cbo遅早丸め.Items.Add("15分")
		cbo遅早丸め.Items.Add("20分")
		cbo遅早丸め.Items.Add("30分")
		cbo遅早丸め.Items.Add("60分")
		
		cbo残業丸め.Items.Add("01分")
		cbo残業丸め.Items.Add("05分")
		cbo残業丸め.Items.Add("06分")
		cbo残業丸め.Items.Add("10分")
		cbo残業丸め.Items.Add("15分")
		cbo残業丸め.Items.Add("20分")
		cbo残業丸め.Items.Add("30分")
		cbo残業丸め.Items.Add("60分")
		
		EditFlag = 0
		EditError = 0
		
		' The table must be read before KubunEdit_Start, which copies from 区分(現区分).
		Call 区分_TBL_Read()
		
		現区分 = 1
		' 現区分 is set to 1 first, so the following assignment of "01" matches it and the change
		' handler neither saves nor reloads.
		Call KubunEdit_Start()
		cbo区分.Text = "01"
		' Visibility of SP区分 is toggled for category 10 in cbo区分_SelectedIndexChanged; only its
		' colour is set here.
		SP区分.ForeColor = System.Drawing.ColorTranslator.FromOle(&HCC99)
		
		FormIniFlag = False
		
	End Sub
	
	''' <summary>
	''' Passes the close request through unchanged; this handler does not check or save pending
	''' edits.
	''' </summary>
	Private Sub frmKubunSet_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Validates and then saves without asking for confirmation (saveKaku = False); nothing is
	''' written when ChangeFlag is False.
	''' </summary>
	Private Sub cmdSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSet.Click
		If txtTime_RangeCheck() <> 0 Then Exit Sub
		Call KubunSet_Save(False)
	End Sub
	
	''' <summary>
	''' Validates and saves the current category with confirmation, then prints the category
	''' settings on a printer chosen in the dialog, once per requested copy.
	''' </summary>
	Private Sub cmdPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrint.Click
		
		On Error GoTo ErrorHand
		
		Dim i As Short
		Dim 標準印刷機名 As String
		' The default printer name is read before anything changes, so it can be restored after
		' printing or after an error.
		Dim 印刷ドキュメント As New System.Drawing.Printing.PrintDocument
		
		標準印刷機名 = 印刷ドキュメント.PrinterSettings.PrinterName
		
		' WScript.Network is late-bound through reflection; its SetDefaultPrinter method is used
		' below to switch the Windows default printer.
		Dim Shell As Type = CreateObject("WScript.Network").GetType()
		Dim shellInstance As Object = Activator.CreateInstance(Shell)
		
		
		If txtTime_RangeCheck() <> 0 Then
			Exit Sub
		End If
		
		' A result of 1 means the user declined to save, so the buffer is reloaded from the table
		' and the unsaved edits are dropped; in either case ChangeFlag ends False.
		If KubunSet_Save(True) = 1 Then
			Call KubunEdit_Start()
			ChangeFlag = False
		Else
			ChangeFlag = False
		End If
		
		'印刷機チェック
		If Printers.Count < 1 Then
			MsgBox("プリンタがインストールされていません。" & vbCrLf & "プリンタをインストールした後に、この作業を行って下さい。", MsgBoxStyle.Exclamation, "印刷")
			Exit Sub
		End If
		
		' Print-to-file and selection printing are disabled in the dialog; only the chosen printer
		' and the copy count are used.
		With CommonDialog1Print
			.AllowPrintToFile = False
			.AllowSelection = False
		End With
		
		' Cancelling here leaves the default printer untouched because it has not been switched
		' yet.
		If CommonDialog1Print.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
			Exit Sub
		End If
		
		'Windows Network呼び出し規定プリンタ変更
		Shell.InvokeMember("SetDefaultPrinter", _
			System.Reflection.BindingFlags.InvokeMethod, _
			Nothing, shellInstance, _
			New String() {CommonDialog1Print.PrinterSettings.PrinterName})
		
		印刷指示.Type = 印刷種類.勤務区分_設定
		' Each copy is a separate call to PrintOut.印刷出力; 印刷指示.Type, set just above, selects the
		' category settings report.
		For i = 1 To CommonDialog1Print.PrinterSettings.Copies
			Call PrintOut.印刷出力()
		Next 
		
		'Windows Network呼び出し規定プリンタ復元
		Shell.InvokeMember("SetDefaultPrinter", _
			System.Reflection.BindingFlags.InvokeMethod, _
			Nothing, shellInstance, _
			New String() {標準印刷機名})
		
		' Normal exit; the code below runs only when an error was raised after On Error.
		Exit Sub
		
ErrorHand: 
		' Error 32755 is ignored silently, 482 gets a detailed printer message, and any other
		' error gets a generic one. Afterwards the default printer is set back to the saved name
		' if the names differ.
		Select Case Err.Number
			Case 32755
				'キャセルの時点でエラーは発生しない
			Case 482
				MsgBox("印刷指示がユーザーによりキャンセルされたか、" & vbCrLf & _
					"プリンタ側にてなんらかのエラーが発生しました。" & vbCrLf & _
					"エラーの場合は、プリンターに詳細情報が" & vbCrLf & _
					"表示されている可能性があります。" & vbCrLf & _
					"表示のない場合は、コンピューターとプリンター間の" & vbCrLf & _
					"接続が切断されていないことを確認してください。" & vbCrLf & _
					"Error=" & Err.Number & vbCrLf & _
					Err.Description, MsgBoxStyle.Exclamation, "印刷エラー")
			Case Else
				MsgBox("印刷エラーが発生しました。" & vbCrLf & _
					"Error=" & Err.Number & vbCrLf & _
					Err.Description, MsgBoxStyle.Exclamation, "勤務区分 設定")
		End Select
		
		If 印刷ドキュメント.PrinterSettings.PrinterName <> 標準印刷機名 Then
			'Windows Network呼び出し規定プリンタ復元
			Shell.InvokeMember("SetDefaultPrinter", _
				System.Reflection.BindingFlags.InvokeMethod, _
				Nothing, shellInstance, _
				New String() {標準印刷機名})
		End If
		
		Me.Cursor = System.Windows.Forms.Cursors.Default 'マウスポインタを元に戻す
	End Sub
	
	''' <summary>
	''' Switching category first validates the current one; on failure the combo is put back to 現区分
	''' and the switch is abandoned. On success the old category is saved with confirmation and the
	''' new one is loaded into the buffer.
	''' </summary>
	Private Sub cbo区分_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo区分.SelectedIndexChanged
		If Not FormIniFlag Then
			If Not ErrorFlag Then
				If txtTime_RangeCheck() <> 0 Then
					ErrorFlag = True
					' VB6.Format(現区分, "00") rebuilds the combo item text, e.g. 3 → "03".
					cbo区分.Text = VB6.Format(現区分, "00")
					Exit Sub
				End If
			Else
				ErrorFlag = False
			End If
		End If
		' CInt("07") = 7; the save and reload run only when the selection names a different
		' category.
		If 現区分 <> CInt(cbo区分.Text) Then
			Call KubunSet_Save(True)
			ChangeFlag = False
			
			現区分 = CInt(cbo区分.Text)
			Call KubunEdit_Start()
		End If
		
		' SP区分 is shown only while category 10 is being edited.
		If 現区分 = 10 Then
			SP区分.Visible = True
		Else
			SP区分.Visible = False
		End If
	End Sub
	
	''' <summary>
	''' Return in the category combo jumps to the first time box, txtTime(0).
	''' </summary>
	Private Sub cbo区分_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles cbo区分.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = System.Windows.Forms.Keys.Return Then
			txtTime(0).Focus()
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Selecting the whole text on entry lets the first digit typed replace the old value; KeyPress
	''' allows it because the selection counts against the four-digit limit.
	''' </summary>
	Private Sub txtTime_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTime.Enter
		Dim Index As Short = txtTime.GetIndex(eventSender)
		With txtTime(Index)
			.SelectionStart = 0
			.SelectionLength = Len(.Text)
		End With
		EditFlag = Index + 1
	End Sub
	
	''' <summary>
	''' Arrow-key navigation over the boxes, which form start/end pairs: Left and Right step one
	''' index, Up and Down step two. Box 16 sits between the first pair (0, 1) and the second pair
	''' (2, 3), so moves into and out of it are special-cased, and Right or Enter from box 15 goes
	''' on to cbo丸め.
	''' </summary>
	Private Sub txtTime_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtTime.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtTime.GetIndex(eventSender)
		With txtTime(Index)
			Select Case KeyCode
				Case System.Windows.Forms.Keys.Left
					KeyCode = 0
					Select Case Index
						Case 0
						Case 16
							txtTime(1).Focus()
						Case 2
							txtTime(16).Focus()
						Case Else
							txtTime(Index - 1).Focus()
					End Select
				Case System.Windows.Forms.Keys.Enter, System.Windows.Forms.Keys.Right
					KeyCode = 0
					Select Case Index
						Case 1
							txtTime(16).Focus()
						Case 16
							txtTime(2).Focus()
						Case 15
							cbo丸め.Focus()
						Case Else
							txtTime(Index + 1).Focus()
					End Select
				Case System.Windows.Forms.Keys.Up
					KeyCode = 0
					Select Case Index
						Case 2
							txtTime(16).Focus()
						Case 16
							txtTime(0).Focus()
						Case 0, 1
						Case Else
							txtTime(Index - 2).Focus()
					End Select
				Case System.Windows.Forms.Keys.Down
					KeyCode = 0
					Select Case Index
						Case 0
							txtTime(16).Focus()
						Case 16
							txtTime(2).Focus()
						Case 14, 15
						Case Else
							txtTime(Index + 2).Focus()
					End Select
				Case System.Windows.Forms.Keys.End, System.Windows.Forms.Keys.Home
					KeyCode = 0
			End Select
		End With
	End Sub
	
	''' <summary>
	''' Accepts only Backspace and digits, and refuses a digit once the text minus the selection
	''' already holds four characters. Example: "0830" with nothing selected refuses a fifth digit;
	''' "08:30" fully selected (length 5, selection 5) accepts one.
	''' </summary>
	Private Sub txtTime_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtTime.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Index As Short = txtTime.GetIndex(eventSender)
		With txtTime(Index)
			Select Case KeyAscii
				Case System.Windows.Forms.Keys.Back
				Case Else
					If KeyAscii < System.Windows.Forms.Keys.D0 Or KeyAscii > System.Windows.Forms.Keys.D9 Or Len(.Text) - .SelectionLength >= 4 Then
						KeyAscii = 0
					End If
			End Select
		End With
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Each box is normalised as it is left; on error the focus is sent straight back to it.
	''' </summary>
	Private Sub txtTime_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTime.Leave
		Dim index As Short = txtTime.GetIndex(eventSender)
		
		EditError = txtTime_AdJust(index)
		If EditError Then
			txtTime(index).Focus()
		Else
			EditFlag = 0
		End If
	End Sub
	
	''' <summary>
	''' Clicking also selects the whole text, the same as txtTime_Enter.
	''' </summary>
	Private Sub txtTime_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtTime.MouseUp
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Dim Index As Short = txtTime.GetIndex(eventSender)
		
		With txtTime(Index)
			.SelectionStart = 0
			.SelectionLength = Len(.Text)
		End With
	End Sub
	
	''' <summary>
	''' Each rounding combo copies its new text into the buffer through its _Adjust routine as soon
	''' as the selection changes.
	''' </summary>
	Private Sub cbo丸め_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo丸め.SelectedIndexChanged
		Call cbo丸め_Adjust()
	End Sub
	
	''' <summary>
	''' Enter moves through the rounding combos in the order 丸め → 就業丸め → 遅早丸め → 残業丸め, and from the
	''' last one back to cbo区分.
	''' </summary>
	Private Sub cbo丸め_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cbo丸め.KeyDown
		
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Select Case KeyCode
			Case System.Windows.Forms.Keys.Enter
				KeyCode = 0
				cbo就業丸め.Focus()
			Case System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.Home, System.Windows.Forms.Keys.End, System.Windows.Forms.Keys.PageUp, System.Windows.Forms.Keys.PageDown
				KeyCode = 0
		End Select
	End Sub
	
	''' <summary>
	''' Nothing is needed on leaving; the buffer was already updated by the change event.
	''' </summary>
	Private Sub cbo丸め_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo丸め.Leave
	End Sub
	
	Private Sub cbo就業丸め_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo就業丸め.SelectedIndexChanged
		Call cbo就業丸め_Adjust()
	End Sub
	
	Private Sub cbo就業丸め_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cbo就業丸め.KeyDown
		
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Select Case KeyCode
			Case System.Windows.Forms.Keys.Enter
				KeyCode = 0
				cbo遅早丸め.Focus()
			Case System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.Home, System.Windows.Forms.Keys.End, System.Windows.Forms.Keys.PageUp, System.Windows.Forms.Keys.PageDown
				KeyCode = 0
		End Select
	End Sub
	
	Private Sub cbo就業丸め_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo就業丸め.Leave
	End Sub
	
	Private Sub cbo遅早丸め_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo遅早丸め.SelectedIndexChanged
		Call cbo遅早丸め_Adjust()
	End Sub
	
	Private Sub cbo遅早丸め_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cbo遅早丸め.KeyDown
		
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Select Case KeyCode
			Case System.Windows.Forms.Keys.Enter
				KeyCode = 0
				cbo残業丸め.Focus()
			Case System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.Home, System.Windows.Forms.Keys.End, System.Windows.Forms.Keys.PageUp, System.Windows.Forms.Keys.PageDown
				KeyCode = 0
		End Select
	End Sub
	
	Private Sub cbo遅早丸め_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo遅早丸め.Leave
	End Sub
	
	Private Sub cbo残業丸め_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo残業丸め.SelectedIndexChanged
		Call cbo残業丸め_Adjust()
	End Sub
	
	Private Sub cbo残業丸め_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cbo残業丸め.KeyDown
		
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Select Case KeyCode
			Case System.Windows.Forms.Keys.Enter
				KeyCode = 0
				cbo区分.Focus()
			Case System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.Home, System.Windows.Forms.Keys.End, System.Windows.Forms.Keys.PageUp, System.Windows.Forms.Keys.PageDown
				KeyCode = 0
		End Select
	End Sub
	
	Private Sub cbo残業丸め_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo残業丸め.Leave
	End Sub
	
	''' <summary>
	''' Copies the table row 区分(現区分) into the buffer field by field, then shows the buffer in the
	''' boxes and combos in black text, black meaning unchanged from the table.
	''' </summary>
	Private Sub KubunEdit_Start()
		' The frame caption shows the category number padded to two digits.
		frameKubun.Text = "区分 " & VB6.Format(現区分, "00")
		
		区分_Edit.区分 = 区分(現区分).区分
		区分_Edit.就業開始時刻 = 区分(現区分).就業開始時刻
		区分_Edit.就業終了時刻 = 区分(現区分).就業終了時刻
		区分_Edit.遅刻早退開始時刻 = 区分(現区分).遅刻早退開始時刻
		区分_Edit.遅刻早退終了時刻 = 区分(現区分).遅刻早退終了時刻
		区分_Edit.休憩1開始時刻 = 区分(現区分).休憩1開始時刻
		区分_Edit.休憩1終了時刻 = 区分(現区分).休憩1終了時刻
		区分_Edit.休憩2開始時刻 = 区分(現区分).休憩2開始時刻
		区分_Edit.休憩2終了時刻 = 区分(現区分).休憩2終了時刻
		区分_Edit.休憩3開始時刻 = 区分(現区分).休憩3開始時刻
		区分_Edit.休憩3終了時刻 = 区分(現区分).休憩3終了時刻
		区分_Edit.早出開始時刻 = 区分(現区分).早出開始時刻
		区分_Edit.早出終了時刻 = 区分(現区分).早出終了時刻
		区分_Edit.残業開始時刻 = 区分(現区分).残業開始時刻
		区分_Edit.残業終了時刻 = 区分(現区分).残業終了時刻
		区分_Edit.深夜開始時刻 = 区分(現区分).深夜開始時刻
		区分_Edit.深夜終了時刻 = 区分(現区分).深夜終了時刻
		
		区分_Edit.丸め方法 = 区分(現区分).丸め方法
		区分_Edit.就業丸め単位 = 区分(現区分).就業丸め単位
		区分_Edit.遅早丸め単位 = 区分(現区分).遅早丸め単位
		区分_Edit.残業丸め単位 = 区分(現区分).残業丸め単位
		区分_Edit.残業基準時数 = 区分(現区分).残業基準時数
		
		' txtTime indexes 0–15 hold the eight start/end pairs in table order; index 16 holds
		' 残業基準時数 and belongs to no pair.
		txtTime(0).Text = 区分_Edit.就業開始時刻
		txtTime(0).ForeColor = System.Drawing.Color.Black
		txtTime(1).Text = 区分_Edit.就業終了時刻
		txtTime(1).ForeColor = System.Drawing.Color.Black
		txtTime(2).Text = 区分_Edit.遅刻早退開始時刻
		txtTime(2).ForeColor = System.Drawing.Color.Black
		txtTime(3).Text = 区分_Edit.遅刻早退終了時刻
		txtTime(3).ForeColor = System.Drawing.Color.Black
		txtTime(4).Text = 区分_Edit.休憩1開始時刻
		txtTime(4).ForeColor = System.Drawing.Color.Black
		txtTime(5).Text = 区分_Edit.休憩1終了時刻
		txtTime(5).ForeColor = System.Drawing.Color.Black
		txtTime(6).Text = 区分_Edit.休憩2開始時刻
		txtTime(6).ForeColor = System.Drawing.Color.Black
		txtTime(7).Text = 区分_Edit.休憩2終了時刻
		txtTime(7).ForeColor = System.Drawing.Color.Black
		txtTime(8).Text = 区分_Edit.休憩3開始時刻
		txtTime(8).ForeColor = System.Drawing.Color.Black
		txtTime(9).Text = 区分_Edit.休憩3終了時刻
		txtTime(9).ForeColor = System.Drawing.Color.Black
		txtTime(10).Text = 区分_Edit.早出開始時刻
		txtTime(10).ForeColor = System.Drawing.Color.Black
		txtTime(11).Text = 区分_Edit.早出終了時刻
		txtTime(11).ForeColor = System.Drawing.Color.Black
		txtTime(12).Text = 区分_Edit.残業開始時刻
		txtTime(12).ForeColor = System.Drawing.Color.Black
		txtTime(13).Text = 区分_Edit.残業終了時刻
		txtTime(13).ForeColor = System.Drawing.Color.Black
		txtTime(14).Text = 区分_Edit.深夜開始時刻
		txtTime(14).ForeColor = System.Drawing.Color.Black
		txtTime(15).Text = 区分_Edit.深夜終了時刻
		txtTime(15).ForeColor = System.Drawing.Color.Black
		txtTime(16).Text = 区分_Edit.残業基準時数
		txtTime(16).ForeColor = System.Drawing.Color.Black
		
		' If these assignments raise the combos' change events, the _Adjust routines compare
		' against the buffer just filled, so matching values are not marked as changed.
		cbo丸め.Text = 区分_Edit.丸め方法
		cbo丸め.ForeColor = System.Drawing.Color.Black
		cbo就業丸め.Text = 区分_Edit.就業丸め単位
		cbo就業丸め.ForeColor = System.Drawing.Color.Black
		cbo遅早丸め.Text = 区分_Edit.遅早丸め単位
		cbo遅早丸め.ForeColor = System.Drawing.Color.Black
		cbo残業丸め.Text = 区分_Edit.残業丸め単位
		cbo残業丸め.ForeColor = System.Drawing.Color.Black
		
	End Sub
	
	''' <summary>
	''' Writes one box's value into the matching buffer field, using the same index map as
	''' KubunEdit_Start; indexes outside 0–16 are ignored.
	''' </summary>
	Private Sub Set_EditData(ByRef Index As Short, ByRef strData As String)
		
		Select Case Index
			Case 0
				区分_Edit.就業開始時刻 = strData
			Case 1
				区分_Edit.就業終了時刻 = strData
			Case 2
				区分_Edit.遅刻早退開始時刻 = strData
			Case 3
				区分_Edit.遅刻早退終了時刻 = strData
			Case 4
				区分_Edit.休憩1開始時刻 = strData
			Case 5
				区分_Edit.休憩1終了時刻 = strData
			Case 6
				区分_Edit.休憩2開始時刻 = strData
			Case 7
				区分_Edit.休憩2終了時刻 = strData
			Case 8
				区分_Edit.休憩3開始時刻 = strData
			Case 9
				区分_Edit.休憩3終了時刻 = strData
			Case 10
				区分_Edit.早出開始時刻 = strData
			Case 11
				区分_Edit.早出終了時刻 = strData
			Case 12
				区分_Edit.残業開始時刻 = strData
			Case 13
				区分_Edit.残業終了時刻 = strData
			Case 14
				区分_Edit.深夜開始時刻 = strData
			Case 15
				区分_Edit.深夜終了時刻 = strData
			Case 16
				区分_Edit.残業基準時数 = strData
		End Select
		
	End Sub
	
	''' <summary>
	''' Reverse of Set_EditData: returns the buffered value for a box index, or "" for an index
	''' outside 0–16. txtTime_AdJust uses it both to detect a change and to restore a rejected
	''' entry.
	''' </summary>
	Private Function Load_EditData(ByRef Index As Short) As String
		
		Dim strData As String
		
		strData = ""
		Select Case Index
			Case 0
				strData = 区分_Edit.就業開始時刻
			Case 1
				strData = 区分_Edit.就業終了時刻
			Case 2
				strData = 区分_Edit.遅刻早退開始時刻
			Case 3
				strData = 区分_Edit.遅刻早退終了時刻
			Case 4
				strData = 区分_Edit.休憩1開始時刻
			Case 5
				strData = 区分_Edit.休憩1終了時刻
			Case 6
				strData = 区分_Edit.休憩2開始時刻
			Case 7
				strData = 区分_Edit.休憩2終了時刻
			Case 8
				strData = 区分_Edit.休憩3開始時刻
			Case 9
				strData = 区分_Edit.休憩3終了時刻
			Case 10
				strData = 区分_Edit.早出開始時刻
			Case 11
				strData = 区分_Edit.早出終了時刻
			Case 12
				strData = 区分_Edit.残業開始時刻
			Case 13
				strData = 区分_Edit.残業終了時刻
			Case 14
				strData = 区分_Edit.深夜開始時刻
			Case 15
				strData = 区分_Edit.深夜終了時刻
			Case 16
				strData = 区分_Edit.残業基準時数
		End Select
		Load_EditData = strData
	End Function
	
	''' <summary>
	''' Entry point for callers outside the form. It returns -1 if the current values fail
	''' validation; otherwise it returns 0 after saving them with confirmation, or after reloading
	''' them if the user declines.
	''' </summary>
	Public Function KubunSet_check(ByRef checkType As Short) As Short
		
		KubunSet_check = 0
		
		EditError = 0
		'印刷時にフォーカスをﾌﾟﾘﾝﾄボタンに移す
		If checkType = 0 Then
			' With checkType 0, moving the focus to the print button and pumping messages lets the
			' focused box's Leave handler run txtTime_AdJust first, which can set EditError before
			' the range check.
			Me.cmdPrint.Focus()
			System.Windows.Forms.Application.DoEvents()
		End If
		' If that adjustment failed, the range check is skipped and the existing error is
		' reported.
		If EditError = 0 Then
			EditError = txtTime_RangeCheck()
		End If
		
		If EditError Then 'エラーあり。
			KubunSet_check = -1
		Else 'エラーなし。
			If KubunSet_Save(True) = 1 Then
				Call KubunEdit_Start()
			End If
			ChangeFlag = False
		End If
		
	End Function
	
	''' <summary>
	''' Returns 1 only when saveKaku asked for confirmation and the user chose No; otherwise it
	''' returns 0 (False), whether or not anything was written. With ChangeFlag False it writes
	''' nothing and shows no prompt.
	''' </summary>
	Private Function KubunSet_Save(ByRef saveKaku As Boolean) As Short
		
		KubunSet_Save = False
		
		If ChangeFlag Then
			If saveKaku Then
				If MsgBox("変更した勤務区分を保存します。よろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "勤務区分 設定") = MsgBoxResult.No Then
					KubunSet_Save = 1
					Exit Function
				End If
			End If
			
			区分(現区分).区分 = 区分_Edit.区分
			区分(現区分).就業開始時刻 = 区分_Edit.就業開始時刻
			区分(現区分).就業終了時刻 = 区分_Edit.就業終了時刻
			区分(現区分).遅刻早退開始時刻 = 区分_Edit.遅刻早退開始時刻
			区分(現区分).遅刻早退終了時刻 = 区分_Edit.遅刻早退終了時刻
			区分(現区分).休憩1開始時刻 = 区分_Edit.休憩1開始時刻
			区分(現区分).休憩1終了時刻 = 区分_Edit.休憩1終了時刻
			区分(現区分).休憩2開始時刻 = 区分_Edit.休憩2開始時刻
			区分(現区分).休憩2終了時刻 = 区分_Edit.休憩2終了時刻
			区分(現区分).休憩3開始時刻 = 区分_Edit.休憩3開始時刻
			区分(現区分).休憩3終了時刻 = 区分_Edit.休憩3終了時刻
			区分(現区分).早出開始時刻 = 区分_Edit.早出開始時刻
			区分(現区分).早出終了時刻 = 区分_Edit.早出終了時刻
			区分(現区分).残業開始時刻 = 区分_Edit.残業開始時刻
			区分(現区分).残業終了時刻 = 区分_Edit.残業終了時刻
			区分(現区分).深夜開始時刻 = 区分_Edit.深夜開始時刻
			区分(現区分).深夜終了時刻 = 区分_Edit.深夜終了時刻
			
			区分(現区分).丸め方法 = 区分_Edit.丸め方法
			区分(現区分).就業丸め単位 = 区分_Edit.就業丸め単位
			区分(現区分).遅早丸め単位 = 区分_Edit.遅早丸め単位
			区分(現区分).残業丸め単位 = 区分_Edit.残業丸め単位
			区分(現区分).残業基準時数 = 区分_Edit.残業基準時数
			' Only the current category row is written; the whole table is then re-read, so 区分
			' reflects what was stored.
			Call 区分_TBL_Write(現区分)
			Call 区分_TBL_Read()
			
			' All controls go back to black because the table now matches the buffer.
			txtTime(0).ForeColor = System.Drawing.Color.Black
			txtTime(1).ForeColor = System.Drawing.Color.Black
			txtTime(2).ForeColor = System.Drawing.Color.Black
			txtTime(3).ForeColor = System.Drawing.Color.Black
			txtTime(4).ForeColor = System.Drawing.Color.Black
			txtTime(5).ForeColor = System.Drawing.Color.Black
			txtTime(6).ForeColor = System.Drawing.Color.Black
			txtTime(7).ForeColor = System.Drawing.Color.Black
			txtTime(8).ForeColor = System.Drawing.Color.Black
			txtTime(9).ForeColor = System.Drawing.Color.Black
			txtTime(10).ForeColor = System.Drawing.Color.Black
			txtTime(11).ForeColor = System.Drawing.Color.Black
			txtTime(12).ForeColor = System.Drawing.Color.Black
			txtTime(13).ForeColor = System.Drawing.Color.Black
			txtTime(14).ForeColor = System.Drawing.Color.Black
			txtTime(15).ForeColor = System.Drawing.Color.Black
			txtTime(16).ForeColor = System.Drawing.Color.Black
			cbo丸め.ForeColor = System.Drawing.Color.Black
			cbo就業丸め.ForeColor = System.Drawing.Color.Black
			cbo遅早丸め.ForeColor = System.Drawing.Color.Black
			cbo残業丸め.ForeColor = System.Drawing.Color.Black
			
			ChangeFlag = False
			' These forms are closed after a save, so none of them stays open over data read
			' before this write.
			frmKojinEdit.Close()
			frmListEdit.Close()
			frmFileOut.Close()
			frmListPrint.Close()
			frmTimeLogInf.Close()
			
		End If
		
	End Function
	
	''' <summary>
	''' Checks the boxes against each other before a save. The result is 0 if all is well; otherwise
	''' the routine shows a message, focuses the offending start box and returns that box's index
	''' plus one.
	''' </summary>
	Private Function txtTime_RangeCheck() As Short
		
		' 勤務区分 時間データ入力チェック
		' Return value:
		' 	0: エラーなし
		' 	0以外: エラー。戻り値は、フォーカスをセットすべき位置。
		Dim TimeIndex As Short
		Dim 開始時刻48 As String
		Dim 終了時刻48 As String
		Dim errIndex As Short
		Dim 開始分1 As Short
		Dim 終了分1 As Short
		Dim 開始分2 As Short
		Dim 終了分2 As Short
		Dim 開始分3 As Short
		Dim 終了分3 As Short
		
		txtTime_RangeCheck = 0
		TimeIndex = 0
		' Loops over the eight pairs starting at indexes 0, 2, ..., 14; box 16 is not checked
		' here. "  :  " is the blank form written by txtTime_AdJust.
		Do '開始・終了値チェック
			If (txtTime(TimeIndex).Text <> "  :  ") Or (txtTime(TimeIndex + 1).Text <> "  :  ") Then
				' A pair must be either both blank or both filled; e.g. start "09:00" with a blank
				' end fails with errIndex = TimeIndex + 1.
				If (txtTime(TimeIndex).Text = "  :  ") Or (txtTime(TimeIndex + 1).Text = "  :  ") Then
					'一方だけの入力はエラー
					errIndex = TimeIndex + 1
					Exit Do
				Else
					開始時刻48 = Chang48(txtTime(TimeIndex).Text)
					終了時刻48 = Chang48(txtTime(TimeIndex + 1).Text)
					' The Chang48 results are compared as strings with >, so an equal start and
					' end pass.
					If 開始時刻48 > 終了時刻48 Then
						'開始時刻の方が終了時刻より大きかったらエラー
						errIndex = TimeIndex + 1
						Exit Do
					End If
				End If
			End If
			TimeIndex = TimeIndex + 2
		Loop While TimeIndex <= 14
		' errIndex is the start box index plus one, so pair 0/1 gives 1 rather than 0, which would
		' read as no error.
		If errIndex Then
			MsgBox("開始／終了時刻が正しくセットされていません。", MsgBoxStyle.Critical, "勤務区分 設定")
			txtTime(errIndex - 1).Focus()
			txtTime_RangeCheck = errIndex
			Exit Function
		End If
		
		
		開始分1 = Func_CInt_Hour_Min(Mid(txtTime(4).Text, 1, 2), Mid(txtTime(4).Text, 4, 2))
		終了分1 = Func_CInt_Hour_Min(Mid(txtTime(5).Text, 1, 2), Mid(txtTime(5).Text, 4, 2))
		開始分2 = Func_CInt_Hour_Min(Mid(txtTime(6).Text, 1, 2), Mid(txtTime(6).Text, 4, 2))
		終了分2 = Func_CInt_Hour_Min(Mid(txtTime(7).Text, 1, 2), Mid(txtTime(7).Text, 4, 2))
		開始分3 = Func_CInt_Hour_Min(Mid(txtTime(8).Text, 1, 2), Mid(txtTime(8).Text, 4, 2))
		終了分3 = Func_CInt_Hour_Min(Mid(txtTime(9).Text, 1, 2), Mid(txtTime(9).Text, 4, 2))
		
		' A positive 休憩 result for two slots counts as an overlap. Break 1 is checked against
		' break 2, or else against break 3, keeping only the first hit. Break 2 is then checked
		' against break 3, which can overwrite errIndex with 9. A slot is checked against later
		' ones only when its start box is filled.
		If txtTime(4).Text <> "  :  " Then
			If 休憩(開始分2, 終了分2, 開始分1, 終了分1) > 0 Then
				errIndex = 7
			ElseIf 休憩(開始分3, 終了分3, 開始分1, 終了分1) > 0 Then
				errIndex = 9
			End If
		End If
		If txtTime(6).Text <> "  :  " Then
			If 休憩(開始分3, 終了分3, 開始分2, 終了分2) > 0 Then
				errIndex = 9
			End If
		End If
		If errIndex Then
			MsgBox("休憩時間が重なっています。", MsgBoxStyle.Critical, "勤務区分 設定")
			txtTime(errIndex - 1).Focus()
			txtTime_RangeCheck = errIndex
			Exit Function
		End If
		
		開始分1 = Func_CInt_Hour_Min(Mid(txtTime(10).Text, 1, 2), Mid(txtTime(10).Text, 4, 2))
		終了分1 = Func_CInt_Hour_Min(Mid(txtTime(11).Text, 1, 2), Mid(txtTime(11).Text, 4, 2))
		開始分2 = Func_CInt_Hour_Min(Mid(txtTime(12).Text, 1, 2), Mid(txtTime(12).Text, 4, 2))
		終了分2 = Func_CInt_Hour_Min(Mid(txtTime(13).Text, 1, 2), Mid(txtTime(13).Text, 4, 2))
		開始分3 = Func_CInt_Hour_Min(Mid(txtTime(14).Text, 1, 2), Mid(txtTime(14).Text, 4, 2))
		終了分3 = Func_CInt_Hour_Min(Mid(txtTime(15).Text, 1, 2), Mid(txtTime(15).Text, 4, 2))
		
		' Applies the same overlap test to the three later pairs (boxes 10–15); errIndex 13 or 15
		' focuses box 12 or 14.
		If txtTime(10).Text <> "  :  " Then
			If 休憩(開始分2, 終了分2, 開始分1, 終了分1) > 0 Then
				errIndex = 13
			ElseIf 休憩(開始分3, 終了分3, 開始分1, 終了分1) > 0 Then
				errIndex = 15
			End If
		End If
		
		If txtTime(12).Text <> "  :  " Then
			If 休憩(開始分3, 終了分3, 開始分2, 終了分2) > 0 Then
				errIndex = 15
			End If
		End If
		
		If errIndex Then
			MsgBox("残業時間が重なっています。", MsgBoxStyle.Critical, "勤務区分 設定")
			txtTime(errIndex - 1).Focus()
			txtTime_RangeCheck = errIndex
			Exit Function
		End If
		
		' Reached only with errIndex still 0.
		txtTime_RangeCheck = errIndex
		
	End Function
	
	''' <summary>
	''' Normalises a box to "HH:MM" and validates it. Blank text or "  :  " becomes "  :  ". Five
	''' characters are read as HH:MM with the colon dropped, and any other text with a colon is
	''' forced to 10000. Plain digits are read as HHMM, e.g. "830" → 830 → HH 8, NN 30 → "08:30",
	''' and "5" → "00:05". The result is 0, or the index plus one on error.
	''' </summary>
	Private Function txtTime_AdJust(ByRef Index As Short) As Short
		
		Dim TmpValue As Short
		Dim HH As Short
		Dim NN As Short
		
		With txtTime(Index)
			' Trim("  :  ") is ":", not empty, so the blank mask needs its own test.
			If Trim(.Text) = "" Or .Text = "  :  " Then
				.Text = "  :  "
			Else
				If Len(.Text) = 5 Then
					TmpValue = Mid(.Text, 1, 2) & Mid(.Text, 4, 2)
				ElseIf InStr(1, .Text, ":") > 0 Then 
					TmpValue = 10000
				Else
					TmpValue = .Text
				End If
				HH = TmpValue \ 100
				NN = TmpValue Mod 100
				' The 10000 marker leaves the text as typed; HH = 100 then fails the range test
				' below.
				If TmpValue <> 10000 Then
					.Text = VB6.Format(HH, "00") & ":" & VB6.Format(NN, "00")
				End If
				' The accepted range is 00:00 to 47:59. For example "4800" gives HH 48 and is
				' rejected: the box is restored from the buffer and the index plus one is
				' returned.
				If (HH > 47) Or (NN > 59) Then '最大値より大きいか？
					MsgBox("時刻が正しくセットされていません。" & "（00:00 ～ 47:59）", MsgBoxStyle.Critical, "勤務区分 設定")
					.Text = Load_EditData(Index)
					txtTime_AdJust = Index + 1
					Exit Function
				End If
			End If
			
			' Only a value that differs from the buffer is stored; it turns the box red and sets
			' ChangeFlag.
			If .Text <> Load_EditData(Index) Then
				Call Set_EditData(Index, .Text)
				.ForeColor = System.Drawing.Color.Red
				ChangeFlag = True
			End If
		End With
		txtTime_AdJust = 0
	End Function
	
	''' <summary>
	''' Copies the combo text into the buffer when it differs, then marks the combo red and sets
	''' ChangeFlag; the other three _Adjust routines do the same for their own combo and field.
	''' </summary>
	Private Sub cbo丸め_Adjust()
		
		If cbo丸め.Text <> 区分_Edit.丸め方法 Then
			区分_Edit.丸め方法 = cbo丸め.Text
			cbo丸め.ForeColor = System.Drawing.Color.Red
			ChangeFlag = True
		End If
		
	End Sub
	
	Private Sub cbo就業丸め_Adjust()
		
		If cbo就業丸め.Text <> 区分_Edit.就業丸め単位 Then
			区分_Edit.就業丸め単位 = cbo就業丸め.Text
			cbo就業丸め.ForeColor = System.Drawing.Color.Red
			ChangeFlag = True
		End If
		
	End Sub
	
	Private Sub cbo遅早丸め_Adjust()
		
		If cbo遅早丸め.Text <> 区分_Edit.遅早丸め単位 Then
			区分_Edit.遅早丸め単位 = cbo遅早丸め.Text
			cbo遅早丸め.ForeColor = System.Drawing.Color.Red
			ChangeFlag = True
		End If
		
	End Sub
	
	Private Sub cbo残業丸め_Adjust()
		
		If cbo残業丸め.Text <> 区分_Edit.残業丸め単位 Then
			区分_Edit.残業丸め単位 = cbo残業丸め.Text
			cbo残業丸め.ForeColor = System.Drawing.Color.Red
			ChangeFlag = True
		End If
		
	End Sub
End Class
