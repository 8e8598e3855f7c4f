' Edits a two-month work calendar in which each day label's colour marks its setting. Changing the
' year/month combos redraws both grids from the カレンダー table and first calls Calendar_Save(True) if
' ChangeFlag shows unsaved edits. Clicking a day or a weekday button recolours labels and sets
' ChangeFlag; cmdSet saves and clears it. The shared fields 選択年月 (the chosen month) and カレンダ年月
' (the month in the first grid) link the handlers, and MultiFlg lets the year combo be changed
' without its handler running.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmCalendar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the combos, then picks the start month, which triggers the first redraw.
    ''' </summary>
    Private Sub frmCalendar_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim intBase As Short

        Me.Top = 0
        Me.Left = 0

        ' Nothing has been edited yet, so a month change right after opening does not save.
        ChangeFlag = False

        ' The year list runs from 2001 to 2099, and these bounds are what the navigation checks
        ' treat as the first and last month; months are added as two-digit text "01".."12".
        For intBase = 2001 To 2099
            cboYear.Items.Add(VB6.Format(intBase, "0000"))
        Next intBase
        For intBase = 1 To 12
            cboMonth.Items.Add(Strings.Right("00" & intBase, 2))
        Next intBase

        ' MultiFlg makes the year handler return at once, so the month assignment below does the
        ' redraw after both combos hold their new values. Setting 選択年月 to 1990/01/01 first keeps
        ' the "same month" check from skipping that draw.
        MultiFlg = True

        '================================================================================
        選択年月 = CDate("1990/01/01")

        ' Syori_NenTuki_moto is read as year in characters 1-4 and month in 5-6, so "200405"
        ' selects 2004 and "05".
        cboYear.Text = Mid(Syori_NenTuki_moto, 1, 4)
        cboMonth.Text = Mid(Syori_NenTuki_moto, 5, 2)
        MultiFlg = False

        'デフォルト曜日の色を設定する
        _optKyuuka_3.ForeColor = System.Drawing.ColorTranslator.FromOle(&HCC99)

    End Sub
    ''' <summary>
    ''' Writes eventArgs.Cancel back with its own value, so this handler never blocks or forces
    ''' closing.
    ''' </summary>
    Private Sub frmCalendar_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel As System.Windows.Forms.CloseReason
        Dim UnloadMode As Boolean = eventArgs.Cancel
        Cancel = eventArgs.CloseReason
        eventArgs.Cancel = UnloadMode
    End Sub

    ''' <summary>
    ''' Runs when the year changes on its own; during Load and button navigation, MultiFlg
    ''' suppresses it and the month handler redraws instead.
    ''' </summary>
    Private Sub cboYear_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboYear.SelectedIndexChanged
        Dim CalDay As Date

        If MultiFlg = True Then Exit Sub

        ' Builds the first day of the chosen month from the two combo texts.
        CalDay = CDate(cboYear.Text & "/" & cboMonth.Text & "/01")

        ' Picking the month already shown does nothing, which also keeps unsaved colour edits on
        ' screen.
        If CalDay = 選択年月 Then Exit Sub

        ' Edits to the grids being replaced are saved before the new month is drawn, or they would
        ' be lost.
        If ChangeFlag = True Then
            Calendar_Save(True)
        End If

        ChangeFlag = False
        選択年月 = CalDay

        ' Index 0 in both combos is 2001/01 and the last indices are 2099/12, so Before or Next is
        ' disabled at the ends of the list.
        If cboYear.SelectedIndex = 0 And cboMonth.SelectedIndex = 0 Then
            cmdBefore.Enabled = False
            cmdNext.Enabled = True
        Else
            If cboYear.SelectedIndex = cboYear.Items.Count - 1 And cboMonth.SelectedIndex = cboMonth.Items.Count - 1 Then
                cmdBefore.Enabled = True
                cmdNext.Enabled = False
            Else
                cmdBefore.Enabled = True
                cmdNext.Enabled = True
            End If
        End If

        ' With 締め日 31 the first grid shows the chosen month and the second the next month;
        ' otherwise the first shows the previous month. For example, 2004/03 with 締め日 20 shows
        ' 2004/02 and 2004/03. カレンダ年月 always ends up as the first grid's month.
        If 締め日 = 31 Then
            Calandar1_disp(選択年月)
            カレンダ年月 = 選択年月
            CalDay = DateAdd(DateInterval.Month, 1, 選択年月)
            Calandar2_disp(CalDay)
        Else
            CalDay = DateAdd(DateInterval.Month, -1, 選択年月)
            Calandar1_disp(CalDay)
            カレンダ年月 = CalDay
            Calandar2_disp(選択年月)
        End If

    End Sub

    ''' <summary>
    ''' Same steps as the year handler but with no MultiFlg check, so it is the handler that redraws
    ''' during Load and Before/Next.
    ''' </summary>
    Private Sub cboMonth_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboMonth.SelectedIndexChanged
        Dim CalDay As Date

        CalDay = CDate(cboYear.Text & "/" & cboMonth.Text & "/01")

        If CalDay = 選択年月 Then Exit Sub

        If ChangeFlag = True Then
            Calendar_Save(True)
        End If

        ChangeFlag = False
        選択年月 = CalDay

        If cboYear.SelectedIndex = 0 And cboMonth.SelectedIndex = 0 Then
            cmdBefore.Enabled = False
            cmdNext.Enabled = True
        Else
            If cboYear.SelectedIndex = cboYear.Items.Count - 1 And cboMonth.SelectedIndex = cboMonth.Items.Count - 1 Then
                cmdBefore.Enabled = True
                cmdNext.Enabled = False
            Else
                cmdBefore.Enabled = True
                cmdNext.Enabled = True
            End If
        End If

        If 締め日 = 31 Then
            Calandar1_disp(選択年月)
            カレンダ年月 = 選択年月
            CalDay = DateAdd(DateInterval.Month, 1, 選択年月)
            Calandar2_disp(CalDay)
        Else
            CalDay = DateAdd(DateInterval.Month, -1, 選択年月)
            Calandar1_disp(CalDay)
            カレンダ年月 = CalDay
            Calandar2_disp(選択年月)
        End If

    End Sub

    ''' <summary>
    ''' Steps back one month. For example, 2004/01 becomes 2003/12: the year is set to "2003" under
    ''' MultiFlg with no redraw, then the month is set to "12". A one-month step always changes the
    ''' month text, so the month handler always redraws.
    ''' </summary>
    Private Sub cmdBefore_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBefore.Click
        Dim CalDay As Date

        CalDay = DateAdd(DateInterval.Month, -1, 選択年月)

        MultiFlg = True
        cboYear.Text = VB6.Format(CalDay, "yyyy")
        cboMonth.Text = VB6.Format(CalDay, "mm")

        MultiFlg = False

    End Sub

    ''' <summary>
    ''' Steps forward one month the same way, e.g. 2004/12 to 2005/01. At 2099/12 this button is
    ''' disabled.
    ''' </summary>
    Private Sub CmdNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNext.Click
        Dim CalDay As Date

        CalDay = DateAdd(DateInterval.Month, 1, 選択年月)

        MultiFlg = True
        cboYear.Text = VB6.Format(CalDay, "yyyy")
        cboMonth.Text = VB6.Format(CalDay, "mm")

        MultiFlg = False

    End Sub

    ''' <summary>
    ''' Toggles one weekday column (Index 0 is Sunday, because weekdays are counted from Sunday) of
    ''' the first grid for the selected option. Day cnt sits in label cnt + kyuka_week, where
    ''' kyuka_week is the weekday of day 1.
    ''' </summary>
    Private Sub cmdYoubi1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdYoubi1.Click
        Dim Index As Short = cmdYoubi1.GetIndex(eventSender)
        Dim day_count As Integer
        Dim kyuka_week As Integer
        Dim cnt As Integer
        Dim new_color As Integer

        day_count = GetDaysOfMonth(DateAndTime.Year(カレンダ年月), DateAndTime.Month(カレンダ年月))
        kyuka_week = Weekday(カレンダ年月, FirstDayOfWeek.Sunday) - 1

        ' Decides one colour for the whole column: if any day in it lacks the option's colour, all
        ' get that colour; if every day already has it, new_color stays 0 (black), so a second
        ' click clears the column. With no option checked, the column is set to 0.
        For cnt = 0 To day_count - 1
            If (cnt + kyuka_week) Mod 7 = Index Then
                If optKyuuka(1).Checked Then
                    If System.Drawing.ColorTranslator.ToOle(lblDay1(cnt + kyuka_week).ForeColor) <> &HFF Then
                        new_color = &HFF '赤
                        Exit For
                    Else
                        new_color = 0
                    End If
                ElseIf optKyuuka(2).Checked Then
                    If System.Drawing.ColorTranslator.ToOle(lblDay1(cnt + kyuka_week).ForeColor) <> &HFF0000 Then
                        new_color = &HFF0000 'Blue
                        Exit For
                    Else
                        new_color = 0
                    End If
                ElseIf optKyuuka(3).Checked Then
                    If System.Drawing.ColorTranslator.ToOle(lblDay1(cnt + kyuka_week).ForeColor) <> &HCC99 Then
                        new_color = &HCC99
                        Exit For
                    Else
                        new_color = 0
                    End If
                Else
                    new_color = 0
                    Exit For
                End If
            End If
        Next

        ' Applies new_color and sets ChangeFlag only when at least one label actually changes.
        For cnt = 0 To day_count - 1
            If (cnt + kyuka_week) Mod 7 = Index Then
                If System.Drawing.ColorTranslator.ToOle(lblDay1(cnt + kyuka_week).ForeColor) <> new_color Then
                    lblDay1(cnt + kyuka_week).ForeColor = System.Drawing.ColorTranslator.FromOle(new_color)
                    ChangeFlag = True
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Same toggle for the second grid. Its month is カレンダ年月 plus one month, which matches what the
    ''' second grid shows under either 締め日 branch.
    ''' </summary>
    Private Sub cmdYoubi2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdYoubi2.Click
        Dim Index As Short = cmdYoubi2.GetIndex(eventSender)
        Dim next_month As Date
        Dim day_count As Integer
        Dim kyuka_week As Integer
        Dim cnt As Integer
        Dim new_color As Integer

        next_month = DateAdd(DateInterval.Month, 1, カレンダ年月)
        day_count = GetDaysOfMonth(DateAndTime.Year(next_month), DateAndTime.Month(next_month))
        kyuka_week = Weekday(next_month, FirstDayOfWeek.Sunday) - 1

        For cnt = 0 To day_count - 1
            If (cnt + kyuka_week) Mod 7 = Index Then
                If optKyuuka(1).Checked Then
                    If System.Drawing.ColorTranslator.ToOle(lblDay2(cnt + kyuka_week).ForeColor) <> &HFF Then
                        new_color = &HFF '赤
                        Exit For
                    Else
                        new_color = 0
                    End If
                ElseIf optKyuuka(2).Checked Then
                    If System.Drawing.ColorTranslator.ToOle(lblDay2(cnt + kyuka_week).ForeColor) <> &HFF0000 Then
                        new_color = &HFF0000 'Blue
                        Exit For
                    Else
                        new_color = 0
                    End If
                ElseIf optKyuuka(3).Checked Then
                    If System.Drawing.ColorTranslator.ToOle(lblDay2(cnt + kyuka_week).ForeColor) <> &HCC99 Then
                        new_color = &HCC99
                        Exit For
                    Else
                        new_color = 0
                    End If
                Else
                    new_color = 0
                    Exit For
                End If
            End If
        Next

        For cnt = 0 To day_count - 1
            If (cnt + kyuka_week) Mod 7 = Index Then
                If System.Drawing.ColorTranslator.ToOle(lblDay2(cnt + kyuka_week).ForeColor) <> new_color Then
                    lblDay2(cnt + kyuka_week).ForeColor = System.Drawing.ColorTranslator.FromOle(new_color)
                    ChangeFlag = True
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Toggles one day of the first grid. Blank cells before day 1 and after the last day are
    ''' ignored.
    ''' </summary>
    Private Sub lblDay1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblDay1.Click
        Dim Index As Short = lblDay1.GetIndex(eventSender)
        With lblDay1(Index)
            If Trim(.Text) = "" Then Exit Sub
            ' Under options 1-3 a click gives the option's colour, or 0 if the label already has
            ' it, and always sets ChangeFlag. With no option checked, the label is reset to 0 and
            ' the flag is set only if the colour changed.
            If optKyuuka(1).Checked Then
                If System.Drawing.ColorTranslator.ToOle(.ForeColor) <> &HFF Then
                    .ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF) '赤
                Else
                    .ForeColor = System.Drawing.ColorTranslator.FromOle(0)
                End If
                ChangeFlag = True
            ElseIf optKyuuka(2).Checked Then
                If System.Drawing.ColorTranslator.ToOle(.ForeColor) <> &HFF0000 Then
                    .ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF0000) 'Blue
                Else
                    .ForeColor = System.Drawing.ColorTranslator.FromOle(0)
                End If
                ChangeFlag = True
            ElseIf optKyuuka(3).Checked Then
                If System.Drawing.ColorTranslator.ToOle(.ForeColor) <> &HCC99 Then
                    .ForeColor = System.Drawing.ColorTranslator.FromOle(&HCC99)
                Else
                    .ForeColor = System.Drawing.ColorTranslator.FromOle(0)
                End If
                ChangeFlag = True
            Else
                If System.Drawing.ColorTranslator.ToOle(.ForeColor) <> 0 Then
                    .ForeColor = System.Drawing.ColorTranslator.FromOle(0)
                    ChangeFlag = True
                End If
            End If
        End With

    End Sub

    ''' <summary>
    ''' Same per-day toggle for the second grid.
    ''' </summary>
    Private Sub lblDay2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblDay2.Click
        Dim Index As Short = lblDay2.GetIndex(eventSender)
        With lblDay2(Index)
            If Trim(.Text) = "" Then Exit Sub
            If optKyuuka(1).Checked = True Then
                If System.Drawing.ColorTranslator.ToOle(.ForeColor) <> &HFF Then
                    .ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF) '赤
                Else
                    .ForeColor = System.Drawing.ColorTranslator.FromOle(0)
                End If
                ChangeFlag = True
            ElseIf optKyuuka(2).Checked = True Then
                If System.Drawing.ColorTranslator.ToOle(.ForeColor) <> &HFF0000 Then
                    .ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF0000) 'Blue
                Else
                    .ForeColor = System.Drawing.ColorTranslator.FromOle(0)
                End If
                ChangeFlag = True
            ElseIf optKyuuka(3).Checked = True Then
                If System.Drawing.ColorTranslator.ToOle(.ForeColor) <> &HCC99 Then
                    .ForeColor = System.Drawing.ColorTranslator.FromOle(&HCC99)
                Else
                    .ForeColor = System.Drawing.ColorTranslator.FromOle(0)
                End If
                ChangeFlag = True
            Else
                If System.Drawing.ColorTranslator.ToOle(.ForeColor) <> 0 Then
                    .ForeColor = System.Drawing.ColorTranslator.FromOle(0)
                    ChangeFlag = True
                End If
            End If
        End With

    End Sub

    ''' <summary>
    ''' Saves with False, unlike the True used before a month change, and clears ChangeFlag so a
    ''' later month change does not save again.
    ''' </summary>
    Private Sub cmdSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSet.Click
        Calendar_Save(False)
        ChangeFlag = False
    End Sub
    ''' <summary>
    ''' Draws a month into the 42 labels of the first grid, 6 weeks of 7 days. Day d goes to label d
    ''' - 1 + dow. For example, a month starting on Wednesday has dow 3, so day 1 is label 3; a
    ''' 31-day month starting on Saturday ends at label 36.
    ''' </summary>
    Private Sub Calandar1_disp(ByRef nentuki As Date)

        Dim cnt As Integer
        Dim last_day As Integer
        Dim 日付 As Integer ' 8/17 : 日付←(日)
        Dim dow As Integer

        ' Only the text is cleared here; colours are reset for real days in the next loop.
        For cnt = 0 To 41
            lblDay1(cnt).Text = ""
        Next

        last_day = GetDaysOfMonth(DateAndTime.Year(nentuki), DateAndTime.Month(nentuki))
        dow = Weekday(nentuki, FirstDayOfWeek.Sunday) - 1

        For cnt = 0 To last_day - 1
            lblDay1(cnt + dow).Text = CStr(cnt + 1)
            lblDay1(cnt + dow).ForeColor = System.Drawing.ColorTranslator.FromOle(0)
        Next

        ' The heading shows the year and the unpadded month in full-width digits, e.g. 2004/03 as
        ' year "２００４" and month "３".
        Label6.Text = StrConv(VB6.Format(nentuki, "yyyy"), VbStrConv.Wide) & "年 " & StrConv(VB6.Format(nentuki, "m"), VbStrConv.Wide) & "月"

        ' Rows are matched on 年 and 月 as text, four-digit year and two-digit month, the same
        ' formats the save side must use for the rows to be found.
        recCal = dbsmCal.OpenRecordset("SELECT * FROM カレンダー where (年 = '" & VB6.Format(nentuki, "yyyy") & "' and 月 = '" & VB6.Format(nentuki, "mm") & "') order by 年,月,日; ")
        ' A month with no stored rows gets the default of Sundays (column 0) in &HFF and all other
        ' days black.
        If recCal.RecordCount = 0 Then
            For cnt = 0 To last_day - 1
                If (cnt + dow) Mod 7 = 0 Then
                    lblDay1(cnt + dow).ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF)
                End If
            Next
        Else
            ' Visiting the last row before reading RecordCount makes the count, used as the loop
            ' bound below, cover every row.
            recCal.MoveLast()  '最後のデータまで一旦移動します
            recCal.MoveFirst() '再度最初のデータまで戻ります
            'レコードの件数だけ繰り返し処理を行います
            For cnt = 0 To recCal.RecordCount - 1
                カレンダー.日 = CStr(recCal.Fields(2).Value)
                カレンダー.設定 = CStr(recCal.Fields(3).Value)
                日付 = Func_CInt(カレンダー.日) ' 8/17 : 日付←(日)
                ' Field 2 is the day and field 3 the setting. Days outside 1..last_day are skipped
                ' so the label index stays in range, and an unrecognised setting leaves the day
                ' black. 休日 maps to &HFF, 法定外 to &HFF0000, and 特日 to &HCC99, the same colours the
                ' click handlers toggle.
                If 日付 > 0 And 日付 <= last_day Then
                    Select Case カレンダー.設定
                        Case "休日"
                            lblDay1(日付 + dow - 1).ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF) '赤
                        Case "法定外"
                            lblDay1(日付 + dow - 1).ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF0000) 'Blue
                        Case "特日"
                            lblDay1(日付 + dow - 1).ForeColor = System.Drawing.ColorTranslator.FromOle(&HCC99)
                    End Select
                End If
                recCal.MoveNext()    '次のレコードへ移動します
            Next
        End If

        ' The shared recCal is closed here before the other grid's draw reopens it.
        recCal.Close()
    End Sub

    ''' <summary>
    ''' Same drawing for the second grid (lblDay2, heading Label7), using the same query, defaults
    ''' and colour mapping.
    ''' </summary>
    Private Sub Calandar2_disp(ByRef nentuki As Date)

        Dim cnt As Integer
        Dim last_day As Integer
        Dim 日付 As Integer ' 8/17 : 日付←(日)
        Dim dow As Integer

        For cnt = 0 To 41
            lblDay2(cnt).Text = ""
        Next

        last_day = GetDaysOfMonth(DateAndTime.Year(nentuki), DateAndTime.Month(nentuki))
        dow = Weekday(nentuki, FirstDayOfWeek.Sunday) - 1

        For cnt = 0 To last_day - 1
            lblDay2(cnt + dow).Text = CStr(cnt + 1)
            lblDay2(cnt + dow).ForeColor = System.Drawing.ColorTranslator.FromOle(0)
        Next

        Label7.Text = StrConv(VB6.Format(nentuki, "yyyy"), VbStrConv.Wide) & "年 " & StrConv(VB6.Format(nentuki, "m"), VbStrConv.Wide) & "月"

        recCal = dbsmCal.OpenRecordset("SELECT * FROM カレンダー where (年 = '" & VB6.Format(nentuki, "yyyy") & "' and 月 = '" & VB6.Format(nentuki, "mm") & "') order by 年,月,日; ")
        If recCal.RecordCount = 0 Then
            For cnt = 0 To last_day - 1
                If (cnt + dow) Mod 7 = 0 Then
                    lblDay2(cnt + dow).ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF)
                End If
            Next
        Else
            recCal.MoveLast()  '最後のデータまで一旦移動します
            recCal.MoveFirst() '再度最初のデータまで戻ります
            'レコードの件数だけ繰り返し処理を行います
            For cnt = 0 To recCal.RecordCount - 1
                カレンダー.日 = CStr(recCal.Fields(2).Value)
                カレンダー.設定 = CStr(recCal.Fields(3).Value)
                日付 = Func_CInt(カレンダー.日) ' 8/17 : 日付←(日)
                If 日付 > 0 And 日付 <= last_day Then
                    Select Case カレンダー.設定
                        Case "休日"
                            lblDay2(日付 + dow - 1).ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF) '赤
                        Case "法定外"
                            lblDay2(日付 + dow - 1).ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF0000) 'Blue
                        Case "特日"
                            lblDay2(日付 + dow - 1).ForeColor = System.Drawing.ColorTranslator.FromOle(&HCC99)
                    End Select
                End If
                recCal.MoveNext()    '次のレコードへ移動します
            Next
        End If

        recCal.Close()
    End Sub

End Class
