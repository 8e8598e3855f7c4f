' Backs up monthly database files from the application's data folder into a folder the user picks,
' in one of three modes: the current processing month, every month file found, or a range of
' months chosen in two combo boxes. Load fills both combos with year/month labels taken from the
' file names. DspChange shows the range controls only in range mode. The combo handler keeps the
' start month from passing the end month. cmdOk closes the shared month database dbsmMon before
' copying and reopens it afterwards, then saves the chosen folder in 起動.バックアップpath and in the 起動
' table through dbsmMst.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class frmBackUp
	Inherits System.Windows.Forms.Form
	

	''' <summary>
	''' Keeps the start index at or below the end index. Moving the start past the end pulls the end
	''' up, and moving the end below the start pulls the start down. For example, start 3 and end 1
	''' sets the end to 3. The assignment raises this event again for the other combo, but its
	''' condition is then false, so it stops there.
	''' </summary>
	Private Sub cbo月範囲_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo月範囲.SelectedIndexChanged
        Dim Index As Short = cbo月範囲.GetIndex(eventSender)
        Select Case Index
            Case 0
                If cbo月範囲(1).SelectedIndex < cbo月範囲(0).SelectedIndex Then cbo月範囲(1).SelectedIndex = cbo月範囲(0).SelectedIndex
            Case 1
                If cbo月範囲(0).SelectedIndex > cbo月範囲(1).SelectedIndex Then cbo月範囲(0).SelectedIndex = cbo月範囲(1).SelectedIndex
        End Select
	End Sub

    Private Sub CmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
        ' Opens the help file at a fixed context ID, with the desktop window as owner.
        Call Show_HTMLHelp_ConTextID(GetDesktopWindow, AppHelpFile, 10210)
    End Sub

	Private Sub frmBackUp_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' Any failure while loading shows a message and closes the form.
		On Error GoTo L0
		
		'月範囲コンボボックスセット
		
		cbo月範囲(0).Items.Clear()
		cbo月範囲(1).Items.Clear()
		
		' Runs before the lists are filled, so the range controls start hidden unless opt月範囲 is
		' already checked.
		Call DspChange()
		
		Dim new_sykpath As String
		' The six ? wildcards match exactly six characters before "excite.mdb". The label takes
		' characters 1 to 4 as the year and 5 to 6 as the month, so "202404excite.mdb" becomes
		' "2024年 04月". If nothing matches, ret is empty and the entry added is just "年 月".
		new_sykpath = My.Application.Info.DirectoryPath & "\data\??????excite.mdb" 
		Dim ret As String = Dir(new_sykpath, FileAttribute.Normal)
		Dim mLeft4 As String = VB.Left(ret, 4)
		Dim mMid2 As String = VB.Mid(ret, 5, 2)
		
		cbo月範囲(0).Items.Add(mLeft4 & "年 " & mMid2 & "月")
		cbo月範囲(1).Items.Add(mLeft4 & "年 " & mMid2 & "月")
		
		Dim sCnt As Short = 1
		' Dir() with no argument continues the same search. The lists are sorted, so the months
		' run in order whatever order Dir returns files in, and sCnt counts the entries.
		Do While ret <> ""
			ret = Dir()
			If ret <> "" Then
				mLeft4 = VB.Left(ret, 4)
				mMid2 = VB.Mid(ret, 5, 2)
				
				cbo月範囲(0).Items.Add(mLeft4 & "年 " & mMid2 & "月")
				cbo月範囲(1).Items.Add(mLeft4 & "年 " & mMid2 & "月")
				sCnt = sCnt + 1
			End If
		Loop 
		
		' By default the range covers every listed month: index 0 through the last index, sCnt -
		' 1.
		cbo月範囲(0).SelectedIndex = 0
		cbo月範囲(1).SelectedIndex = sCnt - 1
		
		Exit Sub
		
