' Lets the user pick the closing day (1 to 28, or month end stored as 31) and the day-change hour
' (00:00 to 23:00). Load fills both combos and selects the current values from the shared 締め日 and
' 会社.日替時刻. Clicking cmdSet writes only changed values to the 会社 table in both dbsmMon and dbsmMst.
' It then closes a set of other forms and shows frmSetMenu again. A closing-day change is refused
' while the タイムカード table holds any rows.
Option Strict Off
Option Explicit On

Friend Class frmSimebiSet
	Inherits System.Windows.Forms.Form
	'""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""
	'　業務分野    : 給与計算システム　開発
	'　プロジェクト: 超個別設定給与システム　”excite11”
	'　フォーム名  : frmSimebiSet
	'""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""
	'
	'　機能：締日　日替時刻　設定
	'
	'　初版：2003/04/08
	'""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""
	'""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""
	'　変数の定義
	'""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""
	Private Init_締め日 As Short
	''' <summary>
	''' Both fields hold the combo indexes selected at load, so cmdSet_Click can tell which values
	''' the user changed.
	''' </summary>
	Private Init_日替時刻 As Short
	'""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""
	'　機能　：　フォームロード
	'　返り値：　なし
	'""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""
	Private Sub frmSimebiSet_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim intX As Short
		Me.cbo締日.Items.Clear()
		Me.cbo日替.Items.Clear()
		'締日
		With Me.cbo締日
			For intX = 1 To 28
				.Items.Add(Microsoft.VisualBasic.Compatibility.VB6.Format(intX, "00日"))
				' Item data holds the day number at index intX-1, so "15日" sits at index 14 with
				' data 15.
				Microsoft.VisualBasic.Compatibility.VB6.SetItemData(Me.cbo締日, intX - 1, intX)
			Next 
			.Items.Add("月末")
			' After the loop intX is 29, so "月末" gets index 28 with data 31.
			Microsoft.VisualBasic.Compatibility.VB6.SetItemData(Me.cbo締日, intX - 1, 31)
			If 締め日 = 31 Then
				Me.Init_締め日 = .Items.Count - 1
			Else
				' A stored day of 15 gives index 14; 31 maps to the last item instead.
				Me.Init_締め日 = 締め日 - 1
			End If
			.SelectedIndex = Me.Init_締め日
		End With 
		'日替　日替は、24時間制
		With Me.cbo日替
			For intX = 0 To 23
				.Items.Add(Microsoft.VisualBasic.Compatibility.VB6.Format(intX, "00") & ":00")
			Next 
			' The first two characters give the hour, and the hour equals the combo index, so
			' "05:00" selects index 5.
			Me.Init_日替時刻 = CShort(Mid(会社.日替時刻, 1, 2))
			.SelectedIndex = Me.Init_日替時刻
		End With 
	End Sub
	Private Sub frmSimebiSet_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
		' Cancel is written back unchanged, so closing is never blocked.
		eventArgs.Cancel = Cancel
	End Sub
	'""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""
	'　機能　：　変更ボタンクリック時処理
	'　返り値：　なし
	'""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""
	Private Sub cmdSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSet.Click
		'締日
		Dim intRec As Integer
		If Me.cbo締日.SelectedIndex <> Me.Init_締め日 Then
			'すでに読込データがある場合不可
			''レコードセット
			recCard = dbsmMon.OpenRecordset(" select * from タイムカード order by 月, 日; ")
			intRec = recCard.RecordCount
			recCard.Close()
			' Refusing here exits before the day-change section, so a changed hour is not saved
			' either.
			If intRec > 0 Then
				MsgBox("当月度は、既にタイムカードが読み込まれています。" & vbCr & vbLf & vbCr & vbLf & "月度を変えてから締め日を変更してください。", MsgBoxStyle.Exclamation, "締め日 設定")
				Me.Close()
				'終了
				Exit Sub
			End If
			締め日 = Microsoft.VisualBasic.Compatibility.VB6.GetItemData(Me.cbo締日, Me.cbo締日.SelectedIndex)
			会社.締日 = CStr(締め日)
			' The update has no WHERE clause, so it applies to every row of 会社.
			mySQL = " update 会社 set 締日 =  " & "'" & 会社.締日 & "' "
			dbsmMon.Execute(mySQL)
			' The same statement runs on both connections so they hold the same value.
			dbsmMst.Execute(mySQL)
		End If
		'日替
		If Me.cbo日替.SelectedIndex <> Me.Init_日替時刻 Then
			会社.日替時刻 = Me.cbo日替.Text
			mySQL = " update 会社 set 日替時刻 =  " & "'" & 会社.日替時刻 & "' "
			dbsmMon.Execute(mySQL)
			dbsmMst.Execute(mySQL)
		End If
		' After closing these forms, frmSetMenu is shown again and frmTimeLogInf is closed last.
		Me.Close()
		My.Forms.frmDataInput.Close()
		My.Forms.frmKojinEdit.Close()
		My.Forms.frmListEdit.Close()
		My.Forms.frmFileOut.Close()
		My.Forms.frmListPrint.Close()
		My.Forms.frmCardSet.Close()
		My.Forms.frmSetMenu.Close()
		My.Forms.frmMasSet.Close()
		My.Forms.frmKubunSet.Close()
		My.Forms.frmCalendar.Close()
		
		My.Forms.frmSetMenu.Show()
		My.Forms.frmTimeLogInf.Close()
	End Sub
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
	Private Sub CmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdHelp.Click
		Show_HTMLHelp_ConTextID(GetDesktopWindow(), AppHelpFile, 10105)
	End Sub
	Private Sub cbo締日_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo締日.SelectedIndexChanged
	End Sub
	Private Sub cbo締日_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles cbo締日.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' Enter is swallowed by zeroing the key and setting Handled, and focus moves on to the
		' hour combo.
		If KeyAscii = 13 Then
			'ENTER
			KeyAscii = 0
			Me.cbo日替.Focus()
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	Private Sub cbo日替_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo日替.SelectedIndexChanged
	End Sub
	Private Sub cbo日替_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles cbo日替.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			'ENTER
			KeyAscii = 0
			' Enter goes to the set button when it is enabled, otherwise to cancel.
			If Me.cmdSet.Enabled = True Then
				Me.cmdSet.Focus()
			Else
				Me.cmdCancel.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
End Class
