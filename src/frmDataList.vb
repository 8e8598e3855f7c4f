' Loads time-card rows from the タイムカードテンプ table, filtered by DataListType, into the shared
' DB_FILE.タイムカード array and lists them 14 rows per page. Each row's terminal name is looked up in
' the 端末 table as it is copied. Load fills the array and stores the row count in iDataNum, sets
' page 1 and calls page_disp. The Before and Next buttons change iPageNo, call page_disp again and
' switch each other on or off. page_disp reads only the array and iDataNum, so it depends on Load
' having run first.
Option Strict Off
Option Explicit On

Partial Friend Class frmDataList
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Load reads this to pick one filter on 移行マーク, with one query for each value from 0 to 7.
	''' </summary>
	Public DataListType As Short
	''' <summary>
	''' Shown as the list heading in Label2(5).
	''' </summary>
	Public DataListTitle As String
	
	''' <summary>
	''' Number of rows loaded, which bounds both page_disp and the Next button.
	''' </summary>
	Private iDataNum As Short
	''' <summary>
	''' Current page, starting at 1; page n shows array entries (n-1)*14 to (n-1)*14+13.
	''' </summary>
	Private iPageNo As Short

    Public WithEvents cmdNext As System.Windows.Forms.Button
    Public WithEvents cmdBefore As System.Windows.Forms.Button
    Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Label2 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Label4 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Label5 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Label6 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Label7 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Label8 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	

    Private Sub frmDataList_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim i As Short
        Dim intCount As Integer
        Dim bMF_Flg As Boolean = False
        Dim bDev_Flg As Boolean = False

        On Error GoTo L0

        ' Blanks every slot of the shared array so no field from an earlier load survives; 端末名称
        ' needs this most, because it is written only when a terminal row matches.
        For i = 0 To 9999
            DB_FILE.タイムカード(i).月 = ""
            DB_FILE.タイムカード(i).日 = ""
            DB_FILE.タイムカード(i).時 = ""
            DB_FILE.タイムカード(i).分 = ""
            DB_FILE.タイムカード(i).IDコード = ""
            DB_FILE.タイムカード(i).入退 = ""
            DB_FILE.タイムカード(i).端末番号 = ""
            DB_FILE.タイムカード(i).端末名称 = ""
        Next i

        If (DataListType = 0) Then
            '未MF取込み
            recTmp = dbsmTmp.OpenRecordset("SELECT * FROM タイムカードテンプ where (移行マーク = '未') ")
        ElseIf (DataListType = 1) Then
            '取込み済
            recTmp = dbsmTmp.OpenRecordset("SELECT * FROM タイムカードテンプ where (移行マーク = '01') or (移行マーク = '02') or (移行マーク = '03') ")
        ElseIf (DataListType = 2) Then
            '正常取込
            recTmp = dbsmTmp.OpenRecordset("SELECT * FROM タイムカードテンプ where (移行マーク = '01') or (移行マーク = '03') ")
        ElseIf (DataListType = 3) Then
            'MFエラー
            recTmp = dbsmTmp.OpenRecordset("SELECT * FROM タイムカードテンプ where (移行マーク = '02') ")
        ElseIf (DataListType = 4) Then
            '重複データ
            recTmp = dbsmTmp.OpenRecordset("SELECT * FROM タイムカードテンプ where (移行マーク = '重') ")
        ElseIf (DataListType = 5) Then
            '日付不正・ID不正
            recTmp = dbsmTmp.OpenRecordset("SELECT * FROM タイムカードテンプ where (移行マーク = '04') ")
        ElseIf (DataListType = 6) Then
            '全件
            recTmp = dbsmTmp.OpenRecordset("SELECT * FROM タイムカードテンプ where (移行マーク = '全') order by 月,日,時,分,秒;")
        ElseIf (DataListType = 7) Then
            '１月のみ全件
            recTmp = dbsmTmp.OpenRecordset("SELECT * FROM タイムカードテンプ where (移行マーク = '全') and (月マーク = '01') order by 月,日,時,分,秒;")
        End If

        ' Marks recTmp as open so the handler at L0 closes it; bDev_Flg does the same for
        ' DB_FILE.recDev.
        bMF_Flg = True

        If recTmp.RecordCount <> 0 Then
            ' RecordCount may count only the rows visited so far, so moving to the last row and
            ' back makes it the full total before it is stored.
            recTmp.MoveLast()                               'レコードの最後に移動
            recTmp.MoveFirst() '                       'レコードの先頭に移動
            iDataNum = recTmp.RecordCount
        Else
            iDataNum = 0
        End If

        ' Fields are read by position: 0 to 3 are month, day, hour and minute, 5 is the ID code, 6
        ' is in/out and 12 is the terminal number.
        For intCount = 0 To recTmp.RecordCount - 1 Step 1
            DB_FILE.タイムカード(intCount).月 = CStr(recTmp.Fields(0).Value)
            DB_FILE.タイムカード(intCount).日 = CStr(recTmp.Fields(1).Value)
            DB_FILE.タイムカード(intCount).時 = CStr(recTmp.Fields(2).Value)
            DB_FILE.タイムカード(intCount).分 = CStr(recTmp.Fields(3).Value)
            DB_FILE.タイムカード(intCount).IDコード = CStr(recTmp.Fields(5).Value)
            DB_FILE.タイムカード(intCount).入退 = CStr(recTmp.Fields(6).Value)
            ' Appending "" turns a Null terminal number into an empty string before CStr.
            DB_FILE.タイムカード(intCount).端末番号 = CStr(recTmp.Fields(12).Value & "")
            ' Single quotes are doubled so the terminal number stays one SQL string literal.
            DB_FILE.recDev = dbsmDev.OpenRecordset("SELECT * FROM 端末 where (端末番号 = '" & Replace(New String(DB_FILE.タイムカード(intCount).端末番号), "'", "''") & "') ")
            bDev_Flg = True
            ' The terminal name is the second column of the first matching 端末 row, and stays blank
            ' when no row matches.
            If DB_FILE.recDev.RecordCount <> 0 Then DB_FILE.タイムカード(intCount).端末名称 = CStr(DB_FILE.recDev.Fields(1).Value)
            DB_FILE.recDev.Close()
            bDev_Flg = False
            recTmp.MoveNext() ''レコードを順に移動
        Next

        recTmp.Close()
        bMF_Flg = False

        For intCount = 0 To 13 Step 1
            Label1(intCount).Text = ""
            Label4(intCount).Text = ""
            Label5(intCount).Text = ""
            Label6(intCount).Text = ""
            Label7(intCount).Text = ""
            Label8(intCount).Text = ""
        Next
        Label2(5).Text = DataListTitle
        ' The list starts on page 1. Next is enabled only when there are more than 14 records.
        ' The form is shown again for each list, so Next is reset here as well as Before.
        iPageNo = 1
        cmdBefore.Enabled = False
        cmdNext.Enabled = False
        Call page_disp()
        ' With 14 rows everything fits on page 1 and Next stays off; with 15 rows Next is switched
        ' on.
        If (iDataNum > 14) Then
            cmdNext.Enabled = True
        End If

        Exit Sub
