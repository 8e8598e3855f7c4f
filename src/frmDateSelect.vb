' Shows a six-week grid of 42 check-box cells for one month and lets the user pick a single day,
' which is then passed back through DateSelect_Value before the form closes. On load, dspCalendar
' draws the month that holds the incoming date. The back and next buttons step that month and
' redraw it. Clicking an enabled day stores it and closes the form, and Cancel only raises
' DateSelect_Cancel. DspChgFlag is shared by every handler so that cell changes made by code are
' not treated as user picks.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class frmDateSelect
    Inherits System.Windows.Forms.Form
    '-----------------------------------------------------------------------
    '   処 理 名：単一日付選択フォーム
    '   関 数 名：frmDateSelect
    '   機能　　：単一日選択カレンダ表示を行う
    '   返　　値：なし
    '-----------------------------------------------------------------------

    Public MaxDate As Date
    ''' <summary>
    ''' Days outside MinDate..MaxDate are still shown in the grid but are disabled, so they cannot
    ''' be picked.
    ''' </summary>
    Public MinDate As Date
    ''' <summary>
    ''' The selected date; a cell is marked only when its date equals this exactly, so a time part
    ''' stops any cell from matching.
    ''' </summary>
    Dim Value As Date
    ''' <summary>
    ''' Only the year and month of this date are used, to pick the month on screen.
    ''' </summary>
    Dim DspMonth As Date
    ''' <summary>
    ''' Cell index of the highlighted day, or -1 when the selected date is not in the shown month.
    ''' </summary>
    Dim CurPos As Short
    ''' <summary>
    ''' True while code is changing cells, so chkDay_CheckStateChanged ignores the events this
    ''' raises.
    ''' </summary>
    Dim DspChgFlag As Boolean

    ''' <summary>
    ''' These are OLE colours read through FromOle. COLOR_CUR_OFF is the system button face colour,
    ''' taken through ToOle because Mono's FromOle reads a system colour index as an RGB value.
    ''' </summary>
    Const COLOR_CUR_ON As Integer = &HFFFFC0
    ReadOnly COLOR_CUR_OFF As Integer = System.Drawing.ColorTranslator.ToOle(System.Drawing.SystemColors.Control)

    Private Sub frmDateSelect_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Cleared first so the caller sees False unless Cancel is pressed.
        DateSelect_Cancel = False
        Value = DateSelect_Value
        DspMonth = Value
        Call dspCalendar()

    End Sub
    Private Sub frmDateSelect_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason

        eventArgs.Cancel = Cancel
    End Sub
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click

        DateSelect_Cancel = True
        Me.Close()

    End Sub
    Private Sub chkDay_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkDay.CheckStateChanged
        Dim Index As Short = chkDay.GetIndex(eventSender)

        ' Unchecking the old cell below raises this event again, and this guard stops that nested
        ' call from being taken as a new pick.
        If DspChgFlag = True Then Exit Sub

        DspChgFlag = True

        If CurPos <> -1 Then
            chkDay(CurPos).BackColor = System.Drawing.ColorTranslator.FromOle(COLOR_CUR_OFF)
            chkDay(CurPos).CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        CurPos = Index
        chkDay(CurPos).BackColor = System.Drawing.ColorTranslator.FromOle(COLOR_CUR_ON)

        ' The day is rebuilt from the shown month plus the cell text; for example, a cell reading
        ' "15" gives the 15th of the displayed month.
        Value = CDate(VB6.Format(DspMonth, "yyyy/mm/") & chkDay(CurPos).Text)

        '前の画面に値を返す
        DateSelect_Value = Value
        Me.Close()

    End Sub


    Private Sub cmdBefore_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBefore.Click
        ' Set before the old cell is unchecked so the change event is ignored; dspCalendar clears
        ' it again when it finishes.
        DspChgFlag = True
        If CurPos <> -1 Then
            chkDay(CurPos).BackColor = System.Drawing.ColorTranslator.FromOle(COLOR_CUR_OFF)
            chkDay(CurPos).CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        ' DateAdd clamps to the last valid day, and only the year and month are used afterwards.
        DspMonth = DateAdd(DateInterval.Month, -1, DspMonth)
        Call dspCalendar()
    End Sub
    Private Sub CmdNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNext.Click
        DspChgFlag = True
        If CurPos <> -1 Then
            chkDay(CurPos).BackColor = System.Drawing.ColorTranslator.FromOle(COLOR_CUR_OFF)
            chkDay(CurPos).CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        DspMonth = DateAdd(DateInterval.Month, 1, DspMonth)
        Call dspCalendar()
    End Sub
    '--------------------------------------------------------------------------------
    '   カレンダー表示
    '--------------------------------------------------------------------------------
    Private Sub dspCalendar()

        Dim Index As Short

        DspChgFlag = True
        lblMonth.Text = VB6.Format(DspMonth, "yyyy年 m月")

        Dim i As Short
        Dim sDay As Short
        Dim CHK_DATE As Date

        CHK_DATE = CDate(VB6.Format(DspMonth, "yyyy/mm") & "/01")
        ' The back button is enabled only after MinDate is passed. The next button is then enabled
        ' only when the displayed month number differs from MaxDate's month number; the year is
        ' not compared.
        If CHK_DATE > MinDate Then
            cmdBefore.Enabled = True
            cmdNext.Enabled = False
        Else
            cmdBefore.Enabled = False
            If Month(DspMonth) <> Month(MaxDate) Then
                cmdNext.Enabled = True
            Else
                cmdNext.Enabled = False
            End If
        End If

        ' With the default Sunday start, Weekday gives 1 to 7. The first sDay-1 cells are leading
        ' blanks; for example, a month starting on Wednesday (4) blanks cells 0 to 2.
        sDay = Weekday(CHK_DATE)
        If sDay = 1 Then
            i = 0
        Else
            For i = 0 To sDay - 2
                chkDay(i).Enabled = False
                chkDay(i).Text = CStr(Microsoft.VisualBasic.Day(DateAdd(DateInterval.Day, 0 - (sDay - i - 1), CHK_DATE)))
                chkDay(i).Font = Microsoft.VisualBasic.Compatibility.VB6.FontChangeBold(chkDay(i).Font, False)
                chkDay(i).Text = ""
            Next i
        End If

        Dim sEndDay As Short
        sEndDay = CShort(GetDaysOfMonth(Year(DspMonth), Month(DspMonth)))
        ' This stays -1 if no cell in this month matches Value.
        CurPos = -1

        ' i carries on from the leading blanks, and CHK_DATE moves one day for each cell.
        For Index = 0 To sEndDay - 1
            chkDay(i).Text = CStr(Index + 1)
            chkDay(i).Font = Microsoft.VisualBasic.Compatibility.VB6.FontChangeBold(chkDay(i).Font, True)
            If CHK_DATE >= MinDate And CHK_DATE <= MaxDate Then

                'カレンダー画面参照
                recCal = dbsmCal.OpenRecordset("SELECT * FROM カレンダー where (年 = '" & VB6.Format(CHK_DATE, "yyyy") & "' and 月 = '" & VB6.Format(CHK_DATE, "mm") & "' and 日 = '" & VB6.Format(CHK_DATE, "dd") & "') order by 年,月,日; ")
                If recCal.RecordCount > 0 Then
                    ' Three day-type values in the fourth field give red, blue or green text; any
                    ' other value, or no row, gives black.
                    Select Case recCal.Fields(3).Value
                        Case "休日"
                            'カラー設定
                            chkDay(i).ForeColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 0, 0))
                        Case "法定外"
                            'カラー設定
                            chkDay(i).ForeColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 0, 255))
                        Case "特日"
                            'カラー設定
                            chkDay(i).ForeColor = System.Drawing.ColorTranslator.FromOle(RGB(153, 204, 0))
                        Case Else
                            'カラー設定
                            chkDay(i).ForeColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 0, 0))
                    End Select
                Else
                    'カラー設定
                    chkDay(i).ForeColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 0, 0))
                End If
                recCal.Close()

                chkDay(i).Enabled = True
                If CHK_DATE = Value Then
                    chkDay(i).BackColor = System.Drawing.ColorTranslator.FromOle(COLOR_CUR_ON)
                    chkDay(i).CheckState = System.Windows.Forms.CheckState.Checked
                    CurPos = i
                Else
                    chkDay(i).BackColor = System.Drawing.ColorTranslator.FromOle(COLOR_CUR_OFF)
                    chkDay(i).CheckState = System.Windows.Forms.CheckState.Unchecked
                End If
            Else
                ' Days out of range keep their number but cannot be clicked; their colours are
                ' left as they were.
                chkDay(i).CheckState = System.Windows.Forms.CheckState.Unchecked
                chkDay(i).Enabled = False
            End If

            CHK_DATE = DateAdd(DateInterval.Day, 1, CHK_DATE)
            i = i + 1
        Next Index

        Index = 1
        ' Clears the trailing cells through 41; for example, a 31-day month starting at cell 3
        ' ends at cell 33, so cells 34 to 41 are blanked.
        For i = i To 41
            chkDay(i).CheckState = System.Windows.Forms.CheckState.Unchecked
            chkDay(i).Enabled = False
            chkDay(i).Font = Microsoft.VisualBasic.Compatibility.VB6.FontChangeBold(chkDay(i).Font, False)
            chkDay(i).Text = CStr(Index)
            chkDay(i).Text = ""
            Index = Index + 1
        Next i

        ' From here on, user clicks on day cells are handled as picks.
        DspChgFlag = False
    End Sub

End Class
