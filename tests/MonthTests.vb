Imports System.IO
Imports excite100
Imports excite100.My

''' <summary>Opening a month, the main window and its settings menu.</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class MonthTests

    <SetUp>
    Public Sub Fresh()
        TestEnv.FreshData()
    End Sub

    <Test>
    Public Sub Start_opens_the_month_file_and_the_main_window()
        TestEnv.OpenMonth("2026", "11")
        Assert.IsTrue(File.Exists(Path.Combine(TestEnv.DataDir, "202611excite.mdb")))
        Assert.AreEqual("2026|11", TestEnv.Query("excite.mdb", "select 起動年, 起動月 from 起動"))
        Assert.AreEqual("休日", TestEnv.Query("カレンダー.mdb", "select 設定 from カレンダー where 年='2026' and 月='11' and 日='01'"))
        Assert.AreEqual("2026年11月度", MyProject.Forms.MDIForm1.LabelMonth.Text)
        Assert.IsTrue(MyProject.Forms.frmSetMenu.Visible)
    End Sub
End Class
