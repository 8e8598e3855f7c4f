' Drives a print-setup form that offers either a list of persons or a list of days, fills its
' selectors on Load from 個人_TBL_Read and the 処理開始日 to 処理終了日 range, and turns the chosen options
' into the shared 印刷指示 settings before printing. The radio-button handlers only switch which
' frames and lists are visible, and the paired combo handlers keep each From selector at or before
' its To selector. cmdPrint_Click calls Save_PrintOption first, then shows the print dialog, makes
' the chosen printer the system default through WScript.Network, and calls PrintOut.印刷出力 once per
' copy. Item i of every date selector is 処理開始日 plus i days, and the date-picker buttons rely on
' this to turn a date back into an index.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6
Friend Class frmListPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Public flag that is True from initialization until Load has filled every selector.
    ''' </summary>
    Public FormIniFlag As Boolean

    Private Sub Form_Initialize_Renamed()
        FormIniFlag = True
    End Sub

    ''' <summary>
    ''' Keeps Combo2(0).SelectedIndex at or below Combo2(1).SelectedIndex by pulling the other box
    ''' along. For example, with To at 3, choosing From 5 moves To to 5. The assignment raises this
    ''' event again for the other box, but its condition is then false, so it does not loop.
    ''' </summary>
    Private Sub Combo2_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo2.SelectedIndexChanged
        Dim Index As Short = Combo2.GetIndex(eventSender)
        Select Case Index
            Case 0
                If Combo2(1).SelectedIndex < Combo2(0).SelectedIndex Then
                    Combo2(1).SelectedIndex = Combo2(0).SelectedIndex
                End If
            Case 1
                If Combo2(0).SelectedIndex > Combo2(1).SelectedIndex Then
                    Combo2(0).SelectedIndex = Combo2(1).SelectedIndex
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Applies the same ordering rule to the two date combos, so the day count computed in
    ''' Save_PrintOption for a date range is at least one.
    ''' </summary>
    Private Sub cboDate2_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboDate2.SelectedIndexChanged
        Dim Index As Short = cboDate2.GetIndex(eventSender)
        Select Case Index
            Case 0
                If cboDate2(1).SelectedIndex < cboDate2(0).SelectedIndex Then
                    cboDate2(1).SelectedIndex = cboDate2(0).SelectedIndex
                End If
            Case 1
                If cboDate2(0).SelectedIndex > cboDate2(1).SelectedIndex Then
                    cboDate2(0).SelectedIndex = cboDate2(1).SelectedIndex
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Opens frmDateSelect seeded with the current single date and bounded by the processing range.
    ''' It exchanges values through DateSelect_Value and DateSelect_Cancel, which the dialog must
    ''' set before it closes.
    ''' </summary>
    Private Sub cmdDateSel1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDateSel1.Click
        DateSelect_Value = CDate(cboDate1.Text)
        With frmDateSelect
            .MinDate = 処理開始日
            .MaxDate = 処理終了日
            ' Positions are summed in twips from the MDI form, frame and button offsets, and a
            ' fixed 600 twips is added, then the total is converted back to pixels.
            .Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(MDIForm1.Top) + VB6.PixelsToTwipsY(Frame2(1).Top) + VB6.PixelsToTwipsY(cmdDateSel1.Top) + VB6.PixelsToTwipsY(cmdDateSel1.Height) + 600)
            .Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(MDIForm1.Left) + VB6.PixelsToTwipsX(Frame2(1).Left) + VB6.PixelsToTwipsX(Frame10.Left) + VB6.PixelsToTwipsX(cboDate1.Left) + VB6.PixelsToTwipsX(cboDate1.Width) + 20)
        End With
        frmDateSelect.ShowDialog()

        If DateSelect_Cancel = False Then
            ' Turns the picked date into an index by counting days from 処理開始日. For example, 処理開始日
            ' plus 3 days selects item 3, which Load filled with that same day.
            cboDate1.SelectedIndex = DateDiff(Microsoft.VisualBasic.DateInterval.Day, 処理開始日, DateSelect_Value)
        End If
    End Sub

    ''' <summary>
    ''' Index tells which of the two date-range buttons was clicked, and the same index selects the
    ''' matching cboDate2 box.
    ''' </summary>
    Private Sub cmdDateSel2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDateSel2.Click
        Dim Index As Short = cmdDateSel2.GetIndex(eventSender)
        DateSelect_Value = CDate(cboDate2(Index).Text)
        With frmDateSelect
            .MinDate = 処理開始日
            .MaxDate = 処理終了日
            ' The vertical position uses a fixed 1900 twips below the button's top instead of the
            ' button height used for the single date.
            .Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(MDIForm1.Top) + VB6.PixelsToTwipsY(Frame2(1).Top) + VB6.PixelsToTwipsY(cmdDateSel2(Index).Top) + 1900)
            .Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(MDIForm1.Left) + VB6.PixelsToTwipsX(Frame2(1).Left) + VB6.PixelsToTwipsX(Frame11.Left) + VB6.PixelsToTwipsX(cboDate2(Index).Left) + VB6.PixelsToTwipsX(cboDate2(Index).Width) + 20)
        End With
        frmDateSelect.ShowDialog()

        If DateSelect_Cancel = False Then
            ' Setting the index raises cboDate2_SelectedIndexChanged, which may move the other end
            ' of the range to keep the order.
            cboDate2(Index).SelectedIndex = DateDiff(Microsoft.VisualBasic.DateInterval.Day, 処理開始日, DateSelect_Value)
        End If
    End Sub

    ''' <summary>
    ''' Clears every selector, then fills the person selectors and the date selectors with the same
    ''' entries in the same order. Save_PrintOption depends on that shared order because it stores
    ''' selector indices and item texts.
    ''' </summary>
    Private Sub frmListPrint_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim T As Short
        Dim f As String
        Dim J As Short

        Dim counter As Object

        Dim adr As Short

        ' Any failure ends Load with a message, and FormIniFlag stays True.
        On Error GoTo LOAD_ERR
        'MDIフォームの上部及び左部に合わせる
        Me.Top = 0
        Me.Left = 0

        Combo1.Items.Clear()
        Combo2(0).Items.Clear()
        Combo2(1).Items.Clear()
        List1.Items.Clear()

        cboDate1.Items.Clear()
        cboDate2(0).Items.Clear()
        cboDate2(1).Items.Clear()

        adr = 1 '入力用トランザクションの使用
        対象個人数 = 個人_TBL_Read(adr)
        T = 区分_TBL_Read()
        ' With no persons, the person selectors stay empty and unselected, and cmdPrint_Click
        ' later refuses to print.
        If 対象個人数 > 0 Then
            For J = 0 To 対象個人数 - 1
                f = Trim(個人(J).社員番号) & " " & Trim(個人(J).氏名)
                Combo1.Items.Add(((f)))
                Combo2(0).Items.Add(((f)))
                Combo2(1).Items.Add(((f)))
                List1.Items.Add(((f)))
            Next J
            Combo1.SelectedIndex = 0
            Combo2(0).SelectedIndex = 0
            ' The default person range covers everyone, from the first entry to the last.
            Combo2(1).SelectedIndex = Combo2(1).Items.Count - 1
        End If
        処理日_Set()
        ' counter is an Object, so the comparison and DateAdd are late-bound. The loop adds one
        ' entry per day and includes both ends, so a range ending 30 days after its start yields
        ' 31 items.
        counter = 処理開始日
        Do While counter <= 処理終了日

            cboDate1.Items.Add(VB6.Format(counter, "yyyy年 mm月 dd日"))
            cboDate2(0).Items.Add(VB6.Format(counter, "yyyy年 mm月 dd日"))
            cboDate2(1).Items.Add(VB6.Format(counter, "yyyy年 mm月 dd日"))
            List2.Items.Add(VB6.Format(counter, "yyyy年 mm月 dd日"))

            counter = DateAdd(Microsoft.VisualBasic.DateInterval.Day, 1, counter)
        Loop

        ' If the processing range produced no items, setting index 0 raises an error and control
        ' jumps to LOAD_ERR.
        cboDate1.SelectedIndex = 0
        cboDate2(0).SelectedIndex = 0
        cboDate2(1).SelectedIndex = cboDate2(1).Items.Count - 1

        ' Reached only when every step above has succeeded.
        FormIniFlag = False
        Exit Sub
