Imports System.Drawing
Imports System.Linq
Imports System.Reflection
Imports excite100
Imports excite100.My

''' <summary>The masters behind 設定: 個人マスタ (frmMasSet), 区分設定 (frmKubunSet), カレンダー設定 (frmCalendar).</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class MastersTests

    ''' <summary>
    ''' The prompt and refusal texts are compared whole against what MessageBoxes records, so the
    ''' space before vbCrLf and the full-width digits and ranges must match the form's strings
    ''' character for character.
    ''' </summary>
    Private Const SaveStaff As String = "変更した内容を保存します。よろしいですか？"
    Private Const BadStaffNo As String = "社員番号を正しく入力してください。 " & vbCrLf & "社員番号は、1～999999 迄の数字です。"
    Private Const BadCardNo As String = "カード番号を正しく入力してください。 " & vbCrLf & "カード番号は、000000001～000000100 迄の数字です。"

    ''' <summary>
    ''' Runs before every test, so each test starts from the data TestEnv.FreshData lays down; tests
    ''' that need staff add their own 個人 rows to the master on top of it.
    ''' </summary>
    <SetUp>
    Public Sub Fresh()
        TestEnv.FreshData()
    End Sub

    ' ---- 個人マスタ ----

    <Test>
    Public Sub Staff_entered_in_the_grid_are_written_to_the_month_and_the_master()
        ' By the typing order and the expected rows, column 2 takes the 社員番号, the column after it
        ' the name, column 6 the card number, column 7 a combo box and column 8 a check toggled by
        ' Space that becomes 対象.
        Dim g As DataGridView = OpenStaff().GridMasSet
        ' One Yes is queued for the save prompt, and Texts collects every message shown, so the
        ' later assertion also proves no other message appeared while typing.
        Using boxes As New MessageBoxes(DialogResult.Yes)
            EnterCell(g, 2, 0, "12")
            TypeText(g, "山田太郎")
            Key(g, Keys.Tab)
            Key(g, Keys.Tab)
            Key(g, Keys.Tab)
            TypeText(g, "7")
            Key(g, Keys.Tab)
            ' Column 7 edits through a ComboBox, so the value is chosen by SelectedItem instead of
            ' typed; rows where nothing is chosen save 区分 "01".
            CType(g.EditingControl, ComboBox).SelectedItem = "03"
            Key(g, Keys.Tab)
            Key(g, Keys.Space)
            EnterCell(g, 2, 1, "5")
            TypeText(g, "佐藤花子")
            ' Setting CurrentCell jumps straight to the card column instead of tabbing past the
            ' columns in between.
            g.CurrentCell = g(6, 1)
            TypeText(g, "8")
            g.CurrentCell = g(8, 1)
            Key(g, Keys.Space)
            ' The default instance from MyProject.Forms is the same form OpenStaff returned, so
            ' this is the grid's own 登録 button.
            MyProject.Forms.frmMasSet.cmdSet.PerformClick()
            Assert.AreEqual({SaveStaff}, boxes.Texts)
        End Using
        ' 登録 writes the rows both to the month file opened for 2026/11 and to the master, and the
        ' loop requires both to hold identical rows.
        For Each db As String In {"202611excite.mdb", "excite.mdb"}
            ' NO follows entry order (01, 02), 社員番号 is zero-padded to six digits and the card to
            ' nine, and ＩＤ is "F01" followed by the padded card number, e.g. 7 becomes 000000007
            ' and F01000000007.
            Assert.AreEqual("01|000012|山田太郎|Calcolo100|01|000000007|03|1|F01000000007" & vbLf &
                            "02|000005|佐藤花子|Calcolo100|01|000000008|01|1|F01000000008", TestEnv.Query(db, "select * from 個人 order by NO"), db)
        Next
        ' The grid is read back from the table, by 社員番号.
        Assert.AreEqual("000005", g(2, 0).Value)
        ' After the reload sorted by 社員番号, 000012 moves from the first row to the second, so the
        ' 03 chosen for it now shows at row 1.
        Assert.AreEqual("03", g(7, 1).Value)
    End Sub

    <Test>
    Public Sub Marked_staff_are_deleted()
        ' Two target staff and one non-target; Staff writes only the master, and OpenStaff then
        ' opens the month, which is built from it.
        Staff("01", "000003", "000000003", "1")
        Staff("02", "000004", "000000004", "1")
        Staff("03", "000005", "000000005", "0")
        Dim f As frmMasSet = OpenStaff()
        Dim g As DataGridView = f.GridMasSet
        ' A mark left when 登録 reloads the grid deletes nothing afterwards.
        g.CurrentCell = g(1, 0)
        Key(g, Keys.Space)
        f.cmdSet.PerformClick()
        Assert.IsFalse(f.cmdDelete.Enabled)
        g.CurrentCell = g(1, 1)
        ' Space is pressed three times on row 1: marked, unmarked, then marked again, so 削除 acts
        ' on row 1 (社員番号 000004) only.
        Key(g, Keys.Space)
        Assert.IsTrue(f.cmdDelete.Enabled, "a marked row enables 削除")
        Key(g, Keys.Space)
        Assert.IsFalse(f.cmdDelete.Enabled, "unmarked again")
        Key(g, Keys.Space)
        ' 削除 only takes the row out of the grid; the files change when 登録 is answered Yes below.
        f.cmdDelete.PerformClick()
        ' Row 1 held 000004, so after it is removed the 000005 row sits at index 1.
        Assert.AreEqual("000005", g(2, 1).Value, "the rows below move up")
        Using boxes As New MessageBoxes(DialogResult.Yes)
            f.cmdSet.PerformClick()
        End Using
        For Each db As String In {"202611excite.mdb", "excite.mdb"}
            ' Both files keep 000003 and 000005 with their own 対象 flags, and 000004 is gone from
            ' each.
            Assert.AreEqual("000003|1" & vbLf & "000005|0", TestEnv.Query(db, "select 社員番号, 対象 from 個人 order by NO"), db)
        Next
    End Sub

    <Test>
    Public Sub Staff_number_outside_1_to_999999_or_taken_is_refused()
        Staff("01", "000003", "000000003", "1")
        Dim f As frmMasSet = OpenStaff()
        Dim g As DataGridView = f.GridMasSet
        ' Each pair is the typed value and the expected refusal: 0 and 1234567 fall outside 1 to
        ' 999999, and 3 pads to 000003, which row 0 already holds.
        For Each refused As String() In {({"0", BadStaffNo}), ({"1234567", BadStaffNo}), ({"3", "同じ社員番号があります。 社員番号=000003"})}
            ' Several OK answers are queued and only the last text is checked, so the test does
            ' not depend on how often the refusal is shown while the form reselects the cell.
            Using boxes As New MessageBoxes(DialogResult.OK, DialogResult.OK, DialogResult.OK)
                EnterCell(g, 2, 1, refused(0))
                Assert.AreEqual(refused(1), boxes.Texts.Last(), refused(0))
            End Using
            ' 登録 checks the refused cell again and writes nothing.
            Using boxes As New MessageBoxes(DialogResult.OK)
                ' Exactly one message and no save prompt, so 登録 stops at the refused cell.
                f.cmdSet.PerformClick()
                Assert.AreEqual({refused(1)}, boxes.Texts)
            End Using
        Next
        Using New MessageBoxes(DialogResult.OK)
            ' 999999 is the top of the range and is accepted.
            EnterCell(g, 2, 1, "999999")
        End Using
        Using New MessageBoxes(DialogResult.Yes)
            f.cmdSet.PerformClick()
        End Using
        ' Only the master is queried here; the refused values left no trace and row 1 holds
        ' 999999.
        Assert.AreEqual("000003" & vbLf & "999999", TestEnv.Query("excite.mdb", "select 社員番号 from 個人 order by NO"))
    End Sub

    <Test>
    Public Sub Card_number_outside_1_to_100_or_taken_among_target_staff_is_refused()
        Staff("01", "000003", "000000003", "1")
        Staff("02", "000004", "000000004", "0")
        Dim f As frmMasSet = OpenStaff()
        Dim g As DataGridView = f.GridMasSet
        ' 101 is above the card range, and 1234567890 has ten digits, one more than the nine-digit
        ' card field.
        For Each number As String In {"101", "1234567890"}
            Using boxes As New MessageBoxes(DialogResult.OK, DialogResult.OK, DialogResult.OK)
                ' Row 1 is 000004, whose 対象 is 0 in the master.
                EnterCell(g, 6, 1, number)
                Assert.AreEqual(BadCardNo, boxes.Texts.Last(), number)
            End Using
        Next
        ' A staff member who is not a target may share a card; making both targets is refused.
        Using New MessageBoxes(DialogResult.OK)
            ' Card 3 equals row 0's card, but row 1 is not a target, so this entry is accepted.
            EnterCell(g, 6, 1, "3")
        End Using
        Using boxes As New MessageBoxes(DialogResult.OK)
            ' Checking 対象 now would make two targets hold 000000003, so the toggle is refused and
            ' the check stays off.
            g.CurrentCell = g(8, 1)
            Key(g, Keys.Space)
            Assert.AreEqual({"同じカード番号を同時に対象には出来ません。 カード番号=000000003"}, boxes.Texts)
        End Using
        Assert.IsFalse(CBool(g(8, 1).Value))
        ' A target staff member cannot take another target's card.
        EnterCell(g, 6, 1, "9")
        g.CurrentCell = g(8, 1)
        Key(g, Keys.Space)
        Using boxes As New MessageBoxes(DialogResult.OK, DialogResult.OK)
            ' Now row 1 is a target, so taking row 0's card is refused at entry, with a different
            ' message than the toggle case.
            EnterCell(g, 6, 1, "3")
            Assert.AreEqual("既に対象の同じカード番号があります。 カード番号=000000003", boxes.Texts.Last())
        End Using
        Using New MessageBoxes(DialogResult.OK)
            ' 100 is the top of the card range and is accepted.
            EnterCell(g, 6, 1, "100")
        End Using
        Using New MessageBoxes(DialogResult.Yes)
            f.cmdSet.PerformClick()
        End Using
        ' ＩＤ follows the latest card number, and 対象 stays 1 from the toggle made while the card
        ' was 9.
        Assert.AreEqual("000004|000000100|1|F01000000100", TestEnv.Query("excite.mdb", "select 社員番号, カード番号, 対象, ＩＤ from 個人 where NO = '02'"))
    End Sub

    ' ---- 区分設定 ----

    <Test>
    Public Sub Shift_times_and_rounding_are_written_to_the_month_and_the_master()
        ' Shifts are picked in cbo区分; the frame title names the shift shown.
        Dim f As frmKubunSet = OpenShifts()
        f.cbo区分.SelectedIndex = 2
        Assert.AreEqual("区分 03", f.frameKubun.Text)
        ' Only digits are typed; "830" becomes 08:30 on leaving the box, in red until saved.
        TypeTime(f, 0, "8a30")
        Assert.AreEqual("08:30", f.txtTime(0).Text)
        ' Red marks a box changed since the last save; after 登録 it turns black.
        Assert.AreEqual(Color.Red.ToArgb(), f.txtTime(0).ForeColor.ToArgb())
        TypeTime(f, 1, "1730")
        TypeTime(f, 4, "1200")
        TypeTime(f, 5, "1300")
        ' In the saved row the first sixteen time fields follow txtTime(0) to txtTime(15) in
        ' order, boxes left empty keep the mask "  :  ", and txtTime(16) lands in the last field
        ' after the rounding values.
        TypeTime(f, 10, "700")
        TypeTime(f, 11, "830")
        TypeTime(f, 12, "1730")
        TypeTime(f, 13, "2200")
        TypeTime(f, 16, "800")
        f.cbo丸め.SelectedIndex = 1
        f.cbo就業丸め.SelectedIndex = 4
        ' Focusing cmdSet first mirrors a mouse click, which moves the focus before the Click
        ' handler runs.
        f.cmdSet.Focus()
        ' No answers are queued, so this 登録 is expected to save without any prompt.
        Using New MessageBoxes()
            f.cmdSet.PerformClick()
        End Using
        Dim saved As String = "03|08:30|17:30|  :  |  :  |12:00|13:00|  :  |  :  |  :  |  :  |07:00|08:30|17:30|22:00|  :  |  :  |1：時数丸め|15分|01分|01分|08:00"
        For Each db As String In {"202611excite.mdb", "excite.mdb"}
            Assert.AreEqual(saved, TestEnv.Query(db, "select * from 区分 where 区分 = '03'"), db)
        Next
        Assert.AreEqual(Color.Black.ToArgb(), f.txtTime(0).ForeColor.ToArgb())
        ' Picking another shift with a change pending asks first, then shows that shift.
        TypeTime(f, 15, "2900")
        TypeTime(f, 14, "2200")
        Using boxes As New MessageBoxes(DialogResult.Yes)
            ' Picking shift 04 with changes pending prompts; Yes saves shift 03 first and then
            ' loads 04.
            f.cbo区分.SelectedIndex = 3
            Assert.AreEqual({"変更した勤務区分を保存します。よろしいですか？"}, boxes.Texts)
        End Using
        Assert.AreEqual("22:00|29:00", TestEnv.Query("excite.mdb", "select 深夜開始時刻, 深夜終了時刻 from 区分 where 区分 = '03'"))
        Assert.AreEqual("区分 04", f.frameKubun.Text)
        ' Shift 04 has no times in the fresh data, so its boxes show the empty mask.
        Assert.AreEqual("  :  ", f.txtTime(0).Text)
    End Sub

    <Test>
    Public Sub Shift_time_past_47_59_is_refused_and_the_box_restored()
        Dim f As frmKubunSet = OpenShifts()
        ' 4800 is past 47:59 and 0860 has 60 minutes; both are refused when the box is left.
        For Each refused As String In {"4800", "0860"}
            Using boxes As New MessageBoxes(DialogResult.OK)
                TypeTime(f, 0, refused)
                Assert.AreEqual({"時刻が正しくセットされていません。（00:00 ～ 47:59）"}, boxes.Texts, refused)
            End Using
            Assert.AreEqual("  :  ", f.txtTime(0).Text)
            ' The box keeps the focus after the refusal instead of letting it move on to cbo区分.
            Assert.IsTrue(f.txtTime(0).Focused, "the box keeps the focus")
        Next
        TypeTime(f, 0, "4759")
        Assert.AreEqual("47:59", f.txtTime(0).Text)
    End Sub

    <Test>
    Public Sub Shift_pairs_and_overlaps_are_refused_on_登録()
        Dim f As frmKubunSet = OpenShifts()
        ' Each step is a box index, the digits, and the message expected from 登録 or "" for none;
        ' e.g. end 08:00 before start 08:30 is refused, break 12:30 to 13:30 overlaps 12:00 to
        ' 13:00, and night 21:00 to 29:00 overlaps overtime 17:30 to 22:00.
        Dim steps As String()() = {
            ({"0", "830", "開始／終了時刻が正しくセットされていません。"}),
            ({"1", "800", "開始／終了時刻が正しくセットされていません。"}),
            ({"1", "1730", ""}), ({"4", "1200", ""}), ({"5", "1300", ""}), ({"6", "1230", ""}),
            ({"7", "1330", "休憩時間が重なっています。"}),
            ({"6", "1300", ""}), ({"12", "1730", ""}), ({"13", "2200", ""}), ({"14", "2100", ""}),
            ({"15", "2900", "残業時間が重なっています。"})}
        For Each s As String() In steps
            TypeTime(f, CShort(s(0)), s(1))
            ' Only steps with an expected message press 登録; the others just type and leave the
            ' box.
            If s(2) <> "" Then
                f.cmdSet.Focus()
                Using boxes As New MessageBoxes(DialogResult.OK)
                    f.cmdSet.PerformClick()
                    Assert.AreEqual({s(2)}, boxes.Texts, s(0) & " " & s(1))
                End Using
                ' No 区分 01 row exists yet, so an empty result shows each refused 登録 wrote nothing.
                Assert.AreEqual("", TestEnv.Query("excite.mdb", "select 区分 from 区分 where 区分 = '01'"))
            End If
        Next
        ' Night now starts at 22:00, where overtime ends, and a shared boundary is not an overlap,
        ' as 13:00 was for the breaks.
        TypeTime(f, 14, "2200")
        f.cmdSet.Focus()
        Using New MessageBoxes()
            f.cmdSet.PerformClick()
        End Using
        ' The columns read back in order map to boxes 0, 1, 4, 5, 6, 7, 12, 13, 14 and 15.
        Assert.AreEqual("08:30|17:30|12:00|13:00|13:00|13:30|17:30|22:00|22:00|29:00",
                        TestEnv.Query("excite.mdb", "select 就業開始時刻, 就業終了時刻, 休憩1開始時刻, 休憩1終了時刻, 休憩2開始時刻, 休憩2終了時刻, 残業開始時刻, 残業終了時刻, 深夜開始時刻, 深夜終了時刻 from 区分 where 区分 = '01'"))
    End Sub

    ' ---- カレンダー設定 ----

    <Test>
    Public Sub Day_types_set_on_days_and_weekday_columns_are_written_on_登録()
        Dim f As frmCalendar = OpenCalendar()
        ' Closing day 20: the month before the processing month on the left.
        Assert.AreEqual("２０２６年 １０月", f.Label6.Text)
        Assert.AreEqual("２０２６年 １１月", f.Label7.Text)
        ' 2026/10/01 is a Thursday and 2026/11/01 a Sunday, which a new month shows red (休日).
        Assert.AreEqual(&HFF, ColorTranslator.ToOle(f.lblDay2(0).ForeColor))
        ' By the rows read back, optKyuuka(1) applies 休日, (2) 法定外, (3) 特日 and (0) 平日 to the days
        ' clicked next.
        f.optKyuuka(1).PerformClick()
        ' Labels index from the weekday of the 1st: lblDay2(2) is 11/03, and with October starting
        ' on a Thursday, lblDay1(13) is 10/10.
        ClickOn(f.lblDay2(2))
        f.optKyuuka(2).PerformClick()
        ' cmdYoubi2(6) sets the whole Saturday column of November: 7, 14, 21 and 28.
        f.cmdYoubi2(6).PerformClick()
        f.optKyuuka(3).PerformClick()
        ClickOn(f.lblDay1(13))
        f.optKyuuka(0).PerformClick()
        ClickOn(f.lblDay2(0))
        ' lblDay2(13) is 11/14, a Saturday now 法定外, and &HFF0000 is pure blue in OLE order.
        Assert.AreEqual(&HFF0000, ColorTranslator.ToOle(f.lblDay2(13).ForeColor))
        Using New MessageBoxes()
            f.cmdSet.PerformClick()
        End Using
        ' Only non-平日 rows are listed: the October and remaining November Sundays stay 休日, 11/01
        ' was set back to 平日, and the three picks appear.
        Dim days As String = TestEnv.Query("カレンダー.mdb", "select 月 || 日 || 設定 from カレンダー where 年 = '2026' and 月 in ('10', '11') and 設定 <> '平日' order by 月, 日")
        Assert.AreEqual({"1004休日", "1010特日", "1011休日", "1018休日", "1025休日", "1103休日", "1107法定外", "1108休日", "1114法定外", "1115休日", "1121法定外", "1122休日", "1128法定外", "1129休日"}, days.Split(ControlChars.Lf))
        ' Every day of both months has a row, 平日 days included.
        Assert.AreEqual("31|30", TestEnv.Query("カレンダー.mdb", "select (select count(*) from カレンダー where 年 = '2026' and 月 = '10'), (select count(*) from カレンダー where 年 = '2026' and 月 = '11')"))
        ' A whole column already of the chosen type goes back to 平日.
        f.optKyuuka(2).PerformClick()
        f.cmdYoubi2(6).PerformClick()
        ' OLE value 0 is black, the 平日 color, on the same Saturday.
        Assert.AreEqual(0, ColorTranslator.ToOle(f.lblDay2(13).ForeColor))
    End Sub

    <Test>
    Public Sub Moving_month_asks_to_save_a_change()
        ' Closing day at month end: the processing month on the left.
        TestEnv.Query("excite.mdb", "update 会社 set 締日 = '31'")
        Dim f As frmCalendar = OpenCalendar()
        Assert.AreEqual("２０２６年 １１月", f.Label6.Text)
        Assert.AreEqual("２０２６年 １２月", f.Label7.Text)
        Using New MessageBoxes()
            f.cmdNext.PerformClick()
        End Using
        Assert.AreEqual("２０２６年 １２月", f.Label6.Text)
        ' The year and month boxes follow the month shown on the left.
        Assert.AreEqual("2026/12", f.cboYear.Text & "/" & f.cboMonth.Text)
        ' 2026/12/01 is a Tuesday: the 1st is at index 2.
        f.optKyuuka(1).PerformClick()
        ' 2026/12/01 falls at index 2, so this click marks the 1st as 休日 in the pending changes.
        ClickOn(f.lblDay1(2))
        Using boxes As New MessageBoxes(DialogResult.Yes)
            ' Moving months with a change pending prompts; Yes saves it before moving.
            f.cmdBefore.PerformClick()
            Assert.AreEqual({"変更されたカレンダー設定を保存します。よろしいですか？"}, boxes.Texts)
        End Using
        Assert.AreEqual("休日", TestEnv.Query("カレンダー.mdb", "select 設定 from カレンダー where 年 = '2026' and 月 = '12' and 日 = '01'"))
        Assert.AreEqual("２０２６年 １１月", f.Label6.Text)
        ' November is on the left again and its 1st is a Sunday, so index 1 is 11/02, set to 休日 by
        ' the still-selected option.
        ClickOn(f.lblDay1(1))
        ' No discards the change and moves on, so 11/02 stays 平日 in the file.
        Using New MessageBoxes(DialogResult.No)
            f.cmdNext.PerformClick()
        End Using
        Assert.AreEqual("平日", TestEnv.Query("カレンダー.mdb", "select 設定 from カレンダー where 年 = '2026' and 月 = '11' and 日 = '02'"))
    End Sub

    ' ---- helpers ----

    ''' <summary>Opens a month and 個人マスタ through the settings menu.</summary>
    Private Shared Function OpenStaff() As frmMasSet
        ' Each helper starts 2026/11 through TestEnv, which leaves the settings menu shown, then
        ' opens its screen from that menu's button.
        TestEnv.OpenMonth("2026", "11")
        MyProject.Forms.frmSetMenu.cmdMasSet.PerformClick()
        Return MyProject.Forms.frmMasSet
    End Function

    Private Shared Function OpenShifts() As frmKubunSet
        TestEnv.OpenMonth("2026", "11")
        MyProject.Forms.frmSetMenu.cmdKubunSet.PerformClick()
        Return MyProject.Forms.frmKubunSet
    End Function

    Private Shared Function OpenCalendar() As frmCalendar
        TestEnv.OpenMonth("2026", "11")
        MyProject.Forms.frmSetMenu.cmdCalendar.PerformClick()
        Return MyProject.Forms.frmCalendar
    End Function

    ''' <summary>A 個人 row of the master as 個人_TBL_Write writes it; the month opened next is made from the master.</summary>
    Private Shared Sub Staff(no As String, number As String, card As String, target As String)
        ' Values follow the table's column order; the name is empty and ＩＤ is built as "F01" plus
        ' the card, as 登録 saves it.
        TestEnv.Query("excite.mdb", "insert into 個人 values ('" & no & "', '" & number & "', '', 'Calcolo100', '01', '" & card & "', '01', '" & target & "', 'F01" & card & "')")
    End Sub

    ''' <summary>Clicks a grid cell, types into it and leaves it with Tab.</summary>
    Private Shared Sub EnterCell(grid As DataGridView, col As Integer, row As Integer, text As String)
        grid.CurrentCell = grid(col, row)
        TypeText(grid, text)
        Key(grid, Keys.Tab)
    End Sub

    ''' <summary>Types into the current cell as a keystroke does: the edit begins with the text selected, the typing replaces it.</summary>
    Private Shared Sub TypeText(grid As DataGridView, text As String)
        ' BeginEdit(True) selects the cell's text so the assignment replaces it; a cell already in
        ' edit mode is written straight away.
        If Not grid.IsCurrentCellInEditMode Then grid.BeginEdit(True)
        grid.EditingControl.Text = text
    End Sub

    ''' <summary>A key the grid itself handles (Tab, Space), then the timers the form starts (a refused cell is reselected after 100 ms).</summary>
    Private Shared Sub Key(grid As DataGridView, k As Keys)
        ' ProcessDataGridViewKey is the grid's protected key handler, invoked by reflection so Tab
        ' and Space act as the grid handles them without focus on the window.
        GetType(DataGridView).GetMethod("ProcessDataGridViewKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, New Object() {New KeyEventArgs(k)})
        ' Pumping messages for 250 ms lets timers the form starts, such as the 100 ms reselect of
        ' a refused cell, fire before the next step.
        Dim until As Date = Now.AddMilliseconds(250)
        While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>Puts the focus in a time box, types each character as the keyboard does (WM_CHAR), then leaves the box.</summary>
    Private Shared Sub TypeTime(f As frmKubunSet, index As Short, text As String)
        Dim box As TextBox = f.txtTime(index)
        box.Focus()
        Application.DoEvents()
        ' Each character goes through the box's WndProc, so key handlers filter it as typed; in
        ' "8a30" the letter is dropped.
        Dim wndProc As MethodInfo = GetType(TextBox).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)
        For Each ch As Char In text
            wndProc.Invoke(box, New Object() {Message.Create(box.Handle, &H102, New IntPtr(AscW(ch)), IntPtr.Zero)})
        Next
        ' Moving the focus to cbo区分 leaves the box, which runs its formatting and range check.
        f.cbo区分.Focus()
        Application.DoEvents()
    End Sub

    ''' <summary>A mouse click on a control that is not a button (a day label).</summary>
    Private Shared Sub ClickOn(c As Control)
        ' OnClick is protected, so reflection raises the Click handlers of a label the way a mouse
        ' click would.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {EventArgs.Empty})
    End Sub
End Class
