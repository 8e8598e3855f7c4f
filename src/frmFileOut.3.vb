' Form event handlers for a file-export dialog: option-button arrays show or hide the frames,
' combos and lists that belong to the chosen choice, Save_WriteOption copies the checked options
' into 出力ファイル, and Write_Dlg uses those stored values to prepare and validate a save dialog.
' Write_Dlg reads Type, Prm1 and Prm2, so Save_WriteOption has to run before it. On success
' Write_Dlg also stores the chosen folder in 起動 and in the 起動 table, and sets 出力ファイル.Time from the
' file extension.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmFileOut
	Inherits System.Windows.Forms.Form
	
	Private Sub opt集計_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt集計.CheckedChanged
		' Only the newly checked button does anything, because the unchecking event of the
		' previous button returns here, so each click changes visibility once.
		If Not eventSender.Checked Then Return
		Dim Index As Short = opt集計.GetIndex(eventSender)
		Select Case Index
			Case 1 '出勤簿
				Me.Frame7.Visible = True
			Case Else
				Me.Frame7.Visible = False
		End Select
	End Sub
	
	Private Sub opt対象社員_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt対象社員.CheckedChanged
		If Not eventSender.Checked Then Return
		Dim Index As Short = opt対象社員.GetIndex(eventSender)
		' At most one of Frame3 and Frame4 is shown: index 0 hides both, 1 shows Frame3, and 2 or
		' higher shows Frame4.
		Select Case Index
			Case 0 '全員
				Me.Frame3.Visible = False
				Me.Frame4.Visible = False
			Case 1 '任意
				Me.Frame4.Visible = False
				Me.Frame3.Visible = True
			Case Else	'範囲
				Me.Frame3.Visible = False
				Me.Frame4.Visible = True
		End Select
	End Sub
	
	Private Sub opt複数社員_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt複数社員.CheckedChanged
		If Not eventSender.Checked Then Return
		Dim Index As Short = opt複数社員.GetIndex(eventSender)
		' Index 0 shows the two range combos with Label2(0), and any other index shows lst任意社員
		' instead, so the two layouts never appear together.
		Select Case Index
			Case 0 '範囲
				Me.lst任意社員.Visible = False
				Me.cbo範囲社員(0).Visible = True
				Me.cbo範囲社員(1).Visible = True
				Me.Label2(0).Visible = True
			Case Else	'任意
				Me.cbo範囲社員(0).Visible = False
				Me.cbo範囲社員(1).Visible = False
				Me.Label2(0).Visible = False
				Me.lst任意社員.Visible = True
		End Select
	End Sub
	
	Private Sub opt対象日_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt対象日.CheckedChanged
		If Not eventSender.Checked Then Return
		Dim Index As Short = opt対象日.GetIndex(eventSender)
		Select Case Index
			' Index 0 leaves Frame10 and Frame11 exactly as they were.
			Case 0 '全員
				
			Case 1 '任意
				Frame11.Visible = False
				Frame10.Visible = True
			Case Else	'範囲
				Frame10.Visible = False
				Frame11.Visible = True
		End Select
	End Sub
	
	Private Sub opt複数日付_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt複数日付.CheckedChanged
		If Not eventSender.Checked Then Return
		Dim Index As Short = opt複数日付.GetIndex(eventSender)
		Select Case Index
			Case 0 '範囲
				Me.lst任意日付.Visible = False
				Me.cbo範囲日付(0).Visible = True
				Me.cmdDateSel1(0).Visible = True
				Me.cbo範囲日付(1).Visible = True
				Me.cmdDateSel1(1).Visible = True
				Me.Label2(1).Visible = True
			Case Else	'任意
				Me.cbo範囲日付(0).Visible = False
				Me.cmdDateSel1(0).Visible = False
				Me.cbo範囲日付(1).Visible = False
				Me.cmdDateSel1(1).Visible = False
				Me.Label2(1).Visible = False
				Me.lst任意日付.Visible = True
		End Select
	End Sub
	
	''' <summary>
	''' The checked optファイル種別 index becomes Type, and its sub-options become Prm1 and Prm2. For
	''' example, type 0 with opt対象社員(2) and opt複数社員(1) checked gives Type 0, Prm1 2, Prm2 1. Prm2 is
	''' written only for Prm1 2 or the payroll case, and otherwise keeps its previous value.
	''' </summary>
	Private Sub Save_WriteOption()
		Dim i As Short
		Dim j As Short
		For i = 0 To 2
			If optファイル種別(i).Checked Then
				出力ファイル.Type = i
				Select Case 出力ファイル.Type
					Case 0
						For j = 0 To 2
							If opt対象社員(j).Checked Then
								出力ファイル.Prm1 = j
								If j = 2 Then
									If opt複数社員(0).Checked Then
										出力ファイル.Prm2 = 0
									Else
										出力ファイル.Prm2 = 1
									End If
								End If
								Exit For
							End If
						Next 
					Case 1
						For j = 0 To 2
							If opt対象日(j).Checked Then
								出力ファイル.Prm1 = j
								If j = 2 Then
									If opt複数日付(0).Checked Then
										出力ファイル.Prm2 = 0
									Else
										出力ファイル.Prm2 = 1
									End If
								End If
								Exit For
							End If
						Next 
					Case 2
						' opt集計 index 0 or 2 maps directly to Prm1. Anything else means payroll,
						' where the loop has no Exit For, so the highest checked opt給与ソフト index
						' becomes Prm2.
						If opt集計(0).Checked Then
							出力ファイル.Prm1 = 0 '定型
						ElseIf opt集計(2).Checked Then 
							出力ファイル.Prm1 = 2 '定型b
						Else
							出力ファイル.Prm1 = 1 '給与
							For j = 0 To 2
								If opt給与ソフト(j).Checked Then
									出力ファイル.Prm2 = j
								End If
							Next 
						End If
				End Select
			End If
		Next 
		' The ten chk項目 states are stored as they are, and Total is set True whatever was chosen.
		For j = 0 To 9
			出力ファイル.Item(j) = chk項目(j).CheckState
		Next 
		出力ファイル.Total = True
	End Sub
	
	''' <summary>
	''' Returns True only after a file name has been accepted and the folder saved. Cancelling the
	''' dialog returns False.
	''' </summary>
	Private Function Write_Dlg() As Boolean
		On Error GoTo LBL_ERROR
		Dim Temp As String
		Dim strPath As String
		Dim idx As Short
		Dim nAttr As Short
		Write_Dlg = False
		strPath = 起動.書き出しpath
		' Most names are a prefix plus MDIForm1.LabelMonth text, while two payroll choices use the
		' fixed name "kintai".
		Select Case 出力ファイル.Type
			Case 0
				'UPGRADE_WARNING: オブジェクト MDIForm1.LabelMonth.Text の既定プロパティを解決できませんでした。Click イベントを追加するためのクラスを指定してください。
				CommonDialog1Save.FileName = Ini_Fname_個人 & MDIForm1.LabelMonth.Text
				CommonDialog1Save.Filter = Ini_Ext_標準
			Case 1
				'UPGRADE_WARNING: オブジェクト MDIForm1.LabelMonth.Text の既定プロパティを解決できませんでした。Click イベントを追加するためのクラスを指定してください。
				CommonDialog1Save.FileName = Ini_Fname_日報 & MDIForm1.LabelMonth.Text
				CommonDialog1Save.Filter = Ini_Ext_標準
			Case 2
				If 出力ファイル.Prm1 = 0 Then
					'UPGRADE_WARNING: オブジェクト MDIForm1.LabelMonth.Text の既定プロパティを解決できませんでした。Click イベントを追加するためのクラスを指定してください。
					CommonDialog1Save.FileName = Ini_Fname_集計 & MDIForm1.LabelMonth.Text & Ini_Fname_Form_A
					CommonDialog1Save.Filter = Ini_Ext_標準
				ElseIf 出力ファイル.Prm1 = 2 Then 
					'UPGRADE_WARNING: オブジェクト MDIForm1.LabelMonth.Text の既定プロパティを解決できませんでした。Click イベントを追加するためのクラスを指定してください。
					CommonDialog1Save.FileName = Ini_Fname_集計 & MDIForm1.LabelMonth.Text & Ini_Fname_Form_B
					CommonDialog1Save.Filter = Ini_Ext_eXciteB
				Else
					Select Case 出力ファイル.Prm2
						Case 0
							CommonDialog1Save.FileName = "kintai"
							CommonDialog1Save.Filter = Ini_Ext_給与奉行
						Case 1
							CommonDialog1Save.FileName = Ini_Fname_PCA給与
							CommonDialog1Save.Filter = Ini_Ext_PCA給与
						Case 2
							CommonDialog1Save.FileName = "kintai"
							CommonDialog1Save.Filter = Ini_Ext_給料王
					End Select
				End If
		End Select
		CommonDialog1Save.Title = "ファイル出力"
		CommonDialog1Save.InitialDirectory = strPath
' This label is the retry point, so every rejected name reopens the dialog.
L100: 
		If CommonDialog1Save.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then Exit Function
		'UPGRADE_WARNING: VBConst に アップグレード するときの アップグレード エラーに関するヘルプ を参照してください: その他の (Directory) なし
		If Dir(CommonDialog1Save.FileName, FileAttribute.ReadOnly Or FileAttribute.Hidden Or FileAttribute.System) <> "" Then
			'ファイルが存在
			nAttr = GetAttr(CommonDialog1Save.FileName)
			' The message chosen favours system over hidden over read-only, and any of the three
			' sends the user back to the dialog.
			If nAttr And (vbReadOnly Or vbHidden Or vbSystem) Then
				If (nAttr And vbSystem) = vbSystem Then
					MsgBox("そのファイル名は使用できません。" & vbCrLf & "別のファイル名にして下さい。", MsgBoxStyle.OKOnly Or MsgBoxStyle.Exclamation, "ファイル出力エラー")
				ElseIf (nAttr And vbHidden) = vbHidden Then 
					MsgBox("そのファイル名は使用できません。" & vbCrLf & "別のファイル名にして下さい。", MsgBoxStyle.OKOnly Or MsgBoxStyle.Exclamation, "ファイル出力エラー")
				ElseIf (nAttr And vbReadOnly) = vbReadOnly Then 
					MsgBox("次のファイルは書き込み禁止になっています。" & vbCrLf & CommonDialog1Save.FileName, MsgBoxStyle.OKOnly Or MsgBoxStyle.Exclamation, "ファイル出力エラー")
				End If
				GoTo L100
			Else
				' nAttr is reused here to hold the MsgBox answer, and any answer other than Yes
				' returns to the dialog.
				nAttr = MsgBox("次のファイルは既に存在します。上書きしてもよろしいですか？" & vbCrLf & CommonDialog1Save.FileName, MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.Exclamation, "ファイル出力")
				If nAttr <> MsgBoxResult.Yes Then GoTo L100
			End If
			
		Else
			' A new name is created at once as an empty file. If it cannot be created, control
			' jumps to LBL_ERROR.
			F_No = FreeFile
			FileOpen(F_No, CommonDialog1Save.FileName, OpenMode.Output)
			FileClose(F_No)
		End If
		
		Temp = CommonDialog1Save.FileName
		' The folder is the text before the last separator, for example C:\out\a.csv gives C:\out.
		' Without a separator, strPath keeps the starting folder.
		idx = InStrRev(Temp, System.IO.Path.DirectorySeparatorChar)
		If idx > 0 Then 'フォルダーが存在
			strPath = Strings.Left(Temp, idx - 1)
		End If
		起動.書き出しpath = strPath
		' Single quotes are doubled so that a path containing an apostrophe stays inside the SQL
		' string literal.
		mySQL = " update 起動 set 書き出しpath = " & " '" & Replace(起動.書き出しpath, "'", "''") & "' "
		dbsmMst.Execute(mySQL)
		'拡張子による指定があれば拡張子に応じた処理
		If LCase(Strings.Right(CommonDialog1Save.FileName, 4)) = ".csv" Then
			出力ファイル.Time = False
		ElseIf LCase(Strings.Right(CommonDialog1Save.FileName, 4)) = ".txt" Then 
			出力ファイル.Time = True
		End If
		Write_Dlg = True
		Exit Function
		
' Every runtime error in the function lands here. Error 32755 shows no message, error 75 gets the
' write-protected message, and other errors show their number and description.
LBL_ERROR: 
		FileClose(F_No)
		Write_Dlg = False
		If Err.Number <> 32755 Then
			If Err.Number = 75 Then
				MsgBox("ファイルを書き込めませんでした。" & vbCrLf & "書き込み禁止になっています。", MsgBoxStyle.OKOnly Or MsgBoxStyle.Exclamation, "ファイル出力エラー")
			Else
				MsgBox("ファイルを書き込めませんでした。" & vbCrLf & "Error=" & Err.Number & vbCrLf & Err.Description, MsgBoxStyle.OKOnly Or MsgBoxStyle.Exclamation, "ファイル出力エラー")
			End If
		End If
	End Function
End Class
