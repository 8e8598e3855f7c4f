Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports excite100
Imports excite100.My

''' <summary>データ収集 (frmDataInput): import a punch file, process it, list it, delete duplicates.</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class DataInputTests

    <SetUp>
    Public Sub Fresh()
        TestEnv.FreshData()
        TestEnv.OpenMonth("2026", "11")
    End Sub

    ''' <summary>
    ''' Writes a punch file as frmCal100 reads it: the record count in the first 5 characters, then one
    ''' 78-character record per line (card at 1-4, MM at 11-12, DD at 14-15, four slots "hh:mm,cc," from 17).
    ''' </summary>
    Private Shared Function PunchFile(name As String, ParamArray records() As String) As String
        Dim dir As String = Path.Combine(TestEnv.AppDir, "punches")
        Directory.CreateDirectory(dir)
        Dim file As String = Path.Combine(dir, name)
        IO.File.WriteAllLines(file, {records.Length.ToString("00000")}.Concat(records))
        Return file
    End Function

    ''' <summary>One record: card, month, day and up to four punches given as "hhmmcc" (hour, minute, code).</summary>
    Private Shared Function Rec(card As String, mm As String, dd As String, ParamArray punches() As String) As String
        Dim s As String = card & ",2026/" & mm & "/" & dd & ","
        For i As Integer = 0 To 3
            If i < punches.Length Then
                s &= punches(i).Substring(0, 2) & ":" & punches(i).Substring(2, 2) & "," & punches(i).Substring(4, 2) & ","
            Else
                s &= "  :  ,  ,"
            End If
        Next
        Return s.PadRight(78, "0"c)
    End Function

    ''' <summary>Opens データ収集 from the main window's menu.</summary>
    Private Shared Function OpenDataInput() As frmDataInput
        MyProject.Forms.MDIForm1.mnuDataInput_Click(Nothing, Nothing)
        Return MyProject.Forms.frmDataInput
    End Function

    ''' <summary>Adds a staff member to the month file and the master as 個人マスタ writes it (ＩＤ "F01" and the card).</summary>
    Private Shared Sub Staff(no As String, card As String)
        For Each db As String In {"202611excite.mdb", "excite.mdb"}
            TestEnv.Query(db, "insert into 個人 values ('" & no & "', '" & no & "', '社員" & no & "', 'Calcolo100', '01', '" & card & "', '01', '1', 'F01" & card & "')")
        Next
    End Sub

    ''' <summary>The six counts of データ収集: 収集, 重複, 未処理, マスタなし, 月度違い, 正常.</summary>
    Private Shared Function Counts(input As frmDataInput) As String
        Return String.Join(",", {input.lbl収集数.Text, input.lbl重複数.Text, input.lbl未処理数.Text, input.lblマスタなし数.Text, input.lbl月度違い数.Text, input.lbl正常数.Text})
    End Function

    <Test>
    Public Sub Collect_reads_the_month_file_into_the_temp_table()
        Dim input As frmDataInput = OpenDataInput()
        ' Card 0001 punches in and out on 11/02 and again at 08:30 with another code (a duplicate);
        ' card 0002 punches in on 11/03.
        Dim file As String = PunchFile("dakoku-2611a.csv", Rec("0001", "11", "02", "083001", "173002"), Rec("0002", "11", "03", "090001"), Rec("0001", "11", "02", "083003"))
        Using dialogs As New CollectDialogs(file), boxes As New MessageBoxes(DialogResult.OK)
            input.cmdデータ収集.PerformClick()
            Assert.AreEqual({"正常終了しました。"}, boxes.Texts)
        End Using
        Assert.AreEqual("11|02|08|30|00|F01000000001|0|01|未,11|02|17|30|00|F01000000001|1|02|未,11|03|09|00|00|F01000000002|0|01|未,11|02|08|30|00|F01000000001|0|03|重",
                        TestEnv.Query("excite_tmp.mdb", "select group_concat(月||'|'||日||'|'||時||'|'||分||'|'||秒||'|'||IDコード||'|'||入退||'|'||異例コード||'|'||移行マーク) from タイムカードテンプ"))
        Assert.AreEqual("3,1,0,0,0,0", Counts(input))
        Assert.IsTrue(input.cmd収集一覧.Enabled AndAlso input.cmd重複削除.Enabled)

        ' Collected again with one more record, only the new punch is added: the others are already there.
        ' A punch before the day-change time (03:00) moves to the day before with 24 added to the hour,
        ' and so does one with code 07.
        file = PunchFile("dakoku-2611b.csv", Rec("0001", "11", "02", "083001", "173002"), Rec("0002", "11", "03", "090001"), Rec("0001", "11", "02", "083003"), Rec("0002", "11", "04", "023001"), Rec("0001", "11", "05", "100007"))
        Using dialogs As New CollectDialogs(file), boxes As New MessageBoxes(DialogResult.OK)
            input.cmdデータ収集.PerformClick()
        End Using
        Assert.AreEqual("5,1,0,0,0,0", Counts(input))
        Assert.AreEqual("11|03|26|30|未,11|04|34|00|未", TestEnv.Query("excite_tmp.mdb", "select group_concat(月||'|'||日||'|'||時||'|'||分||'|'||移行マーク) from タイムカードテンプ where rowid > 4"))
    End Sub

    <Test>
    Public Sub Collect_asks_for_a_neighbour_month_and_refuses_another_name()
        Dim input As frmDataInput = OpenDataInput()
        ' The month before: asked, and Cancel imports nothing.
        Using dialogs As New CollectDialogs(PunchFile("dakoku-2610.csv", Rec("0001", "10", "25", "083001"))), boxes As New MessageBoxes(DialogResult.Cancel)
            input.cmdデータ収集.PerformClick()
            Assert.AreEqual({"当月のファイルではありませんがよろしいですか？"}, boxes.Texts)
        End Using
        Assert.AreEqual("0", TestEnv.Query("excite_tmp.mdb", "select count(*) from タイムカードテンプ"))

        ' Another name is refused and the dialog opens again; the month after is asked and imported on OK.
        Using dialogs As New CollectDialogs(PunchFile("punch-2611.csv", Rec("0001", "11", "02", "083001")), PunchFile("dakoku-2612x.csv", Rec("0001", "12", "01", "083001"))),
              boxes As New MessageBoxes(DialogResult.OK, DialogResult.OK, DialogResult.OK)
            input.cmdデータ収集.PerformClick()
            Assert.AreEqual({"処理月の打刻データではないか、ファイル名が違います。", "当月のファイルではありませんがよろしいですか？", "正常終了しました。"}, boxes.Texts)
        End Using
        Assert.AreEqual("12|01|未", TestEnv.Query("excite_tmp.mdb", "select 月, 日, 移行マーク from タイムカードテンプ"))
    End Sub

    <Test>
    Public Sub Collect_refuses_a_broken_file_whole()
        Dim input As frmDataInput = OpenDataInput()
        Dim good As String = Rec("0001", "11", "02", "083001")
        Dim faults As New Dictionary(Of String, String()) From {
            {"(不正レコード長)", {good, good.Substring(0, 77)}},
            {"(不正な文字)", {good, good.Substring(0, 77) & "'"}},
            {"(不正な時刻)", {good, Rec("0001", "11", "03", "243001")}}}
        For Each fault In faults
            Using dialogs As New CollectDialogs(PunchFile("dakoku-2611.csv", fault.Value)), boxes As New MessageBoxes(DialogResult.OK)
                input.cmdデータ収集.PerformClick()
                Assert.AreEqual(1, boxes.Texts.Count)
                StringAssert.Contains(fault.Key, boxes.Texts(0))
            End Using
        Next
        ' A header count that differs from the records.
        Dim file As String = PunchFile("dakoku-2611.csv", good, good)
        IO.File.WriteAllLines(file, {"00003", good, good})
        Using dialogs As New CollectDialogs(file), boxes As New MessageBoxes(DialogResult.OK)
            input.cmdデータ収集.PerformClick()
            StringAssert.Contains("(データ件数不一致)", boxes.Texts.Single())
        End Using
        Assert.AreEqual("0", TestEnv.Query("excite_tmp.mdb", "select count(*) from タイムカードテンプ"))
        Assert.AreEqual("0,0,0,0,0,0", Counts(input))
    End Sub

    <Test>
    Public Sub Process_moves_the_period_punches_of_known_staff_to_the_month()
        Staff("1", "000000001")
        Dim input As frmDataInput = OpenDataInput()
        ' The period of 2026/11 with closing day 20 is 10/21-11/20. Card 0003 is not in 個人.
        Dim file As String = PunchFile("dakoku-2611.csv", Rec("0001", "10", "25", "083001", "173002"), Rec("0001", "11", "25", "083001"),
                                       Rec("0003", "11", "03", "083001"), Rec("0003", "11", "26", "083001"))
        Using dialogs As New CollectDialogs(file), boxes As New MessageBoxes(DialogResult.OK)
            input.cmdデータ収集.PerformClick()
        End Using
        Assert.AreEqual("5,0,0,0,0,0", Counts(input))

        input.cmdデータ処理.PerformClick()
        Assert.AreEqual("04,04,02,01,03", TestEnv.Query("excite_tmp.mdb", "select group_concat(移行マーク) from タイムカードテンプ"))
        For Each table As String In {"タイムカード", "タイムカードテンプ"}
            Assert.AreEqual("10|25|08|30|00|F01000000001|0|01,10|25|17|30|00|F01000000001|1|02",
                            TestEnv.Query("202611excite.mdb", "select group_concat(月||'|'||日||'|'||時||'|'||分||'|'||秒||'|'||IDコード||'|'||入退||'|'||異例コード) from " & table), table)
        Next
        Assert.AreEqual("0,0,3,2,1,2", Counts(input))
        Assert.IsTrue(input.cmd未処理削除.Enabled AndAlso input.cmd正常一覧.Enabled AndAlso Not input.cmd収集一覧.Enabled)
    End Sub

    ''' <summary>Rows in excite_tmp.mdb as データ収集 and データ処理 leave them: 15 collected, and one of each other mark.</summary>
    Private Shared Sub TempRows()
        Dim values As New List(Of String)
        For i As Integer = 1 To 15
            values.Add("('11','" & i.ToString("00") & "','08','30','00','F01000000001','0','01','0x0d','00','00','未','01')")
        Next
        ' Cards 2-6 in this order.
        For Each mark As String In {"重", "01", "02", "03", "04"}
            values.Add("('11','02','09','00','00','F01" & (values.Count - 13).ToString("000000000") & "','1','02','0x0d','00','00','" & mark & "','01')")
        Next
        TestEnv.Query("excite_tmp.mdb", "insert into タイムカードテンプ values " & String.Join(",", values))
    End Sub

    <Test>
    Public Sub Lists_show_their_rows_fourteen_a_page()
        TempRows()
        ' A row as USB collection writes it, with no 端末コード.
        TestEnv.Query("excite_tmp.mdb", "update タイムカードテンプ set 端末コード = null where IDコード = 'F01000000006'")
        Dim input As frmDataInput = OpenDataInput()
        Assert.AreEqual("15,1,3,2,1,1", Counts(input))
        Dim shown As New List(Of String)
        ' Each list as its title, then the rows of each page as number, date, card, in/out, terminal.
        Dim page = Function(list As frmDataList) String.Join(" ", Enumerable.Range(0, 14).Where(Function(i) list.Label8(i).Text <> "").Select(Function(i) list.Label8(i).Text & "=" & list.Label1(i).Text & "/" & list.Label6(i).Text & "/" & list.Label7(i).Text & "/" & list.Label4(i).Text & "/" & list.Label5(i).Text))
        Using dialogs As New CollectDialogs()
            dialogs.List = Sub(list)
                               shown.Add(list.Label2(5).Text & ": " & page(list))
                               If list.cmdNext.Enabled Then
                                   list.cmdNext.PerformClick()
                                   shown.Add(page(list) & If(list.cmdNext.Enabled, " 次頁", "") & If(list.cmdBefore.Enabled, " 前頁", ""))
                                   list.cmdBefore.PerformClick()
                                   shown.Add(page(list).Substring(0, 5) & If(list.cmdBefore.Enabled, " 前頁", ""))
                               End If
                           End Sub
            For Each button As Button In {input.cmd収集一覧, input.cmd重複一覧, input.cmd未処理一覧, input.cmdマスタなし一覧, input.cmd月違い一覧, input.cmd正常一覧}
                button.PerformClick()
            Next
        End Using
        Assert.AreEqual(8, shown.Count, String.Join(vbLf, shown))
        StringAssert.StartsWith("収集データ一覧: 1=11/01 08:30/000000001/入/01/端末01 2=11/02 08:30", shown(0))
        StringAssert.EndsWith(" 14=11/14 08:30/000000001/入/01/端末01", shown(0))
        Assert.AreEqual("15=11/15 08:30/000000001/入/01/端末01 前頁", shown(1))
        Assert.AreEqual("1=11/", shown(2))
        Assert.AreEqual("重複データ一覧: 1=11/02 09:00/000000002/退/01/端末01", shown(3))
        Assert.AreEqual("未処理データ一覧: 1=11/02 09:00/000000003/退/01/端末01 2=11/02 09:00/000000004/退/01/端末01 3=11/02 09:00/000000005/退/01/端末01", shown(4))
        Assert.AreEqual("マスタなしデータ一覧: 1=11/02 09:00/000000003/退/01/端末01 2=11/02 09:00/000000005/退/01/端末01", shown(5))
        Assert.AreEqual("月度違いデータ一覧: 1=11/02 09:00/000000004/退/01/端末01", shown(6))
        Assert.AreEqual("正常データ一覧: 1=11/02 09:00/000000006/退//", shown(7))
    End Sub

    <Test>
    Public Sub Deletes_remove_what_they_say_after_asking()
        TempRows()
        Dim input As frmDataInput = OpenDataInput()
        Using boxes As New MessageBoxes(DialogResult.No, DialogResult.Yes)
            input.cmd重複削除.PerformClick()
            Assert.AreEqual("15,1,3,2,1,1", Counts(input), "No keeps the duplicates")
            input.cmd重複削除.PerformClick()
            Assert.AreEqual({"削除しますか。", "削除しますか。"}, boxes.Texts)
        End Using
        Assert.AreEqual("15,0,3,2,1,1", Counts(input))
        Assert.IsFalse(input.cmd重複削除.Enabled)

        Using boxes As New MessageBoxes(DialogResult.No, DialogResult.Yes)
            input.cmd未処理削除.PerformClick()
            Assert.AreEqual("15,0,3,2,1,1", Counts(input), "No keeps the rows")
            input.cmd未処理削除.PerformClick()
        End Using
        Assert.AreEqual("15,0,0,0,0,0", Counts(input))
        Assert.AreEqual("未", TestEnv.Query("excite_tmp.mdb", "select group_concat(distinct 移行マーク) from タイムカードテンプ"))
    End Sub

    <Test>
    Public Sub Card_number_change_opens_and_returns()
        Dim input As frmDataInput = OpenDataInput()
        ' The button is hidden by its designer (Visible = False), so it is clicked through its handler.
        TestEnv.Click(input.cmdCardSet)
        Dim cards As frmCardSet = MyProject.Forms.frmCardSet
        Assert.IsTrue(cards.Visible AndAlso Not input.Visible)
        cards.cmdCancel.PerformClick()
        Assert.IsTrue(input.Visible AndAlso Not cards.Visible)
    End Sub