LOAD_ERR:
        MsgBox("初期化エラーが発生しました。" & vbCrLf &
               "Error=" & Err.Number & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "印刷")
    End Sub

    Private Sub frmListPrint_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Refreshes 対象個人数 from the table but does not refill the selectors that Load built.
    ''' </summary>
    Public Sub ListPrint_Start()
        Dim adr As Short
        adr = 1 '入力用トランザクションの使用
        対象個人数 = 個人_TBL_Read(adr)

    End Sub

    Private Sub Option1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option1.CheckedChanged
        ' CheckedChanged fires for the button being cleared as well as for the one being set, so
        ' only the newly checked button acts.
        If eventSender.Checked Then
            Dim Index As Short = Option1.GetIndex(eventSender)
            Select Case Index
                Case 0
                    Frame2(1).Visible = False
                    Frame2(0).Visible = True
                Case 1
                    Frame2(0).Visible = False
                    Frame2(1).Visible = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The third choice also resets Option3 to its first button, so the range combos show by
    ''' default when the multiple-person frame opens.
    ''' </summary>
    Private Sub Option2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option2.CheckedChanged
        If eventSender.Checked Then
            Dim Index As Short = Option2.GetIndex(eventSender)
            Select Case Index
                Case 0
                    Frame3.Visible = False
                    Frame4.Visible = False
                Case 1
                    Frame3.Visible = False
                    Frame4.Visible = True
                Case Else
                    Option3(0).Checked = True
                    Frame4.Visible = False
                    Frame3.Visible = True

            End Select
        End If
    End Sub
    ''' <summary>
    ''' Switches between the From/To range combos and the checked list used for arbitrary person
    ''' selection.
    ''' </summary>
    Private Sub Option3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option3.CheckedChanged
        If eventSender.Checked Then
            Dim Index As Short = Option3.GetIndex(eventSender)
            Select Case Index
                Case 0
                    List1.Visible = False
                    Combo2(0).Visible = True
                    Combo2(1).Visible = True
                    Label4(2).Visible = True
                Case Else
                    Combo2(0).Visible = False
                    Combo2(1).Visible = False
                    Label4(2).Visible = False
                    List1.Visible = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The first choice hides both date frames, the second shows the single-date frame and the
    ''' third shows the multiple-date frame.
    ''' </summary>
    Private Sub Option4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option4.CheckedChanged
        If eventSender.Checked Then
            Dim Index As Short = Option4.GetIndex(eventSender)
            Select Case Index
                Case 0
                    Frame10.Visible = False
                    Frame11.Visible = False
                Case 1
                    Frame11.Visible = False
                    Frame10.Visible = True
                Case Else
                    Frame10.Visible = False
                    Frame11.Visible = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Switches between the From/To date range controls and the checked date list.
    ''' </summary>
    Private Sub Option5_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option5.CheckedChanged
        If eventSender.Checked Then
            Dim Index As Short = Option5.GetIndex(eventSender)
            Select Case Index
                Case 0
                    List2.Visible = False
                    cboDate2(0).Visible = True
                    cmdDateSel2(0).Visible = True
                    cboDate2(1).Visible = True
                    cmdDateSel2(1).Visible = True
                    Label3(1).Visible = True
                Case Else
                    cboDate2(0).Visible = False
                    cmdDateSel2(0).Visible = False
                    cboDate2(1).Visible = False
                    cmdDateSel2(1).Visible = False
                    Label3(1).Visible = False
                    List2.Visible = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Steps run in a fixed order: check the data and printers, build 印刷指示, ask for a printer,
    ''' switch the default printer, print, then restore. Any error jumps to PrintError, which
    ''' restores the cursor.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrint.Click
        Dim cnt As Short

        On Error GoTo PrintError

        Dim newPrint As New System.Drawing.Printing.PrintDocument
        Dim strNormalPrinter As String = newPrint.PrinterSettings.PrinterName

        ' The type of a WScript.Network object is taken and a second instance is created from it.
        ' SetDefaultPrinter is then called on that instance by late-bound InvokeMember.
        Dim wsh As Type = CreateObject("WScript.Network").GetType()
        Dim net As Object = Activator.CreateInstance(wsh)

        ' 対象個人数 comes from the last table read in Load or ListPrint_Start.
        If 対象個人数 = 0 Then
            MsgBox("個人マスターに対象となるデータが存在しません。" & vbCrLf &
                   "個人マスターを登録して下さい。", MsgBoxStyle.Exclamation, "印刷")
            Exit Sub
        End If

        If Printers.Count < 1 Then
            MsgBox("プリンタがインストールされていません。" & vbCrLf &
                    "プリンタをインストールした後に、この作業を行って下さい。", MsgBoxStyle.Exclamation, "印刷")
            Exit Sub
        End If
        ' Save_PrintOption returns False only after it has already shown its own message, so this
        ' exits silently.
        If Save_PrintOption() = False Then
            Exit Sub
        Else
            With CommonDialog1Print
                .AllowPrintToFile = False
                .AllowSelection = False
            End With
            If CommonDialog1Print.ShowDialog = System.Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            ' PrintOut.印刷出力 is called with no printer argument, so the chosen printer is made the
            ' system default for the duration of the print.
            wsh.InvokeMember("SetDefaultPrinter", Reflection.BindingFlags.InvokeMethod, _
                 Nothing, net, New Object() {CommonDialog1Print.PrinterSettings.PrinterName})
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' Each copy is a full separate call to PrintOut.印刷出力 rather than a copy count passed
            ' to a printer.
            For cnt = 1 To CommonDialog1Print.PrinterSettings.Copies
                PrintOut.印刷出力()
            Next cnt

            Me.Cursor = System.Windows.Forms.Cursors.Default
            wsh.InvokeMember("SetDefaultPrinter", Reflection.BindingFlags.InvokeMethod, _
                 Nothing, net, New Object() {strNormalPrinter})
            Exit Sub
        End If

