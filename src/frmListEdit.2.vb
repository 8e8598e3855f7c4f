' Shows one day at a time as a grid of per-person rows, each with four time-entry boxes (入1, 退1,
' 入2, 退2) and computed labels, and lets the user move between the days from 処理開始日 to 処理終了日. Load
' clones the designer's row-0 controls into one row per person, sizes the sheet, fills the date
' combo and loads the first day. Changing the selected date saves the current day through
' ListEdit_Save before the next day is loaded and copied into 打刻_Edit. The handlers share EditXPos
' (column 0–3), EditYPos (row), ScrollPos, DatePos and EditFlag to keep focus and the 16-row
' scroll window in step. Input boxes accept only up to four digits and are checked on Leave by the
' matching *_Adjust function.
Option Strict Off
Option Explicit On
Partial Friend Class frmListEdit
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナーで生成されたコード "
	''' <summary>
	''' Sets FormIniFlag to True; Load sets it back to False only after its whole setup has
	''' finished.
	''' </summary>
	Private Sub Form_Initialize_Renamed()
		FormIniFlag = True
	End Sub
#End Region 

    ''' <summary>
    ''' Builds the grid and loads the first day; the order matters, since the control arrays must
    ''' exist before the tab indexes are set and before the day data is loaded and shown.
    ''' </summary>
    Private Sub frmListEdit_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load
        Dim iRow As Short 'NET
        Dim iMonth As Short
        Dim iDay As Short
        Dim LoopDay As Date
        Dim MaxRow As Short
        Dim TopPos As Short

        ' Any runtime error jumps to ErrMsgEnd, which restores the cursor and shows the message;
        ' in that case FormIniFlag stays True.
        On Error GoTo ErrMsgEnd

        Me.Top = 0
        Me.Left = 0
        ChangeFlag = False
        Me.Cursor = Cursors.WaitCursor

        '//区分ファイルからデータ取得
        Call 区分_TBL_Read()

        '//対象個人のみ取得
        対象個人数 = 個人_TBL_Read(1)
        名寄せ対象個人数 = 0
        全対象個人数 = 対象個人数 + 名寄せ対象個人数
        ' Sixteen rows fit on screen. Maximum adds LargeChange - 1 because a WinForms scrollbar
        ' can only reach Maximum - LargeChange + 1, so the top value is n - 16; e.g. 20 people
        ' with LargeChange 4 gives Maximum 7, top value 4, showing rows 4 to 19.
        If 全対象個人数 > 16 Then
            MaxRow = 全対象個人数
            VScroll1.Enabled = True
            VScroll1.Maximum = (全対象個人数 - 16) + VScroll1.LargeChange - 1
        Else
            ' With 16 people or fewer the sheet is still laid out for 16 rows and scrolling is
            ' off.
            MaxRow = 16
            VScroll1.Enabled = False
        End If

        '//シートの大きさ調整
        picSheet.Height = VB6.TwipsToPixelsY(270 * MaxRow + 270)
        ' Every row is 270 twips high; the vertical lines run the full MaxRow rows, while the
        ' sheet height above includes one more 270-twip row.
        For iRow = 0 To 14
            LineV(iRow).Y2 = VB6.TwipsToPixelsY(270 * MaxRow)
        Next iRow

        '//対象個人分のみシートを追加していく
        For iRow = 1 To 全対象個人数 - 1
            ' Row iRow sits 270·iRow twips below the designer's row-0 controls, which act as the
            ' template that every clone is copied from.
            TopPos = VB6.PixelsToTwipsY(lbl社員番号(0).Top) + 270 * iRow
            lbl社員番号.Load(iRow)
            ' Only X and Y are specified, so the zero width and height are ignored and each clone
            ' keeps the template's size.
            lbl社員番号(iRow).SetBounds(lbl社員番号(0).Left, VB6.TwipsToPixelsY(TopPos), 0, 0, System.Windows.Forms.BoundsSpecified.X Or System.Windows.Forms.BoundsSpecified.Y)
            lbl社員番号(iRow).Visible = True

            lbl氏名.Load(iRow)
            lbl氏名(iRow).SetBounds(lbl氏名(0).Left, VB6.TwipsToPixelsY(TopPos), 0, 0, System.Windows.Forms.BoundsSpecified.X Or System.Windows.Forms.BoundsSpecified.Y)
            lbl氏名(iRow).Visible = True

            ' The time boxes and computed labels share a second base taken from txt入1(0), 3 twips
            ' higher, so they line up with each other within the row.
            TopPos = VB6.PixelsToTwipsY(txt入1(0).Top) - 3 + 270 * iRow
            lbl就業.Load(iRow)
            lbl就業(iRow).SetBounds(lbl就業(0).Left, VB6.TwipsToPixelsY(TopPos), 0, 0, System.Windows.Forms.BoundsSpecified.X Or System.Windows.Forms.BoundsSpecified.Y)
            lbl就業(iRow).Visible = True
            lbl遅早.Load(iRow)
            lbl遅早(iRow).SetBounds(lbl遅早(0).Left, VB6.TwipsToPixelsY(TopPos), 0, 0, System.Windows.Forms.BoundsSpecified.X Or System.Windows.Forms.BoundsSpecified.Y)
            lbl遅早(iRow).Visible = True
            lbl残業.Load(iRow)
            lbl残業(iRow).SetBounds(lbl残業(0).Left, VB6.TwipsToPixelsY(TopPos), 0, 0, System.Windows.Forms.BoundsSpecified.X Or System.Windows.Forms.BoundsSpecified.Y)
            lbl残業(iRow).Visible = True
            lbl早出.Load(iRow)
            lbl早出(iRow).SetBounds(lbl早出(0).Left, VB6.TwipsToPixelsY(TopPos), 0, 0, System.Windows.Forms.BoundsSpecified.X Or System.Windows.Forms.BoundsSpecified.Y)
            lbl早出(iRow).Visible = True
            lbl深夜.Load(iRow)
            lbl深夜(iRow).SetBounds(lbl深夜(0).Left, VB6.TwipsToPixelsY(TopPos), 0, 0, System.Windows.Forms.BoundsSpecified.X Or System.Windows.Forms.BoundsSpecified.Y)
            lbl深夜(iRow).Visible = True
            lbl休日.Load(iRow)
            lbl休日(iRow).SetBounds(lbl休日(0).Left, VB6.TwipsToPixelsY(TopPos), 0, 0, System.Windows.Forms.BoundsSpecified.X Or System.Windows.Forms.BoundsSpecified.Y)
            lbl休日(iRow).Visible = True
            lbl法定外.Load(iRow)
            lbl法定外(iRow).SetBounds(lbl法定外(0).Left, VB6.TwipsToPixelsY(TopPos), 0, 0, System.Windows.Forms.BoundsSpecified.X Or System.Windows.Forms.BoundsSpecified.Y)
            lbl法定外(iRow).Visible = True
            lbl合計.Load(iRow)
            lbl合計(iRow).SetBounds(lbl合計(0).Left, VB6.TwipsToPixelsY(TopPos), 0, 0, System.Windows.Forms.BoundsSpecified.X Or System.Windows.Forms.BoundsSpecified.Y)
            lbl合計(iRow).Visible = True
            txt入1.Load(iRow)
            txt入1(iRow).SetBounds(txt入1(0).Left, VB6.TwipsToPixelsY(TopPos), 0, 0, System.Windows.Forms.BoundsSpecified.X Or System.Windows.Forms.BoundsSpecified.Y)
            txt入1(iRow).Visible = True
            txt退1.Load(iRow)
            txt退1(iRow).SetBounds(txt退1(0).Left, VB6.TwipsToPixelsY(TopPos), 0, 0, System.Windows.Forms.BoundsSpecified.X Or System.Windows.Forms.BoundsSpecified.Y)
            txt退1(iRow).Visible = True
            txt入2.Load(iRow)
            txt入2(iRow).SetBounds(txt入2(0).Left, VB6.TwipsToPixelsY(TopPos), 0, 0, System.Windows.Forms.BoundsSpecified.X Or System.Windows.Forms.BoundsSpecified.Y)
            txt入2(iRow).Visible = True
            txt退2.Load(iRow)
            txt退2(iRow).SetBounds(txt退2(0).Left, VB6.TwipsToPixelsY(TopPos), 0, 0, System.Windows.Forms.BoundsSpecified.X Or System.Windows.Forms.BoundsSpecified.Y)
            txt退2(iRow).Visible = True

            ' The line under row iRow uses index iRow + 1; indices 0 and 1 are not created in this
            ' loop.
            LineH.Load(iRow + 1)
            LineH(iRow + 1).X1 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(LineH(0).X1))
            LineH(iRow + 1).X2 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(LineH(0).X2))
            LineH(iRow + 1).Y1 = VB6.TwipsToPixelsY(TopPos + 270) - 3
            LineH(iRow + 1).Y2 = VB6.TwipsToPixelsY(TopPos + 270) - 3
            LineH(iRow + 1).Visible = True
            ' Disabled, so the line does not react to the mouse over the cells.
            LineH(iRow + 1).Enabled = False
        Next iRow
        ' Continues from where the first loop left iRow and draws the remaining horizontal lines
        ' down to MaxRow, so empty rows still show grid lines; e.g. with 10 people the first loop
        ' ends at 10 and this one loads LineH(11) to LineH(17).
        For iRow = iRow To MaxRow Step 1
            TopPos = VB6.PixelsToTwipsY(txt入1(0).Top) + 270 * iRow + 270
            LineH.Load(iRow + 1)
            LineH(iRow + 1).X1 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(LineH(0).X1))
            LineH(iRow + 1).X2 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(LineH(0).X2))
            LineH(iRow + 1).Y1 = VB6.TwipsToPixelsY(TopPos) - 3
            LineH(iRow + 1).Y2 = VB6.TwipsToPixelsY(TopPos) - 3
            LineH(iRow + 1).Visible = True
        Next iRow

        '//タブインデックス
        For iRow = 0 To 全対象個人数 - 1
            ' Gives each row four consecutive tab stops starting at 4, leaving 0–3 for other
            ' controls; e.g. row 2 gets 12, 13, 14 and 15.
            txt入1(iRow).TabIndex = iRow * 4 + 4
            txt退1(iRow).TabIndex = iRow * 4 + 4 + 1
            txt入2(iRow).TabIndex = iRow * 4 + 4 + 2
            txt退2(iRow).TabIndex = iRow * 4 + 4 + 3
        Next iRow

        Call 日報表示_Init()

        ' Matches the sheet's starting position at the top.
        ScrollPos = 0

        指定日付 = 処理開始日

        ' Data is loaded and the date list is filled only when there is at least one person; the
        ' first day is index 0 of 打刻日付.
        If 対象個人数 > 0 Then
            DatePos = 0
            Call 日報データ_Load(打刻日付(DatePos).月, 打刻日付(DatePos).日)
            Call 名寄せ_日報データ_Load(打刻日付(DatePos).月, 打刻日付(DatePos).日)
            Call 日報データ_計算表示()
            cboDate.Items.Clear()

            ' Adds one entry per day, end date included, so a combo index always equals the number
            ' of days since 処理開始日, which cmdDateSel_Click and cboDate_SelectedIndexChanged rely
            ' on.
            LoopDay = 処理開始日
            Do While LoopDay <= 処理終了日
                ' Str puts a leading space before a positive number, so Right(…, 2) gives " 3" for
                ' 3 and "12" for 12; March 5 shows as " 3月 5日".
                cboDate.Items.Add(Microsoft.VisualBasic.Right(Str(Month(LoopDay)), 2) & "月" & Microsoft.VisualBasic.Right(Str(Microsoft.VisualBasic.Day(LoopDay)), 2) & "日")
                LoopDay = DateAdd(DateInterval.Day, 1, LoopDay)
            Loop
            ' This fires SelectedIndexChanged, but DatePos already equals the new index, so the
            ' handler neither saves nor reloads.
            cboDate.SelectedIndex = DatePos

            '//編集ファイルの作成
            For iRow = 0 To 全対象個人数 - 1
                打刻_Edit(iRow).入1打刻データ = 打刻(iRow).入1打刻データ
                打刻_Edit(iRow).退1打刻データ = 打刻(iRow).退1打刻データ
                打刻_Edit(iRow).入2打刻データ = 打刻(iRow).入2打刻データ
                打刻_Edit(iRow).退2打刻データ = 打刻(iRow).退2打刻データ
            Next iRow

            ' Marks the first cell of the first row as current so Activated can focus it.
            EditXPos = 0
            EditYPos = 0
        Else
            ' With no one to show, the date list stays empty and the -1 positions stop Activated
            ' from focusing a cell.
            cboDate.Items.Clear()
            cmdNext.Enabled = False
            cmdDateSel.Enabled = False
            EditXPos = -1
            EditYPos = -1
        End If

        ' Shows the company's day-change time from the shared 会社 record.
        lbl日替.Text = 会社.日替時刻

        Me.Cursor = Cursors.Default
        FormIniFlag = False

        Exit Sub