End Class

''' <summary>
''' Answers the modal dialogs of データ収集: 設定 on frmDeviceSelect, and each open-file dialog with the next
''' of the given paths (Nothing cancels it). A file dialog beyond the given paths raises UnexpectedMessage.
''' </summary>
Friend Class CollectDialogs
    Implements IDisposable

    Private ReadOnly files As Queue(Of String)
    ''' <summary>What to do with frmDataList when it is shown; it is closed afterwards.</summary>
    Public List As Action(Of frmDataList)
    Private ReadOnly answered As New HashSet(Of Form)
    Private WithEvents timer As New Timer With {.Interval = 50}

    Public Sub New(ParamArray files() As String)
        Me.files = New Queue(Of String)(files)
        timer.Start()
    End Sub

    Private Sub timer_Tick(sender As Object, e As EventArgs) Handles timer.Tick
        ' A dialog is answered once each time it is shown; Mono keeps the dialog forms (and their DialogResult) between showings.
        Dim open As List(Of Form) = Application.OpenForms.Cast(Of Form).ToList()
        answered.RemoveWhere(Function(f) Not f.Visible OrElse Not open.Contains(f))
        For Each f As Form In open
            If Not f.Visible OrElse answered.Contains(f) Then Continue For
            ' frmDeviceSelect and frmDataList close at once on the click; the file dialog waits for its loop.
            If TypeOf f Is frmDeviceSelect Then
                CType(f, frmDeviceSelect).cmdSet.PerformClick()
            ElseIf TypeOf f Is frmDataList AndAlso List IsNot Nothing Then
                List(CType(f, frmDataList))
                CType(f, frmDataList).cmdClose.PerformClick()
            ElseIf f.GetType().Name = "DialogForm" AndAlso TypeOf Field(f, "owner") Is FileDialog Then
                answered.Add(f)
                Dim dialog As FileDialog = Field(f, "owner")
                If files.Count = 0 Then
                    Field(dialog, "cancelButton").PerformClick()
                    Throw New UnexpectedMessage(dialog.Title)
                End If
                Dim file As String = files.Dequeue()
                If file Is Nothing Then
                    Field(dialog, "cancelButton").PerformClick()
                Else
                    Field(dialog, "fileNameComboBox").Text = file
                    Field(dialog, "openSaveButton").PerformClick()
                End If
            End If
        Next
    End Sub

    Private Shared Function Field(o As Object, name As String) As Object
        Dim t As Type = o.GetType()
        Do Until t.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance) IsNot Nothing
            t = t.BaseType
        Loop
        Return t.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(o)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Stop()
        timer.Dispose()
    End Sub
End Class
