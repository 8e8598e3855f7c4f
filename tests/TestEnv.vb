Imports System.IO
Imports System.Linq
Imports System.Reflection

''' <summary>
''' What the tests share: the program's folder as My.Application sees it, fresh databases made from
''' src/data, the registry section the setup writes, and the answers given to message boxes.
''' </summary>
<SetUpFixture>
Public Class TestEnv
    Public Shared ReadOnly AppDir As String = Path.GetDirectoryName(GetType(excite100.frmStartUp).Assembly.Location)
    Public Shared ReadOnly DataDir As String = Path.Combine(AppDir, "data")

    <OneTimeSetUp>
    Public Sub Start()
        Try
            Application.SetUnhandledExceptionMode(UnhandledExceptionMode.ThrowException)
        Catch ex As InvalidOperationException
        End Try
        ' Mono hands an exception raised inside a window message to ThreadException; it is passed on to the test.
        AddHandler Application.ThreadException, Sub(sender, e) Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(e.Exception).Throw()
        ' Under a test runner the entry assembly is the runner's, so My.Application is pointed at the program's own.
        GetType(ApplicationServices.ApplicationBase).GetField("m_AssemblyInfo", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .SetValue(excite100.My.MyProject.Application, New ApplicationServices.AssemblyInfo(GetType(excite100.frmStartUp).Assembly))
        Environment.CurrentDirectory = AppDir
        ' Mono's file dialogs start from the folder and names kept in this file by earlier runs, which may be gone.
        File.Delete(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), ".mono", "mwf_config"))
    End Sub

    ''' <summary>New databases as the build makes them, no saved settings and no user password.</summary>
    Public Shared Sub FreshData()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        If Directory.Exists(DataDir) Then Directory.Delete(DataDir, True)
        Directory.CreateDirectory(DataDir)
        Dim sqlDir As String = Path.Combine(AppDir, "..", "..", "..", "..", "src", "data")
        For Each sql As String In Directory.GetFiles(sqlDir, "*.sql")
            Dim p As New Process()
            p.StartInfo = New ProcessStartInfo("sqlite3", """" & Path.Combine(DataDir, Path.GetFileNameWithoutExtension(sql) & ".mdb") & """") With {.UseShellExecute = False, .RedirectStandardInput = True}
            p.Start()
            p.StandardInput.Write(File.ReadAllText(sql))
            p.StandardInput.Close()
            p.WaitForExit()
        Next
        Dim pw As String = Path.Combine(AppDir, "utilities", "nippopw.def")
        If File.Exists(pw) Then File.Delete(pw)
        Try
            DeleteSetting("PELBEZO")
        Catch ex As ArgumentException
        End Try
    End Sub

    ''' <summary>
    ''' The start screen as it stands behind its serial check: what frmStartUp_Load reads after the check, and the
    ''' year, month and password filled in (the form is never shown).
    ''' </summary>
    Public Shared Function StartScreen(year As String, month As String, password As String) As Form
        ' The model as SerialNo_Check leaves it when a serial matches its table (type 2, the stock icon and image).
        excite100.EX_FILE.SerialNo_Check("12A3456789")
        excite100.EX_FILE.KisyuInfo.機種タイプ = 2
        excite100.EX_FILE.Passwd_Read()
        excite100.EX_FILE.UrlInfo_Read()
        excite100.DB_FILE.dbsmMst = excite100.UpgradeSupport.DAODBEngine_definst.OpenDatabase(excite100.My.MyProject.Application.Info.DirectoryPath & "\data\excite.mdb")
        excite100.DB_FILE.起動_TBL_Read()
        Dim start As New excite100.frmStartUp()
        start.cboYear.Items.Add(year)
        start.cboYear.Text = year
        start.cboMonth.Text = month
        start.txtPwd.Text = password
        Return start
    End Function

    '''<summary>Opens a month: the start screen behind its check, then 開始.</summary>
    Public Shared Function OpenMonth(year As String, month As String, Optional password As String = "977210") As Form
        Dim start As Object = StartScreen(year, month, password)
        Using New MessageBoxes()
            Click(start.cmdStart)
        End Using
        Return start
    End Function

    ''' <summary>Clicks a button of a form that is not shown, where PerformClick does nothing.</summary>
    Public Shared Sub Click(button As Button)
        GetType(Button).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(button, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Reads one value with the sqlite3 command, "" for none.</summary>
    Public Shared Function Query(db As String, sql As String) As String
        Dim p As New Process()
        p.StartInfo = New ProcessStartInfo("sqlite3", """" & Path.Combine(DataDir, db) & """ """ & sql & """") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        p.Start()
        Dim s As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return s.TrimEnd(ControlChars.Lf, ControlChars.Cr)
    End Function
End Class

''' <summary>Raised in place of a message box that no answer was given for.</summary>
Public Class UnexpectedMessage
    Inherits Exception
    Public Sub New(text As String)
        MyBase.New(text)
    End Sub
End Class

''' <summary>
''' Answers the message boxes the program shows while it is in use, in order, and keeps their texts.
''' A box beyond the given answers is not answered: it raises UnexpectedMessage out of the call that showed it.
''' </summary>
Public Class MessageBoxes
    Implements IDisposable

    Public ReadOnly Texts As New List(Of String)
    Private ReadOnly answers As Queue(Of DialogResult)
    Private WithEvents timer As New Timer With {.Interval = 50}

    Public Sub New(ParamArray answers() As DialogResult)
        Me.answers = New Queue(Of DialogResult)(answers)
        timer.Start()
    End Sub

    Private Sub timer_Tick(sender As Object, e As EventArgs) Handles timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible AndAlso f.DialogResult = DialogResult.None Then
                Dim text As String = CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                Texts.Add(text)
                If answers.Count = 0 Then
                    f.Hide()
                    Throw New UnexpectedMessage(text)
                End If
                f.DialogResult = answers.Dequeue()
                ' The modal loop looks at DialogResult only after a message, so one is posted.
                f.BeginInvoke(New MethodInvoker(Sub()
                                                 End Sub))
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Stop()
        timer.Dispose()
    End Sub
End Class
