' Lets the user edit card-number registration data for up to 300 personnel records in a grid, and
' then save or print it. CardEdit_Start copies the shared table 個人 into the form-local buffer
' 個人_Edit. Grid edit events record the cell being edited in EditCol/EditRow and run 個人_Adjust on
' it before the cursor or edit moves on; 個人_Adjust may set ChangeFlag. CardSet_Save copies the
' buffer back to 個人 and writes it with 個人_TBL_Write, but only when ChangeFlag is set. The Set,
' Print and Cancel buttons each finish the pending edit and save before doing anything else.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6
Imports System.Drawing.Printing

Friend Class frmCardSet
	Inherits System.Windows.Forms.Form
	'データ変更を行ったか、そのフラグ
	Dim ChangeFlag As Boolean
	'編集枠内の移動用
	Dim EditCol As Integer
	''' <summary>
	''' Together with EditCol, this holds the grid cell whose edit has not yet been passed through
	''' 個人_Adjust; a zero means no edit is pending.
	''' </summary>
	Dim EditRow As Integer
	Dim ReEntryCol As Integer
	Dim ReEntryRow As Integer
	Dim Const_CELL_0_Y As Integer
	Dim Const_CELL_0_X As Integer
	Dim Const_CELL_5_X(1) As Integer
	'編集用
    Dim 個人_Edit(300) As DB_FILE.個人_TBL
    ''' <summary>
    ''' True from Form_Initialize_Renamed until frmCardSet_Load completes its setup without error.
    ''' </summary>
    Public FormIniFlag As Boolean

    Private Sub Form_Initialize_Renamed()
        ''フォーム 初期化
        FormIniFlag = True
    End Sub
    Private Sub frmCardSet_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        On Error GoTo LoadError

        ' The form is pinned to the top-left corner of the screen and given a fixed height of 6500
        ' twips, converted to pixels.
        Me.Top = 0
        Me.Left = 0
        Me.Height = VB6.TwipsToPixelsY(6500)


        ChangeFlag = False
        EditCol = 0
        EditRow = 0

        ' The buffer is filled before any grid handler indexes it. An error in these steps goes to
        ' エラー表示 and leaves FormIniFlag True.
        Call CardEdit_Start()

        FormIniFlag = False

        Exit Sub
LoadError:
        Call エラー表示()
    End Sub

    Private Sub frmCardSet_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        Application.DoEvents()
    End Sub

    Private Sub frmCardSet_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason

        eventArgs.Cancel = Cancel
    End Sub
	
	Private Sub cmdPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrint.Click
		
		'*******************************************************************
		'        機能： パラメータ『印刷出力』前の事前処理
		'      返り値： なし
		'*******************************************************************
		
		On Error GoTo PrtError
		
		Const H_HouPos As Short = 9
		Dim Copies As Short
		Dim i As Short
        ' MyDoc is used only to read printer names. The default printer at entry is kept in
        ' PrinterName so it can be restored after the dialog's choice is made the default through
        ' the late-bound WScript.Network object.
        Dim MyDoc As New Printing.PrintDocument
        Dim PrinterName As String = ""
        Dim WSHNetwork As Object
        Dim opt As Short
        Dim WSHType As Type

        PrinterName = MyDoc.PrinterSettings.PrinterName
        WSHType = CreateObject("WScript.Network").GetType()
        WSHNetwork = Activator.CreateInstance(WSHType)
		
		' A pending grid edit is finished first; if 個人_Adjust rejects it, printing does not start.
		If EditCol <> 0 And EditRow <> 0 Then
			If 個人_Adjust(EditRow, EditCol) <> 0 Then
				Exit Sub
			End If
		End If

        ' CardSet_Save returns 1 when the user answers No, and the buffer is then reloaded from
        ' the table, discarding the edits. It returns -1 on Cancel, which aborts printing, and 0
        ' when the data was saved or nothing needed saving.
        opt = Me.CardSet_Save(True)
        If opt = 1 Then
            Call CardEdit_Start()
            ChangeFlag = False
        ElseIf opt = -1 Then
            Exit Sub
        Else
            ChangeFlag = False
        End If
		
		個人総数 = 個人_TBL_Read(0)
		If 個人総数 = 0 Then
			MsgBox("個人マスターに対象となるデータが存在しません。" & vbCrLf & "個人マスターを登録して下さい。", MsgBoxStyle.Exclamation, "カード番号登録")
			cmdPrint.Focus()
			Exit Sub
		End If
		
		'プリンタが無かった時。
		If Printers.Count < 1 Then
			MsgBox("プリンタがインストールされていません。" & vbCrLf & "プリンタをインストールした後に、この作業を行って下さい。", MsgBoxStyle.Exclamation, "印刷")
			Exit Sub
		End If
		
		With CommonDialog1Print
			.AllowPrintToFile = False
			.AllowSelection = False
		End With
		
		'印刷ダイアログの キャンセルボタンを押された時。
		If CommonDialog1Print.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then Exit Sub

        ' The printer chosen in the dialog becomes the system default for the duration of the
        ' print loop.
        WSHType.InvokeMember("SetDefaultPrinter", Reflection.BindingFlags.InvokeMethod, Nothing, WSHNetwork, New Object() {CommonDialog1Print.PrinterSettings.PrinterName})

		
		'設定枚数分を印刷
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		
		
		印刷指示.Type = 2
        ' 印刷出力 runs once per requested copy; for example, with Copies = 3 it runs three times,
        ' each time with 印刷指示.Type already set to 2.
        For Copies = 1 To CommonDialog1Print.PrinterSettings.Copies
            Call 印刷出力()
        Next Copies
		Me.Cursor = System.Windows.Forms.Cursors.Default

        WSHType.InvokeMember("SetDefaultPrinter", Reflection.BindingFlags.InvokeMethod, Nothing, WSHNetwork, New Object() {PrinterName})
		Exit Sub
		
PrtError: 
		' Error 32755 skips the message and goes straight to cleanup, while every other error
		' shows a message first. All paths then reset the cursor and restore the saved default
		' printer when the names differ.
		Select Case Err.Number
			Case 32755
				'*印刷指示がキャンセルされた。
				GoTo Next_i
			Case 482
				MsgBox("印刷指示がユーザーによりキャンセルされたか、" & vbCrLf & "プリンタ側にてなんらかのエラーが発生しました。" & vbCrLf & "エラーの場合は、プリンターに詳細情報が" & vbCrLf & "表示されている可能性があります。" & vbCrLf & "表示のない場合は、コンピューターとプリンター間の" & vbCrLf & "接続が切断されていないことを確認してください。" & vbCrLf & "Error=" & CStr(Err.Number) & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "印刷エラー")
			Case Else
                MsgBox("印刷エラーが発生しました。" & vbCrLf & "Error=" & CStr(Err.Number) & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "勤務区分 設定")
		End Select
		
Next_i: 
		
        If MyDoc.PrinterSettings.PrinterName <> PrinterName Then
            WSHType.InvokeMember("SetDefaultPrinter", Reflection.BindingFlags.InvokeMethod, Nothing, WSHNetwork, New Object() {PrinterName})
        End If

        Me.Cursor = System.Windows.Forms.Cursors.Default
	End Sub
	
	Private Sub cmdSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSet.Click
        Dim opt As Short


        ' As with printing, a pending edit is finished and then saved with confirmation. Only
        ' Cancel keeps ChangeFlag set; No clears it without reloading the buffer.
        If EditCol <> 0 And EditRow <> 0 Then
            If 個人_Adjust(EditRow, EditCol) <> 0 Then
                Exit Sub
            End If
        End If

        opt = Me.CardSet_Save(True)
        If opt = -1 Then
            Exit Sub
        End If

        ChangeFlag = False
	End Sub
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		'データチェック
        If Me.CardSet_check(1) = 0 Then
            Me.Hide()

            'フォーム表示
            frmDataInput.Show()
        End If
	End Sub
	
	
	Private Sub tmrKeyRetMov_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmrKeyRetMov.Tick
		
		
		' The timer is disabled first, so it fires once per enable.
		tmrKeyRetMov.Enabled = False
		
		
		
		' Only a pending edit in column 5 is adjusted, and its result is ignored.
		If EditCol = 5 Then
			
			If EditRow <> 0 Then
				If 個人_Adjust(EditRow, 5) <> 0 Then
				End If
			End If
		End If
		
	End Sub
	
	
	Private Sub tmrReEntry_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmrReEntry.Tick
		
		' Disabling makes this timer one-shot. Clearing EditCol drops the pending edit, so later
		' checks skip 個人_Adjust for it.
		tmrReEntry.Enabled = False
		
		EditCol = 0
		
		Application.DoEvents()
		
	End Sub
	
	Private Sub VSFlexGrid1_BeforeEdit(ByVal Row As Integer, ByVal Col As Integer, ByRef Cancel As Boolean)
		Const ClmMstNo As Short = 3
		Const ClmMstNam1 As Short = 5
		Const ClmMstNumHkn As Short = 9
		
		' Moving the edit to another column finishes the pending one first. If that is rejected,
		' Cancel is set, but the checks below still run and may record the new cell.
		If EditCol <> 0 And EditCol <> Col And EditRow <> 0 Then
			If 個人_Adjust(EditRow, EditCol) <> 0 Then
				Cancel = True
			Else
				EditCol = 0
			End If
		End If
		
		'対象項目空欄チェック
		Select Case Col
			' Grid row n maps to 個人_Edit(n - 1); for example, row 1 is entry 0. Column 3 is
			' editable only when the entry has an employee number. Column 5 needs both an employee
			' number and a card number; otherwise the edit is cancelled and nothing stays pending.
			Case 3
				If 個人_Edit(Row - 1).社員番号 = "" Then
					EditCol = 0
					EditRow = 0
					Cancel = True
					Exit Sub
				End If
			Case 5
                'カード番号、対象欄
                If 個人_Edit(Row - 1).社員番号 = "" Or 個人_Edit(Row - 1).カード番号 = "" Then
                    EditCol = 0
                    EditRow = 0
                    Cancel = True
                    Exit Sub
                End If
		End Select
		
		' The recorded cell becomes the pending edit that the button handlers and later grid
		' events pass to 個人_Adjust.
		EditCol = Col
		EditRow = Row
	End Sub
	
	Private Sub VSFlexGrid1_BeforeRowColChange(ByVal OldRow As Integer, ByVal OldCol As Integer, ByVal NewRow As Integer, ByVal NewCol As Integer, ByRef Cancel As Boolean)
        ' The cursor can never enter columns 1, 2 or 4.
        If NewCol = 1 Or NewCol = 2 Or NewCol = 4 Then
            Cancel = True
            Exit Sub
        End If
        ' A pending edit is adjusted before the move. A rejection blocks the move only when the
        ' pending column is the one being left, and the pending column is cleared in every case.
        If EditCol <> 0 And EditRow <> 0 Then
            If Not (個人_Adjust(EditRow, EditCol) = 0) Then

                If EditCol = OldCol Then
                    Cancel = True
                End If

            End If
            EditCol = 0
        End If

	End Sub
	
	Private Sub VSFlexGrid1_EnterCell()
		

	End Sub
	
	Private Sub VSFlexGrid1_KeyDown(ByRef KeyCode As Short, ByRef Shift As Short)
		

	End Sub
	
	Private Sub VSFlexGrid1_KeyDownEdit(ByVal Row As Integer, ByVal Col As Integer, ByRef KeyCode As Short, ByVal Shift As Short)
		
	End Sub
	
	Private Sub VSFlexGrid1_KeyPressEdit(ByVal Row As Integer, ByVal Col As Integer, ByRef KeyAscii As Short)
		
		' Backspace always passes. In column 3, any other key outside ASCII 48 to 57 ('0' to '9')
		' is discarded by setting KeyAscii to 0, so typing 'A' (65) enters nothing.
		Select Case KeyAscii
			Case System.Windows.Forms.Keys.Back
            Case Else
                If (Col = 3 _
                And (KeyAscii < 48 _
                Or KeyAscii > 57)) Then
                    KeyAscii = 0
                End If
        End Select
		
	End Sub
	
	Private Sub VSFlexGrid1_MouseDown(ByRef Button As Short, ByRef Shift As Short, ByRef x As Single, ByRef Y As Single)
		Dim i As Short
		
		Const WALST_CMB As Short = 1
		
		Dim Work(300) As Short
	End Sub
	
	Public Sub CardEdit_Start()
		Dim i As Integer
		
		個人総数 = 個人_TBL_Read(0)

        ' Only entries 0 to 299 are used, although 個人_Edit has 301 elements.
        For i = 0 To 299
            個人_Edit(i).社員番号 = 個人(i).社員番号
            個人_Edit(i).氏名 = 個人(i).氏名
            個人_Edit(i).機器 = 個人(i).機器
            個人_Edit(i).端末番号 = 個人(i).端末番号
            個人_Edit(i).カード番号 = 個人(i).カード番号
            個人_Edit(i).区分 = 個人(i).区分
            ' An entry whose employee number or card number is blank after trimming gets 対象 = "0"
            ' in the buffer, whatever the table holds.
            If Trim(個人(i).社員番号) = "" Or Trim(個人(i).カード番号) = "" Then
                個人_Edit(i).対象 = CStr(0)
            Else
                個人_Edit(i).対象 = 個人(i).対象
            End If
        Next i

	End Sub
	
	'=================================================================
	'        機能： データ表示（個人マスター）
	'    機能説明： データを表示する。（個人マスター）
	'      返り値： なし
	'
	'      機能ｺｰﾄﾞ：９
	'
	'=================================================================
	Private Sub 個人_disp()
		Dim i As Integer
		Dim j As Integer
		
		
		
	End Sub
	
	'=================================================================
	'        機能： データセット（対象画面）
	'    機能説明： ワークエリアに変更結果をセットする（対象画面）
	'      返り値： なし
	'
	'=================================================================
	Private Sub 対象_dataset()
		Dim i As Integer
		
		
	End Sub
	
	'=================================================================
	'        機能： チェック［カード番号設定処理］
	'    機能説明： 処理を続行して良いか確認する（表示・印刷・終了処理前）
	'      返り値： 0 : ＯＫ
	'               -1: 中止
	'
	'      機能ｺｰﾄﾞ：１３
	'
	'=================================================================
	Public Function CardSet_check(ByRef checkType As Short) As Short
		Dim Chk As Short
		
		Chk = 0
		' With checkType 0, focus moves to cmdPrint and queued messages are processed before the
		' checks; any other value goes straight to the checks.
		If checkType = 0 Then
			'表示して下さいメッセージに伴うチェックならば
			cmdPrint.Focus()
            Application.DoEvents()

        End If

        If EditCol <> 0 And EditRow <> 0 Then
            If 個人_Adjust(EditRow, EditCol) <> 0 Then
                Chk = -1
                GoTo Exit_Fun
            End If
        End If

        ' When the user answers No (1), the buffer is reloaded and the function still returns 0,
        ' so the caller proceeds. Only a rejected adjustment or Cancel returns -1.
        Dim opt As Short
        opt = Me.CardSet_Save(True)
        If opt = 1 Then
            Call CardEdit_Start()
        ElseIf opt = -1 Then
            Chk = -1
            GoTo Exit_Fun
        End If

        ChangeFlag = False

Exit_Fun:
        CardSet_check = Chk
	End Function
	
	'=================================================================
	'        機能： 編集［カード番号登録処理］
	'    機能説明： ワークエリアに変更結果をセットする
	'      返り値： 0 : ＯＫ
	'               1 : やり直し
	'               -1: 中止
	'      機能ｺｰﾄﾞ：１３
	'
	'=================================================================
	Private Function CardSet_Save(ByRef saveKaku As Boolean) As Short
		Dim Save As Short
		Dim i As Short
		
		Save = 0

        '対象画面のデータを編集エリアに取込
        Call 対象_dataset()

        ' Without ChangeFlag the function returns 0 without prompting or writing. With saveKaku
        ' False, the prompt is skipped and the data is written directly.
        If ChangeFlag = True Then
            Dim opt As Integer
            If saveKaku = True Then
                '確認メッセージ（保存しますか？）
                opt = MsgBox("変更した内容を保存します。よろしいですか？", MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question, "カード番号登録")
                ' Only the No and Cancel answers are tested; any other answer falls through to the
                ' write.
                If opt = MsgBoxResult.No Then
                    Save = 1
                    GoTo Exit_Fun
                ElseIf opt = MsgBoxResult.Cancel Then
                    Save = -1
                    GoTo Exit_Fun
                End If
            End If
            'ワークエリアにセット
            For i = 0 To 299
                個人(i).社員番号 = 個人_Edit(i).社員番号
                個人(i).氏名 = 個人_Edit(i).氏名
                個人(i).機器 = 個人_Edit(i).機器
                個人(i).端末番号 = 個人_Edit(i).端末番号
                個人(i).カード番号 = 個人_Edit(i).カード番号
                個人(i).区分 = 個人_Edit(i).区分
                個人(i).対象 = 個人_Edit(i).対象
                個人(i).ＩＤ = 個人_Edit(i).ＩＤ
            Next i

            'DB更新
            Call 個人_TBL_Write()

            ChangeFlag = False
            ' These forms are closed after every write of the table.
            frmKojinEdit.Close()
            frmListEdit.Close()
            frmFileOut.Close()
            frmListPrint.Close()
            frmMasSet.Close()

        End If
Exit_Fun: 
		CardSet_Save = Save
	End Function
	
	'=================================================================
	'        機能： セット（対象データ）
	'    機能説明： セットすると、編集エリアに自動調整の結果をセットする
	'      返り値： 0 : ＯＫ
	'               1 or 2 : 調整前の値をセット
	'
	'=================================================================
	Private Function 個人_Adjust(ByVal Row As Integer, ByVal Col As Integer) As Short
		Dim Chk As Short
		
		' Column 3 goes to カード番号_Adjust and column 5 to 対象_Adjust; any other column yields 0
		' without checks.
		Select Case Col
			Case 3
				Chk = カード番号_Adjust(Row)
			Case 5
				Chk = 対象_Adjust(Row)
		End Select
		' A nonzero result outside column 5 stores the cell in ReEntryRow/ReEntryCol and starts
		' tmrReEntry, whose tick clears EditCol.
		If Chk <> 0 Then
			If Col = 5 Then
			Else
				ReEntryRow = Row
				ReEntryCol = Col
				tmrReEntry.Enabled = True
			End If
		End If
		個人_Adjust = Chk
	End Function
	
	'=================================================================
	'        機能： カード番号
	'    機能説明： セットすると、空白以外は数字のみになる。
	'      返り値： 0 : ＯＫ
	'               1 : 調整前の値をセット
	'
	'=================================================================
	Private Function カード番号_Adjust(ByVal Row As Integer) As Short
		Dim Chk As Short
		Dim tblNum As Short
		
		カード番号_Adjust = Chk
	End Function
	
	'=================================================================
	'        機能： 対象
	'    機能説明： ””を代入
	'
	'
	'=================================================================
	Private Function 対象_Adjust(ByVal Row As Integer) As Short
		Dim i As Short
		Dim 対象 As String
		Dim Chk As Short
		
		対象 = ""
        Chk = 0

        ' Any 対象 value other than an empty string is replaced with an empty string and ChangeFlag
        ' is set, so the next save writes it. The result is 0 in both cases.
        If 個人_Edit(Row - 1).対象 <> 対象 Then
            個人_Edit(Row - 1).対象 = 対象
            ChangeFlag = True
        End If

        対象_Adjust = Chk
    End Function
End Class