PrintError:
        ' Error 32755 leaves the routine with no message. Error 482 gets a longer message about a
        ' cancelled job or a printer-side or connection problem. Every other error shows the
        ' generic print error.
        Select Case Err.Number
            Case 32755
            Case 482
                MsgBox("印刷指示がユーザーによりキャンセルされたか、" & vbCrLf &
                       "プリンタ側にてなんらかのエラーが発生しました。" & vbCrLf &
                       "エラーの場合は、プリンターに詳細情報が" & vbCrLf &
                       "表示されている可能性があります。" & vbCrLf &
                       "表示のない場合は、コンピューターとプリンター間の" & vbCrLf &
                       "接続が切断されていないことを確認してください。" & vbCrLf &
                       "Error=" & Err.Number & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "印刷エラー")


            Case Else
                MsgBox("印刷エラーが発生しました。" & vbCrLf &
                       "Error=" & Err.Number & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "印刷エラー")
        End Select

        ' The default printer is reset to the name saved before the dialog opened, using the same
        ' WScript.Network call as the normal path.
        If Not newPrint.PrinterSettings.PrinterName = strNormalPrinter Then
            wsh.InvokeMember("SetDefaultPrinter", Reflection.BindingFlags.InvokeMethod, _
                 Nothing, net, New Object() {strNormalPrinter})
        End If
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Rebuilds 印刷指示 from the radio buttons. Type 0 means a person list and 1 a daily list; Prm1 is
    ''' 0 for all or a month, 1 for a single item, and 2 for multiple items; Prm2 is 0 for a range
    ''' and 1 for an arbitrary choice. LookUp holds person indices for persons and date values or
    ''' item texts for days. It returns False only when arbitrary mode has nothing checked.
    ''' </summary>
    Private Function Save_PrintOption() As Boolean
        Dim cnt As Short
        Dim set_cnt As Short
        Dim Ret_Type As Boolean

        Dim buf_number As Short

        Dim Result As Boolean

        '+++++ 初期化 +++++
        Result = True
        印刷指示.Initialize()
        印刷指示.Type = 0
        印刷指示.Prm1 = 0
        印刷指示.Prm2 = 0

        印刷指示.DataCnt = 0

        ' Clears LookUp entries 0 to 300, 301 in all, so no values from an earlier print remain.
        For cnt = 0 To 300
            印刷指示.LookUp(cnt) = ""
        Next

        '+++++ Data Save+++++
        If Option1.Item(0).Checked = True Then
            '個人リスト
            If Option2.Item(0).Checked Then
                '全員 
                印刷指示.Type = 0
                印刷指示.Prm1 = 0 '全員
                印刷指示.DataCnt = 対象個人数
                ' For all persons, LookUp simply holds 0 to 対象個人数 - 1.
                For set_cnt = 0 To 対象個人数 - 1
                    印刷指示.LookUp(set_cnt) = set_cnt
                Next
            ElseIf Option2.Item(1).Checked Then
                '社員 
                印刷指示.Type = 0
                印刷指示.Prm1 = 1 '単一個人
                印刷指示.DataCnt = 1 'データ数
                印刷指示.LookUp(0) = Combo1.SelectedIndex
            ElseIf Option2.Item(2).Checked Then
                '複数社員 
                If Option3.Item(0).Checked Then
                    '範囲指定というラジオボタン
                    印刷指示.Type = 0
                    印刷指示.Prm1 = 2 '複数社員
                    印刷指示.Prm2 = 0 '範囲
                    印刷指示.DataCnt = (Combo2(1).SelectedIndex - _
                                        Combo2(0).SelectedIndex) + 1
                    ' Stores consecutive person indices starting at From. For example, From 2 and
                    ' To 5 give DataCnt 4 and LookUp 2, 3, 4, 5.
                    For set_cnt = 0 To 印刷指示.DataCnt - 1
                        印刷指示.LookUp(set_cnt) = set_cnt + Combo2(0).SelectedIndex
                    Next
                Else '任意指定というラジオボタン
                    印刷指示.Type = 0
                    印刷指示.Prm1 = 2 '複数社員
                    印刷指示.Prm2 = 1 '任意指定
                    Ret_Type = False
                    印刷指示.DataCnt = 0 'データ数
                    ' Checked positions in List1 are packed into LookUp from 0 upward, in list
                    ' order, and DataCnt counts them.
                    For set_cnt = 0 To List1.Items.Count - 1
                        If List1.GetItemChecked(set_cnt) = True Then
                            Ret_Type = True

                            印刷指示.LookUp(印刷指示.DataCnt) = set_cnt
                            印刷指示.DataCnt = 印刷指示.DataCnt + 1

                        End If
                    Next
                    If Ret_Type = False Then
                        MsgBox("社員番号指定を行って下さい", MsgBoxStyle.Exclamation, "印刷")
                        Result = False
                    End If
                End If
            End If
        ElseIf Option1.Item(1).Checked = True Then
            '日報リスト
            If Option4.Item(0).Checked Then
                '（１ヶ月）というラジオボタン
                印刷指示.Type = 1
                印刷指示.Prm1 = 0 '１ヶ月
                印刷指示.DataCnt = 31
                ' Fills LookUp with consecutive dates from 処理開始日. Any date later than 処理終了日 is
                ' skipped, so that slot keeps the empty string set above.
                For set_cnt = 0 To 31
                    If System.Date.FromOADate(処理開始日.ToOADate + set_cnt) <= 処理終了日 Then
                        印刷指示.LookUp(set_cnt) = System.Date.FromOADate(処理開始日.ToOADate + set_cnt)
                    End If
                Next
            ElseIf Option4.Item(1).Checked Then
                '１日 
                印刷指示.Type = 1
                印刷指示.Prm1 = 1 '１日
                印刷指示.DataCnt = 1 'データ数
                印刷指示.LookUp(0) = cboDate1.Text
            ElseIf Option4.Item(2).Checked Then
                '複数日付け 
                印刷指示.Type = 1
                印刷指示.Prm1 = 2 '複数日付け
                If Option5.Item(0).Checked Then
                    '範囲指定というラジオボタン
                    印刷指示.Prm2 = 0 '範囲
                    印刷指示.DataCnt = DateDiff(Microsoft.VisualBasic.DateInterval.Day, CDate(cboDate2(0).Text), CDate(cboDate2(1).Text)) + 1
                    ' Since item i is 処理開始日 plus i days, the day difference equals the index
                    ' difference. A From index of 4 and a count of 3 therefore read items 4, 5 and
                    ' 6 as text.
                    For set_cnt = 0 To 印刷指示.DataCnt - 1
                        buf_number = cboDate2(0).SelectedIndex + set_cnt
                        印刷指示.LookUp(set_cnt) = VB6.GetItemString(cboDate2(0), buf_number)
                    Next
                Else '任意指定というラジオボタン
                    印刷指示.Prm2 = 1 '任意指定
                    Ret_Type = False
                    印刷指示.DataCnt = 0 'データ数
                    ' Checked dates in List2 are stored as item text, packed from 0 upward, in
                    ' list order.
                    For set_cnt = 0 To List2.Items.Count - 1
                        If List2.GetItemChecked(set_cnt) = True Then
                            Ret_Type = True
                            印刷指示.LookUp(印刷指示.DataCnt) = VB6.GetItemString(List2, set_cnt)
                            印刷指示.DataCnt = 印刷指示.DataCnt + 1
                        End If
                    Next
                    If Ret_Type = False Then
                        MsgBox("日付け指定を行って下さい", MsgBoxStyle.Exclamation, "印刷")
                        Result = False
                    End If
                End If
            End If
        End If
        ' Result is also True when neither Option1 button is checked, leaving only the reset
        ' values in 印刷指示.
        Return Result
    End Function


End Class
