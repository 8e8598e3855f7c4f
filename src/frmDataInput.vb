' Collects time-card punches into the temporary table タイムカードテンプ, classifies every row through its
' 移行マーク column, and copies the valid punches into タイムカード. A collection run marks adjacent
' identical '未' rows as '重'. A processing run then sets 月マーク, which says whether the row falls in
' the period that SyorituCal stored in 処理月. It also sets IDマーク, which says whether the card code
' belongs to someone in 個人. Rows with both marks go to dbsmMon, and every non-'重' row is then
' re-marked '00' to '04'. After each change kensuuDisp recounts each class into the labels and
' enables or disables the list and delete buttons.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class frmDataInput
    Inherits System.Windows.Forms.Form
    Private 正常数 As Short

    ''' <summary>
    ''' Holds two month/day ranges built by SyorituCal and read only by the 月マーク update in
    ''' cmdデータ処理_Click, so SyorituCal must run before any processing.
    ''' </summary>
    Private 処理月 As Calculate.処理月_def
    Public rst収集 As Integer
    Private Sub frmDataInput_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Top = 0
        Me.Left = 0
        正常数 = 0
        ' The period must exist before kensuuDisp or any button runs, because processing reads 処理月
        ' without filling it.
        Call SyorituCal()
        Call kensuuDisp()
    End Sub

    Private Sub frmDataInput_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason

        eventArgs.Cancel = Cancel
    End Sub

    Private Sub cmdCardSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCardSet.Click
        Me.Hide()
        ' CardEdit_Start runs only while FormIniFlag is False; after that the card form is just
        ' shown again.
        If frmCardSet.FormIniFlag = False Then
            Call frmCardSet.CardEdit_Start()
        End If
        frmCardSet.Show()
    End Sub

    Private Sub cmdデータ収集_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdデータ収集.Click
        On Error GoTo Error_Renamed

        Dim i As Short

        frmDeviceSelect.ShowDialog()
        ' Zero means the dialog closed without a device, so the handler returns before the wait
        ' cursor is set.
        If frmDeviceSelect.機種選択ON = 0 Then
            Exit Sub
        End If

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' 機種タイプ picks the source: 0 fetches nothing here, 1 opens frmLanCom once for each selected
        ' slot out of ten, and any other value uses frmCal100, which can abort on a cancelled file
        ' dialog or a punch file error.
        Select Case KisyuInfo.機種タイプ
            Case 0

            Case 1
                For i = 0 To 9
                    If IP_select(i) = 1 Then
                        frmLanCom.ShowDialog()
                    End If
                    ' IP_No advances for every slot, selected or not, so it moves in step with i
                    ' while frmLanCom is open; it is set back to 0 after the loop.
                    IP_No = IP_No + 1
                Next

                IP_No = 0

            Case Else
                frmCal100.ShowDialog()
                If frmCal100.FileOpenCancel = -1 Then
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If
                If frmCal100.DakokuFileErr = -1 Then
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If
        End Select

        Dim k As Short
        Dim rst As Boolean = False
        ' Any selected slot with a nonzero Err_Flag makes the run a failure, which shows
        ' frmErrInfo and logs ComErrMsg; a type 0 or frmCal100 run passes here unless some flag is
        ' already set.
        For k = 0 To 9
            If IP_select(k) = 1 Then
                If Err_Flag(k) <> 0 Then
                    rst = True
                End If
            End If
        Next

        If rst = False Then
            MsgBox("正常終了しました。", MsgBoxStyle.Information, "データ収集")
        Else
            frmErrInfo.ShowDialog()
            Call ErrorLogFile_Write(ComErrMsg)
        End If

        ' All ten slots are cleared so the next collection starts without stale errors.
        For k = 0 To 9
            Err_Flag(k) = 0
            IP_ComErr(k) = ""
        Next

        ' Duplicate marking works only on rows still marked '未'. Each row is compared with the row
        ' just before it in recordset order, so identical punches are caught only when they sit
        ' next to each other. The query sorts on the six compared columns to keep them together.
        recTmp = dbsmTmp.OpenRecordset("SELECT * FROM タイムカードテンプ where (移行マーク = '未') order by 月, 日, 時, 分, 秒, IDコード;  ")
        ' MoveLast makes DAO visit every row so RecordCount gives the full total; on a fresh
        ' recordset it may only count rows reached so far.
        If recTmp.RecordCount > 0 Then recTmp.MoveLast()

        ' At least two rows are needed for a comparison; with zero or one row nothing is marked.
        If recTmp.RecordCount > 1 Then
            recTmp.MoveLast()
            recTmp.MoveFirst()
            Dim key1s As String = recTmp.Fields(0).Value
            Dim key2s As String = recTmp.Fields(1).Value
            Dim key3s As String = recTmp.Fields(2).Value
            Dim key4s As String = recTmp.Fields(3).Value
            Dim key5s As String = recTmp.Fields(4).Value
            Dim key6s As String = recTmp.Fields(5).Value
            Dim key7s As String = recTmp.Fields(6).Value
            Dim key8s As String = recTmp.Fields(7).Value

            Dim key1n As String
            Dim key2n As String
            Dim key3n As String
            Dim key4n As String
            Dim key5n As String
            Dim key6n As String
            Dim key7n As String
            Dim key8n As String
            recTmp.MoveNext()
            ' Runs once for each row after the first. The previous keys always come from the row
            ' just passed, even if that row was marked, so for three identical rows A, A, A the
            ' second and third become '重' and the first stays '未'.
            For i = 1 To recTmp.RecordCount - 1
                key1n = recTmp.Fields(0).Value
                key2n = recTmp.Fields(1).Value
                key3n = recTmp.Fields(2).Value
                key4n = recTmp.Fields(3).Value
                key5n = recTmp.Fields(4).Value
                key6n = recTmp.Fields(5).Value
                key7n = recTmp.Fields(6).Value
                key8n = recTmp.Fields(7).Value

                ' Only fields 0 to 5 are compared; the processing step reads these as 月, 日, 時, 分,
                ' 秒 and IDコード, so rows that differ only in 入退 or 異例コード still count as duplicates.
                If (key1s = key1n) And (key2s = key2n) And (key3s = key3n) And (key4s = key4n) And (key5s = key5n) And (key6s = key6n) Then
                    recTmp.Edit()
                    recTmp.Fields("移行マーク").Value = "重"
                    recTmp.Update()
                End If
                key1s = key1n
                key2s = key2n
                key3s = key3n
                key4s = key4n
                key5s = key5n
                key6s = key6n
                key7s = key7n
                key8s = key8n

                recTmp.MoveNext()
            Next

        End If

        recTmp.Close()
        Call kensuuDisp()
        Me.Cursor = System.Windows.Forms.Cursors.Default

        Exit Sub
