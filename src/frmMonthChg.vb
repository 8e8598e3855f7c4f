' Lets the user pick the processing year and month, then switches the app to that month's
' database. Load fills the year list and shows the year and month stored in the 起動 table. Both
' combo handlers keep ChangeFlag true only while the selection differs from those stored values,
' and the year handler also rebuilds the month list. cmdChange_Click acts only when ChangeFlag is
' set: it opens the monthly .mdb, writes the choice back to 起動, resets the calendar and reopens
' the menu.
Imports excite100.Calculate
Imports excite100.DB_FILE
Imports Microsoft.VisualBasic.Compatibility
Friend Class frmMonthChg
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' cmdChange_Click only closes the form when this is False.
	''' </summary>
	Dim ChangeFlag As Boolean
	Private Sub frmMonthChg_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Dim myVal As Date = DateAdd(Microsoft.VisualBasic.DateInterval.Month, 1, Now)
        Dim myCount As Short

        '年度操作
        cboYear.Items.Clear()
        For myCount = 2001 To Microsoft.VisualBasic.DateAndTime.Year(myVal)
            cboYear.Items.Add(Microsoft.VisualBasic.Compatibility.VB6.Format(myCount, "0000"))
        Next

        起動_TBL_Read()
        cboYear.Text = New String(起動.起動年)
        cboMonth.Text = New String(起動.起動月)

        ChangeFlag = False '処理月を変更せずに終了

	End Sub

	Private Sub frmMonthChg_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
		eventArgs.Cancel = Cancel
	End Sub


	Private Sub cboYear_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboYear.SelectedIndexChanged
        '年のフラグを操作
        If cboYear.Text <> New String(起動.起動年) Or cboMonth.Text <> New String(起動.起動月) Then
            ChangeFlag = True
        Else
            ChangeFlag = False
        End If

		Dim myVal As Date = DateAdd(DateInterval.Month, 1, Now)
        Dim myCount As Short
        '月の選択。選択された年が現在年なら現在月まで読む
        Dim oldcboMonthIndex As Short
        oldcboMonthIndex = cboMonth.SelectedIndex
        cboMonth.Items.Clear()
        ' The bound is one month ahead of now, so in December the next year is listed but offers
        ' only "01", while any other year offers "01" to "12".
        If CShort(cboYear.Text) = Year(myVal) Then
            '現在年の場合、現在月まで読む
            For myCount = 1 To Month(myVal)
                cboMonth.Items.Add(Strings.Right("00" & CStr(myCount), 2))
            Next
        Else
            '現在年ではない場合、12月まで読む
            For myCount = 1 To 12
                cboMonth.Items.Add(Strings.Right("00" & CStr(myCount), 2))
            Next
        End If
        '前の値が残っているようなら、それを表示、無ければ先頭の月にする
        If oldcboMonthIndex < cboMonth.Items.Count Then
            cboMonth.SelectedIndex = oldcboMonthIndex
        Else
            cboMonth.SelectedIndex = 0
        End If
	End Sub

	Private Sub cboMonth_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboMonth.SelectedIndexChanged
        If cboYear.Text <> New String(起動.起動年) Or cboMonth.Text <> New String(起動.起動月) Then
            ChangeFlag = True
        Else
            ChangeFlag = False
        End If
	End Sub

	Private Sub cmdChange_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdChange.Click
        '変更があれば７ヶ月以上戻しの確認。
		If ChangeFlag = False Then
			Me.Close()
			Exit Sub
		End If
        Dim myYear, myMonth, mySyori As String
        myYear = cboYear.Text
        myMonth = cboMonth.Text

        ' A negative difference means moving backwards; stored month 08 and chosen 01 of the same
        ' year gives -7, so the user is asked to confirm.
        If DateDiff(DateInterval.Month, CDate(New String(起動.起動年) & "/" & New String(起動.起動月) & "/01"), CDate(myYear & "/" & myMonth & "/01")) <= -7 Then
            If MsgBox("処理月が７ヶ月以上戻されます。よろしいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "処理月　確認") = MsgBoxResult.No Then Exit Sub
        End If


        Err.Clear()
        ' Errors from closing, opening and reading are not raised here but checked together after
        ' the 会社 read.
        On Error Resume Next
        dbsmMon.Close()
        Syori_NenTuki_moto = myYear & myMonth
        ' Monthly files are named by year and two-digit month followed by excite.mdb in the data
        ' folder.
        mySyori = My.Application.Info.DirectoryPath & "\data\" & Syori_NenTuki_moto & "excite.mdb"

        dbsmMon = DAODBEngine_definst.OpenDatabase(mySyori)

        Dim myRst As DAO.Recordset = dbsmMon.OpenRecordset("SELECT * FROM 会社 ; ")
        会社.締日 = Trim(myRst.Fields(9).Value)
        myRst.Close()
        ' Any failure above leads to both databases being closed, the master excite.mdb being
        ' copied over the monthly file, and both being reopened.
        If Err.Number Then
            Err.Clear()
            dbsmMst.Close()
            dbsmMon.Close()
            'データファイル破損時に
            FileCopy(My.Application.Info.DirectoryPath & "\data\excite.mdb", mySyori)
            dbsmMon = DAODBEngine_definst.OpenDatabase(mySyori)
            dbsmMst = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\data\excite.mdb")
        End If

        On Error GoTo L0
        ' A zero result stops before 処理年次 and 起動 change, though the monthly database is already
        ' switched.
        If 締日_日替時刻_Read() = 0 Then
            Exit Sub
		End If

        処理年次 = myYear
        処理月次 = myMonth


        ' Single quotes are doubled for the SQL literal; with no WHERE, every 起動 row is updated.
        mySQL = " update 起動 set 起動年 =  '" & Replace(myYear, "'", "''") & "' "
        dbsmMst.Execute(mySQL)

        mySQL = " update 起動 set 起動月 =  '" & Replace(myMonth, "'", "''") & "' "
        dbsmMst.Execute(mySQL)
        Call Calendar_InitSet(CDate(myYear & "/" & myMonth & "/01"))

        MDIForm1.LabelMonth.Text = myYear & "年" & myMonth & "月度"
        Me.Close()

        frmDataInput.Close()
        frmTimeLogInf.Close()
        frmKojinEdit.Close()
        frmListEdit.Close()
        frmFileOut.Close()
        frmListPrint.Close()
        frmCardSet.Close()
        frmSetMenu.Close()
        frmMasSet.Close()
        frmKubunSet.Close()
        frmCalendar.Close()

        frmSetMenu.Show()

		
		Exit Sub
' Reached for errors raised after the recovery step.
L0:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "処理月")
    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        '画面を閉じる
        Me.Close()
    End Sub

End Class
