' Runs a form for viewing and correcting one person's time-stamp card at a time, with up to four
' stamps (入1, 退1, 入2, 退2) per day. Load reads the tables through DB_FILE, copies row 0 of each
' control array into 31 more rows, and fills the person combo box. Calculate loads the selected
' card and 打刻カード_計算表示 shows it; the stamps are also copied into 打刻_Edit. The 32 rows are split
' into two faces of 16 (カード面 0 covers rows 0–15 and 1 covers 16–31). Key handlers move focus only
' between rows whose 打刻日付 year is non-zero, and EditXPos/EditYPos record the column and row that
' has focus.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6.Support

Partial Friend Class frmKojinEdit
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Raises FormIniFlag before the form loads; frmKojinEdit_Load clears it on both its normal
	''' exit and its error exit.
	''' </summary>
	Private Sub Form_Initialize_Renamed()
		FormIniFlag = True
	End Sub
	
	Private Sub frmKojinEdit_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Row pitch in twips; row i is placed tp * i below its row-0 template.
        Const tp As Integer = 270
        Dim i, h3 As Short
        On Error GoTo bad_exit

        Me.Top = 0
        Me.Left = 0

        ' 修正フラッグ初期化
        ChangeFlag = False

        ' マウスポインタを砂時計形に
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        '区分マスターＤＢのレコード数を取得する
        DB_FILE.区分_TBL_Read()

        '本登録対象個人数のセット
        DB_FILE.対象個人数 = DB_FILE.個人_TBL_Read(1)
        '仮登録対象個人数
        DB_FILE.名寄せ対象個人数 = 0

        ''本登録データの全個人数
        DB_FILE.全対象個人数 = DB_FILE.対象個人数 + DB_FILE.名寄せ対象個人数

        '打刻フォームの構築'
        For i = 1 To 31
            ' Label rows follow lbl日付(0) in twips, so row 3 sits 810 twips (3 * 270) below it;
            ' only X and Y are applied, and each new element keeps its template's size.
            h3 = VB6.PixelsToTwipsY(lbl日付(0).Top) + tp * i

            lbl日付.Load(i)
            lbl日付(i).SetBounds(lbl日付(0).Left, VB6.TwipsToPixelsY(h3), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
            lbl日付(i).Visible = True

            lbl曜日.Load(i)
            ' lbl曜日 uses its own template top instead of h3, so it stays aligned even if its row-0
            ' top differs from lbl日付(0).
            lbl曜日(i).SetBounds(lbl曜日(0).Left, VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(lbl曜日(0).Top) + (tp * i)), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
            lbl曜日(i).Visible = True

            lbl就業.Load(i)
            lbl就業(i).SetBounds(lbl就業(0).Left, VB6.TwipsToPixelsY(h3), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
            lbl就業(i).Visible = True

            lbl遅早.Load(i)
            lbl遅早(i).SetBounds(lbl遅早(0).Left, VB6.TwipsToPixelsY(h3), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
            lbl遅早(i).Visible = True

            lbl残業.Load(i)
            lbl残業(i).SetBounds(lbl残業(0).Left, VB6.TwipsToPixelsY(h3), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
            lbl残業(i).Visible = True

            lbl早出.Load(i)
            lbl早出(i).SetBounds(lbl早出(0).Left, VB6.TwipsToPixelsY(h3), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
            lbl早出(i).Visible = True

            lbl深夜.Load(i)
            lbl深夜(i).SetBounds(lbl深夜(0).Left, VB6.TwipsToPixelsY(h3), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
            lbl深夜(i).Visible = True

            lbl休日.Load(i)
            lbl休日(i).SetBounds(lbl休日(0).Left, VB6.TwipsToPixelsY(h3), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
            lbl休日(i).Visible = True

            lbl法定外.Load(i)
            lbl法定外(i).SetBounds(lbl法定外(0).Left, VB6.TwipsToPixelsY(h3), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
            lbl法定外(i).Visible = True

            lbl合計.Load(i)
            lbl合計(i).SetBounds(lbl合計(0).Left, VB6.TwipsToPixelsY(h3), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
            lbl合計(i).Visible = True

            ' Text boxes use their own base, 3 twips above txt入1(0).Top, so they line up with that
            ' template rather than with the labels.
            h3 = VB6.PixelsToTwipsY(txt入1(0).Top) - 3 + tp * i

            txt入1.Load(i)
            txt入1(i).SetBounds(txt入1(0).Left, VB6.TwipsToPixelsY(h3), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
            txt入1(i).Visible = True

            txt退1.Load(i)
            txt退1(i).SetBounds(txt退1(0).Left, VB6.TwipsToPixelsY(h3), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
            txt退1(i).Visible = True

            txt入2.Load(i)
            txt入2(i).SetBounds(txt入2(0).Left, VB6.TwipsToPixelsY(h3), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
            txt入2(i).Visible = True

            txt退2.Load(i)
            txt退2(i).SetBounds(txt退2(0).Left, VB6.TwipsToPixelsY(h3), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
            txt退2(i).Visible = True

            ' Separator lines are indexed one higher than the rows, so row i's line is LineH(i +
            ' 1). Its Y is the top of the next text-box row (h3 + tp), less 3 pixels after
            ' conversion.
            LineH.Load(i + 1)
            ' The round trip through twips copies the X span of LineH(0), so every separator has
            ' the same width.
            LineH(i + 1).X1 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(LineH(0).X1))
            LineH(i + 1).X2 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(LineH(0).X2))
            LineH(i + 1).Y1 = VB6.TwipsToPixelsY(h3 + tp) - 3
            LineH(i + 1).Y2 = VB6.TwipsToPixelsY(h3 + tp) - 3
            DirectCast(LineH(i + 1), Microsoft.VisualBasic.PowerPacks.Shape).Visible = True
            ' Disabled so the separator shape does not react to the mouse over the input boxes.
            DirectCast(LineH(i + 1), Microsoft.VisualBasic.PowerPacks.Shape).Enabled = False
        Next
        ' Rows 0 to 31 get four consecutive tab stops each, starting at 4: row 2 gets 12, 13, 14
        ' and 15 for 入1, 退1, 入2 and 退2.
        For i = 0 To 31
            txt入1(i).TabIndex = i * 4 + 4
            txt退1(i).TabIndex = i * 4 + 4 + 1
            txt入2(i).TabIndex = i * 4 + 4 + 2
            txt退2(i).TabIndex = i * 4 + 4 + 3
        Next


        打刻カード_Init()
        カード面 = 0

        ' With no registered persons, the else branch leaves an empty card and sets positions to
        ' -1 so nothing is focused.
        If DB_FILE.対象個人数 > 0 Then

            ' KojinPos indexes the combo list, in which 個人 entries come first and 名寄せ個人 entries
            ' follow.
            KojinPos = 0
            ' Calculate fills 打刻 and 打刻日付 for the card's ID; those arrays drive the display, the
            ' edit copy and all the focus searches below.
            Calculate.打刻カード_Load(DB_FILE.個人(KojinPos).ＩＤ)
            打刻カード_計算表示()
            Dim カードIdx As Short

            '個人の処理'
            Call cbo社員番号.Items.Clear()
            For カードIdx = 0 To DB_FILE.対象個人数 - 1
                ' Each entry is the trimmed 社員番号, a space and the trimmed 氏名, so the list order
                ' matches 個人 index order.
                Call cbo社員番号.Items.Add(VB.Trim(DB_FILE.個人(カードIdx).社員番号) & " " & VB.Trim(DB_FILE.個人(カードIdx).氏名))
            Next

            '名寄せ個人の処理'
            If DB_FILE.名寄せ対象個人数 > 0 Then
                ' 名寄せ対象個人数 is set to 0 above, so this loop does not run in this routine as
                ' written.
                For カードIdx = 0 To DB_FILE.名寄せ対象個人数 - 1
                    Call cbo社員番号.Items.Add(VB.Trim(DB_FILE.名寄せ個人(カードIdx).社員番号) & " " & VB.Trim(DB_FILE.名寄せ個人(カードIdx).氏名))
                Next
            End If

            ' Setting SelectedIndex raises cbo社員番号_SelectedIndexChanged, which returns at once
            ' because KojinPos already equals the index, so the first card is neither saved nor
            ' reloaded.
            cbo社員番号.SelectedIndex = KojinPos
            ' 打刻_Edit receives a copy of the four stamps for each of the 32 days loaded by
            ' Calculate.
            For i = 0 To 31
                打刻_Edit(i).入1打刻データ = Calculate.打刻(i).入1打刻データ
                打刻_Edit(i).退1打刻データ = Calculate.打刻(i).退1打刻データ
                打刻_Edit(i).入2打刻データ = Calculate.打刻(i).入2打刻データ
                打刻_Edit(i).退2打刻データ = Calculate.打刻(i).退2打刻データ
            Next
            EditXPos = 0
            ' Only rows 0–15 are searched because カード面 was just set to 0. If no row has a non-zero
            ' year, EditYPos keeps its earlier value.
            For i = 0 To 15
                If Calculate.打刻日付(i).年 <> 0 Then
                    EditYPos = i
                    Exit For
                End If
            Next
        Else
            cbo社員番号.Items.Clear()
            ' With nobody to show, the second-face button stays disabled.
            cmdAfter.Enabled = False
            ' -1 in EditYPos makes frmKojinEdit_Activated skip setting focus.
            EditXPos = -1
            EditYPos = -1
        End If
        ' Lets pending window messages run before the face is drawn.
        System.Windows.Forms.Application.DoEvents()


        カード面表示()
        ' Shows the company's day-change time next to the card.
        lbl日替.Text = DB_FILE.会社.日替時刻


        ' マウスポインタを元に戻す
        Me.Cursor = System.Windows.Forms.Cursors.Default
        ' Clearing the flag marks the end of construction; the error path below clears it too.
        FormIniFlag = False
        Exit Sub

' Any error during building resets the card, restores the cursor, reports the error and clears
' FormIniFlag.
bad_exit:
        打刻カード_Init()
        ' マウスポインタを元に戻す
        Me.Cursor = System.Windows.Forms.Cursors.Default
        ' Cleared before the message box is shown.
        FormIniFlag = False
        MsgBox(Err.Description, MsgBoxStyle.Critical)
    End Sub

    ''' <summary>
    ''' Returns focus to the box last recorded by the Enter handlers or by the routines that pick
    ''' the first dated row. EditXPos 0 to 3 selects 入1, 退1, 入2 or 退2.
    ''' </summary>
    Private Sub frmKojinEdit_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        ' EditYPos is -1 when no person is loaded, so no box is focused.
        If EditYPos < 0 Then
            Exit Sub
        End If
        Select Case EditXPos
            Case 0
                txt入1(EditYPos).Focus()
            Case 1
                txt退1(EditYPos).Focus()

            Case 2
                txt入2(EditYPos).Focus()

            Case 3
                txt退2(EditYPos).Focus()
        End Select

    End Sub

    ''' <summary>
    ''' Removes the 31 runtime rows and lines LineH(2) to LineH(32), exactly the elements Load
    ''' created.
    ''' </summary>
    Private Sub frmKojinEdit_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancel is read and written back unchanged, so this handler never stops the form from
        ' closing.
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        Dim i As Short

        For i = 1 To 31
            lbl日付.Unload(i)
            lbl曜日.Unload(i)
            lbl就業.Unload(i)
            lbl遅早.Unload(i)
            lbl残業.Unload(i)
            lbl早出.Unload(i)
            lbl深夜.Unload(i)
            lbl休日.Unload(i)
            lbl法定外.Unload(i)
            lbl合計.Unload(i)
            txt入1.Unload(i)
            txt退1.Unload(i)
            txt入2.Unload(i)
            txt退2.Unload(i)
            LineH.Unload(i + 1)
        Next
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Saves the current card, then loads the newly selected person and puts focus on the first
    ''' dated row of the current face.
    ''' </summary>
    Private Sub cbo社員番号_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo社員番号.SelectedIndexChanged
        Dim i As Short

        ' With no regular persons the list is empty and there is nothing to switch to.
        If DB_FILE.対象個人数 <= 0 Then Exit Sub
        ' Selecting the same person does nothing; this also absorbs the event raised when Load
        ' sets SelectedIndex.
        If KojinPos = cbo社員番号.SelectedIndex Then
            Exit Sub
        End If
        ' The outgoing person's edits are written before KojinPos changes, so they are stored
        ' under that person.
        KojinEdit_Save(True)
        ChangeFlag = False
        KojinPos = cbo社員番号.SelectedIndex
        ' Indexes past the regular persons refer to 名寄せ個人. With 10 regular persons, index 12 loads
        ' 名寄せ個人(2).
        If KojinPos < DB_FILE.対象個人数 Then
            Calculate.打刻カード_Load(DB_FILE.個人(KojinPos).ＩＤ)
        Else
            Calculate.名寄せ_打刻カード_Load(DB_FILE.名寄せ個人(KojinPos - DB_FILE.対象個人数).ＩＤ)
        End If
        打刻カード_計算表示()
        For i = 0 To 31
            打刻_Edit(i).入1打刻データ = Calculate.打刻(i).入1打刻データ
            打刻_Edit(i).退1打刻データ = Calculate.打刻(i).退1打刻データ
            打刻_Edit(i).入2打刻データ = Calculate.打刻(i).入2打刻データ
            打刻_Edit(i).退2打刻データ = Calculate.打刻(i).退2打刻データ
        Next
        EditXPos = 0
        ' The search stays on the current face: for カード面 1 it scans rows 16 to 31.
        For i = カード面 * 16 To (カード面 * 16) + 15
            If Calculate.打刻日付(i).年 <> 0 Then
                EditYPos = i
                Exit For
            End If
        Next
        ' Focus assumes EditYPos holds a valid row; when no dated row is found it keeps its
        ' earlier value.
        txt入1(EditYPos).Focus()

    End Sub

    ''' <summary>
    ''' Writes the displayed edits without a person switch, recalculates the display, and returns
    ''' focus to the first dated row of the current face.
    ''' </summary>
    Private Sub cmdReCalc_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdReCalc.Click
        Dim i As Short
        If DB_FILE.対象個人数 <= 0 Then Exit Sub
        ' KojinEdit_Save(False) is called here; the person switch calls it with True.
        KojinEdit_Save(False)   '編集表示データを書き込む
        打刻カード_計算表示()

        EditXPos = 0
        For i = カード面 * 16 To (カード面 * 16) + 15
            If Calculate.打刻日付(i).年 <> 0 Then
                EditYPos = i
                Exit For
            End If
        Next
        txt入1(EditYPos).Focus()

    End Sub

    ''' <summary>
    ''' Shows the first face (rows 0–15) and enables only the button that leads to the other face.
    ''' </summary>
    Private Sub cmdBefore_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBefore.Click
        カード面 = 0
        カード面表示()
        ' EditYPos is not changed here, so focus goes to the 入1 box of whichever row it last held.
        txt入1(EditYPos).Focus()
        cmdBefore.Enabled = False
        cmdAfter.Enabled = True

    End Sub

    ''' <summary>
    ''' Shows the second face (rows 16–31), the mirror of cmdBefore_Click.
    ''' </summary>
    Private Sub cmdAfter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAfter.Click
        カード面 = 1
        カード面表示()
        txt入1(EditYPos).Focus()
        cmdBefore.Enabled = True
        cmdAfter.Enabled = False
    End Sub

    ''' <summary>
    ''' Every Enter handler selects the whole value so the next digits replace it, and records the
    ''' column (0 here) and row for frmKojinEdit_Activated.
    ''' </summary>
    Private Sub txt入1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt入1.Enter
        '入力フォーカスが移った時の処理
        Dim Index As Short = txt入1.GetIndex(eventSender)

        With txt入1(Index)
            .SelectionStart = 0
            .SelectionLength = VB.Len(.Text)
        End With
        ' EditFlag is set to the row number plus one while a box is being edited; the Leave
        ' handler clears it only when the check passes.
        EditFlag = Index + 1  '画面確定処理中はTRUEにする(ロストフォーカスのエラーで抜け出せなくなる）
        EditXPos = 0
        EditYPos = Index
    End Sub

    ''' <summary>
    ''' Right, Enter and Tab go to the same row's 退1. Left and Shift+Tab go to 退2 of the nearest
    ''' earlier dated row on this face, and do nothing on the face's first dated row. Up and Down
    ''' move within the 入1 column.
    ''' </summary>
    Private Sub txt入1_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txt入1.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        ' KeyData divided by &H10000 leaves the modifier bits, in which bit 1 is Shift, so (Shift
        ' And 1) separates Tab from Shift+Tab.
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim i, Index As Short

        Index = txt入1.GetIndex(eventSender)
        If (KeyCode = System.Windows.Forms.Keys.Right Or KeyCode = System.Windows.Forms.Keys.Enter Or (KeyCode = System.Windows.Forms.Keys.Tab And (Shift And 1) = 0)) Then
            KeyCode = 0
            txt退1(Index).Focus()
        ElseIf KeyCode = System.Windows.Forms.Keys.Left Or (KeyCode = System.Windows.Forms.Keys.Tab And (Shift And 1) = 1) Then
            KeyCode = 0
            ' Rows with a zero year are skipped, and the search stops at the first row of the
            ' face, never crossing onto the other face.
            For i = Index - 1 To カード面 * 16 Step -1
                If Calculate.打刻日付(i).年 <> 0 Then
                    txt退2(i).Focus()       '入力フォーカスを移動
                    Exit For
                End If
            Next
        ElseIf KeyCode = System.Windows.Forms.Keys.Up Then

            KeyCode = 0
            For i = Index - 1 To カード面 * 16 Step -1
                If Calculate.打刻日付(i).年 <> 0 Then
                    txt入1(i).Focus()       '入力フォーカスを移動
                    Exit For
                End If
            Next

        ElseIf KeyCode = System.Windows.Forms.Keys.Down Then

            KeyCode = 0
            ' Down on the face's last row wraps to the first dated row of the next column (退1), so
            ' Down runs through the columns one after another.
            If Index = (カード面 * 16) + 15 Then
                For i = カード面 * 16 To (カード面 * 16) + 15
                    If Calculate.打刻日付(i).年 <> 0 Then
                        txt退1(i).Focus()       '入力フォーカスを移動
                        Exit For
                    End If
                Next
            Else
                For i = Index + 1 To (カード面 * 16) + 15
                    If Calculate.打刻日付(i).年 <> 0 Then
                        txt入1(i).Focus()       '入力フォーカスを移動
                        Exit For
                    End If
                Next
            End If
        ElseIf KeyCode = System.Windows.Forms.Keys.Home Or KeyCode = System.Windows.Forms.Keys.[End] Then
            ' Home and End set only the local KeyCode, as the other branches do with KeyCode = 0.
            KeyCode = 0
        End If
    End Sub

    ''' <summary>
    ''' Accepts Backspace and at most four digits; any other character is replaced by Chr(0) and
    ''' marked Handled.
    ''' </summary>
    Private Sub txt入1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txt入1.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Index As Short

        Index = txt入1.GetIndex(eventSender)
        With txt入1(Index)
            Select Case KeyAscii
                ' Keys.Back is 8, the same as the ASCII backspace code, so backspace passes
                ' unchanged.
                Case System.Windows.Forms.Keys.Back
                ' 48 to 57 are the ASCII codes for 0 to 9.
                Case Is < 48, Is > 57
                    KeyAscii = 0
                Case Else
                    ' Selected characters will be replaced, so they are not counted: "0830" with
                    ' nothing selected gives 4 - 0 = 4 and the digit is rejected, and with all
                    ' selected gives 4 - 4 = 0 and it is accepted.
                    If VB.Len(.Text) - .SelectionLength >= 4 Then
                        KeyAscii = 0
                    End If
            End Select
        End With
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Checks the value with txt入1_AdJust. A non-zero result keeps focus in the box, so the user
    ''' cannot leave while the value is invalid.
    ''' </summary>
    Private Sub txt入1_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt入1.Leave
        Dim Index As Short = txt入1.GetIndex(eventSender)
        EditError = txt入1_AdJust(Index)
        If EditError <> 0 Then        'エラーの時は入力フォーカスを残す
            txt入1(Index).Focus()
        Else
            EditFlag = False
        End If
    End Sub

    ''' <summary>
    ''' A click places the caret after Enter has selected the text, so the whole value is selected
    ''' again on MouseUp. The same applies to the other MouseUp handlers.
    ''' </summary>
    Private Sub txt入1_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txt入1.MouseUp

        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim x As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        Dim Index As Short

        Index = txt入1.GetIndex(eventSender)
        With txt入1(Index)
            .SelectionStart = 0
            .SelectionLength = VB.Len(.Text)
        End With
    End Sub

    ''' <summary>
    ''' Column 1 version of the Enter handler: selects all, raises EditFlag and records EditXPos 1.
    ''' </summary>
    Private Sub txt退1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt退1.Enter
        '入力フォーカスが移った時の処理
        Dim Index As Short = txt退1.GetIndex(eventSender)
        With txt退1(Index)
            .SelectionStart = 0
            .SelectionLength = VB.Len(.Text)
        End With
        EditFlag = Index + 1  '画面確定処理中はTRUEにする(ロストフォーカスのエラーで抜け出せなくなる）
        EditXPos = 1
        EditYPos = Index
    End Sub

    ''' <summary>
    ''' Right, Enter and Tab go to the same row's 入2, and Left and Shift+Tab go back to its 入1. Up
    ''' and Down move within the 退1 column and wrap to the neighbouring column at the face's edges.
    ''' </summary>
    Private Sub txt退1_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txt退1.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim i, Index As Short

        Index = txt退1.GetIndex(eventSender)
        If (KeyCode = System.Windows.Forms.Keys.Right Or KeyCode = System.Windows.Forms.Keys.Enter Or (KeyCode = System.Windows.Forms.Keys.Tab And (Shift And 1) = 0)) Then
            KeyCode = 0
            txt入2(Index).Focus()       '入力フォーカスを移動
        ElseIf KeyCode = System.Windows.Forms.Keys.Left Or (KeyCode = System.Windows.Forms.Keys.Tab And (Shift And 1) = 1) Then
            KeyCode = 0
            txt入1(Index).Focus()       '入力フォーカスを移動
        ElseIf KeyCode = System.Windows.Forms.Keys.Up Then
            KeyCode = 0
            ' Up on the face's first row wraps to the last dated row of the previous column (入1),
            ' so Up and Down both run through the columns in order.
            If Index = カード面 * 16 Then
                For i = (カード面 * 16) + 15 To カード面 * 16 Step -1
                    If Calculate.打刻日付(i).年 <> 0 Then
                        txt入1(i).Focus()       '入力フォーカスを移動
                        Exit For
                    End If
                Next
            Else
                For i = Index - 1 To カード面 * 16 Step -1
                    If Calculate.打刻日付(i).年 <> 0 Then
                        txt退1(i).Focus()       '入力フォーカスを移動
                        Exit For
                    End If
                Next
            End If
        ElseIf KeyCode = System.Windows.Forms.Keys.Down Then
            KeyCode = 0
            ' Down on the face's last row wraps to the first dated row of 入2.
            If Index = (カード面 * 16) + 15 Then
                For i = カード面 * 16 To (カード面 * 16) + 15
                    If Calculate.打刻日付(i).年 <> 0 Then
                        txt入2(i).Focus()       '入力フォーカスを移動
                        Exit For
                    End If
                Next
            Else
                For i = Index + 1 To (カード面 * 16) + 15
                    If Calculate.打刻日付(i).年 <> 0 Then
                        txt退1(i).Focus()     '入力フォーカスを移動
                        Exit For
                    End If
                Next
            End If
        ElseIf KeyCode = System.Windows.Forms.Keys.Home Or KeyCode = System.Windows.Forms.Keys.[End] Then
            KeyCode = 0
        End If
    End Sub

    ''' <summary>
    ''' Same digit filter as txt入1_KeyPress: Backspace passes, non-digits are blocked, and at most
    ''' four characters remain after replacing the selection.
    ''' </summary>
    Private Sub txt退1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txt退1.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Index As Short

        Index = txt退1.GetIndex(eventSender)
        With txt退1(Index)
            Select Case KeyAscii
                Case System.Windows.Forms.Keys.Back
                Case Is < 48, Is > 57
                    KeyAscii = 0
                Case Else
                    If VB.Len(.Text) - .SelectionLength >= 4 Then
                        KeyAscii = 0
                    End If
            End Select
        End With
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Checks the value with txt退1_Adjust and keeps focus while it returns an error.
    ''' </summary>
    Private Sub txt退1_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt退1.Leave
        Dim Index As Short = txt退1.GetIndex(eventSender)
        EditError = txt退1_Adjust(Index)
        If EditError <> 0 Then        'エラーの時は入力フォーカスを残す
            txt退1(Index).Focus()
        Else
            EditFlag = False
        End If
    End Sub

    Private Sub txt退1_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txt退1.MouseUp
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim x As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        Dim Index As Short

        Index = txt退1.GetIndex(eventSender)
        With txt退1(Index)
            .SelectionStart = 0
            .SelectionLength = VB.Len(.Text)
        End With
    End Sub

    ''' <summary>
    ''' Column 2 version of the Enter handler: selects all, raises EditFlag and records EditXPos 2.
    ''' </summary>
    Private Sub txt入2_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt入2.Enter
        '入力フォーカスが移った時の処理
        Dim Index As Short = txt入2.GetIndex(eventSender)
        With txt入2(Index)
            .SelectionStart = 0
            .SelectionLength = VB.Len(.Text)
        End With
        EditFlag = Index + 1  '画面確定処理中はTRUEにする(ロストフォーカスのエラーで抜け出せなくなる）
        EditXPos = 2
        EditYPos = Index
    End Sub

    ''' <summary>
    ''' Right, Enter and Tab go to the same row's 退2, and Left and Shift+Tab go back to its 退1. Up
    ''' and Down move within 入2 and wrap into 退1 above the first row or into 退2 below the last.
    ''' </summary>
    Private Sub txt入2_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txt入2.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim i, Index As Short

        Index = txt入2.GetIndex(eventSender)
        If (KeyCode = System.Windows.Forms.Keys.Right Or KeyCode = System.Windows.Forms.Keys.Enter Or (KeyCode = System.Windows.Forms.Keys.Tab And (Shift And 1) = 0)) Then
            KeyCode = 0
            txt退2(Index).Focus()       '入力フォーカスを移動
        ElseIf KeyCode = System.Windows.Forms.Keys.Left Or (KeyCode = System.Windows.Forms.Keys.Tab And (Shift And 1) = 1) Then
            KeyCode = 0
            txt退1(Index).Focus()       '入力フォーカスを移動
        ElseIf KeyCode = System.Windows.Forms.Keys.Up Then
            KeyCode = 0
            ' From the face's first row, Up goes to the last dated row's 退1.
            If Index = カード面 * 16 Then
                For i = (カード面 * 16) + 15 To カード面 * 16 Step -1
                    If Calculate.打刻日付(i).年 <> 0 Then
                        txt退1(i).Focus()       '入力フォーカスを移動
                        Exit For
                    End If
                Next
            Else
                For i = Index - 1 To カード面 * 16 Step -1
                    If Calculate.打刻日付(i).年 <> 0 Then
                        txt入2(i).Focus()       '入力フォーカスを移動
                        Exit For
                    End If
                Next
            End If
        ElseIf KeyCode = System.Windows.Forms.Keys.Down Then
            KeyCode = 0
            ' From the face's last row, Down goes to the first dated row's 退2.
            If Index = (カード面 * 16) + 15 Then
                For i = カード面 * 16 To (カード面 * 16) + 15
                    If Calculate.打刻日付(i).年 <> 0 Then
                        txt退2(i).Focus()       '入力フォーカスを移動
                        Exit For
                    End If
                Next
            Else
                For i = Index + 1 To (カード面 * 16) + 15
                    If Calculate.打刻日付(i).年 <> 0 Then
                        txt入2(i).Focus()       '入力フォーカスを移動
                        Exit For
                    End If
                Next
            End If
        ElseIf KeyCode = System.Windows.Forms.Keys.Home Or KeyCode = System.Windows.Forms.Keys.[End] Then
            KeyCode = 0
        End If
    End Sub

    ''' <summary>
    ''' Same four-digit filter as the other stamp columns.
    ''' </summary>
    Private Sub txt入2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txt入2.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Index As Short

        Index = txt入2.GetIndex(eventSender)
        With txt入2(Index)
            Select Case KeyAscii
                Case System.Windows.Forms.Keys.Back
                Case Is < 48, Is > 57
                    KeyAscii = 0
                Case Else
                    If VB.Len(.Text) - .SelectionLength >= 4 Then
                        KeyAscii = 0
                    End If
            End Select
        End With
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Checks the value with txt入2_Adjust and keeps focus while it returns an error.
    ''' </summary>
    Private Sub txt入2_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt入2.Leave
        Dim Index As Short = txt入2.GetIndex(eventSender)
        EditError = txt入2_Adjust(Index)
        If EditError <> 0 Then        'エラーの時は入力フォーカスを残す
            txt入2(Index).Focus()
        Else
            EditFlag = False
        End If
    End Sub

    Private Sub txt入2_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txt入2.MouseUp
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim x As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        Dim Index As Short

        Index = txt入2.GetIndex(eventSender)
        With txt入2(Index)
            .SelectionStart = 0
            .SelectionLength = VB.Len(.Text)
        End With
    End Sub

    ''' <summary>
    ''' Column 3 version of the Enter handler: selects all, raises EditFlag and records EditXPos 3.
    ''' </summary>
    Private Sub txt退2_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt退2.Enter
        '入力フォーカスが移った時の処理
        Dim Index As Short = txt退2.GetIndex(eventSender)
        With txt退2(Index)
            .SelectionStart = 0
            .SelectionLength = VB.Len(.Text)
        End With
        EditFlag = Index + 1  '画面確定処理中はTRUEにする(ロストフォーカスのエラーで抜け出せなくなる）
        EditXPos = 3
        EditYPos = Index

    End Sub

    ''' <summary>
    ''' Right, Enter and Tab go to 入1 of the next dated row on this face, and do nothing on the
    ''' face's last dated row. Left and Shift+Tab go to the same row's 入2.
    ''' </summary>
    Private Sub txt退2_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txt退2.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim i, Index As Short

        Index = txt退2.GetIndex(eventSender)
        If (KeyCode = System.Windows.Forms.Keys.Right Or KeyCode = System.Windows.Forms.Keys.Enter Or (KeyCode = System.Windows.Forms.Keys.Tab And (Shift And 1) = 0)) Then
            KeyCode = 0
            For i = Index + 1 To (カード面 * 16) + 15
                If Calculate.打刻日付(i).年 <> 0 Then
                    txt入1(i).Focus()       '入力フォーカスを移動
                    Exit For
                End If
            Next
        ElseIf KeyCode = System.Windows.Forms.Keys.Left Or (KeyCode = System.Windows.Forms.Keys.Tab And (Shift And 1) = 1) Then
            KeyCode = 0
            txt入2(Index).Focus()       '入力フォーカスを移動
        ElseIf KeyCode = System.Windows.Forms.Keys.Up Then
            KeyCode = 0
            ' From the face's first row, Up wraps to the last dated row's 入2, the previous column.
            If Index = カード面 * 16 Then
                For i = (カード面 * 16) + 15 To カード面 * 16 Step -1
                    If Calculate.打刻日付(i).年 <> 0 Then
                        txt入2(i).Focus()       '入力フォーカスを移動
                        Exit For
                    End If
                Next
            Else
                For i = Index - 1 To カード面 * 16 Step -1
                    If Calculate.打刻日付(i).年 <> 0 Then
                        txt退2(i).Focus()       '入力フォーカスを移動
                        Exit For
                    End If
                Next
            End If
        ElseIf KeyCode = System.Windows.Forms.Keys.Down Then
            KeyCode = 0
            ' This is the last column, so Down has no wrap and stops at the face's last dated row.
            For i = Index + 1 To (カード面 * 16) + 15
                If Calculate.打刻日付(i).年 <> 0 Then
                    txt退2(i).Focus()       '入力フォーカスを移動
                    Exit For
                End If
            Next
        ElseIf KeyCode = System.Windows.Forms.Keys.Home Or KeyCode = System.Windows.Forms.Keys.[End] Then
            KeyCode = 0
        End If
    End Sub

End Class
