' Edits a table of up to 300 records: it copies the shared 個人 array into the private 個人_Edit
' buffer, shows the buffer in GridMasSet, and writes it back only when MasSet_Save runs. While the
' user edits, EditCol/EditRow name the cell whose value is still unchecked. When focus moves on
' (another cell begins editing, a row is entered, a button is pressed), 個人_Adjust runs that
' column's check, which validates the grid value, copies it into 個人_Edit and sets ChangeFlag. A
' rejected value arms tmrReEntry, which selects the offending cell again once the current event
' has finished. MasterEdit_Start reloads buffer and grid from 個人; 個人_delete and 個人_disp shift rows
' and redraw them.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class frmMasSet
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' True once any check has written a differing value into 個人_Edit; MasSet_Save asks and writes
	''' only while it is True, and it is cleared after a save or a reload.
	''' </summary>
	Private ChangeFlag As Boolean
	''' <summary>
	''' EditCol/EditRow mark the cell still awaiting its check; EditCol = NO_GridCol or EditRow &lt;
	''' 0 means none is pending. ReEntryCol/ReEntryRow hold the cell tmrReEntry will reselect. The
	''' Const_CELL values are pixel offsets measured in Load for hit-testing the header in
	''' MouseDown.
	''' </summary>
	Private EditCol, EditRow, ReEntryCol, ReEntryRow, Const_CELL_0_Y, Const_CELL_0_X, Const_CELL_1_X As Integer
	''' <summary>
	''' Index 0 is the left edge and index 1 the right edge, in pixels, of the 対象 column header.
	''' </summary>
	Private Const_CELL_8_X(1) As Integer
	''' <summary>
	''' Count of rows whose 削除マーク is 1; cmdDelete is enabled only while it is nonzero.
	''' </summary>
	Private deleteCnt As Short
	''' <summary>
	''' Indexes 0 to 300: entries 0 to 299 match grid rows, and 個人_delete reads entry 300 as the
	''' source when shifting into row 299.
	''' </summary>
	Private 個人_Edit(300) As 個人_TBL
	''' <summary>
	''' Cleared only when Load reaches the end of its setup without raising an error.
	''' </summary>
	Public FormIniFlag As Boolean '初期処理実行中 True
	
	''' <summary>
	''' Number of rows taken as visible at once; tmrKeyRetMov and MouseDown use it to decide when
	''' and how far to scroll.
	''' </summary>
	Const ViewingRowCount As Short = 16
	''' <summary>
	''' Grid column indexes. NO_GridCol (0) also serves as the "nothing pending" value of EditCol.
	''' </summary>
	Const NO_GridCol As Short = 0
	Const 削除_GridCol As Integer = 1
	Const 社員番号_GridCol As Short = 2
	Const 氏名_GridCol As Short = 3
	Const 機器_GridCol As Short = 4
	Const 端末番号_GridCol As Short = 5
	Const カード番号_GridCol As Short = 6
	Const 区分_GridCol As Short = 7
	Const 対象_GridCol As Short = 8
	
	''' <summary>
	''' Marks initialisation as in progress; Load clears the flag when its setup completes.
	''' </summary>
	Private Sub Form_Initialize_Renamed()
		FormIniFlag = True
	End Sub
	
	''' <summary>
	''' Order matters here: rows must exist before cell sizes are read from row 0, and both must
	''' happen before MasterEdit_Start fills rows 0 to 299.
	''' </summary>
	Private Sub frmMasSet_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' Mono makes the binding context when a combo cell first asks for it and rebinds the grid
		' then, which moves the current cell to the first cell; one made here keeps the grid as is.
		Me.BindingContext = New System.Windows.Forms.BindingContext()
		
		' Adds the 300 rows that every later loop over indexes 0 to 299 relies on.
		Call SetGridMasSetAll()
		
		' Any error from here on shows エラー表示 and skips both the reload and the clearing of
		' FormIniFlag.
		On Error GoTo L0
		
		Me.Top = VB6.TwipsToPixelsY(0)
		Me.Left = VB6.TwipsToPixelsX(0)

		ChangeFlag = False
		
		deleteCnt = 0
		EditCol = 0
		' -1 means no cell is waiting for its check, so the first cell change runs none.
		EditRow = -1
		' Header height; a mouse Y below this value lies inside the column header row.
		Const_CELL_0_Y = Me.GridMasSet.TopLeftHeaderCell.Size.Height
		Const_CELL_0_X = Me.GridMasSet.Item(0, 0).Size.Width
		Const_CELL_1_X = Const_CELL_0_X + Me.GridMasSet.Item(1, 0).Size.Width
        ' Summing the widths of columns 0 to 7 gives the left edge of column 8. Example: with
        ' every column 50 pixels wide, Const_CELL_1_X = 100, Const_CELL_8_X(0) = 400 and
        ' Const_CELL_8_X(1) = 450.
        Const_CELL_8_X(0) = Const_CELL_1_X + Me.GridMasSet.Item(2, 0).Size.Width + Me.GridMasSet.Item(3, 0).Size.Width + Me.GridMasSet.Item(4, 0).Size.Width + Me.GridMasSet.Item(5, 0).Size.Width + Me.GridMasSet.Item(6, 0).Size.Width + Me.GridMasSet.Item(7, 0).Size.Width
        Const_CELL_8_X(1) = Const_CELL_8_X(0) + Me.GridMasSet.Item(8, 0).Size.Width

		Call MasterEdit_Start()
		
		FormIniFlag = False

        Exit Sub

L0: 
		Call エラー表示()
	End Sub

    ''' <summary>
    ''' Each time the form is activated it selects the 社員番号 cell of row 0; DoEvents lets the grid
    ''' process that selection at once.
    ''' </summary>
    Private Sub frmMasSet_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated

        Me.GridMasSet.Item(2, 0).Selected = True

        System.Windows.Forms.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Cancel is written back with the same value it was read with, so this handler never blocks a
    ''' close.
    ''' </summary>
    Private Sub frmMasSet_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason

        eventArgs.Cancel = Cancel

    End Sub
	
	''' <summary>
	''' Commits the pending cell, saves after asking, reloads, checks for records and printers, then
	''' prints through a chosen printer. That printer is made the system default only while printing
	''' runs, and the previous default is restored afterwards, also on error.
	''' </summary>
	Private Sub cmdPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrint.Click

		On Error GoTo L0
		
		' A new PrintDocument starts with the default printer, so this name is the default to be
		' restored later.
		Dim LocalPrinterName As String
		Dim LocalPrinter As System.Drawing.Printing.PrintDocument
		LocalPrinter = New System.Drawing.Printing.PrintDocument
		LocalPrinterName = LocalPrinter.PrinterSettings.PrinterName
		Dim objNetwork As Object
		Dim NetworkType As System.Type
		
		Dim i, ret As Short
        ' The WScript.Network COM object supplies SetDefaultPrinter, which is called late-bound
        ' through reflection.
        NetworkType = CreateObject("WScript.Network").GetType()
        objNetwork = System.Activator.CreateInstance(NetworkType)


        ' A rejected pending value stops the print; tmrReEntry then takes the user back to that
        ' cell.
        If EditCol <> NO_GridCol And EditRow >= 0 Then
            If 個人_Adjust(EditRow, EditCol) Then
                Exit Sub
            End If
        End If

        ' -1 means the user cancelled the save prompt, which abandons printing; 0 and 1 both
        ' continue.
        ret = MasSet_Save(True)
		If ret = 1 Then
			ChangeFlag = False
		ElseIf ret = - 1 Then 
			Exit Sub
		Else
			ChangeFlag = False
		End If
		
		' Rebuilds 個人_Edit and the grid from 個人, so edits declined at the save prompt are dropped
		' before printing.
		Call MasterEdit_Start()
		
		個人総数 = 個人_TBL_Read(0)
		' With no records there is nothing to print, so the user is told and focus stays on the
		' print button.
		If 個人総数 = 0 Then
			'UPGRADE_NOTE: メソッド MsgBox のアップグレードについて詳しくは、'ms-help://MS.VSCC.3.0/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
			MsgBox("個人マスターに対象となるデータが存在しません。" & VB.Chr(13) & VB.Chr(10) & "個人マスターを登録して下さい。", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "個人マスタ登録")
			Call cmdPrint.Focus()
			Exit Sub
		End If
		
		'UPGRADE_ISSUE: Printers プロパティの適用回数がアップグレード後には異なる可能性があります。 詳細は 'ms-help://MS.VSCC.3.0/dv_commoner/local/redirect.htm?keyword="CF4BC60A-A027-47D1-A590-B4B83B61ACC8"' をクリックしてください。
		If Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6.Printers.Count < 1 Then
			'UPGRADE_NOTE: メソッド MsgBox のアップグレードについて詳しくは、'ms-help://MS.VSCC.3.0/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
			MsgBox("プリンタがインストールされていません。" & VB.Chr(13) & VB.Chr(10) & "プリンタをインストールした後に、この作業を行って下さい。", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "印刷")
			Exit Sub
		End If

		With CommonDialog1Print
			.AllowPrintToFile = False
			.AllowSelection = False
		End With
		
		' Cancelling the dialog ends here, before the default printer has been touched.
		If CommonDialog1Print.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then Exit Sub
		
		' The dialog's printer becomes the system default for the print loop; the remembered name
		' is set back after it.
		Call NetworkType.InvokeMember("SetDefaultPrinter", System.Reflection.BindingFlags.InvokeMethod, Nothing, objNetwork, New Object() {CommonDialog1Print.PrinterSettings.PrinterName})
		
		
		Cursor = System.Windows.Forms.Cursors.WaitCursor
		
		'UPGRADE_WARNING: プリント プロパティに新しい動作が適用されました。 詳細は 'ms-help://MS.VSCC.3.0/dv_commoner/local/redirect.htm?keyword="093C2DF0-E5AC-475D-8ABA-51D4CAF84B79"' をクリックしてください。
		印刷指示.Type = 2
        ' One print call per requested copy: Copies = 3 gives three calls.
        For i = 1 To CommonDialog1Print.PrinterSettings.Copies
            Call PrintOut.印刷出力()
        Next

        Cursor = System.Windows.Forms.Cursors.Default

        Call NetworkType.InvokeMember("SetDefaultPrinter", System.Reflection.BindingFlags.InvokeMethod, Nothing, objNetwork, New Object() {LocalPrinterName})

		Exit Sub
		
		
