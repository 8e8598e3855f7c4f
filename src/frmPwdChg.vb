' Lets the user replace a password by typing the old one, a new one and a confirmation into Text1,
' Text2 and Text3. Each box filters keystrokes and moves focus on Enter, so input flows from Text1
' to Text2 to Text3 and then to cmdOk. cmdOk_Click runs its checks in a fixed order and stops at
' the first failure with a message and a refocus. Only when every check passes does it hand the
' new value to Passwd_Create and close the form.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Friend Class frmPwdChg
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Compared with Len, so "abc" (length 3) is refused and "abcd" (length 4) is accepted.
    ''' </summary>
    Const PWD_LEN As Short = 4

    Private Sub CmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdHelp.Click
		Show_HTMLHelp_ConTextID(GetDesktopWindow(), AppHelpFile, 10106)
	End Sub
	
	Private Sub frmPwdChg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		
		Text1.Text = ""
		Text2.Text = ""
		Text3.Text = ""
		
	End Sub
	
	Private Sub frmPwdChg_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
		
		eventArgs.Cancel = Cancel
	End Sub
	
	
	Private Sub cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOk.Click
		
		Dim Old_Passwd As String
		
		Old_Passwd = Text1.Text
		
		'古いパスワードゲット！
		If Passwd_Check(Old_Passwd) = False Then
			MsgBox("古いパスワードが間違っています！" & vbCrLf & "再入力して下さい。" & vbCrLf, MsgBoxStyle.OkOnly, "パスワード変更")
			Text1.Text = ""
			Text1.Focus()
			Exit Sub
		End If
		
		'新しいパスワードと古いパスワードが同一
		If Text2.Text = Text1.Text Then
			MsgBox("新しいパスワードが古いパスワードと同じです！" & vbCrLf & "再入力して下さい。" & vbCrLf, MsgBoxStyle.OkOnly, "パスワード変更")
			Text2.Text = ""
			Text3.Text = ""
			Text2.Focus()
			Exit Sub
		End If
		
		'新しいパスワードが""。つまり変更なしだったらクリアされた。
		If Text2.Text = "" Then
			MsgBox("パスワードはクリアできません！" & vbCrLf & "再入力して下さい。" & vbCrLf, MsgBoxStyle.OkOnly, "パスワード変更")
			Text2.Focus()
			Exit Sub
		End If
		
		'新しいパスワードが４文字未満
		If Len(Text2.Text) < PWD_LEN Then
			MsgBox("パスワードは半角４桁以上必要です！" & vbCrLf & "再入力して下さい。" & vbCrLf, MsgBoxStyle.OkOnly, "パスワード変更")
			Text2.Text = ""
			Text3.Text = ""
			Text2.Focus()
			Exit Sub
		End If
		
		'禁止文字入力
		If Word_Check(Text2.Text) = False Then
			MsgBox("入力禁止の文字が含まれています！" & vbCrLf & "入力可能文字は半角0-9、a-z、A-Zです。" & vbCrLf & "再入力して下さい。", MsgBoxStyle.OkOnly, "パスワード変更")
			Text2.Text = ""
			Text3.Text = ""
			Text2.Focus()
			Exit Sub
		End If
		
		'新しいパスワードと確認パスワードが一致していない
		If Text2.Text <> Text3.Text Then
			MsgBox("新しいパスワードと確認入力したパスワードが一致しません。" & vbCrLf & "再入力して下さい。" & vbCrLf, MsgBoxStyle.OkOnly, "パスワード変更")
			Text3.Text = ""
			Text3.Focus()
			Exit Sub
		End If
		
		' Reached only after all checks pass, so here Text2 is at least four letters or digits,
		' differs from Text1, and equals Text3.
		Passwd_Create(Text2.Text)
		
		'変更完了
		Close()
		
		
	End Sub
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		
		Close()
		
	End Sub
	
	Private Sub Text1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text1.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' Enter trims the box and advances focus. Backspace (8) passes through, and any other code
		' outside 33 to 126 becomes 0, including space (32), control keys and codes above 126.
		If KeyAscii = 13 Then 'ｴﾝﾀｰとスペース（半角＆全角）をはじく
			KeyAscii = 0
			Text1.Text = Trim(Text1.Text)
			Text2.Focus()
		ElseIf KeyAscii <> 8 Then 	'BS 以外の文字は入出力不可
			If KeyAscii <= 32 Or KeyAscii > 126 Then
				KeyAscii = 0
			End If
		End If
		' A KeyChar of Chr(0) together with Handled = True is what keeps a rejected key out of the
		' box.
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub Text2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text2.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' Same filtering as Text1, but Enter moves on to Text3.
		If KeyAscii = 13 Then 'ｴﾝﾀｰとスペース（半角＆全角）をはじく
			KeyAscii = 0
			Text2.Text = Trim(Text2.Text)
			Text3.Focus()
		ElseIf KeyAscii <> 8 Then 	'BS 以外の文字は入出力不可
			If KeyAscii <= 32 Or KeyAscii > 126 Then
				KeyAscii = 0
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub Text3_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text3.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' Same filtering as Text1, but Enter moves on to cmdOk.
		If KeyAscii = 13 Then 'ｴﾝﾀｰとスペース（半角＆全角）をはじく
			KeyAscii = 0
			Text3.Text = Trim(Text3.Text)
			cmdOk.Focus()
		ElseIf KeyAscii <> 8 Then 	'BS 以外の文字は入出力不可
			If KeyAscii <= 32 Or KeyAscii > 126 Then
				KeyAscii = 0
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Takes one character at a time with Mid and matches it against string ranges, so every
	''' character must be 0-9, a-z or A-Z. The first other character ends the loop with False, so
	''' "ab_1" fails at i = 3. An empty string returns True because the loop never runs, but
	''' cmdOk_Click rejects empty input before calling this.
	''' </summary>
	Private Function Word_Check(ByRef In_Word As String) As Boolean
		
		Dim Tmp_Word As String
		Dim Result As Boolean
		Dim i As Short
		
		Result = True
		
		For i = 1 To Len(In_Word)
			Tmp_Word = Mid(In_Word, i, 1)
			Select Case Tmp_Word
				Case "0" To "9"
					
				Case "a" To "z"
					
				Case "A" To "Z"
					
				Case Else
					Result = False
					Exit For
			End Select
		Next i
		
		Word_Check = Result
	End Function
End Class
