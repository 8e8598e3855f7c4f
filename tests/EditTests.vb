Imports System.Drawing
Imports System.Linq
Imports excite100
Imports excite100.My

''' <summary>Editing and viewing punches: 個人修正 (frmKojinEdit), 一覧修正 (frmListEdit), 打刻情報 (frmTimeLogInf).</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class EditTests
    Const MonthFile As String = "202611excite.mdb"
    Const Yamada As String = "F01000000001"
    Const Suzuki As String = "F01000000002"

    <SetUp>
    Public Sub Fresh()
        TestEnv.FreshData()
        TestEnv.OpenMonth("2026", "11")
        ' Two staff on shift 01: 08:30-17:30, break 12:00-13:00, 早出 07:00-08:30, 残業 17:30-22:00,
        ' 残業基準時数 08:00, every unit 1 minute. The period of November with closing day 20 is 10/21-11/20.
        TestEnv.Query(MonthFile, "insert into 個人 values ('01','1','山田','Calcolo100','01','000000001','01','1','" & Yamada & "')")
        TestEnv.Query(MonthFile, "insert into 個人 values ('02','2','鈴木','Calcolo100','01','000000002','01','1','" & Suzuki & "')")
        TestEnv.Query(MonthFile, "insert into 区分 values ('01','08:30','17:30','  :  ','  :  ','12:00','13:00','  :  ','  :  ','  :  ','  :  ','07:00','08:30','17:30','22:00','  :  ','  :  ','0：時刻丸め','01分','01分','01分','08:00')")
        Punch("11", "02", "08", "25", Yamada, "0")
        Punch("11", "02", "17", "40", Yamada, "1")
    End Sub

    ''' <summary>One punch as data collection leaves it in the month's タイムカード and タイムカードテンプ.</summary>
    Private Shared Sub Punch(month As String, day As String, hour As String, minute As String, id As String, inOut As String)
        For Each table As String In {"タイムカード", "タイムカードテンプ"}
            TestEnv.Query(MonthFile, "insert into " & table & " values ('" & month & "','" & day & "','" & hour & "','" & minute & "','00','" & id & "','" & inOut & "','00','0')")
        Next
    End Sub

    ''' <summary>The punches of a person's day in the month's タイムカード, "hh:mm/入退/異例コード" in time order.</summary>
    Private Shared Function Punches(month As String, day As String, id As String) As String
        Return TestEnv.Query(MonthFile, "select group_concat(時 || ':' || 分 || '/' || 入退 || '/' || 異例コード, ' ') from (select * from タイムカード where 月='" & month & "' and 日='" & day & "' and IDコード='" & id & "' order by 時, 分)")
    End Function

    <Test>
    Public Sub KojinEdit_shows_the_card_and_saves_a_corrected_day()
        MyProject.Forms.MDIForm1.mnuKojinEdit_Click(Nothing, EventArgs.Empty)
        Dim f As frmKojinEdit = MyProject.Forms.frmKojinEdit
        Assert.AreEqual("1 山田", f.cbo社員番号.Text)
        ' Slots 0-10 are 10/21-10/31, slot 11 is empty, slots 12-31 are 11/01-11/20.
        Assert.AreEqual(" 2026年10月21日", f.lbl日付(0).Text)
        Assert.IsFalse(f.txt入1(11).Enabled)
        Assert.AreEqual(" 2026年11月02日", f.lbl日付(13).Text)
        ' The day checked by hand: 08:25-17:40 gives 就業 8:00, 残業 0:10, 早出 0:05, 合計 8:15.
        Assert.AreEqual("08:25 17:40", f.txt入1(13).Text & " " & f.txt退1(13).Text)
        Assert.AreEqual(" 8:00| 0:10| 0:05| 8:15", String.Join("|", f.lbl就業(13).Text, f.lbl残業(13).Text, f.lbl早出(13).Text, f.lbl合計(13).Text))
        Assert.AreEqual("  8:15", f.lbl勤務_合計.Text)

        ' 11/03 corrected: "830" becomes 08:30 in red; 再計算 writes the day and recalculates.
        f.txt入1(14).Focus()
        f.txt入1(14).Text = "830"
        f.txt退1(14).Focus()
        Assert.AreEqual("08:30", f.txt入1(14).Text)
        Assert.AreEqual(Color.Red, f.txt入1(14).ForeColor)
        f.txt退1(14).Text = "1730"
        f.cmdReCalc.Focus()
        f.cmdReCalc.PerformClick()
        Assert.AreEqual("08:30/0/00 17:30/1/00", Punches("11", "03", Yamada))
        Assert.AreEqual(Color.Black, f.txt入1(14).ForeColor)
        Assert.AreEqual(" 8:00", f.lbl就業(14).Text)
        Assert.AreEqual("2", f.lbl就業_回数.Text)
        Assert.AreEqual(" 16:15", f.lbl勤務_合計.Text)

        ' 後半 shows slots 16-31, 前半 slots 0-15.
        f.cmdAfter.PerformClick()
        Assert.AreEqual(Microsoft.VisualBasic.Compatibility.VB6.TwipsToPixelsY(-4320), f.picSheet.Top)
        Assert.IsTrue(f.txt入1(16).TabStop And Not f.txt入1(0).TabStop)
        f.cmdBefore.PerformClick()
        Assert.AreEqual(0, f.picSheet.Top)

        ' With closing day 28, March 2026 follows a 28-day February: its period is 03/01-03/28, day N in slot N.
        TestEnv.FreshData()
        TestEnv.Query("excite.mdb", "update 会社 set 締日 = '28'; update 起動 set 起動年 = '2026', 起動月 = '03'")
        TestEnv.OpenMonth("2026", "03")
        TestEnv.Query("202603excite.mdb", "insert into 個人 values ('01','1','山田','Calcolo100','01','000000001','01','1','" & Yamada & "')")
        MyProject.Forms.MDIForm1.mnuKojinEdit_Click(Nothing, EventArgs.Empty)
        f = MyProject.Forms.frmKojinEdit
        Assert.AreEqual(" 2026年03月01日| 2026年03月28日", f.lbl日付(1).Text & "|" & f.lbl日付(28).Text)
        Assert.IsFalse(f.txt入1(29).Enabled)
    End Sub

    <Test>
    Public Sub KojinEdit_refuses_bad_times_and_asks_before_switching_person()
        MyProject.Forms.MDIForm1.mnuKojinEdit_Click(Nothing, EventArgs.Empty)
        Dim f As frmKojinEdit = MyProject.Forms.frmKojinEdit
        ' A time past 71:59 or minutes past 59 is refused and the old value restored.
        f.txt入1(13).Focus()
        f.txt入1(13).Text = "0860"
        Using boxes As New MessageBoxes(DialogResult.OK)
            f.txt退1(13).Focus()
            StringAssert.StartsWith("時刻が正しくセットされていません。（00:00 ～ 71:59）", boxes.Texts.Single())
        End Using
        Assert.AreEqual("08:25", f.txt入1(13).Text)
        ' So is pasted text that is no time.
        f.txt入1(13).Focus()
        f.txt入1(13).Text = "ab:cd"
        Using boxes As New MessageBoxes(DialogResult.OK)
            f.txt退1(13).Focus()
            StringAssert.StartsWith("時刻が正しくセットされていません。（00:00 ～ 71:59）", boxes.Texts.Single())
        End Using
        Assert.AreEqual("08:25", f.txt入1(13).Text)
        ' So is an in after the out.
        f.txt入1(13).Focus()
        f.txt入1(13).Text = "1800"
        Using boxes As New MessageBoxes(DialogResult.OK)
            f.txt退1(13).Focus()
            StringAssert.StartsWith("時刻が正しくセットされていません。（入1 < 退1 < 入2 < 退2）", boxes.Texts.Single())
        End Using
        Assert.AreEqual("08:25", f.txt入1(13).Text)
        Assert.AreEqual(Color.Black, f.txt入1(13).ForeColor)

        ' A change, then another person: No keeps the database as it was.
        f.txt退1(13).Focus()
        f.txt退1(13).Text = "1800"
        f.txt入2(13).Focus()
        Using boxes As New MessageBoxes(DialogResult.No)
            f.cbo社員番号.SelectedIndex = 1
            Assert.AreEqual("変更した時刻を保存します。よろしいですか？", boxes.Texts.Single())
        End Using
        Assert.AreEqual("08:25/0/00 17:40/1/00", Punches("11", "02", Yamada))
        Assert.AreEqual("", f.txt入1(13).Text.Trim(" "c, ":"c))
        ' Back to the first person without a change asks nothing; a change saved with Yes is written.
        f.cbo社員番号.SelectedIndex = 0
        f.txt退1(13).Focus()
        f.txt退1(13).Text = "1800"
        f.txt入2(13).Focus()
        Using boxes As New MessageBoxes(DialogResult.Yes)
            f.cbo社員番号.SelectedIndex = 1
            Assert.AreEqual(1, boxes.Texts.Count)
        End Using
        Assert.AreEqual("08:25/0/00 18:00/1/00", Punches("11", "02", Yamada))
    End Sub

    ''' <summary>
    ''' Picks a day in the date dialog (frmDateSelect) that the action opens: ＞ in the dialog
    ''' moves forward the given number of months, then the day's button is checked.
    ''' </summary>
    Private Shared Sub PickDate(action As Action, monthsForward As Integer, day As Integer)
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    Dim dialog As frmDateSelect = Application.OpenForms.OfType(Of frmDateSelect)().FirstOrDefault(Function(d) d.Visible)
                    If dialog Is Nothing Then Return
                    timer.Stop()
                    For m As Integer = 1 To monthsForward
                        dialog.cmdNext.PerformClick()
                    Next
                    For i As Short = 0 To 41
                        ' A click on the day's button (Mono raises CheckStateChanged for a click, not for Checked = True).
                        If dialog.chkDay(i).Text = CStr(day) Then
                            GetType(CheckBox).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dialog.chkDay(i), New Object() {EventArgs.Empty})
                            Exit For
                        End If
                    Next
                End Sub
            timer.Start()
            action()
        End Using
    End Sub

    <Test>
    Public Sub ListEdit_edits_one_day_for_all_staff_and_moves_through_the_period()
        MyProject.Forms.MDIForm1.mnuListEdit_Click(Nothing, EventArgs.Empty)
        Dim f As frmListEdit = MyProject.Forms.frmListEdit
        Assert.AreEqual(31, f.cboDate.Items.Count)
        Assert.AreEqual("10月21日", f.cboDate.Text)
        Assert.IsFalse(f.cmdBefore.Enabled)
        f.cmdNext.PerformClick()
        Assert.AreEqual("10月22日", f.cboDate.Text)
        f.cmdBefore.PerformClick()
        Assert.AreEqual("10月21日", f.cboDate.Text)
        ' ▼ opens the calendar on the shown month; 11/02 is picked in the next one.
        PickDate(Sub() f.cmdDateSel.PerformClick(), 1, 2)
        Assert.AreEqual("11月 2日", f.cboDate.Text)
        Assert.AreEqual(" 1| 山田| 2| 鈴木", String.Join("|", f.lbl社員番号(0).Text, f.lbl氏名(0).Text, f.lbl社員番号(1).Text, f.lbl氏名(1).Text))
        Assert.AreEqual("08:25 17:40", f.txt入1(0).Text & " " & f.txt退1(0).Text)
        Assert.AreEqual(" 8:00| 0:10| 0:05| 8:15", String.Join("|", f.lbl就業(0).Text, f.lbl残業(0).Text, f.lbl早出(0).Text, f.lbl合計(0).Text))

        ' 鈴木 entered by hand and recalculated: 09:00-18:00 gives 就業 7:30 and 残業 0:30.
        f.txt入1(1).Focus()
        f.txt入1(1).Text = "900"
        f.txt退1(1).Focus()
        Assert.AreEqual(Color.Red, f.txt入1(1).ForeColor)
        f.txt退1(1).Text = "1800"
        f.cmdReCalc.Focus()
        f.cmdReCalc.PerformClick()
        Assert.AreEqual("09:00/0/00 18:00/1/00", Punches("11", "02", Suzuki))
        Assert.AreEqual(" 7:30| 0:30| 8:00", String.Join("|", f.lbl就業(1).Text, f.lbl残業(1).Text, f.lbl合計(1).Text))

        ' A change left on the day is saved on the way to the next day when the question is answered Yes.
        f.txt退1(1).Focus()
        f.txt退1(1).Text = "1900"
        f.txt入2(1).Focus()
        Using boxes As New MessageBoxes(DialogResult.Yes)
            f.cmdNext.PerformClick()
            Assert.AreEqual("変更した時刻を保存します。よろしいですか？", boxes.Texts.Single())
        End Using
        Assert.AreEqual("11月 3日", f.cboDate.Text)
        Assert.AreEqual("09:00/0/00 19:00/1/00", Punches("11", "02", Suzuki))
    End Sub

    <Test>
    Public Sub ListEdit_refuses_bad_times_and_asks_before_leaving_a_changed_day()
        MyProject.Forms.MDIForm1.mnuListEdit_Click(Nothing, EventArgs.Empty)
        Dim f As frmListEdit = MyProject.Forms.frmListEdit
        f.cboDate.SelectedIndex = 12
        f.txt退1(0).Focus()
        f.txt退1(0).Text = "0860"
        Using boxes As New MessageBoxes(DialogResult.OK)
            f.txt入2(0).Focus()
            StringAssert.StartsWith("時刻が正しくセットされていません。（00:00 ～ 71:59）", boxes.Texts.Single())
        End Using
        Assert.AreEqual("17:40", f.txt退1(0).Text)
        f.txt退1(0).Focus()
        f.txt退1(0).Text = "-830"
        Using boxes As New MessageBoxes(DialogResult.OK)
            f.txt入2(0).Focus()
            StringAssert.StartsWith("時刻が正しくセットされていません。（00:00 ～ 71:59）", boxes.Texts.Single())
        End Using
        Assert.AreEqual("17:40", f.txt退1(0).Text)
        f.txt退1(0).Focus()
        f.txt退1(0).Text = "0800"
        Using boxes As New MessageBoxes(DialogResult.OK)
            f.txt入2(0).Focus()
            StringAssert.StartsWith("時刻が正しくセットされていません。（入1 < 退1 < 入2 < 退2）", boxes.Texts.Single())
        End Using
        Assert.AreEqual("17:40", f.txt退1(0).Text)

        f.txt退1(0).Focus()
        f.txt退1(0).Text = "1800"
        f.txt入2(0).Focus()
        Using boxes As New MessageBoxes(DialogResult.No)
            f.cmdBefore.PerformClick()
            Assert.AreEqual(1, boxes.Texts.Count)
        End Using
        Assert.AreEqual("11月 1日", f.cboDate.Text)
        Assert.AreEqual("08:25/0/00 17:40/1/00", Punches("11", "02", Yamada))

        ' Leaving for another screen with a change asks too; Yes saves it.
        f.txt入1(1).Focus()
        f.txt入1(1).Text = "900"
        Using boxes As New MessageBoxes(DialogResult.Yes)
            MyProject.Forms.MDIForm1.mnuKojinEdit_Click(Nothing, EventArgs.Empty)
            Assert.AreEqual("変更した時刻を保存します。よろしいですか？", boxes.Texts.Single())
        End Using
        Assert.AreEqual("09:00/0/00", Punches("11", "01", Suzuki))
        Assert.IsTrue(MyProject.Forms.frmKojinEdit.Visible)
    End Sub

    <Test>
    Public Sub TimeLogInf_lists_the_raw_punches_of_a_day()
        ' 鈴木 punched 13 times on 11/02: the first 11 and the last are shown.
        For i As Integer = 0 To 12
            TestEnv.Query(MonthFile, "insert into タイムカードテンプ values ('11','02','" & (7 + i).ToString("00") & "','0" & i Mod 10 & "','00','" & Suzuki & "','" & i Mod 2 & "','00','0')")
        Next
        MyProject.Forms.MDIForm1.mnuTimeData_Click(Nothing, EventArgs.Empty)
        Dim f As frmTimeLogInf = MyProject.Forms.frmTimeLogInf
        Assert.AreEqual("10月21日", f.cboDate.Text)
        PickDate(Sub() f.cmdDateSel.PerformClick(), 1, 2)
        Assert.AreEqual("11月 2日", f.cboDate.Text)
        Assert.AreEqual(" 1 山田 08:25 17:40   :  ", f.lbl社員番号(0).Text & f.lbl氏名(0).Text & " " & f.lbl打刻1(0).Text & " " & f.lbl打刻2(0).Text & " " & f.lbl打刻3(0).Text)
        Assert.AreEqual("07:00 17:00 19:02", f.lbl打刻1(1).Text & " " & f.lbl打刻11(1).Text & " " & f.lbl打刻12(1).Text)
        f.cmdNext.PerformClick()
        Assert.AreEqual("11月 3日", f.cboDate.Text)
        Assert.AreEqual("  :  ", f.lbl打刻1(1).Text)
        f.cmdBefore.PerformClick()
        Assert.AreEqual("07:00", f.lbl打刻1(1).Text)
    End Sub

    <Test>
    Public Sub ListEdit_scrolls_to_the_row_being_edited()
        For n As Integer = 3 To 18
            TestEnv.Query(MonthFile, "insert into 個人 values ('" & n.ToString("00") & "','" & n.ToString("00") & "','" & n & "','Calcolo100','01','" & n.ToString("000000000") & "','01','1','F01" & n.ToString("000000000") & "')")
        Next
        MyProject.Forms.MDIForm1.mnuListEdit_Click(Nothing, EventArgs.Empty)
        Dim f As frmListEdit = MyProject.Forms.frmListEdit
        Assert.IsTrue(f.VScroll1.Enabled)
        ' 16 rows are in view; entering the 18th moves the sheet up two rows.
        f.txt入1(17).Focus()
        Assert.AreEqual(2, f.VScroll1.Value)
        Assert.AreEqual(Microsoft.VisualBasic.Compatibility.VB6.TwipsToPixelsY(-540), f.picSheet.Top)
    End Sub
End Class