L0: 
		' Error 32755 ends with no message, 482 gets the printer-side message, and any other
		' number a generic one that includes the error number and description.
		Select Case Err.Number
			Case 32755
			Case 482 '  手動にてキャンセルを行なった場合の処理と印刷時失敗処理
                MsgBox("印刷指示がユーザーによりキャンセルされたか、" & vbCrLf & "プリンタ側にてなんらかのエラーが発生しました。" & vbCrLf & "エラーの場合は、プリンターに詳細情報が" & vbCrLf & "表示されている可能性があります。" & vbCrLf & "表示のない場合は、コンピューターとプリンター間の" & vbCrLf & "接続が切断されていないことを確認してください。" & vbCrLf & "Error=" & VB6.Format(Err.Number) & vbCrLf & Err.Description, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "印刷エラー")

				
			Case Else
                MsgBox("印刷エラーが発生しました。" & vbCrLf & "Error=" & VB6.Format(Err.Number) & vbCrLf & Err.Description, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "勤務区分 設定")

		End Select
		
		' Restores the remembered default printer when the name held by LocalPrinter differs from
		' it, and resets the cursor on every error path.
		If LocalPrinter.PrinterSettings.PrinterName <> LocalPrinterName Then
			Call NetworkType.InvokeMember("SetDefaultPrinter", System.Reflection.BindingFlags.InvokeMethod, Nothing, objNetwork, New Object() {LocalPrinterName})
		End If
		Cursor = System.Windows.Forms.Cursors.Default
		
    End Sub

    ''' <summary>
    ''' Deletes every row whose delete mark is set, then redraws the grid, clears the count and
    ''' flags the table as changed.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
        Dim i, ret, row As Integer

        ' A rejected pending value blocks deletion, because the shift would move the wrong data.
        If EditCol <> NO_GridCol And EditRow >= 0 Then
            If 個人_Adjust(EditRow, EditCol) Then
                Exit Sub
            End If
        End If

        ' Check box states are pulled into the buffer first, since 個人_disp redraws from the buffer
        ' after the shift.
        Call 対象_dataset()

        ' Walking from 299 down keeps marked rows not yet visited at their indexes. Example: with
        ' marks on rows 3 and 4, ascending order would move row 4 into 3 after the first delete
        ' and then skip it; descending deletes 4, then 3.
        For i = 299 To 0 Step -1
            If 個人_Edit(i).削除マーク = 1 Then
                Call 個人_delete(i)
                ' Ends as the lowest deleted index, since the loop runs downward; with no marks it
                ' stays 0.
                row = i

            End If
        Next

        Call 個人_disp()
        deleteCnt = 0
        cmdDelete.Enabled = False
        ChangeFlag = True

        ' Selects the cell at the current column on that row, so the user sees where rows moved
        ' up.
        GridMasSet.Item(GridMasSet.CurrentCellAddress.X, row).Selected = True


    End Sub

    ''' <summary>
    ''' Checks the pending cell, saves after asking, and reloads unless the user cancelled.
    ''' </summary>
    Private Sub cmdSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSet.Click
        Dim ret As Short

        If EditCol <> NO_GridCol And EditRow >= 0 Then
            If 個人_Adjust(EditRow, EditCol) Then
                Exit Sub
            End If
        End If
        '
        With Me
            ' A result of 1 (declined) also reaches the reload, which drops the unsaved edits.
            ret = .MasSet_Save(True)
            If ret = -1 Then
                Exit Sub
            End If
            ChangeFlag = False
            Call MasterEdit_Start()

        End With

    End Sub

    ''' <summary>
    ''' One-shot: the timer turns itself off on each tick. It checks a pending 対象 cell, then moves
    ''' selection to column 0 of the next row.
    ''' </summary>
    Private Sub tmrKeyRetMov_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmrKeyRetMov.Tick
        Dim i, ret As Integer


        tmrKeyRetMov.Enabled = False
        If EditCol = 対象_GridCol And EditRow >= 0 Then
            If 個人_Adjust(EditRow, 対象_GridCol) Then
                Exit Sub
            End If
        End If

        ' Row 299 is the last row, so there is no next row to move to.
        If GridMasSet.CurrentCellAddress.Y < 299 Then
            i = GridMasSet.FirstDisplayedCell.RowIndex

            ' Scrolls one row once the target row reaches the last visible line. Example: first
            ' displayed row 10 and ViewingRowCount 16 give 25, so moving from row 24 sets the
            ' first displayed row to 11.
            If GridMasSet.CurrentCellAddress.Y + 1 >= i + ViewingRowCount - 1 Then
                GridMasSet.FirstDisplayedScrollingRowIndex = i + 1

            End If
            GridMasSet.Item(0, GridMasSet.CurrentCellAddress.Y + 1).Selected = True
        End If

    End Sub

    ''' <summary>
    ''' One-shot timer that selects ReEntryCol/ReEntryRow again after a rejected value.
    ''' </summary>
    Private Sub tmrReEntry_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmrReEntry.Tick

        tmrReEntry.Enabled = False
        ' EditCol is held at NO_GridCol while reselecting, so grid events raised by the selection
        ' run no check of their own.
        EditCol = 0
        Try
            ' Lets pending grid events finish before the selection is changed.
            System.Windows.Forms.Application.DoEvents()
            GridMasSet.Item(ReEntryCol, ReEntryRow).Selected = True
            ' The re-entered cell becomes pending again, so its check reruns when the user leaves
            ' it.
            EditCol = ReEntryCol
            EditRow = ReEntryRow
            ReEntryCol = 0
            ReEntryRow = 0
        Catch ioex As System.InvalidOperationException
            '=====例外をログファイルへ書き込み
            Dim tmp As String = ioex.ToString
            ' Both exception branches log the full text through ErrorLogFile_Write and then show
            ' it, leaving EditCol at NO_GridCol.
            Call ErrorLogFile_Write(tmp)
            '=====例外メッセージを表示
            'UPGRADE_NOTE: メソッド MsgBox のアップグレードについて詳しくは、'ms-help://MS.VSCC.3.0/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
            MsgBox("例外が発生しました。" & ioex.ToString, MsgBoxStyle.Exclamation, "個人マスタ登録")
        Catch ex2 As System.Exception
            '例外が発生した時の処理
            '=====例外をログファイルへ書き込み
            '=====例外メッセージを表示
            Dim str As String = "another Exception" & ex2.ToString
            Call ErrorLogFile_Write(str)
            'UPGRADE_NOTE: メソッド MsgBox のアップグレードについて詳しくは、'ms-help://MS.VSCC.3.0/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
            MsgBox("例外が発生しました。" & ex2.ToString, MsgBoxStyle.Exclamation, "個人マスタ登録")
        End Try

    End Sub

    ''' <summary>
    ''' Reloads 個人, copies rows 0 to 299 into 個人_Edit, fills every grid row, resets delete marks and
    ''' deleteCnt, and disables cmdDelete.
    ''' </summary>
    Sub MasterEdit_Start()
        Dim recCnt, i As Integer
        Dim department, sect As ArrayList

        個人総数 = 個人_TBL_Read(0)


        For i = 0 To 299
            個人_Edit(i).社員番号 = 個人(i).社員番号
            個人_Edit(i).氏名 = 個人(i).氏名
            個人_Edit(i).機器 = 個人(i).機器
            個人_Edit(i).端末番号 = 個人(i).端末番号
            個人_Edit(i).カード番号 = 個人(i).カード番号
            個人_Edit(i).区分 = 個人(i).区分
            ' A row without both a 社員番号 and a カード番号, after trimming, is loaded with 対象 "0"
            ' whatever 個人 holds, so such a row never starts checked.
            If Trim(個人(i).社員番号) = "" Or Trim(個人(i).カード番号) = "" Then
                個人_Edit(i).対象 = CStr(0)
            Else
                個人_Edit(i).対象 = 個人(i).対象
            End If
        Next i

        ' 区分 choices are "01" to "09"; the 機器 list below holds a single choice.
        sect = New ArrayList()
        Call sect.Add("01")
        Call sect.Add("02")
        Call sect.Add("03")
        Call sect.Add("04")
        Call sect.Add("05")
        Call sect.Add("06")
        Call sect.Add("07")
        Call sect.Add("08")
        Call sect.Add("09")
        区分DataGridViewComboBoxColumn.DataSource = sect
        区分DataGridViewComboBoxColumn.DisplayMember = ""
        
        department = New ArrayList
        Call department.Add("Calcolo100")
        機器DataGridViewComboBoxColumn.DataSource = department
        機器DataGridViewComboBoxColumn.DisplayMember = ""

        For i = 0 To 299


            ' Column 0 shows a 1-based row number: row 0 shows "1".
            GridMasSet.Item(0, i).Value = (i + 1).ToString
            GridMasSet.Item(削除_GridCol, i).Value = False
            
            GridMasSet.Item(社員番号_GridCol, i).Value = 個人_Edit(i).社員番号
            GridMasSet.Item(氏名_GridCol, i).Value = 個人_Edit(i).氏名

            ' Mono gives a column's DataSource only to cells made afterwards and lists nothing from
            ' it without a ValueMember, so each row's combo cells get the choices as items here.
            CType(GridMasSet.Item(機器_GridCol, i), DataGridViewComboBoxCell).Items.Clear()
            ' Each cell's item list is cleared before the choices are added, so repeated reloads
            ' do not stack duplicates.
            CType(GridMasSet.Item(機器_GridCol, i), DataGridViewComboBoxCell).Items.AddRange(department.ToArray())
            CType(GridMasSet.Item(区分_GridCol, i), DataGridViewComboBoxCell).Items.Clear()
            CType(GridMasSet.Item(区分_GridCol, i), DataGridViewComboBoxCell).Items.AddRange(sect.ToArray())
            ' Items are filled before the value is set.
            GridMasSet.Item(機器_GridCol, i).Value = 個人_Edit(i).機器
            GridMasSet.Item(カード番号_GridCol, i).Value = 個人_Edit(i).カード番号
            GridMasSet.Item(区分_GridCol, i).Value = 個人_Edit(i).区分
            If 個人_Edit(i).対象 = "1" Then
                GridMasSet.Item(対象_GridCol, i).Value = True
            Else
                GridMasSet.Item(対象_GridCol, i).Value = False
            End If
            個人_Edit(i).削除マーク = 0

        Next i

        deleteCnt = 0
        cmdDelete.Enabled = False
        ' The 端末番号 column is made read-only, and every row then shows "01" in it, whatever 個人_Edit
        ' holds.
        Me.端末番号DataGridViewButtonColumn.ReadOnly = True

        For i = 0 To 299
            GridMasSet.Item(端末番号_GridCol, i).Value = "01"
        Next i

    End Sub

    ''' <summary>
    ''' Redraws all 300 rows from 個人_Edit, including delete marks, without rebuilding the combo item
    ''' lists. Callers use it after 個人_delete has shifted the buffer.
    ''' </summary>
    Private Sub 個人_disp()
        Dim j As Integer
        
        For j = 0 To 299

            GridMasSet.Item(社員番号_GridCol, j).Value = 個人_Edit(j).社員番号
            GridMasSet.Item(氏名_GridCol, j).Value = 個人_Edit(j).氏名

            GridMasSet.Item(機器_GridCol, j).Value = 個人_Edit(j).機器
            GridMasSet.Item(端末番号_GridCol, j).Value = 個人_Edit(j).端末番号
            GridMasSet.Item(カード番号_GridCol, j).Value = 個人_Edit(j).カード番号
            GridMasSet.Item(区分_GridCol, j).Value = 個人_Edit(j).区分
            If 個人_Edit(j).対象 = "1" Then
                GridMasSet.Item(対象_GridCol, j).Value = True
            Else
                GridMasSet.Item(対象_GridCol, j).Value = False
            End If

            ' 削除マーク 0 shows an unchecked delete box; any other value shows it checked.
            If 個人_Edit(j).削除マーク = 0 Then
                GridMasSet.Item(1, j).Value = False
            Else
                GridMasSet.Item(1, j).Value = True
            End If

        Next j

        ' As in MasterEdit_Start, the 端末番号 values written above are then replaced with "01" in
        ' every row.
        Me.端末番号DataGridViewButtonColumn.ReadOnly = True

        For j = 0 To 299

            GridMasSet.Item(端末番号_GridCol, j).Value = "01"

        Next j


    End Sub

    ''' <summary>
    ''' Copies the committed check box state of every row into 個人_Edit.対象 as "1" or "0". It does not
    ''' set ChangeFlag, and CBool treats an empty cell as unchecked.
    ''' </summary>
    Private Sub 対象_dataset()
        Dim i As Integer

        For i = 0 To 299
            If Not CBool(GridMasSet.Item(対象_GridCol, i).Value) Then
                If 個人_Edit(i).対象 <> "0" Then
                    個人_Edit(i).対象 = "0"
                End If
            Else
                If 個人_Edit(i).対象 <> "1" Then
                    個人_Edit(i).対象 = "1"
                End If
            End If
        Next i


    End Sub

    ''' <summary>
    ''' Removes row Row from 個人_Edit by copying each following entry up one place, then resets row
    ''' 299 to defaults. Example: Row = 5 copies 6 into 5, and so on through 300 into 299. It
    ''' neither redraws nor sets ChangeFlag; callers do both.
    ''' </summary>
    Private Sub 個人_delete(ByVal Row As Integer)
        Dim i As Integer

        ' After this loop i is 300, so i - 1 addresses row 299.
        For i = Row To 299
            個人_Edit(i).社員番号 = 個人_Edit(i + 1).社員番号
            個人_Edit(i).氏名 = 個人_Edit(i + 1).氏名
            個人_Edit(i).機器 = 個人_Edit(i + 1).機器
            個人_Edit(i).端末番号 = 個人_Edit(i + 1).端末番号
            個人_Edit(i).カード番号 = 個人_Edit(i + 1).カード番号
            個人_Edit(i).区分 = 個人_Edit(i + 1).区分
            個人_Edit(i).対象 = 個人_Edit(i + 1).対象
            個人_Edit(i).削除マーク = 個人_Edit(i + 1).削除マーク
        Next i

        個人_Edit(i - 1).社員番号 = ""
        個人_Edit(i - 1).氏名 = ""
        個人_Edit(i - 1).端末番号 = "01"
        個人_Edit(i - 1).機器 = "Calcolo100"
        個人_Edit(i - 1).カード番号 = ""
        個人_Edit(i - 1).区分 = "01"
        個人_Edit(i - 1).対象 = "0"
        個人_Edit(i - 1).削除マーク = 0

        ' Recounts marks from scratch, since the shift moved marked rows and may have removed one.
        deleteCnt = 0
        For i = 0 To 299
            If 個人_Edit(i).削除マーク = 1 Then deleteCnt = deleteCnt + 1
        Next i

    End Sub

    ''' <summary>
    ''' Returns 0 when the pending cell passes and the save is done, skipped or declined, and -1
    ''' when the cell is rejected or the save prompt is cancelled.
    ''' </summary>
    Public Function MasSet_check(ByRef checkType As Short) As Short
        '入力不可能データに対する調整
        Dim i, j, ret As Short
        ' check           処理
        ' カラム  0(検索のみ) 1（該当行以降）  2（印刷時）
        ' DOBチェック有り,    チェック無し,    DOBチェック有り,
        ' 名寄チェックあり,   チェック無し,    名寄チェックなし
        Dim ret2 As Integer
        MasSet_check = 0

        ' Type 0 moves focus off the grid first, and DoEvents lets the grid end its edit before
        ' the check runs.
        If checkType = 0 Then
            Call cmdPrint.Focus()
            System.Windows.Forms.Application.DoEvents()
        End If

        If EditCol <> NO_GridCol And EditRow >= 0 Then
            If 個人_Adjust(EditRow, EditCol) Then
                MasSet_check = -1
                Exit Function
            End If
        End If
        With Me
            ret = .MasSet_Save(True)
            ' A declined save (1) reloads, discarding the edits; a completed or unneeded save (0)
            ' leaves the grid as it is.
            If ret = 1 Then
                Call MasterEdit_Start()
            ElseIf ret = - 1 Then 
                MasSet_check = - 1
                Exit Function
            End If
            ChangeFlag = False

            ' Clears the pending cell so later events run no check for it.
            .EditCol = 0

        End With

    End Function

    ''' <summary>
    ''' Returns 0 when nothing changed or after writing, 1 when the user answers No, and -1 on
    ''' Cancel. With saveKaku False it writes without asking. Only rows 0 to 299 are copied, and
    ''' delete marks are never written.
    ''' </summary>
    Private Function MasSet_Save(ByRef saveKaku As Boolean) As Short
        Dim column, i As Short

        MasSet_Save = 0
        ' Check box states are pulled in first so the write carries them.
        Call 対象_dataset()

        If ChangeFlag Then
            If saveKaku Then
                ' Only No and Cancel are handled; any other answer falls through to the write.
                Select Case MsgBox("変更した内容を保存します。よろしいですか？", MsgBoxStyle.OKCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question, "個人マスタ登録")
                    Case MsgBoxResult.No
                        MasSet_Save = 1
                        Exit Function
                    Case MsgBoxResult.Cancel
                        MasSet_Save = - 1
                        Exit Function
                End Select
            End If

            For column = 0 To 299
                個人(column).社員番号 = 個人_Edit(column).社員番号
                個人(column).氏名 = 個人_Edit(column).氏名
                個人(column).機器 = 個人_Edit(column).機器
                個人(column).端末番号 = 個人_Edit(column).端末番号
                個人(column).カード番号 = 個人_Edit(column).カード番号
                個人(column).区分 = 個人_Edit(column).区分
                個人(column).対象 = 個人_Edit(column).対象


            Next column

            ' After 個人_TBL_Write the other listed forms are closed.
            Call 個人_TBL_Write()
            ChangeFlag = False

            frmKojinEdit.Close()
            frmListEdit.Close()
            frmFileOut.Close()
            frmListPrint.Close()
            frmCardSet.Close()
            frmTimeLogInf.Close()
        End If
    End Function

    ''' <summary>
    ''' Dispatches to the check for column Col; a nonzero result means the value was rejected.
    ''' Columns 0 and 1 have no check and give 0.
    ''' </summary>
    Private Function 個人_Adjust(ByVal Row As Integer, ByVal Col As Integer) As Short
        Dim i As Short

        i = 0
        Select Case Col
            Case 社員番号_GridCol
                i = 社員番号_Adjust(Row)
            Case 氏名_GridCol
                i = 氏名_Adjust(Row)
            Case 機器_GridCol
                i = 機器_Adjust(Row)
            Case 端末番号_GridCol
                i = 端末番号_Adjust(Row)
            Case カード番号_GridCol
                i = カード番号_Adjust(Row)
            Case 区分_GridCol
                i = 区分_Adjust(Row)
            Case 対象_GridCol
                i = 対象_Adjust(Row)
        End Select
        ' For 対象 a rejection arms no timer; every other rejected column schedules tmrReEntry to
        ' reselect the cell after the current event.
        If i Then
            If Col = 対象_GridCol Then
                'Checkbox system is enough. if you want to do timer method, please see 対象_GridColjisshi
            Else
                ReEntryRow = Row
                ReEntryCol = Col
                tmrReEntry.Enabled = True
            End If
        End If
        個人_Adjust = i
    End Function

    ''' <summary>
    ''' Always returns 0; the delete column has no value check.
    ''' </summary>
    Private Function 削除_Adjust(ByVal Row As Integer) As Short
        Dim value As String
        Dim c1 As Short

        value = ""


        c1 = 0


        削除_Adjust = c1
    End Function

    ''' <summary>
    ''' Result codes: 0 accepted, 1 an existing number was cleared, 2 invalid, 3 duplicate. An
    ''' accepted number is zero-padded to six digits and written back into the cell and the buffer.
    ''' </summary>
    Private Function 社員番号_Adjust(ByVal Row As Integer) As Short
        Dim value1 As String
        Dim position As Integer
        Dim i As Short
        Dim c1 As Short
        value1 = ""

        c1 = 0

        If GridMasSet.Item(社員番号_GridCol, Row).Value Is Nothing = False Then
            If GridMasSet.Item(社員番号_GridCol, Row).Value.ToString.Trim <> "" Then
                value1 = Trim(GridMasSet.Item(社員番号_GridCol, Row).Value)
            End If
        End If


        ' Clearing a cell that had a number triggers the delete prompt; leaving an empty row empty
        ' is accepted with no change.
        If value1 = "" Then
            If 個人_Edit(Row).社員番号 <> "" Then
                c1 = 1
            End If

        ElseIf Len(value1) > 6 Then 
            ' More than six characters is rejected, e.g. "1234567".
            c1 = 2
        ElseIf IsNumeric(value1) = False Then 
            c1 = 2
        Else
            position = CInt(value1)
            ' Example: "42" becomes 42 and then "000042", which is written back to the cell before
            ' the zero and duplicate tests.
            value1 = VB6.Format(position, "000000")
            GridMasSet.Item(社員番号_GridCol, Row).Value = value1
            If position = 0 Then
                c1 = 2
            Else
                ' The duplicate test compares the padded value with the buffered numbers of every
                ' other row.
                For i = 0 To 299
                    If i <> Row And 個人_Edit(i).社員番号 <> "" Then
                        If 個人_Edit(i).社員番号 = value1 Then
                            c1 = 3
                            Exit For
                        End If
                    End If
                Next i

            End If

        End If

        If c1 = 0 Then
            If 個人_Edit(Row).社員番号 <> value1 Then
                個人_Edit(Row).社員番号 = value1
                ChangeFlag = True
            End If
        ElseIf c1 = 1 Then
            'UPGRADE_NOTE: メソッド MsgBox のアップグレードについて詳しくは、'ms-help://MS.VSCC.3.0/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
            c1 = MsgBox("この社員を削除しますが、よろしいですか？ " & VB.Chr(13) & VB.Chr(10) & "削除する社員：" & 個人_Edit(Row).社員番号, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "個人マスタ登録")
            If c1 = MsgBoxResult.Yes Then
                ' 対象_dataset runs before the shift so check box states move with their rows, and
                ' 個人_delete recounts deleteCnt before the button state is set.
                If 個人_Edit(Row).削除マーク = 1 Then deleteCnt = deleteCnt - 1
                Call 対象_dataset()
                個人_delete(Row)
                Call 個人_disp()

                If deleteCnt = 0 Then
                    cmdDelete.Enabled = False
                Else
                    cmdDelete.Enabled = True
                End If
                ChangeFlag = True

            Else
                ' Declining restores the buffered number in the cell.
                GridMasSet.Item(社員番号_GridCol, Row).Value = 個人_Edit(Row).社員番号
            End If

        ElseIf c1 = 2 Then 
            'UPGRADE_NOTE: メソッド MsgBox のアップグレードについて詳しくは、'ms-help://MS.VSCC.3.0/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
            MsgBox("社員番号を正しく入力してください。 " & VB.Chr(13) & VB.Chr(10) & "社員番号は、1～999999 迄の数字です。", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "個人マスタ登録")
        Else
            'UPGRADE_NOTE: メソッド MsgBox のアップグレードについて詳しくは、'ms-help://MS.VSCC.3.0/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
            MsgBox("同じ社員番号があります。 社員番号=" & value1, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "個人マスタ登録")

        End If

        社員番号_Adjust = c1
    End Function

    ''' <summary>
    ''' Copies the trimmed name into the buffer when it differs. Always returns 0, and an empty cell
    ''' becomes "".
    ''' </summary>
    Private Function 氏名_Adjust(ByVal Row As Integer) As Short
        Dim value As String
        Dim c1 As Short


        value = ""
        c1 = 0

        If GridMasSet.Item(氏名_GridCol, Row).Value Is Nothing = False Then
            If GridMasSet.Item(氏名_GridCol, Row).Value.ToString.Trim <> "" Then
                value = Trim(GridMasSet.Item(氏名_GridCol, Row).Value)
            End If
        End If

        If 個人_Edit(Row).氏名 <> value Then
            個人_Edit(Row).氏名 = value
            ChangeFlag = True
        End If

        氏名_Adjust = c1
    End Function

    ''' <summary>
    ''' Copies the trimmed combo value into the buffer when it differs; Trim of an empty cell gives
    ''' "". Always returns 0.
    ''' </summary>
    Private Function 機器_Adjust(ByVal Row As Integer) As Short
        Dim value As String
        Dim c1 As Short


        value = ""
        c1 = 0

        value = Trim(GridMasSet.Item(機器_GridCol, Row).Value)


        If 個人_Edit(Row).機器 <> value Then
            個人_Edit(Row).機器 = value
            ChangeFlag = True
        End If

        機器_Adjust = c1
    End Function

    ''' <summary>
    ''' Same pattern as 機器_Adjust for the read-only 端末番号 column; always returns 0.
    ''' </summary>
    Private Function 端末番号_Adjust(ByVal Row As Integer) As Short
        Dim value As String
        Dim c1 As Short


        value = ""
        c1 = 0

        value = Trim(GridMasSet.Item(端末番号_GridCol, Row).Value)


        If 個人_Edit(Row).端末番号 <> value Then
            個人_Edit(Row).端末番号 = value
            ChangeFlag = True
        End If

        端末番号_Adjust = c1
    End Function

    ''' <summary>
    ''' Result codes: 0 accepted, 22 invalid, 23 duplicate among checked rows. A valid number is
    ''' padded to nine digits and must lie between 1 and 100.
    ''' </summary>
    Private Function カード番号_Adjust(ByVal Row As Integer) As Short
        Dim value As String
        Dim posirion As Integer
        Dim i, c1 As Short


        c1 = 0

        value = ""
        If GridMasSet.Item(カード番号_GridCol, Row).Value Is Nothing = False Then
            If GridMasSet.Item(カード番号_GridCol, Row).Value.ToString.Trim <> "" Then
                value = Trim(GridMasSet.Item(カード番号_GridCol, Row).Value)
            End If
        End If

        ' Clearing an existing card unchecks this row's 対象 box, because a row without a card
        ' cannot be checked; the empty value is then accepted into the buffer.
        If value = "" Then
            If 個人_Edit(Row).カード番号 <> "" Then

                GridMasSet.Item(対象_GridCol, Row).Value = False
            End If
        ElseIf Len(value) > 9 Then 
            c1 = 22
        ElseIf IsNumeric(value) = False Then 
            c1 = 22
        Else
            posirion = CInt(value)

            ' Example: "7" becomes "000000007"; "101" passes the length and numeric tests but
            ' fails the range test and gives 22.
            value = VB6.Format(posirion, "000000000")
            GridMasSet.Item(カード番号_GridCol, Row).Value = value


            If 1 <= posirion And posirion <= 100 Then
                ' Duplicates matter only while this row's box is checked; the scan compares
                ' buffered cards of other rows whose 対象 box is checked.
                If GridMasSet.Item(対象_GridCol, Row).Value <> False Then
                    For i = 0 To 299
                        If i <> Row And 個人_Edit(i).カード番号 <> "" And GridMasSet.Item(対象_GridCol, i).Value <> False Then
                            If 個人_Edit(i).カード番号 = value Then
                                c1 = 23
                                Exit For
                            End If
                        End If
                    Next i

                End If
            Else
                c1 = 22
            End If
        End If

        If c1 = 0 Then
            If 個人_Edit(Row).カード番号 <> value Then
                個人_Edit(Row).カード番号 = value
                ChangeFlag = True
            End If
        ElseIf c1 = 22 Then 
            'UPGRADE_NOTE: メソッド MsgBox のアップグレードについて詳しくは、'ms-help://MS.VSCC.3.0/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
            MsgBox("カード番号を正しく入力してください。 " & VB.Chr(13) & VB.Chr(10) & "カード番号は、000000001～" & VB6.Format(100, "000000000") & " 迄の数字です。", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "個人マスタ登録")
        Else
            'UPGRADE_NOTE: メソッド MsgBox のアップグレードについて詳しくは、'ms-help://MS.VSCC.3.0/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
            MsgBox("既に対象の同じカード番号があります。 カード番号=" & value, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "個人マスタ登録")

        End If

        カード番号_Adjust = c1
    End Function

    ''' <summary>
    ''' Copies the trimmed 区分 value into the buffer when it differs; always returns 0.
    ''' </summary>
    Private Function 区分_Adjust(ByVal Row As Integer) As Short
        Dim value As String

        value = ""
        value = Trim(GridMasSet.Item(区分_GridCol, Row).Value)


        If 個人_Edit(Row).区分 <> value Then
            個人_Edit(Row).区分 = value
            ChangeFlag = True
        End If

        区分_Adjust = 0
    End Function

    ''' <summary>
    ''' Acts only after the current row has moved away from Row. A box whose value is not True gives
    ''' "1" and a scan for the same buffered card number; True gives "0". On a duplicate the box is
    ''' forced off, "0" is stored and 23 is returned.
    ''' </summary>
    Private Function 対象_Adjust(ByVal Row As Integer) As Short
        Dim value, str1 As String
        Dim i, c1 As Short


        value = ""
        str1 = ""
        c1 = 0

        If GridMasSet.CurrentCellAddress.Y <> Row Then
            value = Trim(GridMasSet.Item(カード番号_GridCol, Row).Value)
            If GridMasSet.Item(対象_GridCol, Row).Value <> True Then
                str1 = "1"
                If value <> "" Then
                    For i = 0 To 299
                        If i <> Row And 個人_Edit(i).カード番号 <> "" And GridMasSet.Item(対象_GridCol, Row).Value <> False Then
                            If 個人_Edit(i).カード番号 = value Then
                                c1 = 23
                                Exit For
                            End If
                        End If
                    Next i
                End If
                If c1 <> 0 Then
                    'UPGRADE_NOTE: メソッド MsgBox のアップグレードについて詳しくは、'ms-help://MS.VSCC.3.0/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
                    MsgBox("同じカード番号を同時に対象には出来ません。 カード番号=" & value, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "個人マスタ登録")
                    GridMasSet.Item(対象_GridCol, Row).Value = False
                    str1 = "0"
                End If
            Else
                str1 = "0"
            End If
            If 個人_Edit(Row).対象 <> str1 Then
                個人_Edit(Row).対象 = str1
                ChangeFlag = True
            End If
        End If

        対象_Adjust = c1
    End Function

    ''' <summary>
    ''' Before a cell enters edit mode, the check for the pending cell runs, unless that cell is the
    ''' one tmrReEntry is about to reselect, so its message is not shown twice. A rejection cancels
    ''' this edit; a pass clears EditCol.
    ''' </summary>
    Private Sub GridMasSet_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles GridMasSet.CellBeginEdit
        '1.前回のカラムのチェック 
        '2.古いカラムを照合し確定値でない場合は強制的に再度元に戻す
        '3.完了後に新しい 正しいカラムに選択を移す処理をすること
        If EditCol <> NO_GridCol And EditCol <> e.ColumnIndex And EditRow >= 0 Then
            If ReEntryCol <> EditCol Or ReEntryRow <> EditRow Then
                If 個人_Adjust(EditRow, EditCol) Then
                    e.Cancel = True
                Else
                    EditCol = NO_GridCol
                End If
            End If
        End If

        ' Column rules: 0 is never editable; 削除 and 社員番号 always are; data columns need a buffered
        ' 社員番号; 端末番号 also needs a 機器; 対象 needs both a 社員番号 and a カード番号. A number just typed counts
        ' only after its check has run.
        Select Case e.ColumnIndex
            Case NO_GridCol
                e.Cancel = True
                Exit Sub
            Case 削除_GridCol
            Case 氏名_GridCol, 機器_GridCol, 端末番号_GridCol, カード番号_GridCol, 区分_GridCol
                If 個人_Edit(e.RowIndex).社員番号 = "" Then
                    e.Cancel = True
                    Exit Sub
                End If
                Select Case e.ColumnIndex
                    Case 端末番号_GridCol
                        If 個人_Edit(e.RowIndex).機器 = "" Then
                            e.Cancel = True
                            Exit Sub
                        End If
                End Select
            Case 対象_GridCol
                If 個人_Edit(e.RowIndex).社員番号 = "" Or 個人_Edit(e.RowIndex).カード番号 = "" Then
                    e.Cancel = True
                    Exit Sub
                End If
        End Select

        ' Only a permitted edit reaches this point and becomes the pending cell.
        EditCol = e.ColumnIndex
        EditRow = e.RowIndex

    End Sub

    ''' <summary>
    ''' Entering any column from 社員番号 through 区分 starts editing at once with the text selected, but
    ''' only on a row whose 社員番号 cell is not blank.
    ''' </summary>
    Private Sub GridMasSet_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridMasSet.CurrentCellChanged
        If GridMasSet.CurrentCell Is Nothing = True Then
            Exit Sub
        End If
        Dim value As String = Trim(GridMasSet.Item(社員番号_GridCol, GridMasSet.CurrentCellAddress.Y).Value)
        If value <> "" Then
            If GridMasSet.CurrentCellAddress.X > 1 And GridMasSet.CurrentCellAddress.X < 対象_GridCol Then
                GridMasSet.BeginEdit(True)
            End If
        End If

        '入力待機カーソルである場合のみカーソルをスワップする
        If GridMasSet.CurrentCellAddress.X = 氏名_GridCol Then
            ' The 氏名 column gets IME mode 1 and every other column mode 0.
            Call ChangeIMEMode(CInt(GridMasSet.Handle), 1)
        Else
            Call ChangeIMEMode(CInt(GridMasSet.Handle), 0)
        End If


    End Sub

    ' Mono's grid never raises CurrentCellDirtyStateChanged nor sets IsCurrentCellDirty: a click on a
    ' check box there only changes the edited value and raises CellContentClick, taken here as the
    ' same change. The cell is dirty while its edited value differs from its value.
    Private Sub GridMasSet_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridMasSet.CurrentCellDirtyStateChanged, GridMasSet.CellContentClick
        ' The dirty test is true only while the cell is in edit mode and its edited value differs
        ' from its committed value.
        Dim Col As Integer = GridMasSet.CurrentCellAddress.X
        Dim Row As Integer = GridMasSet.CurrentCellAddress.Y
        Dim dirty As Boolean = GridMasSet.IsCurrentCellInEditMode AndAlso Not Object.Equals(GridMasSet.CurrentCell.EditedFormattedValue, GridMasSet.CurrentCell.FormattedValue)
        Dim value As String


        If Col = 削除_GridCol Then
            If dirty Then
                value = Trim(GridMasSet.Item(1, Row).Value)
                ' A committed check holds the TrueValue "1" on Windows and True under Mono.
                If value <> "1" And value <> "True" Then
                    GridMasSet.Item(1, Row).Value = True
                    個人_Edit(Row).削除マーク = 1
                    deleteCnt = deleteCnt + 1
                Else
                    GridMasSet.Item(1, Row).Value = False
                    個人_Edit(Row).削除マーク = 0
                    deleteCnt = deleteCnt - 1

                End If
                If deleteCnt = 0 Then
                    cmdDelete.Enabled = False
                Else
                    cmdDelete.Enabled = True

                End If
                ' Committing makes the edited and committed values equal again, so the next click
                ' is detected as a fresh change.
                GridMasSet.CommitEdit(DataGridViewDataErrorContexts.Commit)
            End If
        End If
        If Col = 対象_GridCol Then
            If dirty Then


                Dim c1, i As Short
                Dim str1, str2 As String

                c1 = 0

                value = Trim(GridMasSet.Item(カード番号_GridCol, Row).Value)
                ' A committed value other than True means the box is being checked; other rows
                ' whose committed box is not False are scanned for the same buffered card number.
                If GridMasSet.Item(対象_GridCol, Row).Value <> True Then
                    str2 = "1"

                    For i = 0 To 299
                        If i <> Row And 個人_Edit(i).カード番号 <> "" And GridMasSet.Item(対象_GridCol, i).Value <> False Then
                            If 個人_Edit(i).カード番号 = value Then
                                c1 = 23
                                Exit For
                            End If
                        End If
                    Next i
                    If c1 <> 0 Then
                        'UPGRADE_NOTE: メソッド MsgBox のアップグレードについて詳しくは、'ms-help://MS.VSCC.3.0/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
                        MsgBox("同じカード番号を同時に対象には出来ません。 カード番号=" & value, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "個人マスタ登録")
                        GridMasSet.Item(対象_GridCol, Row).Value = False
                        str2 = "0"
                        ' On a duplicate the box is forced off and the edit discarded, so the
                        ' buffer stores "0".
                        GridMasSet.CancelEdit()
                    End If
                Else
                    str2 = "0"
                End If
                If 個人_Edit(Row).対象 <> str2 Then
                    個人_Edit(Row).対象 = str2
                    ChangeFlag = True
                End If
                GridMasSet.CommitEdit(DataGridViewDataErrorContexts.Commit)
            End If

        End If
    End Sub

    ''' <summary>
    ''' PageUp, PageDown, Home and End are swallowed, and Up, Down and Enter keep the grid's
    ''' default. Left stops at 社員番号 outside edit mode; in edit mode Left from 区分 jumps to カード番号 and
    ''' Right from 区分 jumps to 対象.
    ''' </summary>
    Private Sub GridMasSet_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridMasSet.KeyDown
        Dim ScrollStartRow, i As Integer

        ScrollStartRow = GridMasSet.FirstDisplayedCell.RowIndex

        i = ScrollStartRow + ViewingRowCount - 1
        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.PageUp
                e.Handled = True
            Case System.Windows.Forms.Keys.PageDown
                e.Handled = True
            Case System.Windows.Forms.Keys.Left
                If GridMasSet.IsCurrentCellInEditMode = False Then
                    If GridMasSet.CurrentCellAddress.X = 社員番号_GridCol Then
                        e.Handled = True
                    End If
                Else
                    If GridMasSet.CurrentCellAddress.X = 区分_GridCol Then
                        e.Handled = True
                        GridMasSet.Item(カード番号_GridCol, GridMasSet.CurrentCellAddress.Y).Selected = True
                    ElseIf GridMasSet.CurrentCellAddress.X = 社員番号_GridCol Then
                    End If

                End If
            Case System.Windows.Forms.Keys.Right
                If GridMasSet.IsCurrentCellInEditMode = True Then
                    If GridMasSet.IsCurrentCellInEditMode = True Then
                        If GridMasSet.CurrentCellAddress.X = 区分_GridCol Then
                            e.Handled = True
                            GridMasSet.Item(対象_GridCol, GridMasSet.CurrentCellAddress.Y).Selected = True
                        ElseIf GridMasSet.CurrentCellAddress.X = 対象_GridCol Then
                        End If
                    End If

                End If

            Case System.Windows.Forms.Keys.Up
            Case System.Windows.Forms.Keys.Down
            Case System.Windows.Forms.Keys.End
                e.Handled = True
            Case System.Windows.Forms.Keys.Home
                e.Handled = True
                'editにフォーカスがある場合にnumChosenを0に変化させるキーを無効に
            Case System.Windows.Forms.Keys.Enter
            Case Else

        End Select


    End Sub

    ''' <summary>
    ''' While editing 社員番号 or カード番号, only digits and backspace (8) get through; any other key, e.g.
    ''' "a", is replaced by Chr(0) and marked handled.
    ''' </summary>
    Private Sub GridMasSet_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GridMasSet.KeyPress
        If GridMasSet.IsCurrentCellInEditMode = True Then
            Select Case e.KeyChar
                Case ChrW(8)
                Case Else
                    If GridMasSet.CurrentCellAddress.X = 社員番号_GridCol Or GridMasSet.CurrentCellAddress.X = カード番号_GridCol Then
                        If e.KeyChar < "0"c Or e.KeyChar > "9"c Then
                            e.KeyChar = ChrW(0)
                            e.Handled = True
                        End If
                    End If

            End Select
        End If
    End Sub

    ''' <summary>
    ''' A click inside the 対象 column header toggles every row. Row 0's box decides the direction:
    ''' unchecked checks all, checked clears all. Before that, the pending cell is checked, and a
    ''' rejection stops the toggle.
    ''' </summary>
    Private Sub GridMasSet_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridMasSet.MouseDown
        Dim ScrollStartRow, i As Integer
        Dim num1, num2 As Short
        Dim delCardNo(300) As Short
        Dim sameCardNo As Integer
        sameCardNo = -1

        'タイトル行のクリック位置を特定する
        If e.Y < Const_CELL_0_Y And (e.X > Const_CELL_8_X(0) And e.X < Const_CELL_8_X(1)) Then
            If EditRow >= 0 Then
                GridMasSet.Item(NO_GridCol, EditRow).Selected = True
                GridMasSet.Item(EditCol, EditRow).Selected = True
            End If
            If 個人_Adjust(EditRow, EditCol) Then
                Exit Sub

            End If

            If GridMasSet.Item(対象_GridCol, 0).Value = "False" Then
                ' Marks every row that has a buffered card number as a candidate for checking.
                For num1 = 0 To 299
                    If 個人_Edit(num1).カード番号 <> "" Then
                        delCardNo(num1) = 1
                    Else
                        delCardNo(num1) = 0
                    End If
                Next num1

                ' Every row whose card number is shared with another row is unmarked, the first of
                ' each group included; sameCardNo keeps the first index of the last group found.
                ' Example: card A on rows 0 and 4 and card B on row 2 leaves only row 2 marked,
                ' and sameCardNo is 0.
                For num1 = 0 To 299
                    If delCardNo(num1) = 1 Then
                        For num2 = num1 + 1 To 299
                            If delCardNo(num2) = 1 Then
                                If 個人_Edit(num1).カード番号 = 個人_Edit(num2).カード番号 Then
                                    delCardNo(num2) = 0
                                    sameCardNo = num1
                                End If
                            End If
                        Next num2
                        If sameCardNo = num1 Then
                            delCardNo(num1) = 0
                        End If
                    End If

                Next num1

                ' Applies the marks to both grid and buffer, setting ChangeFlag only for rows
                ' whose 対象 actually changes.
                For num1 = 0 To 299
                    If delCardNo(num1) = 1 Then
                        If 個人_Edit(num1).対象 = "0" Then
                            GridMasSet.Item(対象_GridCol, num1).Value = True
                            個人_Edit(num1).対象 = "1"
                            ChangeFlag = True
                        End If
                    Else
                        If 個人_Edit(num1).対象 = "1" Then
                            GridMasSet.Item(対象_GridCol, num1).Value = False
                            個人_Edit(num1).対象 = "0"
                            ChangeFlag = True
                        End If
                    End If
                Next num1

                If sameCardNo <> -1 Then
                    'UPGRADE_NOTE: メソッド MsgBox のアップグレードについて詳しくは、'ms-help://MS.VSCC.3.0/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
                    MsgBox("同じカード番号を同時に対象には出来ません。 " & VB.Chr(13) & VB.Chr(10), MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "個人マスタ登録")

                    ScrollStartRow = GridMasSet.FirstDisplayedCell.RowIndex
                    i = ScrollStartRow + ViewingRowCount - 1

                    ' Scrolls so the duplicate row is visible. Example: first displayed row 10
                    ' gives 25, so sameCardNo 30 sets the first displayed row to 15, and
                    ' sameCardNo 3 sets it to 3.
                    If sameCardNo >= i Then
                        GridMasSet.FirstDisplayedScrollingRowIndex = ScrollStartRow + (sameCardNo - i)
                    ElseIf sameCardNo < ScrollStartRow Then
                        GridMasSet.FirstDisplayedScrollingRowIndex = sameCardNo

                    End If
                    ' tmrReEntry then selects that row's 対象 cell after this event ends.
                    ReEntryRow = sameCardNo
                    ReEntryCol = 対象_GridCol

                    tmrReEntry.Enabled = True
                End If

            Else
                ' ChangeFlag is set only if some row was not already "0".
                For num1 = 0 To 299
                    If 個人_Edit(num1).対象 <> "0" Then
                        ChangeFlag = True
                        Exit For
                    End If
                Next num1
                For num1 = 0 To 299
                    GridMasSet.Item(対象_GridCol, num1).Value = False
                    個人_Edit(num1).対象 = "0"
                Next num1
            End If
            ' When the current cell is in the 対象 column, it selects column 0 and then 対象 again on
            ' the current row.
            If GridMasSet.CurrentCellAddress.X = 対象_GridCol Then
                GridMasSet.Item(NO_GridCol, GridMasSet.CurrentCellAddress.Y).Selected = True
                GridMasSet.Item(対象_GridCol, GridMasSet.CurrentCellAddress.Y).Selected = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Entering a row runs the pending cell's check. On a rejection in the current column the
    ''' in-progress edit is discarded, and 個人_Adjust has already armed tmrReEntry for other columns.
    ''' </summary>
    Private Sub GridMasSet_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridMasSet.RowEnter
        Dim ret As Short
        Dim dgv As System.Windows.Forms.DataGridView = sender
        If (e.RowIndex = dgv.NewRowIndex) Then
            Exit Sub
        End If
        If EditCol <> NO_GridCol And EditRow >= 0 Then
            ret = 個人_Adjust(EditRow, EditCol)
            If ret <> 0 Then
                If EditCol = dgv.CurrentCellAddress.X Then

                    GridMasSet.CancelEdit()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds the 300 rows whose indexes 0 to 299 match 個人_Edit; Load calls it before measuring cells
    ''' or filling values.
    ''' </summary>
    Public Sub SetGridMasSetAll()
        Me.GridMasSet.Rows.Add(300)
    End Sub
End Class
