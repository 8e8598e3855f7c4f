Imports System.IO
Imports excite100
Imports excite100.My

''' <summary>First-run setup (frmInitDateTime … frmInitPassWord) and the start screen's serial check.</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class SetupTests

    ''' <summary>
    ''' Each test starts from databases rebuilt from src/data, with no open forms, no saved registry
    ''' section and no password file, so no serial is saved when Common.Main runs.
    ''' </summary>
    <SetUp>
    Public Sub Fresh()
        TestEnv.FreshData()
    End Sub

    <Test>
    Public Sub Wizard_saves_the_setup_and_the_start_screen_refuses_the_serial()
        ' With no serial saved, the start opens the setup's date page.
        Common.Main()
        Assert.IsTrue(MyProject.Forms.frmInitDateTime.Visible)
        MyProject.Forms.frmInitDateTime.CmdNext.PerformClick()

        Dim serial As frmInitSerialNo = MyProject.Forms.frmInitSerialNo
        serial.txtSerialNo.Text = "123456789"
        ' One OK answers the single refusal box; a second box would raise UnexpectedMessage out of
        ' PerformClick.
        Using boxes As New MessageBoxes(DialogResult.OK)
            serial.CmdNext.PerformClick()
            Assert.AreEqual(1, boxes.Texts.Count)
        End Using
        ' The refused page stays visible, so the same instance takes the 10-character serial next.
        Assert.IsTrue(serial.Visible, "a 9-character serial is refused")
        serial.txtSerialNo.Text = "1234567890"
        serial.CmdNext.PerformClick()

        Dim closeDay As frmInitCloseDay = MyProject.Forms.frmInitCloseDay
        ' Index 24 is the 25th entry, which the confirm page shows as 25日 and setup stores as 締日
        ' 25.
        closeDay.cbo締日.SelectedIndex = 24
        closeDay.CmdNext.PerformClick()
        Dim confirm As frmInitConfirm = MyProject.Forms.frmInitConfirm
        Assert.AreEqual("25日", confirm.LblSimebi.Text)
        confirm.CmdFinish.PerformClick()

        ' sqlite3 prints the selected columns separated by "|", hence the expected "25|03:00".
        Assert.AreEqual("25|03:00", TestEnv.Query("excite.mdb", "select 締日, 日替時刻 from 会社"))
        Assert.AreEqual(Now.ToString("yyyy|MM"), TestEnv.Query("excite.mdb", "select 起動年, 起動月 from 起動"))
        ' FreshData deletes this registry section, so these values can only come from this run's
        ' setup.
        Assert.AreEqual("1234567890", GetSetting("PELBEZO", "eXcite100", "Serial"))
        Assert.AreEqual(Now.ToString("yyyyMMdd"), GetSetting("PELBEZO", "eXcite100", "Reg_Day"))

        MyProject.Forms.frmInitUserEntry.CmdNext.PerformClick()
        Dim pass As frmInitPassWord = MyProject.Forms.frmInitPassWord
        pass.txtPasswd.Text = "abcd"
        ' The password and its confirmation differ by one letter, so 完了 shows exactly one box and
        ' leaves the page for a second try.
        pass.txtPasswdConf.Text = "abce"
        Using boxes As New MessageBoxes(DialogResult.OK)
            pass.CmdFinish.PerformClick()
            Assert.AreEqual(1, boxes.Texts.Count, "the two boxes must match")
        End Using
        pass.txtPasswd.Text = "abcd"
        pass.txtPasswdConf.Text = "abcd"
        ' 完了 opens the start screen, whose serial check has no model table to pass and ends the program.
        Dim refused As UnexpectedMessage = Assert.Throws(Of UnexpectedMessage)(
            Sub()
                ' No answers are given, so the first box raises UnexpectedMessage, which
                ' Assert.Throws captures.
                Using New MessageBoxes()
                    pass.CmdFinish.PerformClick()
                End Using
            End Sub)
        StringAssert.StartsWith("設定ファイルの読み込みに失敗しました", refused.Message)
        ' EX_FILE still holds what the start screen read after it refused, so the saved serial and
        ' password can be checked here.
        Assert.AreEqual("1234567890", EX_FILE.SerialNo, "the start screen reads the serial that setup saved")
        Assert.IsTrue(EX_FILE.Passwd_Check("abcd"))
        Assert.IsTrue(File.Exists(Path.Combine(TestEnv.AppDir, "utilities", "nippopw.def")))
    End Sub

    <Test>
    Public Sub Cancel_asks_and_ends_setup_only_on_yes()
        For Each page As Form In New Form() {MyProject.Forms.frmInitSerialNo, MyProject.Forms.frmInitCloseDay, MyProject.Forms.frmInitPassWord}
            Dim hidden As StartHideForm = MyProject.Forms.StartHideForm
            ' Reading Handle creates the hidden main form's window before cancel is pressed.
            Dim handle As IntPtr = hidden.Handle
            page.Show()
            ' Late binding reaches CmdCancel, which each page declares but Form does not.
            Dim cancel As Button = CType(page, Object).CmdCancel
            ' The answers go in order: No to the first confirmation, Yes to the second.
            Using boxes As New MessageBoxes(DialogResult.No, DialogResult.Yes)
                cancel.PerformClick()
                Assert.IsTrue(page.Visible, page.Name & " stays on No")
                cancel.PerformClick()
                Assert.AreEqual(2, boxes.Texts.Count)
            End Using
            Assert.IsTrue(page.IsDisposed, page.Name & " closes on Yes")
            Assert.IsTrue(hidden.IsDisposed, "and so does the program's main form")
        Next
    End Sub
End Class
