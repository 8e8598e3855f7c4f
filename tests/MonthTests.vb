Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports excite100
Imports excite100.My

''' <summary>Opening a month, the main window and its settings menu.</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class MonthTests

    <SetUp>
    Public Sub Fresh()
        ' Runs before every test, so each one starts from the same fresh data files.
        TestEnv.FreshData()
    End Sub

    <Test>
    Public Sub Start_opens_the_month_file_and_the_main_window()
        TestEnv.OpenMonth("2026", "11")
        ' Opening a month creates its own file named year, month and excite.mdb.
        Assert.IsTrue(File.Exists(Path.Combine(TestEnv.DataDir, "202611excite.mdb")))
        ' The master's 起動 row records the month last opened.
        Assert.AreEqual("2026|11", TestEnv.Query("excite.mdb", "select 起動年, 起動月 from 起動"))
        Assert.AreEqual("休日", TestEnv.Query("カレンダー.mdb", "select 設定 from カレンダー where 年='2026' and 月='11' and 日='01'"))
        ' October, November and December, with their 4, 5 and 4 Sundays as 休日.
        Assert.AreEqual("92|13", TestEnv.Query("カレンダー.mdb", "select count(*), sum(設定 = '休日') from カレンダー"))
        Assert.AreEqual("2026年11月度", MyProject.Forms.MDIForm1.LabelMonth.Text)
        Assert.IsTrue(MyProject.Forms.frmSetMenu.Visible)
    End Sub

    <Test>
    Public Sub Start_refuses_a_wrong_password_and_clears_the_box()
        ' The start screen is built with a year, a month and a wrong password.
        Dim start As frmStartUp = TestEnv.StartScreen("2026", "11", "1234")
        Using boxes As New MessageBoxes(DialogResult.OK)
            TestEnv.Click(start.cmdStart)
            Assert.AreEqual({"正しいパスワードを入力してください。"}, boxes.Texts)
        End Using
        Assert.AreEqual("", start.txtPwd.Text)
        ' A refused start creates no month file and opens no main window.
        Assert.IsFalse(File.Exists(Path.Combine(TestEnv.DataDir, "202611excite.mdb")))
        Assert.IsFalse(Application.OpenForms.Cast(Of Form).Any(Function(f) f.Name = "MDIForm1"))
    End Sub

    <Test>
    Public Sub Start_opens_an_existing_month_file_without_copying_the_master_over_it()
        ' The month file already exists, and its 締日 differs from the master's, which shows whether
        ' the master gets copied over it.
        File.Copy(Path.Combine(TestEnv.DataDir, "excite.mdb"), Path.Combine(TestEnv.DataDir, "202611excite.mdb"))
        TestEnv.Query("202611excite.mdb", "update 会社 set 締日 = '25'")
        TestEnv.OpenMonth("2026", "11")
        Assert.AreEqual("25", TestEnv.Query("202611excite.mdb", "select 締日 from 会社"))
        ' DB_FILE.締め日 takes 25 from the month file, not from the master.
        Assert.AreEqual(25, DB_FILE.締め日)
    End Sub

    <Test>
    Public Sub Start_asks_before_going_seven_months_back()
        ' The last start is recorded as 2026/08, so 2026/01 is seven months back.
        TestEnv.Query("excite.mdb", "update 起動 set 起動年 = '2026', 起動月 = '08'")
        Dim start As frmStartUp = TestEnv.StartScreen("2026", "01", "977210")
        ' No cancels the start before any month file is created.
        Using boxes As New MessageBoxes(DialogResult.No)
            TestEnv.Click(start.cmdStart)
            Assert.AreEqual({"処理月が７ヶ月以上戻されます。よろしいですか？"}, boxes.Texts)
        End Using
        Assert.IsFalse(File.Exists(Path.Combine(TestEnv.DataDir, "202601excite.mdb")))
        Using boxes As New MessageBoxes(DialogResult.Yes)
            ' The same screen is clicked again, and Yes lets it proceed and record 2026/01.
            TestEnv.Click(start.cmdStart)
        End Using
        Assert.AreEqual("2026|01", TestEnv.Query("excite.mdb", "select 起動年, 起動月 from 起動"))
        Assert.AreEqual("2026年01月度", MyProject.Forms.MDIForm1.LabelMonth.Text)
    End Sub

    <Test>
    Public Sub Menus_and_toolbar_open_their_screens()
        TestEnv.OpenMonth("2026", "11")
        Dim main As MDIForm1 = MyProject.Forms.MDIForm1
        ' Screens shown inside the main window.
        Dim children As New Dictionary(Of ToolStripItem, String) From {
            {main.mnuListPrint, "frmListPrint"}, {main.mnuFileOut, "frmFileOut"}, {main.mnuDataInput, "frmDataInput"},
            {main.mnuTimeData, "frmTimeLogInf"}, {main.mnuKojinEdit, "frmKojinEdit"}, {main.mnuListEdit, "frmListEdit"},
            {main.mnuMasSet, "frmMasSet"}, {main.mnuKubunSet, "frmKubunSet"}, {main.mnuCalendar, "frmCalendar"},
            {main.keyDataInp, "frmDataInput"}, {main.keyTimeLogInf, "frmTimeLogInf"}, {main.keyKojinEdit, "frmKojinEdit"},
            {main.keyListEdit, "frmListEdit"}, {main.keyFileOut, "frmFileOut"}, {main.keyListPrint, "frmListPrint"},
            {main.keySet, "frmSetMenu"}}
        For Each item In children
            item.Key.PerformClick()
            Assert.AreEqual(item.Value, main.ActiveMdiChild.Name, item.Key.Name)
            ' Only one child is visible after each click, so opening a screen hides or closes the
            ' one before it.
            Assert.AreEqual({item.Value}, main.MdiChildren.Where(Function(f) f.Visible).Select(Function(f) f.Name).ToArray(), item.Key.Name)
            Assert.IsTrue(main.LabelMonth.Visible)
        Next
        ' Dialogs, each left with its own cancel or OK button.
        Using dialogs As New Dialogs(Sub(f) DirectCast(f, frmBackUp).cmdCancel.PerformClick(),
                                     Sub(f) DirectCast(f, frmReStore).cmdCancel.PerformClick(),
                                     Sub(f) DirectCast(f, frmSimebiSet).cmdCancel.PerformClick(),
                                     Sub(f) DirectCast(f, frmPwdChg).cmdCancel.PerformClick(),
                                     Sub(f) DirectCast(f, frmMonthChg).cmdCancel.PerformClick(),
                                     Sub(f) DirectCast(f, frmAbout).cmdOK.PerformClick())
            ' One Yes is queued for a confirmation these items may raise.
            Using New MessageBoxes(DialogResult.Yes)
                For Each item As ToolStripItem In {main.mnuBackUp, main.mnuReStore, main.mnuSimebiSet, main.mnuPwdChg, main.mnuMonthChg, main.mnuVersion}
                    item.PerformClick()
                Next
            End Using
            Assert.AreEqual({"frmBackUp", "frmReStore", "frmSimebiSet", "frmPwdChg", "frmMonthChg", "frmAbout"}, dialogs.Names)
        End Using
        ' The window cannot be maximized, and the screens close without error.
        main.WindowState = FormWindowState.Maximized
        ' Setting Maximized is undone by the window, which stays Normal.
        Assert.AreEqual(FormWindowState.Normal, main.WindowState)
        For Each child As Form In main.MdiChildren
            child.Close()
        Next
    End Sub

    <Test>
    Public Sub Settings_menu_opens_its_five_screens()
        TestEnv.OpenMonth("2026", "11")
        Dim main As MDIForm1 = MyProject.Forms.MDIForm1
        ' Only these three screens open as MDI children; 締日 and password open as modal dialogs,
        ' checked after.
        For Each item In {"cmdMasSet|frmMasSet", "cmdKubunSet|frmKubunSet", "cmdCalendar|frmCalendar"}
            Dim button As Button = CType(MyProject.Forms.frmSetMenu.Controls(item.Split("|"c)(0)), Button)
            button.PerformClick()
            Assert.AreEqual(item.Split("|"c)(1), main.ActiveMdiChild.Name)
            ' Opening a screen hides the settings menu, so keySet brings it back for the next
            ' button.
            Assert.IsFalse(MyProject.Forms.frmSetMenu.Visible)
            main.keySet.PerformClick()
        Next
        Using dialogs As New Dialogs(Sub(f) DirectCast(f, frmSimebiSet).cmdCancel.PerformClick(),
                                     Sub(f) DirectCast(f, frmPwdChg).cmdCancel.PerformClick())
            MyProject.Forms.frmSetMenu.cmdSimebiSet.PerformClick()
            MyProject.Forms.frmSetMenu.cmdPwdChg.PerformClick()
            Assert.AreEqual({"frmSimebiSet", "frmPwdChg"}, dialogs.Names)
        End Using
    End Sub

    <Test>
    Public Sub Month_change_opens_the_other_month_and_shows_the_settings_menu_again()
        TestEnv.OpenMonth("2026", "11")
        Dim main As MDIForm1 = MyProject.Forms.MDIForm1
        ' The masters screen is opened first so the test can check it is disposed after the month
        ' changes.
        main.mnuMasSet.PerformClick()
        Dim masters As Form = main.ActiveMdiChild
        Using New MessageBoxes(DialogResult.Yes)
            Using New Dialogs(Sub(f)
                                  Dim change As frmMonthChg = DirectCast(f, frmMonthChg)
                                  change.cboYear.Text = "2026"
                                  change.cboMonth.Text = "09"
                                  change.cmdChange.PerformClick()
                              End Sub)
                ' KeyChangeMonth shows frmMonthChg modally; the Dialogs action picks 2026/09 and
                ' presses 変更.
                main.KeyChangeMonth.PerformClick()
            End Using
        End Using
        Assert.IsTrue(File.Exists(Path.Combine(TestEnv.DataDir, "202609excite.mdb")))
        Assert.AreEqual("2026|09", TestEnv.Query("excite.mdb", "select 起動年, 起動月 from 起動"))
        Assert.AreEqual("2026年09月度", main.LabelMonth.Text)
        ' Opening September also fills the calendar for August, the month before it.
        Assert.AreEqual("31", TestEnv.Query("カレンダー.mdb", "select count(*) from カレンダー where 年='2026' and 月='08'"))
        ' Screens of the old month are disposed, and the settings menu is active again.
        Assert.IsTrue(masters.IsDisposed)
        Assert.AreEqual("frmSetMenu", main.ActiveMdiChild.Name)
        Assert.IsTrue(main.ActiveMdiChild.Visible)
    End Sub

    <Test>
    Public Sub Closing_day_is_written_to_the_month_and_the_master_and_refused_once_punches_are_read()
        TestEnv.OpenMonth("2026", "11")
        Dim main As MDIForm1 = MyProject.Forms.MDIForm1
        Using New Dialogs(Sub(f)
                              Dim set1 As frmSimebiSet = DirectCast(f, frmSimebiSet)
                              set1.cbo締日.Text = "25日"
                              set1.cbo日替.Text = "05:00"
                              set1.cmdSet.PerformClick()
                          End Sub)
            main.mnuSimebiSet.PerformClick()
        End Using
        For Each db In {"202611excite.mdb", "excite.mdb"}
            Assert.AreEqual("25|05:00", TestEnv.Query(db, "select 締日, 日替時刻 from 会社"), db)
        Next
        Assert.IsTrue(main.ActiveMdiChild.Visible)
        Assert.AreEqual("frmSetMenu", main.ActiveMdiChild.Name)

        ' A タイムカード row in the month file counts as punches already read, after which a closing-day
        ' change is refused.
        TestEnv.Query("202611excite.mdb", "insert into タイムカード values ('11', '02', '08', '25', '00', '0001', '0', '00', '')")
        Using boxes As New MessageBoxes(DialogResult.OK)
            Using New Dialogs(Sub(f)
                                  Dim set2 As frmSimebiSet = DirectCast(f, frmSimebiSet)
                                  set2.cbo締日.Text = "月末"
                                  set2.cbo日替.Text = "04:00"
                                  set2.cmdSet.PerformClick()
                              End Sub)
                main.mnuSimebiSet.PerformClick()
            End Using
            ' Exactly one message appears, and both files keep 25 and 05:00.
            Assert.AreEqual(1, boxes.Texts.Count)
            StringAssert.StartsWith("当月度は、既にタイムカードが読み込まれています。", boxes.Texts(0))
        End Using
        For Each db In {"202611excite.mdb", "excite.mdb"}
            Assert.AreEqual("25|05:00", TestEnv.Query(db, "select 締日, 日替時刻 from 会社"), db)
        Next
    End Sub

    <Test>
    Public Sub Password_change_checks_in_order_and_the_start_screen_takes_the_new_one()
        TestEnv.OpenMonth("2026", "11")
        ' A new instance is shown here instead of the default one from MyProject.Forms.
        Dim change As New frmPwdChg()
        change.Show()
        ' Each row gives the old, new and confirm entries and the start of the expected message;
        ' each row after the first gives a correct old password and breaks one further rule.
        Dim tries As String()() = {
            New String() {"1111", "abcd1", "abcd1", "古いパスワードが間違っています！"},
            New String() {"977210", "977210", "977210", "新しいパスワードが古いパスワードと同じです！"},
            New String() {"977210", "", "", "パスワードはクリアできません！"},
            New String() {"977210", "ab1", "ab1", "パスワードは半角４桁以上必要です！"},
            New String() {"977210", "ab-12", "ab-12", "入力禁止の文字が含まれています！"},
            New String() {"977210", "abcd1", "abcd2", "新しいパスワードと確認入力したパスワードが一致しません。"}}
        For Each t In tries
            change.Text1.Text = t(0)
            change.Text2.Text = t(1)
            change.Text3.Text = t(2)
            Using boxes As New MessageBoxes(DialogResult.OK)
                change.cmdOk.PerformClick()
                Assert.AreEqual(1, boxes.Texts.Count, t(3))
                StringAssert.StartsWith(t(3), boxes.Texts(0))
            End Using
        Next
        ' A mismatch clears the confirm box, so only that box is retyped.
        Assert.AreEqual("", change.Text3.Text)
        change.Text3.Text = "abcd1"
        ' With no MessageBoxes in scope the change saves and the form hides.
        change.cmdOk.PerformClick()
        Assert.IsFalse(change.Visible)

        ' The start screen now accepts the new password and opens the main window.
        Dim start As frmStartUp = TestEnv.StartScreen("2026", "11", "abcd1")
        TestEnv.Click(start.cmdStart)
        Assert.IsTrue(MyProject.Forms.MDIForm1.Visible)
    End Sub

    <Test>
    Public Sub Help_reaches_the_help_file_with_the_topic_of_the_screen()
        TestEnv.OpenMonth("2026", "11")
        Dim main As MDIForm1 = MyProject.Forms.MDIForm1
        Dim helpFile As String = EX_FILE.AppHelpFile
        StringAssert.EndsWith("\utilities\eXcite100_help.chm", helpFile)
        ' HelpCalls captures the help lines written to stderr; the toolbar help topic follows the
        ' active screen, the settings menu here and frmKubunSet below.
        Assert.AreEqual("HtmlHelp: " & helpFile & " topic 10000" & vbLf, HelpCalls(Sub() main.mnuHelp.PerformClick()))
        Assert.AreEqual("HtmlHelp: " & helpFile & " topic 10305" & vbLf, HelpCalls(Sub() main.mnuHPInfo.PerformClick()))
        Assert.AreEqual("HtmlHelp: " & helpFile & " topic 10101" & vbLf, HelpCalls(Sub() main.keyHelp.PerformClick()))
        main.mnuKubunSet.PerformClick()
        Assert.AreEqual("HtmlHelp: " & helpFile & " topic 10103" & vbLf, HelpCalls(Sub() main.keyHelp.PerformClick()))
        ' The dialog's help button is pressed while the dialog is shown modally, then the dialog
        ' is cancelled.
        Dim closingDay As String = HelpCalls(Sub()
                                                 Using New Dialogs(Sub(f)
                                                                       DirectCast(f, frmSimebiSet).CmdHelp.PerformClick()
                                                                       DirectCast(f, frmSimebiSet).cmdCancel.PerformClick()
                                                                   End Sub)
                                                     main.mnuSimebiSet.PerformClick()
                                                 End Using
                                             End Sub)
        Assert.AreEqual("HtmlHelp: " & helpFile & " topic 10105" & vbLf, closingDay)
    End Sub

    <Test>
    Public Sub Version_opens_the_about_box_and_the_title_bar_close_is_refused()
        TestEnv.OpenMonth("2026", "11")
        Dim main As MDIForm1 = MyProject.Forms.MDIForm1
        Dim shown As String = ""
        Using New Dialogs(Sub(f)
                              Dim about As frmAbout = DirectCast(f, frmAbout)
                              shown = about.lblProductName.Text & " " & about.lblVersion.Text
                              about.cmdOK.PerformClick()
                          End Sub)
            main.mnuVersion.PerformClick()
        End Using
        Assert.AreEqual(MyProject.Application.Info.ProductName & " バージョン " & MyProject.Application.Info.Version.ToString(), shown)
        ' Close from the title bar is refused: the window stays visible and the master still opens
        ' a recordset, so the databases remain open.
        main.Close()
        Assert.IsTrue(main.Visible)
        Assert.AreEqual("2026", TestEnv.Query("excite.mdb", "select 起動年 from 起動"))
        Assert.AreEqual(1, DB_FILE.dbsmMst.OpenRecordset("select * from 起動").RecordCount)
    End Sub

    ''' <summary>
    ''' 終了 ends the process with End, so it runs in a child test process (End_child): there the databases
    ''' are found closed as the process exits, the log viewers' .tmp copies are deleted, and the run stops.
    ''' </summary>
    <Test>
    Public Sub End_closes_the_databases_and_ends_the_program()
        ' The NUnit console runner is taken from the NuGet package folder under HOME.
        Dim runner As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), ".nuget", "packages", "nunit.consolerunner", "3.16.3", "tools", "nunit3-console.exe")
        Dim child As New Process()
        ' --where limits the child run to End_child, and --inprocess keeps it in the same process
        ' that End then stops.
        child.StartInfo = New ProcessStartInfo("mono", """" & runner & """ """ & GetType(MonthTests).Assembly.Location & """ --inprocess --noresult --where ""method == End_child""") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = Path.GetTempPath()}
        ' The variable lets End_child run only in this child process.
        child.StartInfo.EnvironmentVariables("EXCITE_END_CHILD") = "1"
        child.Start()
        ' Standard output is read asynchronously before waiting, so a full output pipe cannot
        ' stall the child.
        Dim output As Threading.Tasks.Task(Of String) = child.StandardOutput.ReadToEndAsync()
        ' The child gets two minutes and is killed if it has not exited.
        If Not child.WaitForExit(120000) Then child.Kill()
        Assert.AreEqual(0, child.ExitCode, output.Result)
        ' A finished run prints its summary, so its absence shows End stopped the process
        ' mid-test.
        StringAssert.DoesNotContain("Test Run Summary", output.Result)
        ' The file holds one state for each of the five connections probed at exit.
        Assert.AreEqual("closed closed closed closed closed", File.ReadAllText(Path.Combine(TestEnv.DataDir, "end.txt")))
        ' 終了 deletes the log viewer's .tmp copy created in the child.
        Assert.IsFalse(File.Exists(Path.Combine(TestEnv.DataDir, "E202612.log.tmp")))
    End Sub

    <Test, Explicit("Run by End_closes_the_databases_and_ends_the_program in its own process.")>
    Public Sub End_child()
        ' Explicit keeps this out of normal runs, and the check ignores it if run by hand.
        If Environment.GetEnvironmentVariable("EXCITE_END_CHILD") <> "1" Then Assert.Ignore("only in the child process")
        TestEnv.OpenMonth("2026", "11")
        File.WriteAllText(Path.Combine(TestEnv.DataDir, "E202612.log.tmp"), "")
        ' The handler runs while the process exits after End and probes each connection in turn.
        AddHandler AppDomain.CurrentDomain.ProcessExit,
            Sub()
                Dim states As New List(Of String)
                For Each db In {DB_FILE.dbsmMon, DB_FILE.dbsmMst, DB_FILE.dbsmTmp, DB_FILE.dbsmCal, DB_FILE.dbsmDev}
                    Try
                        ' A query on a closed connection throws, which is recorded as closed.
                        db.Execute("select 1")
                        states.Add("open")
                    Catch ex As Exception
                        states.Add("closed")
                    End Try
                Next
                File.WriteAllText(Path.Combine(TestEnv.DataDir, "end.txt"), String.Join(" ", states))
            End Sub
        MyProject.Forms.MDIForm1.KeyEnd.PerformClick()
        ' Reached only if clicking 終了 returned instead of ending the process.
        Assert.Fail("終了 did not end the program")
    End Sub

    ''' <summary>
    ''' These libc calls redirect the process's own stderr, which managed Console redirection does
    ''' not reach.
    ''' </summary>
    <DllImport("libc")>
    Private Shared Function dup(fd As Integer) As Integer
    End Function
    <DllImport("libc")>
    Private Shared Function dup2(fd As Integer, fd2 As Integer) As Integer
    End Function
    <DllImport("libc")>
    Private Shared Function close(fd As Integer) As Integer
    End Function
    <DllImport("libc", CharSet:=CharSet.Ansi)>
    Private Shared Function creat(path As String, mode As Integer) As Integer
    End Function

    ''' <summary>What the native help stand-in writes to stderr (fd 2) while the action runs.</summary>
    Private Shared Function HelpCalls(action As Action) As String
        ' dup keeps the real stderr, creat opens the temp file with octal mode 644, dup2 points
        ' descriptor 2 at it, and the spare descriptor is closed.
        Dim file As String = Path.GetTempFileName()
        Dim saved As Integer = dup(2)
        Dim fd As Integer = creat(file, &O644)
        dup2(fd, 2)
        close(fd)
        Try
            action()
        Finally
            ' The Finally restores stderr even when the action throws, before the captured text is
            ' read and the file deleted.
            dup2(saved, 2)
            close(saved)
        End Try
        Dim text As String = System.IO.File.ReadAllText(file)
        System.IO.File.Delete(file)
        Return text
    End Function
