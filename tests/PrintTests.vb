Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports excite100
Imports excite100.My

''' <summary>Printing: 帳票印刷, the staff master lists and the shift list, each read back from the PDF the queue writes.</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class PrintTests
    Private Shared ReadOnly PdfDir As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")

    <SetUp>
    Public Sub Fresh()
        TestEnv.FreshData()
        TestEnv.OpenMonth("2026", "11")
    End Sub

    <Test>
    Public Sub Shift_list_prints_the_shifts()
        TestEnv.Query("202611excite.mdb", "insert into 区分 values ('03','08:30','17:30','08:30','17:30','12:00','13:00','  :  ','  :  ','  :  ','  :  ','07:00','08:30','17:30','22:00','22:00','29:00','1：時数丸め','15分','05分','30分','08:00')")
        MyProject.Forms.MDIForm1.mnuKubunSet_Click(Nothing, EventArgs.Empty)
        Dim text As String = PrintedText(Sub() TestEnv.Click(MyProject.Forms.frmKubunSet.cmdPrint))
        StringAssert.Contains("2026年11月度勤務区分一覧", text)
        StringAssert.Contains(Row("就業時間", "08:30～17:30"), text)
    End Sub

    <Test>
    Public Sub Staff_master_list_prints_40_a_page()
        AddStaff(41)
        MyProject.Forms.MDIForm1.mnuMasSet_Click(Nothing, EventArgs.Empty)
        Dim pages As String() = PrintedText(Sub() TestEnv.Click(MyProject.Forms.frmMasSet.cmdPrint)).Split(ControlChars.FormFeed)
        StringAssert.Contains("2026年11月度", pages(0))
        StringAssert.Contains("個人マスターリスト", pages(0))
        StringAssert.Contains("ページ1/2", pages(0))
        StringAssert.Contains(Row("40", "000040", "社員40", "000000040", "03", "あり"), pages(0))
        StringAssert.DoesNotContain("社員41", pages(0))
        StringAssert.Contains("ページ2/2", pages(1))
        StringAssert.Contains(Row("41", "000041", "社員41", "000000041", "03", "あり"), pages(1))
    End Sub

    <Test>
    Public Sub Card_number_screen_prints_the_staff_master_list()
        AddStaff(2)
        MyProject.Forms.MDIForm1.mnuDataInput_Click(Nothing, EventArgs.Empty)
        TestEnv.Click(MyProject.Forms.frmDataInput.cmdCardSet)
        Dim text As String = PrintedText(Sub() TestEnv.Click(MyProject.Forms.frmCardSet.cmdPrint))
        StringAssert.Contains("個人マスターリスト", text)
        StringAssert.Contains("ページ1/1", text)
        StringAssert.Contains(Row("2", "000002", "社員2", "000000002", "03", "あり"), text)
    End Sub

    <Test>
    Public Sub Personal_list_prints_a_page_per_staff_member()
        AddShift()
        AddStaff(2)
        AddPunches("000000001", "11", "02", "08:25", "17:40")
        Dim form As frmListPrint = OpenListPrint()
        Dim pages As String() = PrintedText(Sub() TestEnv.Click(form.cmdPrint)).Split(ControlChars.FormFeed)
        StringAssert.Contains("2026年11月勤務個人リスト", pages(0))
        StringAssert.Contains(Row("000001", "社員1", "000000001", "03", "あり"), pages(0))
        StringAssert.Contains("10月21日(水)", pages(0))
        StringAssert.Contains("11月20日(金)", pages(0))
        StringAssert.Contains(Row("11月02日(月)", "08:25", "17:40", "8:00", "0:10", "0:05", "8:15"), pages(0))
        StringAssert.Contains(Row("回数", "1", "1", "1", "1"), pages(0))
        StringAssert.Contains(Row("合計", "8:00", "0:10", "0:05", "8:15"), pages(0))
        StringAssert.Contains("社員2", pages(1))
        StringAssert.DoesNotContain("08:25", pages(1))
    End Sub

    <Test>
    Public Sub Personal_list_prints_one_a_range_or_the_picked_staff()
        AddStaff(3)
        Dim form As frmListPrint = OpenListPrint()
        form.Option2(1).Checked = True
        form.Combo1.SelectedIndex = 1
        Assert.AreEqual({"000002"}, StaffOnPages(PrintedText(Sub() TestEnv.Click(form.cmdPrint))))

        form.Option2(2).Checked = True
        form.Combo2(1).SelectedIndex = 1
        form.Combo2(0).SelectedIndex = 0
        Assert.AreEqual({"000001", "000002"}, StaffOnPages(PrintedText(Sub() TestEnv.Click(form.cmdPrint))))

        form.Option3(1).Checked = True
        form.List1.SetItemChecked(0, True)
        form.List1.SetItemChecked(2, True)
        Assert.AreEqual({"000001", "000003"}, StaffOnPages(PrintedText(Sub() TestEnv.Click(form.cmdPrint))))
    End Sub

    <Test>
    Public Sub Daily_list_prints_one_day_or_several_with_50_staff_a_page()
        AddShift()
        AddStaff(51)
        AddPunches("000000001", "11", "02", "08:25", "17:40")
        AddPunches("000000051", "11", "02", "08:30", "17:30")
        Dim form As frmListPrint = OpenListPrint()
        form.Option1(1).Checked = True
        form.cboDate1.SelectedIndex = 12
        Dim pages As String() = PrintedText(Sub() TestEnv.Click(form.cmdPrint)).Split(ControlChars.FormFeed)
        StringAssert.Contains("2026年11月勤務日報リスト", pages(0))
        StringAssert.Contains("2026年11月02日(月)", pages(0))
        StringAssert.Contains("ページ1/2", pages(0))
        StringAssert.Contains(Row("000001", "社員1", "03", "08:25", "17:40", "8:00", "0:10", "0:05", "8:15"), pages(0))
        StringAssert.Contains(Row("000050", "社員50", "03"), pages(0))
        StringAssert.Contains("ページ2/2", pages(1))
        StringAssert.Contains(Row("000051", "社員51", "03", "08:30", "17:30", "8:00", "8:00"), pages(1))
        StringAssert.Contains(Row("人数", "2", "1", "1", "2"), pages(1))
        StringAssert.Contains(Row("合計", "16:00", "0:10", "0:05", "16:15"), pages(1))

        form.Option4(2).Checked = True
        form.cboDate2(0).SelectedIndex = 12
        form.cboDate2(1).SelectedIndex = 13
        pages = PrintedText(Sub() TestEnv.Click(form.cmdPrint)).Split(ControlChars.FormFeed)
        Assert.AreEqual({"11月02日", "11月02日", "11月03日", "11月03日"}, DaysOnPages(pages))

        form.Option5(1).Checked = True
        form.List2.SetItemChecked(0, True)
        form.List2.SetItemChecked(30, True)
        pages = PrintedText(Sub() TestEnv.Click(form.cmdPrint)).Split(ControlChars.FormFeed)
        Assert.AreEqual({"10月21日", "10月21日", "11月20日", "11月20日"}, DaysOnPages(pages))
    End Sub

    ''' <summary>A printed row as the PDF's text gives it: the cells one after the other.</summary>
    Private Shared Function Row(ParamArray cells As String()) As String
        Return String.Join("", cells)
    End Function

    ''' <summary>The staff number on each page of a personal list.</summary>
    Private Shared Function StaffOnPages(text As String) As String()
        Return text.Split(ControlChars.FormFeed).Where(Function(p) p.Trim() <> "").Select(Function(p) Regex.Match(p, "^(\d{6})社員", RegexOptions.Multiline).Groups(1).Value).ToArray()
    End Function

    ''' <summary>The day printed on each page of a daily list.</summary>
    Private Shared Function DaysOnPages(pages As String()) As String()
        Return pages.Where(Function(p) p.Trim() <> "").Select(Function(p) Regex.Match(p, "年(\d\d月\d\d日)\(").Groups(1).Value).ToArray()
    End Function

    <Test>
    Public Sub Printing_is_refused_with_nothing_to_print_or_no_printer()
        AddStaff(1)
        Dim form As frmListPrint = OpenListPrint()
        Dim jobs As Integer = CompletedJobs()
        Using dialog As New PrintDialogAnswer(Nothing), boxes As New MessageBoxes(DialogResult.OK, DialogResult.OK, DialogResult.OK, DialogResult.OK)
            form.Option2(2).Checked = True
            form.Option3(1).Checked = True
            TestEnv.Click(form.cmdPrint)
            form.Option1(1).Checked = True
            form.Option4(2).Checked = True
            form.Option5(1).Checked = True
            TestEnv.Click(form.cmdPrint)
            Assert.AreEqual(0, dialog.Shown)

            ' The dialog's Cancel prints nothing.
            form.Option4(1).Checked = True
            TestEnv.Click(form.cmdPrint)
            Assert.AreEqual(1, dialog.Shown)

            ' No printer: CUPS is asked at a server that is not there.
            cupsSetServer("/nonexistent/cups.sock")
            Try
                TestEnv.Click(form.cmdPrint)
            Finally
                cupsSetServer(Nothing)
            End Try

            ' The staff member is no longer a target: the next visit to the screen finds no one to print.
            TestEnv.Query("202611excite.mdb", "update 個人 set 対象 = '0'")
            MyProject.Forms.MDIForm1.mnuListPrint_Click(Nothing, EventArgs.Empty)
            TestEnv.Click(form.cmdPrint)
            Assert.AreEqual(1, dialog.Shown)
            Assert.AreEqual(4, boxes.Texts.Count)
            StringAssert.StartsWith("社員番号指定を行って下さい", boxes.Texts(0))
            StringAssert.StartsWith("日付け指定を行って下さい", boxes.Texts(1))
            StringAssert.StartsWith("プリンタがインストールされていません。", boxes.Texts(2))
            StringAssert.StartsWith("個人マスターに対象となるデータが存在しません。", boxes.Texts(3))
        End Using
        Assert.AreEqual(jobs, CompletedJobs())
    End Sub

    <Test>
    Public Sub The_printer_picked_in_the_dialog_prints_and_the_default_comes_back()
        ' A second queue, so that the pick is not the default.
        Run("lpadmin", "-p PDF2 -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd")
        Try
            MyProject.Forms.MDIForm1.mnuKubunSet_Click(Nothing, EventArgs.Empty)
            StringAssert.Contains("勤務区分一覧", PrintedText(Sub() TestEnv.Click(MyProject.Forms.frmKubunSet.cmdPrint), "PDF2"))
            StringAssert.StartsWith("PDF2-", Run("lpstat", "-W completed -o PDF2"))
            StringAssert.EndsWith(": PDF", Run("lpstat", "-d").Trim())
        Finally
            Run("lpadmin", "-x PDF2")
        End Try
    End Sub

    ''' <summary>Points this thread's CUPS client at another server; Nothing puts back the default.</summary>
    <Runtime.InteropServices.DllImport("libcups.so.2")>
    Private Shared Sub cupsSetServer(server As String)
    End Sub

    Private Shared Function CompletedJobs() As Integer
        Return Run("lpstat", "-W completed -o").Split(ControlChars.Lf).Length
    End Function

    Private Shared Function Run(command As String, arguments As String) As String
        Dim p As New Process()
        p.StartInfo = New ProcessStartInfo(command, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        p.Start()
        Dim output As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Assert.AreEqual(0, p.ExitCode, command & " " & arguments)
        Return output
    End Function

    Private Shared Function OpenListPrint() As frmListPrint
        MyProject.Forms.MDIForm1.mnuListPrint_Click(Nothing, EventArgs.Empty)
        Return MyProject.Forms.frmListPrint
    End Function

    ''' <summary>Shift 03: 08:30-17:30, break 12:00-13:00, 早出 07:00-08:30, 残業 17:30-22:00 over 8 hours, 1-minute units.</summary>
    Private Shared Sub AddShift()
        TestEnv.Query("202611excite.mdb", "insert into 区分 values ('03','08:30','17:30','08:30','17:30','12:00','13:00','  :  ','  :  ','  :  ','  :  ','07:00','08:30','17:30','22:00','  :  ','  :  ','0：時刻丸め','01分','01分','01分','08:00')")
    End Sub

    ''' <summary>An in and an out punch of one card on one day, as データ処理 leaves them in タイムカード.</summary>
    Private Shared Sub AddPunches(card As String, month As String, day As String, inTime As String, outTime As String)
        TestEnv.Query("202611excite.mdb", String.Format("insert into タイムカード values ('{0}','{1}','{2}','{3}','00','F01{4}','0','00',''), ('{0}','{1}','{5}','{6}','00','F01{4}','1','00','')",
                                                        month, day, inTime.Substring(0, 2), inTime.Substring(3, 2), card, outTime.Substring(0, 2), outTime.Substring(3, 2)))
    End Sub

    ''' <summary>
    ''' Staff 000001.. with card numbers 1.., shift 03 and 対象 set, written to the month file as the
    ''' program writes 個人.
    ''' </summary>
    Private Shared Sub AddStaff(count As Integer)
        For i As Integer = 1 To count
            TestEnv.Query("202611excite.mdb", String.Format("insert into 個人 values ('{0:00}','{0:000000}','社員{0}','Calcolo100','01','{0:000000000}','03','1','F01{0:000000000}')", i))
        Next
    End Sub

    ''' <summary>
    ''' Runs the print, answering the print dialog with the queue, and returns the text of the PDF
    ''' the job leaves in ~/PDF.
    ''' </summary>
    Private Shared Function PrintedText(print As Action, Optional queue As String = "PDF") As String
        ' cups-pdf makes ~/PDF only with its first job.
        Directory.CreateDirectory(PdfDir)
        ' A job number that CUPS hands out again (after its spool was reset) rewrites a file that is
        ' already there, so a file counts as new when its name or its write time is.
        Dim before As New HashSet(Of String)(Directory.GetFiles(PdfDir).Select(AddressOf Stamp))
        Using dialog As New PrintDialogAnswer(queue)
            print()
            Assert.AreEqual(1, dialog.Shown, "the print dialog")
        End Using
        Dim pdf As String = Nothing
        Dim waited As New Stopwatch()
        waited.Start()
        Do
            Threading.Thread.Sleep(200)
            pdf = Directory.GetFiles(PdfDir).FirstOrDefault(Function(f) Not before.Contains(Stamp(f)))
            If pdf IsNot Nothing AndAlso Complete(pdf) Then Exit Do
            If waited.ElapsedMilliseconds > 30000 Then Assert.Fail("no PDF came out of the queue")
        Loop
        Dim p As New Process()
        p.StartInfo = New ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        p.Start()
        Dim text As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        ' pdftotext puts spaces where it sees gaps between runs of glyphs, and the runs change with the
        ' fallback fonts (Latin and Japanese come from different ones), so the spaces are taken out.
        Return Regex.Replace(text, "[ 　]+", "")
    End Function

    Private Shared Function Stamp(file As String) As String
        Return file & "|" & IO.File.GetLastWriteTimeUtc(file).Ticks
    End Function

    ''' <summary>cups-pdf writes the file while it converts: it is complete once it ends with the PDF trailer.</summary>
    Private Shared Function Complete(pdf As String) As Boolean
        Try
            Dim bytes As Byte() = File.ReadAllBytes(pdf)
            Return bytes.Length > 0 AndAlso Text.Encoding.ASCII.GetString(bytes, Math.Max(0, bytes.Length - 16), Math.Min(16, bytes.Length)).Contains("%%EOF")
        Catch ex As IOException
            Return False
        End Try
    End Function

    ''' <summary>Answers the print dialog when it opens: picks the queue and presses OK, or presses Cancel for no queue.</summary>
    Private Class PrintDialogAnswer
        Implements IDisposable
        Public Shown As Integer
        Private ReadOnly queue As String
        Private answered As Form
        Private WithEvents timer As New Timer With {.Interval = 50}

        Public Sub New(queue As String)
            Me.queue = queue
            timer.Start()
        End Sub

        Private Sub timer_Tick(sender As Object, e As EventArgs) Handles timer.Tick
            ' The dialog keeps its form from one showing to the next.
            If answered IsNot Nothing AndAlso Not answered.Visible Then answered = Nothing
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                If f.GetType().Name = "DialogForm" AndAlso f.Visible Then
                    Dim dialog As Object = GetType(CommonDialog).GetNestedType("DialogForm", BindingFlags.NonPublic).GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                    If TypeOf dialog Is PrintDialog AndAlso f IsNot answered Then
                        answered = f
                        Shown += 1
                        Dim button As String = "cancel_button"
                        If queue IsNot Nothing Then
                            CType(DialogField(dialog, "printer_combo"), ComboBox).SelectedItem = queue
                            button = "accept_button"
                        End If
                        CType(DialogField(dialog, button), Button).PerformClick()
                    End If
                End If
            Next
        End Sub

        Private Shared Function DialogField(dialog As Object, name As String) As Object
            Return GetType(PrintDialog).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            timer.Stop()
            timer.Dispose()
        End Sub
    End Class
End Class