L0: 
		MsgBox("エラーが発生しました。", MsgBoxStyle.Exclamation)
		Me.Close()
		
	End Sub

	''' <summary>
	''' Cancel is written back unchanged, so this handler never blocks closing.
	''' </summary>
	Private Sub frmBackUp_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        eventArgs.Cancel = Cancel
    End Sub


	Private Sub opt当月_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt当月.CheckedChanged
        ' CheckedChanged also fires when an option is unchecked, so only the newly checked option
        ' refreshes the display. eventSender is late-bound under Option Strict Off.
        If eventSender.Checked Then
            Call DspChange()
        End If
	End Sub
	
	Private Sub opt全データ_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt全データ.CheckedChanged
        If eventSender.Checked Then
            Call DspChange()
        End If
    End Sub

    Private Sub opt月範囲_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt月範囲.CheckedChanged
        If eventSender.Checked Then
            Call DspChange()
        End If
    End Sub
    
    Private Sub DspChange()
		If opt月範囲.Checked Then
			cbo月範囲(0).Visible = True
			cbo月範囲(1).Visible = True
			Label1.Visible = True
		Else
			cbo月範囲(0).Visible = False
			cbo月範囲(1).Visible = False
			Label1.Visible = False
		End If
	End Sub
	
	Private Sub cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOk.Click
		Dim cnt As Short
		Dim res As Integer
        Dim SikPath As String
		Dim sFileName As String
		Dim SrcPath, DesPath As String
		Dim sNenTuki As String
		
		Dim FromType As Short
		Dim toType As Short
		Dim fAttr As Short
		
		' True only while dbsmMon is closed for copying. The error handler uses it to decide
		' whether to reopen the current month database.
		Dim CopySyk As Boolean
		
		Dim new_sykpath As String = ""
		CopySyk = False
		On Error GoTo L0
		If opt当月.Checked = True Then
			' Starts browsing at the last saved backup folder. An empty result means the dialog
			' was cancelled, and the code falls through to close the form.
			SikPath = BrowseFolder(Handle.ToInt32, 起動.バックアップpath, "バックアップファイルを格納するフォルダを選択してください")
			If SikPath <> "" Then
				' Joins folder and file name with exactly one separator, whether or not the chosen
				' path already ends in a backslash, e.g. "D:\bk\" or "D:\bk".
				If VB.Right(Trim(SikPath), 1) = "\" Then
					sFileName = SikPath & syori_NenTuki_moto & "excite100bk.mdb"
				Else
					sFileName = SikPath & "\" & syori_NenTuki_moto & "excite100bk.mdb"
				End If
				new_sykpath = My.Application.Info.DirectoryPath & "\data\" & syori_NenTuki_moto & "excite.mdb" 
				
				
				If Dir(sFileName, FileAttribute.Normal) <> "" Then
					res = MsgBox(sFileName & "はすでに存在しています。" & vbCrLf & "上書きしますか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "バックアップ")
					If res = MsgBoxResult.Yes Then
						' Bit 1 of the attributes is the read-only flag. A read-only target stops
						' the backup before the database is closed.
						fAttr = GetAttr(sFileName)
						
						If (fAttr And 1) = 1 Then
						MsgBox("書き込み禁止になっています。　ＯＫ", MsgBoxStyle.Exclamation, "確認")
							Exit Sub
						End If
						On Error Resume Next
						If Err.Number = 3050 Then
							MsgBox("書き込み禁止になっています。　ＯＫ", MsgBoxStyle.Exclamation, "確認")
							Exit Sub
						End If
						On Error GoTo L0
					Else
						Exit Sub
					End If
				End If
				
				
				
				CopySyk = True
				
				' The database is closed so the file can be copied, and it is reopened straight
				' after.
				dbsmMon.Close() 
				
				FileCopy(new_sykpath, sFileName)
				
				dbsmMon = DAODBEngine_definst.OpenDatabase(new_sykpath)
				
				CopySyk = False
				
				起動.バックアップpath = SikPath
				
				' Doubling single quotes keeps a path that contains an apostrophe valid inside the
				' SQL literal. The UPDATE has no WHERE clause, so it sets the path on every row of
				' 起動.
				mySQL = " update 起動 set バックアップpath = " & " '" & Replace(SikPath, "'", "''") & "' "
				
				dbsmMst.Execute(mySQL)
				
				MsgBox("バックアップを正常終了しました。", MsgBoxStyle.OkOnly, "バックアップ")
			End If
		End If
		
		If opt全データ.Checked = True Then
			SikPath = BrowseFolder(Handle.ToInt32, 起動.バックアップpath, "バックアップフォルダの格納先を選択してください")
			If SikPath <> "" Then
				If VB.Right(Trim(SikPath), 1) = "\" Then
					' If the backup folder already exists, answering Yes reuses it, and FileCopy
					' overwrites files with the same names. Otherwise the folder is created.
					If Dir(SikPath & "excite100_バックアップ", FileAttribute.Directory) <> "" Then 
						res = MsgBox(SikPath & "excite100_バックアップはすでに存在しています。" & vbCrLf & "上書きしますか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "バックアップ")
						If res = MsgBoxResult.Yes Then
							DesPath = SikPath & "excite100_バックアップ"
						Else
							Exit Sub
						End If
					Else
						DesPath = SikPath & "excite100_バックアップ"
						MkDir(DesPath)
					End If
				Else
					If Dir(SikPath & "\excite100_バックアップ", FileAttribute.Directory) <> "" Then 
						res = MsgBox(SikPath & "\excite100_バックアップはすでに存在しています。" & vbCrLf & "上書きしますか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "バックアップ")
						If res = MsgBoxResult.Yes Then
							DesPath = SikPath & "\excite100_バックアップ"
						Else
							Exit Sub
						End If
					Else
						DesPath = SikPath & "\excite100_バックアップ"
						MkDir(DesPath)
					End If
				End If
				Dim new_excite1 As String = My.Application.Info.DirectoryPath & "\data\??????excite.mdb" 
				
				' This first Dir call starts the search, and the loop below continues it with
				' Dir(). FileCopy does not touch the Dir search, so the sequence carries on
				' through the copies.
				SrcPath = Dir(new_excite1, FileAttribute.Normal)
				
				sNenTuki = VB.Left(SrcPath, 6)
				sFileName = DesPath & "\" & sNenTuki & "excite100bk.mdb"
				new_sykpath = My.Application.Info.DirectoryPath & "\data\" & sNenTuki & "excite.mdb" 
				
				CopySyk = True
				
				dbsmMon.Close() 
				
				FileCopy(new_sykpath, sFileName)
				
				Do While SrcPath <> ""
					SrcPath = Dir()
					
					If SrcPath <> "" Then
						sNenTuki = VB.Left(SrcPath, 6)
						sFileName = DesPath & "\" & sNenTuki & "excite100bk.mdb"
						new_sykpath = My.Application.Info.DirectoryPath & "\data\" & sNenTuki & "excite.mdb" 
						
						FileCopy(new_sykpath, sFileName)
					End If
				Loop 
				
				' Reopens the processing month file named by syori_NenTuki_moto, not the last file
				' copied.
				dbsmMon = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\data\" & syori_NenTuki_moto & "excite.mdb")
				
				CopySyk = False
				
				起動.バックアップpath = SikPath
				
				mySQL = " update 起動 set バックアップpath = " & " '" & Replace(SikPath, "'", "''") & "' "
				
				dbsmMst.Execute(mySQL)
				
				MsgBox("バックアップを正常終了しました。", MsgBoxStyle.OkOnly, "バックアップ")
			End If
		End If
		If (opt月範囲.Checked = True) Then
			SikPath = BrowseFolder(Handle.ToInt32, 起動.バックアップpath, "バックアップフォルダの格納先を選択してください")
			
			If SikPath <> "" Then
				If VB.Right(Trim(SikPath), 1) = "\" Then
					If Dir(SikPath & "excite100_バックアップ", FileAttribute.Directory) <> "" Then 
						res = MsgBox(SikPath & "excite100_バックアップはすでに存在しています。" & vbCrLf & "上書きしますか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "バックアップ")
						If res = MsgBoxResult.Yes Then
							DesPath = SikPath & "excite100_バックアップ"
						Else
							Exit Sub
						End If
					Else
						DesPath = SikPath & "excite100_バックアップ"
						MkDir(DesPath)
					End If
				Else
					If Dir(SikPath & "\excite100_バックアップ", FileAttribute.Directory) <> "" Then 
						res = MsgBox(SikPath & "\excite100_バックアップはすでに存在しています。" & vbCrLf & "上書きしますか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "バックアップ")
						If res = MsgBoxResult.Yes Then
							DesPath = SikPath & "\excite100_バックアップ"
						Else
							Exit Sub
						End If
					Else
						DesPath = SikPath & "\excite100_バックアップ"
						MkDir(DesPath)
					End If
				End If
				
				' These are list indices. The combo handler keeps FromType at or below toType, so
				' the loop runs at least once.
				FromType = cbo月範囲(0).SelectedIndex
				toType = cbo月範囲(1).SelectedIndex
				
				CopySyk = True
				
				dbsmMon.Close() 
				
				For cnt = FromType To toType
					' Both combos hold the same entries, so reading the labels from combo 0 works
					' for either index.
					SrcPath = VB6.GetItemString(cbo月範囲(0), cnt)
					' Rebuilds the six-digit file prefix from the label: "2024年 04月" gives
					' characters 1 to 4, "2024", plus characters 7 to 8, "04", which makes
					' "202404".
					sNenTuki = VB.Left(SrcPath, 4) & VB.Mid(SrcPath, 7, 2)
					sFileName = DesPath & "\" & sNenTuki & "excite100bk.mdb"
					new_sykpath = My.Application.Info.DirectoryPath & "\data\" & sNenTuki & "excite.mdb" 
					
					FileCopy(new_sykpath, sFileName)
				Next cnt
				
				dbsmMon = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\data\" & syori_NenTuki_moto & "excite.mdb")
				
				CopySyk = False
				
				起動.バックアップpath = SikPath
				
				mySQL = " update 起動 set バックアップpath = " & " '" & Replace(SikPath, "'", "''") & "' "
				
				dbsmMst.Execute(mySQL)
				
				MsgBox("バックアップを正常終了しました。", MsgBoxStyle.OkOnly, "バックアップ")
			End If
		End If
		' Reached after a successful backup or a cancelled folder choice, and closes the form in
		' both cases.
		Me.Close()
		Exit Sub
L0: 
		
		' On error the form stays open. The month database is reopened only if it was closed for
		' copying.
		If CopySyk = True Then
			dbsmMon = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\data\" & syori_NenTuki_moto & "excite.mdb")
		End If
		
		MsgBox("バックアップに失敗しました。" & vbCrLf & vbCrLf & "エラー：(" & Err.Number & ")" & Err.Description, MsgBoxStyle.Exclamation, "バックアップ")
		
	End Sub
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
End Class
