' Gates program startup behind a password and a choice of processing month. On load it reads the
' password, key-code, registry and serial-number settings, loads the icon and background image,
' opens the master database and fills the year and month pickers from the stored start month. Any
' failure there shows a message and ends the process. Start, by button or Enter, opens that
' month's database, copying the master file into place when the month file cannot be read, and
' saves the chosen year and month to the master. It then opens the temporary, calendar and
' terminal databases and shows the main and menu forms. bStart and bFinished decide in FormClosing
' whether a close is refused, allowed, or ends the program.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class frmStartUp
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Set only by cmdEnd; a close while it is True ends the whole process.
	''' </summary>
	Private bFinished As Boolean
	''' <summary>
	''' Set only just before Start closes the form, so that close succeeds without ending the
	''' program.
	''' </summary>
	Private bStart As Boolean

	Public Declare Function GetSystemMenu Lib "user32" (ByVal hWnd As IntPtr, ByVal bRevert As Boolean) As IntPtr
	Public Declare Function GetMenuItemCount Lib "user32" (ByVal hMenu As IntPtr) As Integer
	Public Declare Function DrawMenuBar Lib "user32" (ByVal hWnd As IntPtr) As Boolean
	Public Declare Function RemoveMenu Lib "user32" (ByVal hMenu As IntPtr, ByVal uPosition As Integer, _
	   ByVal uFlags As Integer) As Boolean

	Private Sub frmStartUp_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		Dim MyMenu As IntPtr
		Dim CountofMenu As Integer
		Dim rtn As Integer
		Dim i As Short

		MyMenu = GetSystemMenu(Me.Handle, False)
		CountofMenu = GetMenuItemCount(MyMenu)
		If CountofMenu > 1 Then
			' Flags &H1400 remove by position; the last item goes first, so CountofMenu - 2 is
			' then the new last item (with 7 items, positions 6 and then 5).
			RemoveMenu(MyMenu, CountofMenu - 1, &H1400)
			RemoveMenu(MyMenu, CountofMenu - 2, &H1400)
			DrawMenuBar(Me.Handle)
		End If

		bFinished = False
		bStart = False
		' The readers return error codes, and a nonzero code is raised so that it takes the same
		' FILE_ERROR path as a runtime error.
		On Error GoTo FILE_ERROR

		rtn = Passwd_Read()						'パスワード読込
		If rtn Then Err.Raise(rtn)

		rtn = UrlInfo_Read()							'ユーザー情報　キーコード読込
		If rtn Then Err.Raise(rtn)

		Registry_Read()

		rtn = SerialNo_Check(SerialNo)
		If rtn Then Err.Raise(rtn)
		On Error GoTo 0

		On Error GoTo BITMAP_ERROR
		Me.Icon = New System.Drawing.Icon(KisyuInfo.icon_file)
		Me.BackgroundImageLayout = ImageLayout.None
		Me.BackgroundImage = Image.FromFile(KisyuInfo.img_file)
		On Error GoTo 0

		On Error GoTo DB_ERROR

		dbsmMst = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\data\excite.mdb")

		rtn = 起動_TBL_Read() : If rtn Then Err.Raise(rtn)

		' Runs up to the year of one month ahead, so in December 2024 the list ends at 2025.
		For i = 2001 To Year(DateAdd(DateInterval.Month, 1, Now))
			cboYear.Items.Add(VB6.Format(i, "0000"))
		Next 
		cboYear.Text = New String(起動.起動年)
		cboMonth.Text = New String(起動.起動月)

		' In each branch where type is -1 the process ends; only a double Yes clears the "NIPPO"
		' settings first.
		If KisyuInfo.機種タイプ = -1 Then
			rtn = MsgBox("ご登録のシリアル番号に誤りがあります。" & _
				vbCrLf & "ソフトウェアの初期設定からやり直しますか？", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, _
				"起動エラー")
			If rtn = MsgBoxResult.No Then
				rtn = MsgBox("アプリケーションを続行できません。終了します", MsgBoxStyle.Critical, "起動エラー")
				FileClose()
				StartHideForm.Close()
				End
			Else
				rtn = MsgBox("初期設定をクリアします。よろしいですか？", MsgBoxStyle.Question Or MsgBoxStyle.Critical Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, _
					"起動エラー")
				If rtn = MsgBoxResult.No Then
					rtn = MsgBox("アプリケーションを続行できません。終了します", MsgBoxStyle.Critical, "起動エラー")
					FileClose()
					StartHideForm.Close()
					End
				Else
					DeleteSetting("NIPPO")
					rtn = MsgBox("初期設定をクリアしました。" & _
						vbCrLf & "プログラムを再起動してください。", MsgBoxStyle.Information, "起動エラー")
					FileClose()
					StartHideForm.Close()
					End
				End If
			End If
			End
		End If

		If KisyuInfo.機種タイプ = 0 Then
			' A nonzero result means at least one of the USB driver files was not found.
			rtn = DLL_Check()
			If rtn Then
				rtn = MsgBox("ＵＳＢドライバが見つかりませんでした！" & vbCrLf & _
				"付属のＵＳＢドライバを正しくインストールしてください。終了します", MsgBoxStyle.Critical, "起動エラー")
				FileClose()
				StartHideForm.Close()
				End
			End If
		End If
		' Keeps the error handlers below from running after a successful load.
		Exit Sub

FILE_ERROR:
		rtn = MsgBox("設定ファイルの読み込みに失敗しました！" & vbCrLf & _
				"EXCITE100を正しくインストールしてください。終了します", MsgBoxStyle.Critical, "起動エラー")
		FileClose()
		StartHideForm.Close()
		End

BITMAP_ERROR:
		rtn = MsgBox("イメージファイルが見つかりませんでした！" & vbCrLf & _
				"EXCITE100を正しくインストールしてください。終了します", MsgBoxStyle.Critical, "起動エラー")
		FileClose()
		StartHideForm.Close()
		End

DB_ERROR:
		rtn = MsgBox("エラー：" & My.Application.Info.DirectoryPath & "\data\excite.mdbが見つかりませんでした" & _
				vbCrLf & "EXCITE100を正しくインストールしてください、終了します", MsgBoxStyle.Critical, "起動エラー")
		FileClose()
		StartHideForm.Close()
		End

	End Sub

	Private Sub frmStartUp_FormClosing(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason

		' Until Start or End has set a flag, every close request is cancelled, so the window
		' cannot be closed another way.
		If (bFinished = False) And (bStart = False) Then
			eventArgs.Cancel = True
		Else
			Me.Icon.Dispose()
			Me.BackgroundImageLayout = ImageLayout.None
			Me.BackgroundImage.Dispose()
			eventArgs.Cancel = Cancel
			' After a successful Start, bFinished is False, so the form closes and the program
			' goes on in MDIForm1.
			If bFinished = True Then
				eventArgs.Cancel = False
				FileClose()
				StartHideForm.Close()
				End
			End If
		End If

	End Sub

	Private Sub cmdStart_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdStart.Click
		Dim i As Short
		Dim szYear As String
		Dim szMonth As String
		Dim rtn As Integer
		Dim DB_FileName As String
		Dim rsTemp As DAO.Recordset
		Dim qdfStart As DAO.QueryDef
		Dim today
		Dim Temp1

		'Pass Word Check
		If Not Passwd_Check(Trim(txtPwd.Text)) Then
			rtn = MsgBox("正しいパスワードを入力してください。", _
			  MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "起動エラー")
			txtPwd.Text = ""
			txtPwd.Focus()
			Exit Sub
		End If

		szYear = cboYear.Text
		szMonth = cboMonth.Text

		today = New String(起動.起動年) & "/" & New String(起動.起動月) & "/01"
		Temp1 = szYear & "/" & szMonth & "/01"
		' Stored 2024/08 with chosen 2024/01 gives -7 and asks for confirmation; a chosen 2024/02
		' gives -6 and no prompt.
		If DateDiff(DateInterval.Month, today, Temp1) <= -7 Then
			rtn = MsgBox("処理月が７ヶ月以上戻されます。よろしいですか？", _
			MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "処理月　確認")
			If rtn = MsgBoxResult.No Then
				Exit Sub
			End If
		End If

		Err.Clear()
		' Resume Next lets a failed open, query or field read fall through to the Err.Number test
		' below.
		On Error Resume Next

		' Handles left open by an earlier attempt are closed before the files are opened again.
		If Not dbsmMon Is Nothing Then dbsmMon.Close()
		If Not dbsmTmp Is Nothing Then dbsmTmp.Close()
		If Not dbsmCal Is Nothing Then dbsmCal.Close()
		If Not dbsmDev Is Nothing Then dbsmDev.Close()
		Err.Clear()

		Syori_NenTuki_moto = szYear & szMonth
		DB_FileName = My.Application.Info.DirectoryPath & "\data\" & Syori_NenTuki_moto & "excite.mdb"

		dbsmMon = DAODBEngine_definst.OpenDatabase(DB_FileName)
		rsTemp = dbsmMon.OpenRecordset("SELECT * FROM 会社 ; ")
		会社.締日 = Trim(rsTemp.Fields(9).Value)
		rsTemp.Close()

		' Any error means the month file could not be read. The master is closed so it can be
		' copied over the month file, then both are opened again.
		If Err.Number <> 0 Then
			Err.Clear()
			dbsmMst.Close()
			FileCopy(My.Application.Info.DirectoryPath & "\data\excite.mdb", DB_FileName)
			dbsmMon = DAODBEngine_definst.OpenDatabase(DB_FileName)
			dbsmMst = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\data\excite.mdb")
		End If
		On Error GoTo DB_Err
		' A failure in these opens is reported.
		dbsmTmp = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\data\excite_tmp.mdb")
		dbsmCal = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\data\カレンダー.mdb")

		' A result of 0 stops the start here, leaving the form open with no further message.
		rtn = 締日_日替時刻_Read()
		If rtn = 0 Then
			Exit Sub
		End If

		処理年次 = szYear
		処理月次 = szMonth

		' The update has no WHERE clause, so every row of 起動 gets the chosen year, and likewise
		' the month below.
		mySQL = "PARAMETERS prmYear Text; update 起動 set 起動年 = prmYear "
		qdfStart = dbsmMst.CreateQueryDef("", mySQL)
		qdfStart.Parameters("prmYear").Value = szYear
		qdfStart.Execute()
		qdfStart.Close()
		mySQL = "PARAMETERS prmMonth Text; update 起動 set 起動月 = prmMonth "
		qdfStart = dbsmMst.CreateQueryDef("", mySQL)
		qdfStart.Parameters("prmMonth").Value = szMonth
		qdfStart.Execute()
		qdfStart.Close()
		dbsmDev = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\data\端末情報.mdb")
		rtn = 端末_TBL_Read()

		' Exactly ten terminal slots, 0 to 9, are copied into the address and selection arrays.
		For i = 0 To 9
			IP_adrs(i) = 端末(i).IPアドレス
			IP_select(i) = New String((端末(i).フラグ))
		Next 

		Calendar_InitSet(CDate(szYear & "/" & szMonth & "/01"))

		MDIForm1.LabelMonth.Text = szYear & "年" & szMonth & "月度"
		MDIForm1.Show()

		frmSetMenu.Show()
		' Must precede Me.Close so FormClosing lets the form go without ending the process.
		bStart = True
		Me.Close()

		Exit Sub
' Reached only from errors after On Error GoTo DB_Err; the form stays open for another try.
DB_Err:
		MsgBox("処理年月の開始に失敗しました！　" & vbCrLf & "エラー：" & Err.Description, _
			MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "起動エラー")
	End Sub
	
	Private Sub cmdEnd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEnd.Click
		' FormClosing sees bFinished and ends the process itself.
		bFinished = True
		Me.Close()

		End
	End Sub

	Private Sub cboYear_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboYear.SelectedIndexChanged
		Dim i As Short
		Dim pYear As Short

		Dim Temp1 As Date
		Temp1 = DateAdd(DateInterval.Month, 1, Now)

		' Holds the previous month index, which is kept when it is still in the new list. With
		' index 11 (month 12) and a list of 01–03, 11 is not below 3, so 01 is selected.
		pYear = (cboMonth.SelectedIndex)
		cboMonth.Items.Clear()

		' For the year of next month, months stop at next month's number; other years get all
		' twelve.
		If CShort(cboYear.Text) = Year(Temp1) Then
			For i = 1 To Month(Temp1)
				' Pads to two digits: 3 becomes "003", and its right two characters are "03".
				cboMonth.Items.Add(Microsoft.VisualBasic.Right("00" & CStr(i), 2))
			Next 
		Else
			For i = 1 To 12
				cboMonth.Items.Add(Microsoft.VisualBasic.Right("00" & CStr(i), 2))
			Next i
		End If
		If pYear < cboMonth.Items.Count Then
			cboMonth.SelectedIndex = pYear
		Else
			cboMonth.SelectedIndex = 0
		End If

	End Sub

	Private Sub txtPwd_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtPwd.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000

		If KeyCode = System.Windows.Forms.Keys.Return Then
			' Enter runs the Start handler directly, and the box is cleared afterwards whether or
			' not the start succeeded.
			cmdStart_Click(cmdStart, New System.EventArgs())
			txtPwd.Text = ""
		End If
	End Sub

	''' <summary>
	''' Builds a bit result: 1 when the DLL is absent, 2 when the driver is absent, and 3 when both
	''' are. The paths depend on the GetOS result.
	''' </summary>
	Private Function DLL_Check() As Short
		Dim rtn As Short
		Dim DLLFile As String
		Dim DriverFile As String
		Dim OS_Info As String

		DLLFile = ""
		DriverFile = ""
		rtn = 0

		OS_Info = GetOS()

		Select Case OS_Info
			Case "Me"
				DLLFile = "C:\WINDOWS\system32\WinRTUSB.dll"
				DriverFile = "C:\WINDOWS\system32\drivers\WinRTUSB.sys"
			Case "2000"
				DLLFile = "C:\WINNT\system32\WinRTUSB.dll"
				DriverFile = "C:\WINNT\system32\drivers\WinRTUSB.sys"
			Case "XP"
				DLLFile = "C:\WINDOWS\system32\WinRTUSB.dll"
				DriverFile = "C:\WINDOWS\system32\drivers\WinRTUSB.sys"
		End Select

		If Dir(DLLFile) = "" Then
			rtn = 1
		End If
		If Dir(DriverFile) = "" Then
			rtn = rtn + 2
		End If

		DLL_Check = rtn
	End Function

End Class