' Any failure in fetching or marking lands here; the counts are not refreshed, so the labels may
' be out of date until the next refresh.
Error_Renamed:
        MsgBox("ドライバが使用できません。" & " (" & Err.Number & ")")
        Me.Cursor = System.Windows.Forms.Cursors.Default
        CloseRecordset(recTmp)

    End Sub

    Private Sub cmd収集一覧_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd収集一覧.Click
        ' DataListType tells frmDataList which class to list, from 0 (collected) to 5 (normal),
        ' each paired with the title set beside it in these handlers.
        frmDataList.DataListType = 0
        frmDataList.DataListTitle = "収集データ一覧"
        frmDataList.ShowDialog()
    End Sub

    Private Sub cmd重複一覧_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd重複一覧.Click
        frmDataList.DataListType = 4
        frmDataList.DataListTitle = "重複データ一覧"
        frmDataList.ShowDialog()
    End Sub

    Private Sub cmd重複削除_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd重複削除.Click
        Dim ret As Integer

        ' DefaultButton2 makes No the default, so pressing Enter does not delete.
        ret = MsgBox("削除しますか。", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "削除確認")
        If ret = MsgBoxResult.No Then
            Exit Sub
        End If

        ' Removes only the '重' copies; the first row of each identical run kept '未', so one copy
        ' of each punch survives.
        mySQL = " delete * from タイムカードテンプ where (移行マーク = '重');"
        dbsmTmp.Execute(mySQL)
        Call kensuuDisp()
    End Sub

    Private Function SqlStr(ByVal value As String) As String
        ' Doubles single quotes so a value can sit inside a '...' literal in the concatenated SQL;
        ' O'Neil becomes O''Neil.
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Closes a recordset if it is still open.
    ''' </summary>
    Private Sub CloseRecordset(ByVal rs As DAO.Recordset)
        ' Errors from Close are swallowed, so the error handlers can pass recordsets that are
        ' already closed or were never opened.
        Try
            If rs IsNot Nothing Then rs.Close()
        Catch
        End Try
    End Sub

    Private Sub cmdデータ処理_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdデータ処理.Click
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        On Error GoTo Error_Renamed

        Dim i As Short
        Dim rec As Integer
        Dim y As Short
        Dim rst個人 As DAO.Recordset
        Dim rstMon As DAO.Recordset
        Dim rst月Temp As DAO.Recordset

        y = 0

        ' Both marks are reset on every row except those already '04', so a rerun reclassifies
        ' everything else while finished rows keep their marks.
        mySQL = " update タイムカードテンプ set 月マーク = '00' where (移行マーク <> '04')"
        dbsmTmp.Execute(mySQL)
        mySQL = " update タイムカードテンプ set IDマーク = '00' where (移行マーク <> '04')"
        dbsmTmp.Execute(mySQL)

        ' 処理開始月では
        mySQL = " update タイムカードテンプ set 月マーク = '01' where (移行マーク <> '04' and ((月 = '" & _
        SqlStr(New String(処理月.開始月1)) & "' and 日 >= '" & SqlStr(New String(処理月.開始日1)) & "') and (月 = '" & _
        SqlStr(New String(処理月.終了月1)) & "' and 日 <= '" & SqlStr(New String(処理月.終了日1)) & "') ) or (月 = '" & _
        SqlStr(New String(処理月.開始月2)) & "' and 日 >= '" & SqlStr(New String(処理月.開始日2)) & "') and (月 = '" & _
        SqlStr(New String(処理月.終了月2)) & "' and (日 <= '" & SqlStr(New String(処理月.終了日2)) & "'))) "
        ' 月 and 日 are compared as two-digit text, so the ranges order correctly only because
        ' SyorituCal formats every bound with "00".
        dbsmTmp.Execute(mySQL)

        ' 個人 is read from dbsmMon; field 8 is used as the card code that must match IDコード.
        rst個人 = dbsmMon.OpenRecordset("select * from 個人 order by NO, 社員番号, カード番号;")

        If rst個人.RecordCount > 0 Then
            Dim tmpCard As String
            rst個人.MoveLast()
            rst個人.MoveFirst()
            ' Each person issues one UPDATE that sets IDマーク to '01' on matching rows; rows whose
            ' code matches no person keep '00'.
            For i = 0 To rst個人.RecordCount - 1
                tmpCard = rst個人.Fields(8).Value
                mySQL = " update タイムカードテンプ set IDマーク = '01' where (移行マーク <> '04' and IDコード = '" & _
                SqlStr(tmpCard) & "') "
                dbsmTmp.Execute(mySQL)
                rst個人.MoveNext()
            Next i
        End If

        rst個人.Close()
        y = 0

        ' Only rows that are in the period, have a known card and are not '重' go on; rows already
        ' at '04' are excluded, so a rerun does not copy them again.
        recTmp = dbsmTmp.OpenRecordset("SELECT * FROM タイムカードテンプ where (移行マーク <> '04' and 月マーク = '01' and IDマーク = '01' and 移行マーク <> '重');")

        If recTmp.RecordCount > 0 Then
            recTmp.MoveLast()
            recTmp.MoveFirst()


            ' Each row is staged in タイムカード(y), with y rising by one per row; an index beyond the
            ' array's bounds raises an error that jumps to the handler.
            For rec = 0 To recTmp.RecordCount - 1
                タイムカード(y).月 = recTmp.Fields(0).Value
                タイムカード(y).日 = recTmp.Fields(1).Value
                タイムカード(y).時 = recTmp.Fields(2).Value
                タイムカード(y).分 = recTmp.Fields(3).Value
                タイムカード(y).秒 = recTmp.Fields(4).Value
                タイムカード(y).IDコード = recTmp.Fields(5).Value
                タイムカード(y).入退 = recTmp.Fields(6).Value
                タイムカード(y).異例コード = recTmp.Fields(7).Value
                タイムカード(y).CR = recTmp.Fields(8).Value

                recTmp.MoveNext()

                ' Looks for the same punch in dbsmMon's タイムカード, matching every staged column
                ' except CR.
                With dbsmMon
                    rstMon = .OpenRecordset("SELECT * FROM タイムカード where (月 = '" & SqlStr(New String(タイムカード(y).月)) & _
                    "' and 日 = '" & SqlStr(New String(タイムカード(y).日)) & "' and 時 = '" & SqlStr(New String(タイムカード(y).時)) & _
                    "' and 分 = '" & SqlStr(New String(タイムカード(y).分)) & "' and 秒 = '" & SqlStr(New String(タイムカード(y).秒)) & _
                    "' and IDコード = '" & SqlStr(New String(タイムカード(y).IDコード)) & "' and 入退 = '" & SqlStr(New String(タイムカード(y).入退)) & _
                    "' and 異例コード = '" & SqlStr(New String(タイムカード(y).異例コード)) & "');")
                End With

                ' This lookup uses the タイムカードテンプ table inside dbsmMon, not the one in dbsmTmp that
                ' the rows were read from.
                With dbsmMon
                    rst月Temp = .OpenRecordset("SELECT * FROM タイムカードテンプ where (月 = '" & SqlStr(New String(タイムカード(y).月)) & _
                    "' and 日 = '" & SqlStr(New String(タイムカード(y).日)) & "' and 時 = '" & SqlStr(New String(タイムカード(y).時)) & _
                    "' and 分 = '" & SqlStr(New String(タイムカード(y).分)) & "' and 秒 = '" & SqlStr(New String(タイムカード(y).秒)) & _
                    "' and IDコード = '" & SqlStr(New String(タイムカード(y).IDコード)) & "' and 入退 = '" & SqlStr(New String(タイムカード(y).入退)) & _
                    "' and 異例コード = '" & SqlStr(New String(タイムカード(y).異例コード)) & "');")
                End With

                If rst月Temp.RecordCount = 0 Then
                    ' A punch not yet in dbsmMon's temporary table is recorded there.
                    mySQL = " INSERT INTO タイムカードテンプ (月,日,時,分,秒,IDコード,入退,異例コード,CR) VALUES ('" & _
                    SqlStr(New String(タイムカード(y).月)) & "' ,'" & _
                    SqlStr(New String(タイムカード(y).日)) & "' ,'" & _
                    SqlStr(New String(タイムカード(y).時)) & "' ,'" & _
                    SqlStr(New String(タイムカード(y).分)) & "' ,'" & _
                    SqlStr(New String(タイムカード(y).秒)) & "','" & _
                    SqlStr(New String(タイムカード(y).IDコード)) & "' ,'" & _
                    SqlStr(New String(タイムカード(y).入退)) & "' ,'" & _
                    SqlStr(New String(タイムカード(y).異例コード)) & "' ,'" & _
                    SqlStr(New String(タイムカード(y).CR)) & "');"
                    dbsmMon.Execute(mySQL)
                End If
                ' The punch is added to タイムカード only when both lookups were empty. If rst月Temp
                ' finds one row and rstMon finds none, nothing is inserted, even when タイムカード lacks
                ' the punch.
                If rstMon.RecordCount = 0 And rst月Temp.RecordCount = 0 Then
                    mySQL = " INSERT INTO タイムカード (月,日,時,分,秒,IDコード,入退,異例コード,CR) VALUES ('" & _
                    SqlStr(New String(タイムカード(y).月)) & "' ,'" & _
                    SqlStr(New String(タイムカード(y).日)) & "' ,'" & _
                    SqlStr(New String(タイムカード(y).時)) & "' ,'" & _
                    SqlStr(New String(タイムカード(y).分)) & "' ,'" & _
                    SqlStr(New String(タイムカード(y).秒)) & "','" & _
                    SqlStr(New String(タイムカード(y).IDコード)) & "' ,'" & _
                    SqlStr(New String(タイムカード(y).入退)) & "' ,'" & _
                    SqlStr(New String(タイムカード(y).異例コード)) & "' ,'" & _
                    SqlStr(New String(タイムカード(y).CR)) & "');"

                    dbsmMon.Execute((mySQL))
                End If
                rstMon.Close()
                rst月Temp.Close()
                y = y + 1
            Next

            recTmp.Close()
        End If


        ' Every non-'重' row, '未' included, is reset and then given a class from its pair (IDマーク,
        ' 月マーク): (00, 01) gives '01', (01, 00) gives '02', (00, 00) gives '03' and (01, 01) gives
        ' '04'; after this no '未' rows remain.
        mySQL = " update タイムカードテンプ set 移行マーク = '00' where (移行マーク <> '重')"
        dbsmTmp.Execute(mySQL)
        mySQL = " update タイムカードテンプ set 移行マーク = '01' where ((IDマーク = '00') and (月マーク = '01') and (移行マーク <> '重')) "
        dbsmTmp.Execute(mySQL)
        mySQL = " update タイムカードテンプ set 移行マーク = '02' where ((IDマーク = '01') and (月マーク = '00') and (移行マーク <> '重')) "
        dbsmTmp.Execute(mySQL)
        mySQL = " update タイムカードテンプ set 移行マーク = '03' where ((IDマーク = '00') and (月マーク = '00') and (移行マーク <> '重')) "
        dbsmTmp.Execute(mySQL)
        mySQL = " update タイムカードテンプ set 移行マーク = '04' where ((IDマーク = '01') and (月マーク = '01') and (移行マーク <> '重')) "
        dbsmTmp.Execute(mySQL)

        Call kensuuDisp()
        Me.Cursor = System.Windows.Forms.Cursors.Default

        Dim up As Short
        up = 0
        ' up is 1 when the year is not divisible by four; in January the previous year is tested,
        ' since its punches belong to the month before. Any 02/29 row in class '02' or '03' then
        ' triggers the warning.
        If Month(Now) = 1 Then
            If (Year(Now) - 1) Mod 4 <> 0 Then
                up = 1
            End If
        Else
            If (Year(Now)) Mod 4 <> 0 Then
                up = 1
            End If
        End If
        If up = 1 Then
            recTmp = dbsmTmp.OpenRecordset("SELECT * FROM タイムカードテンプ where ((月 = '02' and 日 = '29') and (移行マーク = '02' or 移行マーク = '03'));")
            If recTmp.RecordCount > 0 Then
                recTmp.MoveLast()
                recTmp.MoveFirst()
                MsgBox("年度が違うデータがありました。" & vbCr, MsgBoxStyle.Exclamation)
            End If
            recTmp.Close()

        End If
        Exit Sub

' The handler closes all four recordsets whatever their state, relying on CloseRecordset to ignore
' ones that are Nothing or closed; the counts are not refreshed.
Error_Renamed:
        If Err.Number <> 0 Then
            MsgBox("エラー番号" & Err.Number & vbCr & Err.Description, MsgBoxStyle.Exclamation)
        End If
        Me.Cursor = System.Windows.Forms.Cursors.Default
        CloseRecordset(rstMon)
        CloseRecordset(rst月Temp)
        CloseRecordset(rst個人)
        CloseRecordset(recTmp)
    End Sub

    Private Sub cmd未処理一覧_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd未処理一覧.Click
        frmDataList.DataListType = 1
        frmDataList.DataListTitle = "未処理データ一覧"
        frmDataList.ShowDialog()
    End Sub

    Private Sub cmdマスタなし一覧_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdマスタなし一覧.Click
        frmDataList.DataListType = 2
        frmDataList.DataListTitle = "マスタなしデータ一覧"
        frmDataList.ShowDialog()
    End Sub

    Private Sub cmd月違い一覧_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd月違い一覧.Click
        frmDataList.DataListType = 3
        frmDataList.DataListTitle = "月度違いデータ一覧"
        frmDataList.ShowDialog()
    End Sub

    Private Sub cmd正常一覧_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd正常一覧.Click
        frmDataList.DataListType = 5
        frmDataList.DataListTitle = "正常データ一覧"
        frmDataList.ShowDialog()

    End Sub

    Private Sub cmd未処理削除_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd未処理削除.Click
        Dim ret As Integer

        ret = MsgBox("削除しますか。", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "削除確認")
        If ret = MsgBoxResult.No Then
            Exit Sub
        End If

        ' Deletes every classified row from '00' to '04', the normal '04' rows included; only '未'
        ' and '重' rows remain.
        mySQL = " delete * from タイムカードテンプ where ((移行マーク <> '未')and (移行マーク <> '重'));"
        dbsmTmp.Execute(mySQL)
        Call kensuuDisp()
    End Sub

    ''' <summary>
    ''' Refreshes the five counters in order; each opens a query, moves to the last row to get the
    ''' full count, then sets its label and buttons, leaving recTmp closed each time.
    ''' </summary>
    Public Sub kensuuDisp()
        recTmp = dbsmTmp.OpenRecordset("SELECT * FROM タイムカードテンプ where (移行マーク = '重') ")
        If recTmp.RecordCount > 0 Then
            recTmp.MoveLast()
            Me.lbl重複数.Text = recTmp.RecordCount
            Me.cmd重複一覧.Enabled = True
            Me.cmd重複削除.Enabled = True
        Else
            Me.lbl重複数.Text = 0
            Me.cmd重複一覧.Enabled = False
            Me.cmd重複削除.Enabled = False
        End If
        recTmp.Close()

        recTmp = dbsmTmp.OpenRecordset("SELECT * FROM タイムカードテンプ where (移行マーク = '未') ")
        If recTmp.RecordCount > 0 Then
            recTmp.MoveLast()
            Me.lbl収集数.Text = recTmp.RecordCount
            Me.cmd収集一覧.Enabled = True
        Else
            Me.lbl収集数.Text = 0
            Me.cmd収集一覧.Enabled = False
        End If
        recTmp.Close()

        ' '01' (no card master) and '03' (no card and wrong period) are both shown as マスタなし.
        recTmp = dbsmTmp.OpenRecordset("SELECT * FROM タイムカードテンプ where ((移行マーク = '01') or (移行マーク = '03')) ")
        If recTmp.RecordCount > 0 Then
            recTmp.MoveLast()
            Me.lblマスタなし数.Text = recTmp.RecordCount
            Me.cmdマスタなし一覧.Enabled = True
        Else
            Me.lblマスタなし数.Text = 0
            Me.cmdマスタなし一覧.Enabled = False
        End If
        recTmp.Close()

        recTmp = dbsmTmp.OpenRecordset("SELECT * FROM タイムカードテンプ where (移行マーク = '02') ")
        If recTmp.RecordCount > 0 Then
            recTmp.MoveLast()
            Me.lbl月度違い数.Text = recTmp.RecordCount
            Me.cmd月違い一覧.Enabled = True
        Else
            Me.lbl月度違い数.Text = 0
            Me.cmd月違い一覧.Enabled = False
        End If
        recTmp.Close()

        ' '01', '02' and '03' together make up the unprocessed count.
        recTmp = dbsmTmp.OpenRecordset("SELECT * FROM タイムカードテンプ where ((移行マーク = '01') or (移行マーク = '02') or (移行マーク = '03')) ")
        If recTmp.RecordCount > 0 Then
            recTmp.MoveLast()
            Me.lbl未処理数.Text = recTmp.RecordCount
            Me.cmd未処理一覧.Enabled = True
            Me.cmd未処理削除.Enabled = True
        Else
            Me.lbl未処理数.Text = 0
            Me.cmd未処理一覧.Enabled = False
            Me.cmd未処理削除.Enabled = False
        End If
        recTmp.Close()

        recTmp = dbsmTmp.OpenRecordset("SELECT * FROM タイムカードテンプ where (移行マーク = '04') ")
        If recTmp.RecordCount > 0 Then
            recTmp.MoveLast()
            Me.lbl正常数.Text = recTmp.RecordCount
            Me.cmd正常一覧.Enabled = True
            ' cmd未処理削除 is also enabled when normal rows exist, because its delete removes them
            ' too. Only the unprocessed branch above disables it, so this last check can only turn
            ' it back on.
            Me.cmd未処理削除.Enabled = True
        Else
            Me.lbl正常数.Text = 0
            Me.cmd正常一覧.Enabled = False
        End If
        recTmp.Close()


    End Sub

    ''' <summary>
    ''' Fills 処理月 from 処理月次, 処理年次 and 締め日; ymona and yyeara are the processing month and year, ymonb
    ''' and yyearb the month before it.
    ''' </summary>
    Sub SyorituCal()

        Dim ymona, ymonb As String
        Dim yyeara, yyearb As Short

        ' With no month set, the first two characters of DateString (month in MM-dd-yyyy) are
        ' used.
        If 処理月次 = "" Then
            処理月次 = Mid(DateString, 1, 2)
        End If

        yyeara = 処理年次 'processed year
        ' January wraps back: the previous month is 12 in the prior year, while other months
        ' subtract one in the same year.
        Select Case CShort(処理月次)
            Case 1
                ymona = "01"
                ymonb = "12"
                yyearb = CShort(処理年次) - 1

            Case Else
                ymona = VB6.Format(CShort(処理月次), "00")
                ymonb = VB6.Format(CShort(処理月次) - 1, "00")
                yyearb = 処理年次

        End Select

        With 処理月
            ' 処理開始月では
            If 締め日 = 31 Then
                .開始月1 = VB6.Format(ymona, "00")
                .開始日1 = "01"
                .終了月1 = VB6.Format(ymona, "00")
                .終了日1 = VB6.Format(GetDaysOfMonth(yyeara, ymona), "00")
                .開始月2 = VB6.Format(ymona, "00")
                .開始日2 = "01"
                .終了月2 = VB6.Format(ymona, "00")
                .終了日2 = VB6.Format(GetDaysOfMonth(yyeara, ymona), "00")
            Else
                ' 処理開始始月では
                .開始月1 = VB6.Format(ymonb, "00")
                .開始日1 = VB6.Format(締め日 + 1, "00")
                .終了月1 = VB6.Format(ymonb, "00")
                .終了日1 = VB6.Format(GetDaysOfMonth(yyearb, ymonb), "00")
                .開始月2 = VB6.Format(ymona, "00")
                .開始日2 = "01"
                .終了月2 = VB6.Format(ymona, "00")
                .終了日2 = VB6.Format(締め日, "00")
            End If
        End With

    End Sub

End Class
