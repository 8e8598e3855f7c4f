Imports System.IO
Imports System.Linq
Imports excite100
Imports excite100.My

''' <summary>バックアップ (frmBackUp) and リストア (frmReStore), reached through the main window's menu.</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class BackupTests

    ''' <summary>The folder the folder dialog answers: the start folder stored in 起動.</summary>
    Private folder As String

    ''' <summary>
    ''' Each test gets fresh data and a new temporary folder, and both stored paths in 起動 point at
    ''' it. Tests 95 and 191 check that the paths are still this folder after a run.
    ''' </summary>
    <SetUp>
    Public Sub Fresh()
        TestEnv.FreshData()
        ' The GUID in "N" form is 32 hex digits with no dashes, so every test gets its own folder
        ' and leftovers from one test cannot meet another.
        folder = Path.Combine(Path.GetTempPath(), "excite-backup-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        ' The folder path is spliced into the SQL text as a quoted literal, so it must not contain
        ' a single quote.
        TestEnv.Query("excite.mdb", "update 起動 set バックアップpath = '" & folder & "', リストアpath = '" & folder & "'")
    End Sub

    <TearDown>
    Public Sub Clean()
        ' Recursive delete, because the tests create the excite100_バックアップ subfolder and backup
        ' files inside the folder.
        If Directory.Exists(folder) Then Directory.Delete(folder, True)
    End Sub

    ''' <summary>Runs a menu item that shows a dialog modally and acts on the dialog once it is up; the dialog is closed afterwards if it is still open.</summary>
    Private Shared Sub OnDialog(menu As Action, act As Action(Of Object))
        ' The menu handler shows the dialog modally and blocks until it closes. A WinForms timer
        ' on the same STA thread still ticks inside that modal loop, which is how act reaches the
        ' dialog.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim f As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Modal AndAlso x.Visible AndAlso (x.Name = "frmBackUp" OrElse x.Name = "frmReStore"))
                                   If f Is Nothing Then Return
                                   ' The timer is stopped before act runs. act clicks buttons that
                                   ' show message boxes, which pump messages, and a later tick
                                   ' must not act on the same dialog again.
                                   timer.Stop()
                                   Try
                                       act(f)
                                   Finally
                                       ' Closing ends the modal loop so menu() can return. When
                                       ' cmdOk has already closed the dialog, the
                                       ' IsDisposed/Visible check skips a second close.
                                       If Not f.IsDisposed AndAlso f.Visible Then f.Close()
                                   End Try
                               End Sub
        timer.Start()
        Try
            menu()
        Finally
            ' Disposed in Finally so that a failed assertion inside menu() does not leave the
            ' timer ticking into later tests.
            timer.Dispose()
        End Try
    End Sub

    Private Shared Sub Backup(act As Action(Of Object))
        ' The handler is called directly on the default instance, with Nothing as sender.
        OnDialog(Sub() MyProject.Forms.MDIForm1.mnuBackUp_Click(Nothing, EventArgs.Empty), act)
    End Sub

    Private Shared Sub Restore(act As Action(Of Object))
        OnDialog(Sub() MyProject.Forms.MDIForm1.mnuReStore_Click(Nothing, EventArgs.Empty), act)
    End Sub

    ''' <summary>Month files besides the one OpenMonth makes, as the month change makes them (copies of the master).</summary>
    Private Shared Sub MoreMonths(ParamArray months() As String)
        ' Each extra month is a byte copy of the master under a yyyymm prefix, e.g. "202612" gives
        ' 202612excite.mdb.
        For Each m As String In months
            File.Copy(Path.Combine(TestEnv.DataDir, "excite.mdb"), Path.Combine(TestEnv.DataDir, m & "excite.mdb"))
        Next
    End Sub

    ''' <summary>Marks a month file with a row in 事由 (a table the program never reads).</summary>
    Private Shared Sub Mark(file As String, text As String)
        ' The text is spliced into a quoted SQL literal, so a mark must not contain a single
        ' quote.
        TestEnv.Query(file, "insert into 事由 (事由) values ('" & text & "')")
    End Sub

    Private Shared Function Marks(file As String) As String
        ' group_concat joins the rows with commas, e.g. "backed up" then "later" gives "backed
        ' up,later".
        Return TestEnv.Query(file, "select group_concat(事由) from 事由")
    End Function

    ''' <summary>The month file the program has open as dbsmMon, found by writing a mark through it.</summary>
    Private Shared Function OpenMonthFile() As String
        ' The mark is written through the program's own connection. Only the file that connection
        ' points at gains the row.
        DB_FILE.dbsmMon.Execute("insert into 事由 (事由) values ('open')")
        ' Single fails the test if no matching file, or more than one, contains the mark.
        Dim found As String = Directory.GetFiles(TestEnv.DataDir, "??????excite.mdb").Select(Function(f) Path.GetFileName(f)).Single(Function(f) Marks(f).Contains("open"))
        ' The mark is removed so that later Marks comparisons on the same file are unaffected.
        DB_FILE.dbsmMon.Execute("delete from 事由 where 事由 = 'open'")
        Return found
    End Function

    <Test>
    Public Sub Backup_of_the_current_month_copies_its_file_to_the_chosen_folder()
        TestEnv.OpenMonth("2026", "11")
        ' The row goes in through the open connection, so finding it in the copy shows the backup
        ' read the live month file.
        DB_FILE.dbsmMon.Execute("insert into 事由 (事由) values ('11月')")
        Using boxes As New MessageBoxes(DialogResult.OK)
            Backup(Sub(f)
                       f.opt当月.Checked = True
                       f.cmdOk.PerformClick()
                       Assert.IsFalse(f.Visible, "the dialog closes")
                   End Sub)
            Assert.AreEqual({"バックアップを正常終了しました。"}, boxes.Texts)
        End Using
        ' For the current month the backup is named yyyymm + "excite100bk.mdb" and lies directly
        ' in the chosen folder.
        Dim copy As String = Path.Combine(folder, "202611excite100bk.mdb")
        Assert.AreEqual(File.ReadAllBytes(Path.Combine(TestEnv.DataDir, "202611excite.mdb")), File.ReadAllBytes(copy))
        Assert.AreEqual("11月", TestEnv.Query(copy, "select 事由 from 事由"))
        Assert.AreEqual(folder, TestEnv.Query("excite.mdb", "select バックアップpath from 起動"))
        ' The month file is still the open one after the backup.
        Assert.AreEqual("202611excite.mdb", OpenMonthFile())
    End Sub

    <Test>
    Public Sub Backup_of_all_months_and_of_a_range_copies_each_month_into_the_backup_folder()
        ' Five months are created out of order and across a year boundary, so the assertion at 116
        ' shows the sorted listing.
        MoreMonths("202612", "202609", "202508", "202610")
        TestEnv.OpenMonth("2026", "11")
        ' All-months and range backups go into this subfolder of the chosen folder, not into the
        ' folder itself.
        Dim into As String = Path.Combine(folder, "excite100_バックアップ")
        ' Two OKs, one success message for each of the two backup runs.
        Using boxes As New MessageBoxes(DialogResult.OK, DialogResult.OK)
            Backup(Sub(f)
                       f.opt全データ.Checked = True
                       f.cmdOk.PerformClick()
                   End Sub)
            CollectionAssert.AreEquivalent({"202508excite100bk.mdb", "202609excite100bk.mdb", "202610excite100bk.mdb", "202611excite100bk.mdb", "202612excite100bk.mdb"},
                                           Directory.GetFiles(into).Select(Function(f) Path.GetFileName(f)))
            Assert.AreEqual("202611excite.mdb", OpenMonthFile(), "the processing month is open again")

            ' The subfolder is removed so the range run is not asked about an existing folder (see
            ' the following test).
            Directory.Delete(into, True)
            Backup(Sub(f)
                       ' The months are listed in order, the range running from the first to the last.
                       Assert.AreEqual({"2025年 08月", "2026年 09月", "2026年 10月", "2026年 11月", "2026年 12月"}, CType(f.cbo月範囲(0).Items, ComboBox.ObjectCollection).Cast(Of String))
                       ' The end of the range starts on the last of the five months, index 4.
                       Assert.AreEqual(4, f.cbo月範囲(1).SelectedIndex)
                       f.opt月範囲.Checked = True
                       ' Indexes 2 to 3 select 2026年 10月 to 2026年 11月, so only those two files
                       ' appear at 125.
                       f.cbo月範囲(0).SelectedIndex = 2
                       f.cbo月範囲(1).SelectedIndex = 3
                       f.cmdOk.PerformClick()
                   End Sub)
            Assert.AreEqual(2, boxes.Texts.Count)
        End Using
        CollectionAssert.AreEquivalent({"202610excite100bk.mdb", "202611excite100bk.mdb"}, Directory.GetFiles(into).Select(Function(f) Path.GetFileName(f)))
        Assert.AreEqual("202611excite.mdb", OpenMonthFile())
    End Sub

    <Test>
    Public Sub Backup_asks_before_overwriting_an_existing_file_or_folder()
        MoreMonths("202610")
        TestEnv.OpenMonth("2026", "11")
        Dim copy As String = Path.Combine(folder, "202611excite100bk.mdb")
        File.WriteAllText(copy, "old")
        ' Answers are consumed in order. No keeps the file; Yes then OK meets the read-only
        ' message; Yes then OK meets the failure message; Yes then OK ends in success.
        Using boxes As New MessageBoxes(DialogResult.No, DialogResult.Yes, DialogResult.OK, DialogResult.Yes, DialogResult.OK, DialogResult.Yes, DialogResult.OK)
            Backup(Sub(f)
                       f.opt当月.Checked = True
                       f.cmdOk.PerformClick()
                       Assert.AreEqual("old", File.ReadAllText(copy), "No keeps the file")
                       File.SetAttributes(copy, FileAttributes.ReadOnly)
                       f.cmdOk.PerformClick()
                       Assert.AreEqual("old", File.ReadAllText(copy), "a read-only file is refused")
                       File.SetAttributes(copy, FileAttributes.Normal)
                       ' FileShare.None holds an exclusive handle on the target, so the copy fails
                       ' and produces the failure message (Texts(4)).
                       Using inUse As FileStream = File.Open(copy, FileMode.Open, FileAccess.Read, FileShare.None)
                           f.cmdOk.PerformClick()
                       End Using
                       ' With the attribute reset and the handle released, this fourth click
                       ' overwrites the file.
                       f.cmdOk.PerformClick()
                   End Sub)
            ' The question starts with the full target path.
            StringAssert.StartsWith(folder & "\202611excite100bk.mdbはすでに存在しています。", boxes.Texts(0))
            Assert.AreEqual("書き込み禁止になっています。　ＯＫ", boxes.Texts(2))
            StringAssert.StartsWith("バックアップに失敗しました。", boxes.Texts(4))
            Assert.AreEqual(7, boxes.Texts.Count)
        End Using
        Assert.AreEqual(File.ReadAllBytes(Path.Combine(TestEnv.DataDir, "202611excite.mdb")), File.ReadAllBytes(copy))

        Dim into As String = Path.Combine(folder, "excite100_バックアップ")
        ' An existing backup subfolder triggers the same overwrite question, this time for the
        ' folder.
        Directory.CreateDirectory(into)
        Using boxes As New MessageBoxes(DialogResult.No, DialogResult.Yes, DialogResult.OK)
            Backup(Sub(f)
                       f.opt全データ.Checked = True
                       f.cmdOk.PerformClick()
                       Assert.AreEqual(0, Directory.GetFiles(into).Length, "No copies nothing")
                       f.cmdOk.PerformClick()
                   End Sub)
            StringAssert.StartsWith(folder & "\excite100_バックアップはすでに存在しています。", boxes.Texts(0))
            Assert.AreEqual(3, boxes.Texts.Count)
        End Using
        ' Two files, because only 202610 and the opened 202611 exist as months.
        Assert.AreEqual(2, Directory.GetFiles(into).Length)
        Assert.AreEqual("202611excite.mdb", OpenMonthFile())
    End Sub

    <Test>
    Public Sub Restore_of_the_current_month_brings_back_its_backup_and_reopens_the_screens()
        TestEnv.OpenMonth("2026", "11")
        ' The backup is taken between two marks, so a restored file holds only "backed up".
        Mark("202611excite.mdb", "backed up")
        File.Copy(Path.Combine(TestEnv.DataDir, "202611excite.mdb"), Path.Combine(folder, "202611excite100bk.mdb"))
        Mark("202611excite.mdb", "later")
        ' 設定 (frmMasSet) is opened so the test can see that a restore closes the screens already
        ' open.
        MyProject.Forms.MDIForm1.mnuMasSet_Click(Nothing, EventArgs.Empty)
        Assert.IsTrue(MyProject.Forms.frmMasSet.Visible)
        ' Each click first asks for confirmation: No at the first click, Yes at the second, then
        ' OK for the success message.
        Using boxes As New MessageBoxes(DialogResult.No, DialogResult.Yes, DialogResult.OK)
            Restore(Sub(f)
                        f.opt当月.Checked = True
                        f.cmdOk.PerformClick()
                        Assert.AreEqual("backed up,later", Marks("202611excite.mdb"), "No keeps the data")
                        f.cmdOk.PerformClick()
                    End Sub)
            Assert.AreEqual({"リストア（復元）現在のデータは失われます。", "リストア（復元）現在のデータは失われます。", "リストアを正常終了しました。"}, boxes.Texts)
        End Using
        Assert.AreEqual("backed up", Marks("202611excite.mdb"))
        Assert.AreEqual("202611excite.mdb", OpenMonthFile())
        Assert.AreEqual(folder, TestEnv.Query("excite.mdb", "select リストアpath from 起動"))
        Assert.IsFalse(Application.OpenForms.Cast(Of Form).Any(Function(f) f.Name = "frmMasSet"), "the open screens are closed")
        Assert.IsTrue(MyProject.Forms.frmSetMenu.Visible, "and the settings menu is shown again")
    End Sub

    <Test>
    Public Sub Restore_of_all_months_and_of_a_range_copies_each_backup_back()
        MoreMonths("202610", "202612")
        TestEnv.OpenMonth("2026", "11")
        ' Every month's backup is taken between its two marks.
        For Each m As String In {"202610", "202611", "202612"}
            Mark(m & "excite.mdb", "backed up")
            File.Copy(Path.Combine(TestEnv.DataDir, m & "excite.mdb"), Path.Combine(folder, m & "excite100bk.mdb"))
            Mark(m & "excite.mdb", "later")
        Next
        ' All months need only one confirmation and one success message.
        Using boxes As New MessageBoxes(DialogResult.Yes, DialogResult.OK)
            Restore(Sub(f)
                        f.opt全データ.Checked = True
                        f.cmdOk.PerformClick()
                    End Sub)
        End Using
        For Each m As String In {"202610", "202611", "202612"}
            Assert.AreEqual("backed up", Marks(m & "excite.mdb"), m)
            ' "later" is written again so the range restore can be told apart from the previous
            ' one.
            Mark(m & "excite.mdb", "later")
        Next
        Assert.AreEqual("202611excite.mdb", OpenMonthFile(), "the processing month is open again")

        Using boxes As New MessageBoxes(DialogResult.Yes, DialogResult.OK)
            Restore(Sub(f)
                        Assert.AreEqual({"2026年 10月", "2026年 11月", "2026年 12月"}, CType(f.cbo月範囲(0).Items, ComboBox.ObjectCollection).Cast(Of String))
                        f.opt月範囲.Checked = True
                        ' Indexes 1 to 2 cover 11月 and 12月, so 202610 keeps its "later" mark
                        ' (226).
                        f.cbo月範囲(0).SelectedIndex = 1
                        f.cbo月範囲(1).SelectedIndex = 2
                        f.cmdOk.PerformClick()
                    End Sub)
        End Using
        Assert.AreEqual("backed up,later", Marks("202610excite.mdb"))
        Assert.AreEqual("backed up", Marks("202611excite.mdb"))
        Assert.AreEqual("backed up", Marks("202612excite.mdb"))
        Assert.AreEqual("202611excite.mdb", OpenMonthFile())
    End Sub

    <Test>
    Public Sub Restore_refuses_a_missing_backup_file()
        MoreMonths("202610")
        TestEnv.OpenMonth("2026", "11")
        Mark("202611excite.mdb", "now")
        ' Only the earlier month is backed up: the current month and a range that takes in the current month are missing.
        File.Copy(Path.Combine(TestEnv.DataDir, "202610excite.mdb"), Path.Combine(folder, "202610excite100bk.mdb"))
        Using boxes As New MessageBoxes(DialogResult.OK, DialogResult.OK)
            Restore(Sub(f)
                        f.opt当月.Checked = True
                        f.cmdOk.PerformClick()
                        f.opt月範囲.Checked = True
                        f.cbo月範囲(0).SelectedIndex = 0
                        f.cbo月範囲(1).SelectedIndex = 1
                        f.cmdOk.PerformClick()
                    End Sub)
            Assert.AreEqual({"ファイルが見つかりません", "ファイルが見つかりません"}, boxes.Texts)
        End Using
        ' Emptying the folder leaves the all-months restore with no backup to find.
        Directory.Delete(folder, True)
        Directory.CreateDirectory(folder)
        Using boxes As New MessageBoxes(DialogResult.OK)
            Restore(Sub(f)
                        f.opt全データ.Checked = True
                        f.cmdOk.PerformClick()
                    End Sub)
            Assert.AreEqual({"ファイルが見つかりません"}, boxes.Texts)
        End Using
        ' The current month still holds only "now", so none of the refused restores overwrote it.
        Assert.AreEqual("now", Marks("202611excite.mdb"))
        Assert.AreEqual("202611excite.mdb", OpenMonthFile())
    End Sub
End Class
