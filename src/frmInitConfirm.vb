' Confirmation step of an initial-setup wizard. On load it shows the serial number, date and
' closing day held in Common. Finish writes those values into the database and the registry, then
' opens the next form. Back returns to the previous form. UnLoad_Flg separates these navigation
' closes from user closes, which ask for confirmation.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class frmInitConfirm
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set to True just before Me.Close when moving to another wizard form, so FormClosing skips
    ''' the abort prompt; it stays False for Cancel and the window's close box.
    ''' </summary>
    Dim UnLoad_Flg As Boolean

    Private Sub CmdBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdBack.Click
        Call frmInitCloseDay.Show()
        UnLoad_Flg = True
        Me.Close()
    End Sub
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdCancel.Click
        Me.Close()
    End Sub
    Private Sub CmdFinish_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdFinish.Click
        ' None of these updates has a WHERE clause, so each one sets the column in every row of
        ' its table.
        DB_FILE.dbsmMst = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\data\excite.mdb")
        ' Single quotes are doubled so a quote in the value does not end the SQL string literal
        ' early.
        DB_FILE.mySQL = " update 会社 set 締日 =  '" & Replace(Common.Set_Simebi, "'", "''") & "' "
        Call DB_FILE.dbsmMst.Execute(DB_FILE.mySQL)

        ' The day-change time is always 03:00 rather than a wizard value.
        DB_FILE.mySQL = " update 会社 set 日替時刻 =  '03:00'"
        Call DB_FILE.dbsmMst.Execute(DB_FILE.mySQL)

        DB_FILE.mySQL = " update 起動 set 起動年 =  '" & Replace(Common.Set_YYYY, "'", "''") & "' "
        Call DB_FILE.dbsmMst.Execute(DB_FILE.mySQL)

        DB_FILE.mySQL = " update 起動 set 起動月 =  '" & Replace(Common.Set_MM, "'", "''") & "' "
        Call DB_FILE.dbsmMst.Execute(DB_FILE.mySQL)

        DB_FILE.dbsmMst.Close()

        Call SaveSetting("PELBEZO", "eXcite100", "Serial", Common.Set_SerialNo)
        ' Year, month and day are joined with no separator.
        Call SaveSetting("PELBEZO", "eXcite100", "Reg_Day", Common.Set_YYYY & Common.Set_MM & Common.Set_DD)
        Call SaveSetting("PELBEZO", "eXcite100", "Pass_Wd", EX_FILE.Passwd(0))

        Call frmInitUserEntry.Show()
        UnLoad_Flg = True
        Me.Close()
    End Sub

    Private Sub frmInitConfirm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        LblDateTime.Text = VB6.Format(Now, "yyyy年 mm月 dd日 hh:nn")
        LblSerialNo.Text = Common.Set_SerialNo
        LblYYYYMMDD.Text = Common.Set_YYYY & "年" & Common.Set_MM & "月" & Common.Set_DD & "日"
        ' CShort throws if Set_Simebi is not numeric; 31 shows the month-end label, and any other
        ' value such as 20 shows as "20日".
        If CShort(Common.Set_Simebi) = 31 Then
            LblSimebi.Text = "月末"
        Else
            LblSimebi.Text = Common.Set_Simebi & "日"
        End If
    End Sub
    Private Sub frmInitConfirm_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        Dim Result As String
        If UnLoad_Flg = True Then
            Exit Sub
        End If
        Result = MsgBox("初期設定を中断します。よろしいですか？", MsgBoxStyle.MsgBoxSetForeground Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.YesNo, "終了確認")

        ' Any answer but Yes cancels the close, and No is the default button.
        If Result <> vbYes Then
            Cancel = True

        End If
        eventArgs.Cancel = Cancel
        If Cancel = True Then
            Exit Sub
        End If
        If UnLoad_Flg = True Then
            Exit Sub
        End If
        ' After a confirmed abort, StartHideForm is closed as well as this form.
        StartHideForm.Close()

    End Sub
End Class