' Reached only through On Error; the message box shows Err.Description as a critical error.
ErrMsgEnd:
        Me.Cursor = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.Critical)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Puts focus back on the cell recorded in EditXPos/EditYPos whenever the form is activated;
    ''' nothing is focused while EditYPos is negative.
    ''' </summary>
    Private Sub frmListEdit_Activated(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Me.Activated

        If EditYPos >= 0 Then
            Select Case EditXPos
                Case 0
                    Call txt入1(EditYPos).Focus()
                Case 1
                    Call txt退1(EditYPos).Focus()
                Case 2
                    Call txt入2(EditYPos).Focus()
                Case 3
                    Call txt退2(EditYPos).Focus()
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Unloads the cloned controls from index 1 and the matching LineH(iRow + 1); Cancel is read
    ''' and written back unchanged, so this handler never stops the close.
    ''' </summary>
    Private Sub frmListEdit_FormClosing(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        Dim iRow As Short
        For iRow = 1 To 対象個人数 - 1
            lbl社員番号.Unload(iRow)
            lbl氏名.Unload(iRow)

            lbl就業.Unload(iRow)
            lbl遅早.Unload(iRow)
            lbl残業.Unload(iRow)
            lbl早出.Unload(iRow)
            lbl深夜.Unload(iRow)
            lbl休日.Unload(iRow)
            lbl法定外.Unload(iRow)
            lbl合計.Unload(iRow)

            txt入1.Unload(iRow)
            txt退1.Unload(iRow)
            txt入2.Unload(iRow)
            txt退2.Unload(iRow)

            LineH.Unload(iRow + 1)
        Next iRow
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Only moves the combo; the selection-change handler does the saving and loading.
    ''' </summary>
    Private Sub CmdNext_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdNext.Click
        cboDate.SelectedIndex = cboDate.SelectedIndex + 1
    End Sub

    ''' <summary>
    ''' Only moves the combo; the selection-change handler does the saving and loading.
    ''' </summary>
    Private Sub cmdBefore_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdBefore.Click
        cboDate.SelectedIndex = cboDate.SelectedIndex - 1
    End Sub

    ''' <summary>
    ''' Passes the current date to frmDateSelect through DateSelect_Value, limits it to the
    ''' processing range and places it below this button, relative to MDIForm1 and 1600 twips lower.
    ''' </summary>
    Private Sub cmdDateSel_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdDateSel.Click

        DateSelect_Value = 指定日付
        With frmDateSelect
            .MinDate = 処理開始日
            .MaxDate = 処理終了日
            .Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(MDIForm1.Top) + VB6.PixelsToTwipsY(cmdDateSel.Top) + VB6.PixelsToTwipsY(cmdDateSel.Height) + 1600)
            .Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(MDIForm1.Left) + VB6.PixelsToTwipsX(cboDate.Left))
        End With

        ' Shown modally, so DateSelect_Cancel and DateSelect_Value are already set when it
        ' returns.
        frmDateSelect.ShowDialog()

        If DateSelect_Cancel = False Then
            ' The day count becomes the combo index; e.g. a start of April 1 and a chosen April 4
            ' give index 3.
            cboDate.SelectedIndex = DateDiff(DateInterval.Day, 処理開始日, DateSelect_Value)
        End If
    End Sub

    ''' <summary>
    ''' Reacts only when the index really changes and people exist. DatePos still points at the old
    ''' day while it is saved, then it moves to the new day.
    ''' </summary>
    Private Sub cboDate_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cboDate.SelectedIndexChanged
        Dim iRow As Short 'NET


        If 対象個人数 > 0 And DatePos <> cboDate.SelectedIndex Then
            ' Saves the day being left before any new data overwrites 打刻.
            Call ListEdit_Save(打刻日付(DatePos).月, 打刻日付(DatePos).日, True)
            ChangeFlag = False

            DatePos = cboDate.SelectedIndex
            指定日付 = DateAdd(DateInterval.Day, DatePos, 処理開始日)
            Call 日報データ_Load(打刻日付(DatePos).月, 打刻日付(DatePos).日)
            Call 名寄せ_日報データ_Load(打刻日付(DatePos).月, 打刻日付(DatePos).日)
            Call 日報データ_計算表示()

            '//編集ファイルの作成
            For iRow = 0 To 全対象個人数 - 1
                打刻_Edit(iRow).入1打刻データ = 打刻(iRow).入1打刻データ
                打刻_Edit(iRow).退1打刻データ = 打刻(iRow).退1打刻データ
                打刻_Edit(iRow).入2打刻データ = 打刻(iRow).入2打刻データ
                打刻_Edit(iRow).退2打刻データ = 打刻(iRow).退2打刻データ
            Next iRow

            ' After every date change the cursor returns to the first cell of the first row.
            EditXPos = 0
            EditYPos = 0
            Call txt入1(0).Focus()
            ' On the first day only Next is enabled, on the last day only Before; any day in
            ' between enables both.
            If 指定日付 = 処理開始日 Then
                cmdBefore.Enabled = False
                cmdNext.Enabled = True
            ElseIf 指定日付 = 処理終了日 Then
                cmdBefore.Enabled = True
                cmdNext.Enabled = False
            Else
                cmdBefore.Enabled = True
                cmdNext.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the current day with False instead of True, then recalculates and redisplays it and
    ''' refocuses the first cell.
    ''' </summary>
    Private Sub cmdReCalc_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdReCalc.Click
        If 対象個人数 > 0 Then
            Call ListEdit_Save(打刻日付(DatePos).月, 打刻日付(DatePos).日, False)
            Call 日報データ_計算表示()

            EditXPos = 0
            EditYPos = 0
            Call txt入1(EditYPos).Focus()
        End If
    End Sub

    ''' <summary>
    ''' Shifts the sheet up by 270 twips per scroll step so row ScrollPos is at the top. If the
    ''' focused row falls outside rows ScrollPos to ScrollPos + 15, focus moves to the nearest
    ''' visible row in the same column; e.g. scrolling to 5 with row 2 focused moves focus to row 5.
    ''' </summary>
    Private Sub VScroll1_Change(ByVal newScrollValue As Integer)

        ' Returning early when the position has not changed avoids moving the sheet or focus
        ' again.
        If newScrollValue = ScrollPos Then Exit Sub

        ScrollPos = newScrollValue

        picSheet.Top = VB6.TwipsToPixelsY(-270 * ScrollPos)

        '//フォーカス
        If EditYPos < ScrollPos Then
            Select Case EditXPos
                Case 0
                    Call txt入1(ScrollPos).Focus()
                Case 1
                    Call txt退1(ScrollPos).Focus()
                Case 2
                    Call txt入2(ScrollPos).Focus()
                Case 3
                    Call txt退2(ScrollPos).Focus()
            End Select
        ElseIf EditYPos > ScrollPos + 15 Then
            Select Case EditXPos
                Case 0
                    Call txt入1(ScrollPos + 15).Focus()
                Case 1
                    Call txt退1(ScrollPos + 15).Focus()
                Case 2
                    Call txt入2(ScrollPos + 15).Focus()
                Case 3
                    Call txt退2(ScrollPos + 15).Focus()
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Selects the whole text so typing replaces it, records this cell as current (column 0) and
    ''' sets EditFlag to row + 1 until a valid Leave clears it. It then scrolls so the row is
    ''' visible; e.g. ScrollPos 0 and row 18 set Value to 3, showing rows 3 to 18.
    ''' </summary>
    Private Sub txt入1_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles txt入1.Enter
        Dim Index As Short = txt入1.GetIndex(eventSender)
        With txt入1(Index)
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
        End With
        EditFlag = Index + 1
        EditXPos = 0
        EditYPos = Index

        If ScrollPos > Index Then
            VScroll1.Value = CShort(Index)
        ElseIf ScrollPos + 15 < Index Then
            VScroll1.Value = Index - 15
        End If

    End Sub

    ''' <summary>
    ''' Right or Enter goes to 退1 in the same row, Left goes to 退2 of the row above, and Up goes to
    ''' the row above. Down from the last person's row wraps to 退1 in row 0. Tab is not intercepted
    ''' here, so it follows the tab order set in Load.
    ''' </summary>
    Private Sub txt入1_KeyDown(ByVal eventSender As Object, ByVal eventArgs As KeyEventArgs) Handles txt入1.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        ' Dividing KeyData by &H10000 leaves the modifier flags as 1 for Shift, 2 for Ctrl and 4
        ' for Alt.
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = txt入1.GetIndex(eventSender)

        If KeyCode = System.Windows.Forms.Keys.Right Or KeyCode = System.Windows.Forms.Keys.Return Then
            KeyCode = 0
            txt退1(Index).Focus()
        ElseIf KeyCode = System.Windows.Forms.Keys.Left Then
            KeyCode = 0
            If Index > 0 Then
                txt退2(Index - 1).Focus()
            End If
        ElseIf KeyCode = System.Windows.Forms.Keys.Up Then
            KeyCode = 0
            If Index > 0 Then
                txt入1(Index - 1).Focus()
            End If
        ElseIf KeyCode = System.Windows.Forms.Keys.Down Then
            KeyCode = 0
            If Index = 対象個人数 - 1 Then
                Call txt退1(0).Focus()
            Else
                Call txt入1(Index + 1).Focus()
            End If
        ElseIf KeyCode = System.Windows.Forms.Keys.Home Or KeyCode = System.Windows.Forms.Keys.End Then
            KeyCode = 0
        End If
    End Sub

    ''' <summary>
    ''' Backspace (Keys.Back equals character code 8) always passes. A digit is refused once the
    ''' text left after replacing the selection already has 4 characters; e.g. "0830" fully selected
    ''' leaves 0 and is accepted, but "0830" with no selection is refused. Every other character is
    ''' refused.
    ''' </summary>
    Private Sub txt入1_KeyPress(ByVal eventSender As Object, ByVal eventArgs As KeyPressEventArgs) Handles txt入1.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Index As Short = txt入1.GetIndex(eventSender)
        With txt入1(Index)
            Select Case KeyAscii
                Case System.Windows.Forms.Keys.Back
                Case 48 To 57                       '0,1,2,3,4,5,6,7,8,9
                    If (Len(.Text) - .SelectionLength) >= 4 Then
                        KeyAscii = 0
                    End If
                Case Else
                    KeyAscii = 0
            End Select
        End With
        ' A refused key becomes Chr(0) and is marked handled, so nothing reaches the box.
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' txt入1_AdJust returns True on bad input; focus is then pulled back to the same box, so the
    ''' user cannot leave it until the value passes.
    ''' </summary>
    Private Sub txt入1_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles txt入1.Leave
        Dim Index As Short = txt入1.GetIndex(eventSender)
        EditError = txt入1_AdJust(Index)
        If EditError Then
            Call txt入1(Index).Focus()
        Else
            EditFlag = 0
        End If
    End Sub

    ''' <summary>
    ''' Selects all the text again after a click, since the click has just placed the caret.
    ''' </summary>
    Private Sub txt入1_MouseUp(ByVal eventSender As Object, ByVal eventArgs As MouseEventArgs) Handles txt入1.MouseUp
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        Dim Index As Short = txt入1.GetIndex(eventSender)
        With txt入1(Index)
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
        End With
    End Sub

    ''' <summary>
    ''' Same as txt入1_Enter but records column 1.
    ''' </summary>
    Private Sub txt退1_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles txt退1.Enter
        Dim Index As Short = txt退1.GetIndex(eventSender)
        With txt退1(Index)
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
        End With
        EditFlag = Index + 1
        EditXPos = 1
        EditYPos = Index

        If ScrollPos > Index Then
            VScroll1.Value = CShort(Index)
        ElseIf ScrollPos + 15 < Index Then
            VScroll1.Value = Index - 15
        End If

    End Sub

    ''' <summary>
    ''' Right, Enter or Tab goes to 入2 in the same row, and Left or Shift+Tab goes to 入1. Up from
    ''' row 0 wraps to 入1 of the last person's row, and Down from that last row wraps to 入2 of row
    ''' 0.
    ''' </summary>
    Private Sub txt退1_KeyDown(ByVal eventSender As Object, ByVal eventArgs As KeyEventArgs) Handles txt退1.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = txt退1.GetIndex(eventSender)

        ' Bit 1 of Shift is the Shift key, so plain Tab moves forward and Shift+Tab (Shift = 1)
        ' takes the Left branch.
        If KeyCode = System.Windows.Forms.Keys.Right Or KeyCode = System.Windows.Forms.Keys.Return Or (KeyCode = System.Windows.Forms.Keys.Tab And (Shift And 1) = 0) Then
            KeyCode = 0
            txt入2(Index).Focus()
        ElseIf KeyCode = System.Windows.Forms.Keys.Left Or (KeyCode = System.Windows.Forms.Keys.Tab And (Shift And 1) = 1) Then
            KeyCode = 0
            Call txt入1(Index).Focus()
        ElseIf KeyCode = System.Windows.Forms.Keys.Up Then
            KeyCode = 0
            If Index = 0 Then
                Call txt入1(対象個人数 - 1).Focus()
            Else
                txt退1(Index - 1).Focus()
            End If
        ElseIf KeyCode = System.Windows.Forms.Keys.Down Then
            KeyCode = 0
            If Index = 対象個人数 - 1 Then
                Call txt入2(0).Focus()
            Else
                Call txt退1(Index + 1).Focus()
            End If
        ElseIf KeyCode = System.Windows.Forms.Keys.Home Or KeyCode = System.Windows.Forms.Keys.End Then
            KeyCode = 0
        End If
    End Sub

    ''' <summary>
    ''' Same digit-only, four-character rule as the 入1 boxes.
    ''' </summary>
    Private Sub txt退1_KeyPress(ByVal eventSender As Object, ByVal eventArgs As KeyPressEventArgs) Handles txt退1.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Index As Short = txt退1.GetIndex(eventSender)
        With txt退1(Index)
            Select Case KeyAscii
                Case System.Windows.Forms.Keys.Back
                Case 48 To 57                       '0,1,2,3,4,5,6,7,8,9
                    If (Len(.Text) - .SelectionLength) >= 4 Then
                        KeyAscii = 0
                    End If
                Case Else
                    KeyAscii = 0
            End Select
        End With
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Focus stays in this box while txt退1_Adjust reports an error; only a valid value clears
    ''' EditFlag.
    ''' </summary>
    Private Sub txt退1_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles txt退1.Leave
        Dim Index As Short = txt退1.GetIndex(eventSender)
        EditError = txt退1_Adjust(Index)
        If EditError Then
            Call txt退1(Index).Focus()
        Else
            EditFlag = 0
        End If
    End Sub

    ''' <summary>
    ''' Selects all the text again after a click, since the click has just placed the caret.
    ''' </summary>
    Private Sub txt退1_MouseUp(ByVal eventSender As Object, ByVal eventArgs As MouseEventArgs) Handles txt退1.MouseUp
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        Dim Index As Short = txt退1.GetIndex(eventSender)
        With txt退1(Index)
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
        End With
    End Sub

    ''' <summary>
    ''' Same as txt入1_Enter but records column 2.
    ''' </summary>
    Private Sub txt入2_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles txt入2.Enter
        Dim Index As Short = txt入2.GetIndex(eventSender)
        With txt入2(Index)
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
        End With
        EditFlag = Index + 1
        EditXPos = 2
        EditYPos = Index

        If ScrollPos > Index Then
            VScroll1.Value = CShort(Index)
        ElseIf ScrollPos + 15 < Index Then
            VScroll1.Value = Index - 15
        End If

    End Sub

    ''' <summary>
    ''' Right, Enter or Tab goes to 退2 in the same row, and Left or Shift+Tab goes back to 退1. Up
    ''' from row 0 wraps to 退1 of the last person's row, and Down from that last row wraps to 退2 of
    ''' row 0.
    ''' </summary>
    Private Sub txt入2_KeyDown(ByVal eventSender As Object, ByVal eventArgs As KeyEventArgs) Handles txt入2.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = txt入2.GetIndex(eventSender)

        If KeyCode = System.Windows.Forms.Keys.Right Or KeyCode = System.Windows.Forms.Keys.Return Or (KeyCode = System.Windows.Forms.Keys.Tab And (Shift And 1) = 0) Then
            KeyCode = 0
            txt退2(Index).Focus()
        ElseIf KeyCode = System.Windows.Forms.Keys.Left Or (KeyCode = System.Windows.Forms.Keys.Tab And (Shift And 1) = 1) Then
            KeyCode = 0
            Call txt退1(Index).Focus()
        ElseIf KeyCode = System.Windows.Forms.Keys.Up Then
            KeyCode = 0
            If Index = 0 Then
                Call txt退1(対象個人数 - 1).Focus()
            Else
                txt入2(Index - 1).Focus()
            End If
        ElseIf KeyCode = System.Windows.Forms.Keys.Down Then
            KeyCode = 0
            If Index = 対象個人数 - 1 Then
                Call txt退2(0).Focus()
            Else
                txt入2(Index + 1).Focus()
            End If
        ElseIf KeyCode = System.Windows.Forms.Keys.Home Or KeyCode = System.Windows.Forms.Keys.End Then
            KeyCode = 0
        End If
    End Sub

    ''' <summary>
    ''' Same digit-only, four-character rule as the other time boxes.
    ''' </summary>
    Private Sub txt入2_KeyPress(ByVal eventSender As Object, ByVal eventArgs As KeyPressEventArgs) Handles txt入2.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Index As Short = txt入2.GetIndex(eventSender)
        With txt入2(Index)
            Select Case KeyAscii
                Case System.Windows.Forms.Keys.Back
                Case 48 To 57                       '0,1,2,3,4,5,6,7,8,9
                    If (Len(.Text) - .SelectionLength) >= 4 Then
                        KeyAscii = 0
                    End If
                Case Else
                    KeyAscii = 0
            End Select
        End With
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Focus stays in this box while txt入2_Adjust reports an error; only a valid value clears
    ''' EditFlag.
    ''' </summary>
    Private Sub txt入2_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles txt入2.Leave
        Dim Index As Short = txt入2.GetIndex(eventSender)
        EditError = txt入2_Adjust(Index)
        If EditError Then
            Call txt入2(Index).Focus()
        Else
            EditFlag = 0
        End If
    End Sub

    ''' <summary>
    ''' Selects all the text again after a click, since the click has just placed the caret.
    ''' </summary>
    Private Sub txt入2_MouseUp(ByVal eventSender As Object, ByVal eventArgs As MouseEventArgs) Handles txt入2.MouseUp
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        Dim Index As Short = txt入2.GetIndex(eventSender)
        With txt入2(Index)
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
        End With
    End Sub
End Class
