' Exports time-card, daily-report or totals data to a text file chosen by the user, and keeps the
' form's range pickers consistent. Load fills the employee lists from the 個人 table and the date
' lists with one entry per day from 処理開始日 to 処理終了日. Both lists keep that order, so a list index
' doubles as an employee index or a day offset. The output button reads the shared 出力ファイル settings
' (Type, Prm1, Prm2) to pick a set of employees or dates and a writer. Each writer is called on
' the file number held in F_No, between FileOpen and FileClose. Settings are saved by
' Save_WriteOption before export and by App_RegSet on close.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmFileOut
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Raises FormIniFlag before Load runs; only the normal end of frmFileOut_Load lowers it again.
	''' </summary>
	Private Sub Form_Initialize_Renamed()
		
		FormIniFlag = True
	End Sub
	
	
	Private Sub cbo範囲社員_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo範囲社員.SelectedIndexChanged
		' The two range combos form a control array; the index tells which end of the range the
		' user changed.
		Dim Index As Integer = cbo範囲社員.GetIndex(eventSender)
		
		Select Case Index
			Case 0
				' Keeps start ≤ end. With start at 3 and end at 1, picking start 5 pushes the end
				' to 5. Setting the other combo raises this handler again, but its test is then
				' false, so the calls do not loop.
				If cbo範囲社員(1).SelectedIndex < cbo範囲社員(0).SelectedIndex Then
					cbo範囲社員(1).SelectedIndex = cbo範囲社員(0).SelectedIndex
				End If
			Case 1
				' Moving the end below the start pulls the start down to match, e.g. end 2 with
				' start 4 sets start to 2.
				If cbo範囲社員(0).SelectedIndex > cbo範囲社員(1).SelectedIndex Then
					cbo範囲社員(0).SelectedIndex = cbo範囲社員(1).SelectedIndex
				End If
		End Select
	End Sub
	
	Private Sub cbo範囲日付_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo範囲日付.SelectedIndexChanged
		' Same start ≤ end rule as the employee range, applied to the date range combos.
		Dim Index As Integer = cbo範囲日付.GetIndex(eventSender)
		
		Select Case Index
			Case 0
				If cbo範囲日付(1).SelectedIndex < cbo範囲日付(0).SelectedIndex Then
					cbo範囲日付(1).SelectedIndex = cbo範囲日付(0).SelectedIndex
				End If
			Case 1
				If cbo範囲日付(0).SelectedIndex > cbo範囲日付(1).SelectedIndex Then
					cbo範囲日付(0).SelectedIndex = cbo範囲日付(1).SelectedIndex
				End If
		End Select
	End Sub
	
	
	Private Sub cmdDateSel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDateSel.Click
		
		' The popup receives the current combo text as its starting value and writes the chosen
		' date back into DateSelect_Value.
		DateSelect_Value = cbo日付.Text
		
		With frmDateSelect
			' Limits the popup to the processing period, which is the same span Load used to fill
			' cbo日付.
			.MinDate = 処理開始日
			.MaxDate = 処理終了日
			
			' Places the popup below the button. Each offset is converted to twips and summed with
			' a fixed 600-twip gap, then the total is converted back to pixels.
			.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(MDIForm1.Top) + VB6.PixelsToTwipsY(Frame2(1).Top) + VB6.PixelsToTwipsY(cmdDateSel.Top) + VB6.PixelsToTwipsY(cmdDateSel.Height) + 600)
			.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(MDIForm1.Left) + VB6.PixelsToTwipsX(Frame2(1).Left) + VB6.PixelsToTwipsX(Frame10.Left) + VB6.PixelsToTwipsX(cbo日付.Left) + VB6.PixelsToTwipsX(cbo日付.Width) + 20)
		End With
		
		frmDateSelect.ShowDialog()
		
		If DateSelect_Cancel = False Then
			' Turns the chosen date into a list index. This works because Load added one item per
			' day starting at 処理開始日, so the fifth day of the period gives index 4.
			cbo日付.SelectedIndex = DateDiff(VB.DateInterval.Day, 処理開始日, DateSelect_Value)
		End If
		
	End Sub
	
	Private Sub cmdDateSel1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDateSel1.Click
		' Index says which end of the date range (0 = from, 1 = to) this button belongs to.
		Dim Index As Integer = cmdDateSel1.GetIndex(eventSender)

        DateSelect_Value = cbo範囲日付(Index).Text

        With frmDateSelect
            .MinDate = 処理開始日
            .MaxDate = 処理終了日

            ' Same placement scheme as the single-date button, with the frame offset added and a
            ' larger 800-twip gap.
            .Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(MDIForm1.Top) + VB6.PixelsToTwipsY(Frame2(1).Top) + VB6.PixelsToTwipsY(Frame10.Top) + VB6.PixelsToTwipsY(cmdDateSel.Top) + VB6.PixelsToTwipsY(cmdDateSel.Height) + 800)
            .Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(MDIForm1.Left) + VB6.PixelsToTwipsX(Frame2(1).Left) + VB6.PixelsToTwipsX(Frame11.Left) + VB6.PixelsToTwipsX(cbo範囲日付(Index).Left) + VB6.PixelsToTwipsX(cbo範囲日付(Index).Width) + 40)
        End With

        frmDateSelect.ShowDialog()

        If DateSelect_Cancel = False Then
            ' As with cbo日付, the day offset from 処理開始日 is the item index. Setting it here also
            ' fires the start ≤ end check in cbo範囲日付_SelectedIndexChanged.
            cbo範囲日付(Index).SelectedIndex = DateDiff(VB.DateInterval.Day, 処理開始日, DateSelect_Value)
        End If

    End Sub
	
	Private Sub cmdFileOut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFileOut.Click
        Dim iKojin, j As Short
        Dim work_j, work_k As Short
        Dim flag As Boolean
        Dim Work_Date As Date

        ' Any error jumps to L1. There the cursor is reset, F_No is closed and the error is shown.
        On Error GoTo L1

        '対象者がない場合は出力しない
        If 対象個人数 = 0 Then
            MsgBox("個人マスターに対象となるデータが存在しません。" & vbCrLf & "個人マスターを登録して下さい。", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ファイル出力")
            Exit Sub
        End If

        ' Settings are saved before any output, so they persist even if the user cancels the
        ' dialog or the write fails.
        Save_WriteOption()

        ' Type chooses the data: 0 = per-employee time cards, 1 = daily reports, 2 = totals.
        Select Case 出力ファイル.Type
            Case 0      '打刻カード
                打刻カード日付_Set()

                Select Case 出力ファイル.Prm1
                    Case 0      '0=データ出力
                        ' The file is opened only when Write_Dlg returns True, and it is opened
                        ' from CommonDialog1Save.FileName. Output mode replaces any existing file.
                        If Write_Dlg() Then
                            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                            ' F_No is kept in a field rather than a local so the L1 handler can
                            ' close it after a failure.
                            F_No = FreeFile()
                            FileOpen(F_No, CommonDialog1Save.FileName, OpenMode.Output)

                            ' Writes every loaded employee, in table order, into one file.
                            For iKojin = 0 To 対象個人数 - 1
                                work_k = iKojin
                                ' Only a ".csv" or ".txt" ending, in any case, chooses a writer. With
                                ' any other ending the file is still created, left empty, and the
                                ' success message is shown.
                                If LCase(VB.Right(CommonDialog1Save.FileName, 4)) = ".csv" Then
                                    Write_Kojin_CSV(work_k)
                                ElseIf LCase(VB.Right(CommonDialog1Save.FileName, 4)) = ".txt" Then
                                    Write_Kojin_TXT(work_k)
                                End If
                            Next iKojin
                            FileClose(F_No)
                            Me.Cursor = System.Windows.Forms.Cursors.Default
                            MsgBox("ファイルを出力しました", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "ファイル出力")
                        End If
                    Case 1      '1=データ出力（個人毎）
                        '社員番号指定
                        work_k = cbo社員番号.SelectedIndex
                        If work_k = -1 Then
                            MsgBox("社員番号指定を行って下さい", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ファイル出力")
                            Exit Sub
                        Else
                            If Write_Dlg() Then
                                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                                F_No = FreeFile()
                                FileOpen(F_No, CommonDialog1Save.FileName, OpenMode.Output)
                                If LCase(VB.Right(CommonDialog1Save.FileName, 4)) = ".csv" Then
                                    Write_Kojin_CSV(work_k)
                                ElseIf LCase(VB.Right(CommonDialog1Save.FileName, 4)) = ".txt" Then
                                    Write_Kojin_TXT(work_k)
                                End If
                                FileClose(F_No)
                                Me.Cursor = System.Windows.Forms.Cursors.Default
                                MsgBox("ファイルを出力しました", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "ファイル出力")
                            End If
                        End If
                    Case 2      '2=社員範囲指定
                        If 出力ファイル.Prm2 = 0 Then
                            ' Both ends must be chosen; the loop below is inclusive, so a start
                            ' and end of 2 and 4 write employees 2, 3 and 4.
                            If cbo範囲社員(0).SelectedIndex = -1 Or cbo範囲社員(1).SelectedIndex = -1 Then
                                MsgBox("社員番号指定を行って下さい", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ファイル出力")
                                Exit Sub
                            Else
                                If Write_Dlg() Then
                                    Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                                    F_No = FreeFile()
                                    FileOpen(F_No, CommonDialog1Save.FileName, OpenMode.Output)
                                    For iKojin = cbo範囲社員(0).SelectedIndex To cbo範囲社員(1).SelectedIndex
                                        work_k = iKojin
                                        If LCase(VB.Right(CommonDialog1Save.FileName, 4)) = ".csv" Then
                                            Write_Kojin_CSV(work_k)
                                        ElseIf LCase(VB.Right(CommonDialog1Save.FileName, 4)) = ".txt" Then
                                            Write_Kojin_TXT(work_k)
                                        End If
                                    Next iKojin
                                    FileClose(F_No)
                                    Me.Cursor = System.Windows.Forms.Cursors.Default
                                    MsgBox("ファイルを出力しました", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "ファイル出力")
                                End If
                            End If
                        Else    '2=任意指定
                            ' Stops at the first checked item; the export only needs to know that
                            ' at least one employee is checked.
                            flag = False

                            For j = 0 To lst任意社員.Items.Count - 1
                                If lst任意社員.GetItemChecked(cInt(j)) Then
                                    flag = True
                                    Exit For
                                End If
                            Next j
                            If Not flag Then
                                MsgBox("社員番号指定を行って下さい", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ファイル出力")
                                Exit Sub
                            Else
                                If Write_Dlg() Then
                                    Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                                    F_No = FreeFile()
                                    FileOpen(F_No, CommonDialog1Save.FileName, OpenMode.Output)
                                    For j = 0 To lst任意社員.Items.Count - 1
                                        If lst任意社員.GetItemChecked(cInt(j)) Then
                                            ' The checklist was filled in table order, so the item
                                            ' index is passed straight on as the employee index.
                                            work_k = j
                                            If LCase(VB.Right(CommonDialog1Save.FileName, 4)) = ".csv" Then
                                                Write_Kojin_CSV(work_k)
                                            ElseIf LCase(VB.Right(CommonDialog1Save.FileName, 4)) = ".txt" Then
                                                Write_Kojin_TXT(work_k)
                                            End If
                                        End If
                                    Next j
                                    FileClose(F_No)
                                    Me.Cursor = System.Windows.Forms.Cursors.Default
                                    MsgBox("ファイルを出力しました", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "ファイル出力")
                                End If
                            End If
                        End If
                End Select

            Case 1      '日報
                日報日付_Set()

                Select Case 出力ファイル.Prm1
                    Case 0      '0=日付範囲指定
                        If Write_Dlg() Then
                            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                            F_No = FreeFile()
                            FileOpen(F_No, CommonDialog1Save.FileName, OpenMode.Output)
                            ' Walks up to 32 days from 処理開始日 (offsets 0 to 31) and writes only the
                            ' days not past 処理終了日.
                            For iKojin = 0 To 31
                                ' The date is built by adding whole days to the OLE Automation
                                ' date value, one day per step.
                                Work_Date = System.Date.FromOADate(処理開始日.ToOADate + iKojin)
                                If Work_Date <= 処理終了日 Then
                                    If LCase(VB.Right(CommonDialog1Save.FileName, 4)) = ".csv" Then
                                        Write_Nippo_CSV(Work_Date)
                                    ElseIf LCase(VB.Right(CommonDialog1Save.FileName, 4)) = ".txt" Then
                                        Write_Nippo_TXT(Work_Date)
                                    End If
                                End If
                            Next iKojin
                            FileClose(F_No)
                            Me.Cursor = System.Windows.Forms.Cursors.Default
                            MsgBox("ファイルを出力しました", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "ファイル出力")
                        End If
                    Case 1      '1=単一日指定
                        If Write_Dlg() Then
                            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                            F_No = FreeFile()
                            FileOpen(F_No, CommonDialog1Save.FileName, OpenMode.Output)
                            ' Parses the combo's formatted text back into a date; CDate must
                            ' accept the format Load used, or the error goes to L1.
                            Work_Date = CDate(cbo日付.Text)
                            If LCase(VB.Right(CommonDialog1Save.FileName, 4)) = ".csv" Then
                                Write_Nippo_CSV(Work_Date)
                            ElseIf LCase(VB.Right(CommonDialog1Save.FileName, 4)) = ".txt" Then
                                Write_Nippo_TXT(Work_Date)
                            End If
                            FileClose(F_No)
                            Me.Cursor = System.Windows.Forms.Cursors.Default
                            MsgBox("ファイルを出力しました", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "ファイル出力")
                        End If
                    Case 2      '2=日付範囲指定
                        If 出力ファイル.Prm2 = 0 Then
                            If Write_Dlg() Then
                                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                                F_No = FreeFile()
                                FileOpen(F_No, CommonDialog1Save.FileName, OpenMode.Output)
                                ' The inclusive day count between the two ends. A from and to on
                                ' the same day gives 0, so the loop writes exactly one day. The
                                ' start ≤ end rule in the combo handler keeps the count from going
                                ' negative.
                                work_j = DateDiff(DateInterval.Day, CDate(cbo範囲日付(0).Text), CDate(cbo範囲日付(1).Text))
                                For iKojin = 0 To work_j
                                    ' Each day is the range start plus iKojin days, rebuilt from
                                    ' the start combo's text on every pass.
                                    Work_Date = System.Date.FromOADate(DateValue(cbo範囲日付(0).Text).ToOADate + iKojin)
                                    If LCase(VB.Right(CommonDialog1Save.FileName, 4)) = ".csv" Then
                                        Write_Nippo_CSV(Work_Date)
                                    ElseIf LCase(VB.Right(CommonDialog1Save.FileName, 4)) = ".txt" Then
                                        Write_Nippo_TXT(Work_Date)
                                    End If
                                Next iKojin
                                FileClose(F_No)
                                Me.Cursor = System.Windows.Forms.Cursors.Default
                                MsgBox("ファイルを出力しました", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "ファイル出力")
                            End If
                        Else    '任意指定
                            flag = False

                            For j = 0 To lst任意日付.Items.Count - 1
                                If lst任意日付.GetItemChecked(cInt(j)) Then
                                    flag = True
                                    Exit For
                                End If
                            Next j
                            If Not flag Then
                                MsgBox("日付指定を行って下さい", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ファイル出力")
                                Exit Sub
                            Else
                                If Write_Dlg() Then
                                    Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                                    F_No = FreeFile()
                                    FileOpen(F_No, CommonDialog1Save.FileName, OpenMode.Output)
                                    For j = 0 To lst任意日付.Items.Count - 1
                                        If lst任意日付.GetItemChecked(cInt(j)) Then
                                            ' Each checked item's own text is parsed as the date
                                            ' to write, so unchecked days are skipped and checked
                                            ' days keep list order.
                                            Work_Date = DateValue(VB6.GetItemString(lst任意日付, j))
                                            If LCase(VB.Right(CommonDialog1Save.FileName, 4)) = ".csv" Then
                                                Write_Nippo_CSV(Work_Date)
                                            ElseIf LCase(VB.Right(CommonDialog1Save.FileName, 4)) = ".txt" Then
                                                Write_Nippo_TXT(Work_Date)
                                            End If
                                        End If
                                    Next j
                                    FileClose(F_No)
                                    Me.Cursor = System.Windows.Forms.Cursors.Default
                                    MsgBox("ファイルを出力しました", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "ファイル出力")
                                End If
                            End If
                        End If
                End Select

            Case 2      '集計結果
                打刻カード日付_Set()
                If Write_Dlg() Then
                    Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                    F_No = FreeFile()
                    FileOpen(F_No, CommonDialog1Save.FileName, OpenMode.Output)
                    ' With Prm1 = 0 the file ending chooses CSV or TXT. With Prm1 = 2 a fixed
                    ' writer runs whatever the ending. Any other Prm1 lets Prm2 (0, 1 or 2) choose
                    ' the writer; other Prm2 values write nothing, but the file is still created
                    ' and the success message shown.
                    If 出力ファイル.Prm1 = 0 Then    'Prm1=給与ソフト区分
                        If LCase(VB.Right(CommonDialog1Save.FileName, 4)) = ".csv" Then
                            Write_Syuukei_CSV()
                        ElseIf LCase(VB.Right(CommonDialog1Save.FileName, 4)) = ".txt" Then
                            Write_Syuukei_TXT()
                        End If
                    Else
                        If 出力ファイル.Prm1 = 2 Then
                            Write_弥生給与_TXT()
                        Else
                            Select Case 出力ファイル.Prm2
                                Case 0
                                    Write_給与奉行_DAT()
                                Case 1
                                    Write_給与2000_TXT()
                                Case 2
                                    Write_給料王_TXT()
                            End Select
                        End If
                    End If
                    FileClose(F_No)
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    MsgBox("ファイルを出力しました", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "ファイル出力")
                End If
        End Select

        ' Without this exit the normal path would fall through into the error handler.
        Exit Sub

L1:
        Me.Cursor = System.Windows.Forms.Cursors.Default
        ' Runs for any error after On Error, including one raised before the file was opened.
        FileClose(F_No)
        MsgBox("ファイルを書き込めませんでした。" & vbCrLf & "Error=" & Err.Number & vbCrLf & Err.Description, MsgBoxStyle.OKOnly Or MsgBoxStyle.Exclamation, "ファイル出力エラー")

    End Sub
	
	Private Sub frmFileOut_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim i As Short
        Dim M_Date As Date
        Dim Dimps As String
        Dim sPrm1 As Short
        Dim Mask As Short
        Dim work As Short

        On Error GoTo L0

        ' Puts the form at the top-left of its container.
        Me.Top = 0
        Me.Left = 0

        cbo社員番号.Items.Clear()
        cbo範囲社員(0).Items.Clear()
        cbo範囲社員(1).Items.Clear()
        lst任意社員.Items.Clear()
        cbo日付.Items.Clear()

        '出力ファイルパラメーター初期化
        With 出力ファイル
            ' -1 marks no file type or parameters as chosen yet. The time, item and total flags
            ' all start enabled.
            .Type = -1
            .Prm1 = -1
            .Prm2 = -1

            .Time = True
            For i = 0 To 9
                .Item(i) = True
            Next i
            .Total = True

        End With

        対象個人数 = 個人_TBL_Read(1)
        KUbun_Cnt = 区分_TBL_Read()

        ' With no employees the lists stay empty and no selection is made, and the export button
        ' later refuses to run.
        If 対象個人数 > 0 Then
            '個人マスター項目をロード
            For i = 0 To 対象個人数 - 1
                ' Each entry is the trimmed employee number and name joined by a space, added in
                ' table order to all four lists.
                Dimps = Trim(個人(i).社員番号) & " " & Trim(個人(i).氏名)

                cbo社員番号.Items.Add(Dimps)
                cbo範囲社員(0).Items.Add(Dimps)
                cbo範囲社員(1).Items.Add(Dimps)
                lst任意社員.Items.Add(Dimps)
            Next i
            cbo社員番号.SelectedIndex = 0
            cbo範囲社員(0).SelectedIndex = 0
            ' The default range covers every employee, from the first to the last item.
            cbo範囲社員(1).SelectedIndex = cbo範囲社員(1).Items.Count - 1
        End If

        処理日_Set()
        M_Date = 処理開始日
        ' Adds one item per day, both ends inclusive. If the start is after the end, no items are
        ' added, and setting SelectedIndex to 0 below raises an error that goes to L0.
        Do While M_Date <= 処理終了日
            cbo日付.Items.Add(VB6.Format(M_Date, "yyyy年 mm月 dd日"))
            cbo範囲日付(0).Items.Add(VB6.Format(M_Date, "yyyy年 mm月 dd日"))
            cbo範囲日付(1).Items.Add(VB6.Format(M_Date, "yyyy年 mm月 dd日"))
            lst任意日付.Items.Add(VB6.Format(M_Date, "yyyy年 mm月 dd日"))
            M_Date = DateAdd(DateInterval.Day, 1, M_Date)
        Loop

        cbo日付.SelectedIndex = 0
        cbo範囲日付(0).SelectedIndex = 0
        ' The default date range covers the whole processing period.
        cbo範囲日付(1).SelectedIndex = cbo範囲日付(1).Items.Count - 1

        '出力項目反映
        Mask = 1
        ' Bits 0 to 9 drive the ten item checkboxes and bit 10 drives Total. &H7FF has all eleven
        ' bits set, so every box starts checked.
        work = &H7FF 'Option_出力項目（誤動作対策）
        For i = 0 To 9
            If (work And Mask) = Mask Then
                chk項目(i).CheckState = System.Windows.Forms.CheckState.Checked
            Else
                chk項目(i).CheckState = System.Windows.Forms.CheckState.Unchecked
            End If
            ' Doubling moves to the next bit. After ten passes Mask is 1024, the bit tested for
            ' Total next.
            Mask = Mask * 2
        Next i

        ' &H7FF And 1024 gives 1024, so this always sets Total, which was already True from the
        ' initialisation above.
        If (work And Mask) = Mask Then
            出力ファイル.Total = True
        End If

        ' Reads the saved totals choice, defaulting to -1 when none is stored. A value of 0 or
        ' more also indexes opt給与ソフト.
        sPrm1 = CType(GetSetting("NIPPO", "eXcite100", "Syuukei", CStr(-1)), Short)

        ' Zero or more checks the second totals option and the matching software option; -2 checks
        ' the third totals option; -1 leaves the designer defaults.
        If sPrm1 >= 0 Then
            opt集計.Item(1).Checked = True
            opt給与ソフト.Item(sPrm1).Checked = True
        ElseIf sPrm1 = -2 Then
            opt集計.Item(2).Checked = True
        End If

        ' Cleared only on the normal path; after an error that jumps to L0 the flag stays True.
        FormIniFlag = False
        Exit Sub

L0:
        MsgBox("エラーが発生しました。", MsgBoxStyle.OkOnly, "ファイル出力フォーム処理")

    End Sub

    Private Sub frmFileOut_FormClosing(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancel is read and written back unchanged, so closing is never blocked here; the handler
        ' only saves settings.
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason

        App_RegSet()

        eventArgs.Cancel = Cancel
    End Sub

    Public Sub FileOut_Start()

        対象個人数 = 個人_TBL_Read(1)

    End Sub

    Private Sub optファイル種別_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optファイル種別.CheckedChanged
        ' CheckedChanged fires both for the option being cleared and for the one being set; only
        ' the newly checked option is acted on.
        If eventSender.Checked Then
            Dim Index As Integer = optファイル種別.GetIndex(eventSender)
            Select Case Index
                Case 0
                    ' Each type shows only its own settings frame. Frame5 is shown for time cards
                    ' and daily reports and hidden for totals.
                    Frame2(0).Visible = True
                    Frame2(1).Visible = False
                    Frame2(2).Visible = False
                    Frame5.Visible = True
                Case 1
                    Frame2(0).Visible = False
                    Frame2(1).Visible = True
                    Frame2(2).Visible = False
                    Frame5.Visible = True
                Case 2
                    Frame2(0).Visible = False
                    Frame2(1).Visible = False
                    Frame2(2).Visible = True
                    Frame5.Visible = False
            End Select
        End If
    End Sub
End Class