End Class

''' <summary>
''' Acts on the program's own forms shown with ShowDialog, in order, as MessageBoxes answers message boxes:
''' each action is given the form once it shows. A dialog beyond the actions raises UnexpectedMessage.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    ''' <summary>
    ''' Names records every modal form seen, including one beyond the actions.
    ''' </summary>
    Public ReadOnly Names As New List(Of String)
    Private ReadOnly actions As Queue(Of Action(Of Form))
    ''' <summary>
    ''' A form is acted on once while shown; it leaves this list when hidden, so a default instance
    ''' shown again is handled again.
    ''' </summary>
    Private ReadOnly handled As New List(Of Form)
    ''' <summary>
    ''' A Forms Timer ticks on the UI thread, and ShowDialog keeps pumping messages, so ticks keep
    ''' coming while a dialog is open.
    ''' </summary>
    Private WithEvents timer As New Timer With {.Interval = 50}

    Public Sub New(ParamArray actions() As Action(Of Form))
        Me.actions = New Queue(Of Action(Of Form))(actions)
        timer.Start()
    End Sub

    Private Sub timer_Tick(sender As Object, e As EventArgs) Handles timer.Tick
        handled.RemoveAll(Function(f) Not f.Visible)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' Only visible modal forms from the program's assembly count; message boxes are not
            ' Forms and are left to MessageBoxes.
            If f.Modal AndAlso f.Visible AndAlso f.GetType().Assembly Is GetType(frmStartUp).Assembly AndAlso Not handled.Contains(f) Then
                handled.Add(f)
                Names.Add(f.Name)
                ' An extra dialog is hidden so it does not stay open, then reported by the
                ' exception.
                If actions.Count = 0 Then
                    f.Hide()
                    Throw New UnexpectedMessage(f.Name)
                End If
                Dim action As Action(Of Form) = actions.Dequeue()
                ' BeginInvoke runs the action after the tick returns, outside the loop over
                ' OpenForms, so the action can close the form or open another.
                f.BeginInvoke(New MethodInvoker(Sub() action(f)))
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Stopping the timer ends all handling when the Using block closes.
        timer.Stop()
        timer.Dispose()
    End Sub
End Class