' Closes only the recordsets whose flag says they are still open.
L0:
        If (bDev_Flg = True) Then
            DB_FILE.recDev.Close()
        End If
        If (bMF_Flg = True) Then
            recTmp.Close()
        End If

    End Sub
	
    ''' <summary>
    ''' Cancel is written back unchanged, so this handler never stops the form closing.
    ''' </summary>
    Private Sub frmDataList_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason

        eventArgs.Cancel = Cancel
    End Sub

    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
	
    Private Sub cmdBefore_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBefore.Click

        ' Before is enabled only on page 2 or later, so iPageNo never drops below 1.
        iPageNo = iPageNo - 1
        Call page_disp()
        If (iPageNo = 1) Then
            cmdBefore.Enabled = False
        End If
        cmdNext.Enabled = True

    End Sub
	
    Private Sub CmdNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNext.Click

        iPageNo = iPageNo + 1
        Call page_disp()
        cmdBefore.Enabled = True
        ' With 30 rows, page 2 gives 28, which is less than 30, so Next stays on; page 3 gives 42,
        ' so Next turns off.
        If ((iPageNo * 14) >= iDataNum) Then
            cmdNext.Enabled = False
        End If

    End Sub

    Private Sub page_disp()

        Dim intCount As Integer
        Dim intCount2 As Integer
        Dim strData As String

        '一覧パネルの表示クリア
        For intCount = 0 To 13 Step 1
            Label1(intCount).Text = ""
            Label4(intCount).Text = ""
            Label5(intCount).Text = ""
            Label6(intCount).Text = ""
            Label7(intCount).Text = ""
            Label8(intCount).Text = ""
        Next

        'パネル一覧へのデータ表示
        For intCount2 = 0 To 13 Step 1

            ' Row intCount2 shows the 1-based record number (iPageNo-1)*14+intCount2+1, taken from
            ' the array index one lower. On page 2, row 0 is record 15 at index 14. Rows past
            ' iDataNum stay blank.
            If (((iPageNo - 1) * 14) + intCount2 + 1) <= iDataNum Then

                Label8(intCount2).Text = CStr(((iPageNo - 1) * 14) + intCount2 + 1)
                'データの書式変換(月/日,時:分)
                Label1(intCount2).Text = New String(DB_FILE.タイムカード(((iPageNo - 1) * 14) + intCount2).月) & "/" & New String(DB_FILE.タイムカード(((iPageNo - 1) * 14) + intCount2).日) & " " & Chang24(New String(DB_FILE.タイムカード(((iPageNo - 1) * 14) + intCount2).時) & ":" & New String(DB_FILE.タイムカード(((iPageNo - 1) * 14) + intCount2).分))
                strData = New String(DB_FILE.タイムカード(((iPageNo - 1) * 14) + intCount2).IDコード)
                ' Shows 9 characters of the ID code, starting at its fourth character.
                Label6(intCount2).Text = strData.Substring(3, 9)
                ' In/out code "0" shows 入 and "1" shows 退; any other code leaves the cell blank
                ' from the clearing above.
                If (New String(DB_FILE.タイムカード(((iPageNo - 1) * 14) + intCount2).入退)) = "0" Then
                    Label7(intCount2).Text = "入"
                ElseIf (New String(DB_FILE.タイムカード(((iPageNo - 1) * 14) + intCount2).入退)) = "1" Then
                    Label7(intCount2).Text = "退"
                End If
                Label4(intCount2).Text = CStr(DB_FILE.タイムカード(((iPageNo - 1) * 14) + intCount2).端末番号)
                Label5(intCount2).Text = CStr(DB_FILE.タイムカード(((iPageNo - 1) * 14) + intCount2).端末名称)

            End If

        Next

    End Sub

End Class
