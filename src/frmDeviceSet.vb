' Lets the user edit a fixed set of ten terminals kept in the shared 端末 array. On load,
' 端末_TBL_Read fills a checked list. Selecting a row copies that entry into the text boxes, and
' edits to the name and IP address are written straight back into the array. cmdSet checks every
' entry, then writes all ten to the 端末 table of 端末情報.mdb in 端末番号 order and copies addresses and
' check state into IP_adrs and IP_select. cmdPing passes the shown address to frmConnectInf
' through ServerName and reports the result from ComPingFlag.
Option Strict Off
Option Explicit On
Friend Class frmDeviceSet
	Inherits System.Windows.Forms.Form
	
	Private Sub frmDeviceSet_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim i, iNum As Short
        On Error GoTo PRO_ERR

        '端末_TBLをオープンする
        Call DB_FILE.端末_TBL_Read()

        '一旦すべてのチェックをクリアする
        lst端末一覧.Items.Clear()
        ' List item i matches array entry i, which the other handlers rely on when they use
        ' SelectedIndex to index 端末.
        For i = 0 To 9
            '端末一覧に使用端末のチェックと名称をセットする
            lst端末一覧.Items.Add("(" & 端末(i).端末番号 & ") " & 端末(i).端末名称)
            ' Only a flag of "1" marks a terminal as in use; any other value leaves it unchecked.
            If 端末(i).フラグ = "1" Then
                lst端末一覧.SetItemChecked(i, True)
            End If
        Next i
        '端末一覧に使用数をセットする
        For i = 0 To 9
            If lst端末一覧.GetItemChecked(i) Then
                iNum = iNum + 1
            End If
        Next i
        ' The count is taken once at load time; nothing in this form recounts it when checks
        ' change.
        lbl端末件数.Text = CStr(iNum)


        ' Selecting row 0 fires SelectedIndexChanged, which fills the edit boxes with the first
        ' terminal.
        lst端末一覧.SelectedIndex = 0


        Exit Sub

PRO_ERR:
        エラー表示()
        Exit Sub
    End Sub

    Private Sub frmDeviceSet_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub lst端末一覧_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lst端末一覧.SelectedIndexChanged
        Dim i As Short
        i = lst端末一覧.SelectedIndex
        ' Setting these boxes fires their TextChanged handlers, which write the same values back
        ' into 端末(i), so switching rows leaves the array as it was.
        txt端末番号.Text = 端末(i).端末番号
        txt端末名称.Text = 端末(i).端末名称
        txtIPアドレス.Text = 端末(i).IPアドレス
        ' Clears any earlier ping result so it is not shown against a different terminal.
        txtメッセージ.Text = ""
    End Sub


    Private Sub txt端末名称_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt端末名称.TextChanged
        Dim i As Short

        i = 0
        ' Falls back to entry 0 when no row is selected.
        If lst端末一覧.SelectedIndex >= 0 Then
            i = lst端末一覧.SelectedIndex
        End If

        端末(i).端末名称 = txt端末名称.Text
    End Sub

    Private Sub txtIPアドレス_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtIPアドレス.TextChanged
        Dim i As Short

        i = 0
        If lst端末一覧.SelectedIndex >= 0 Then
            i = lst端末一覧.SelectedIndex
        End If
        端末(i).IPアドレス = txtIPアドレス.Text
    End Sub

    Private Sub txtIPアドレス_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtIPアドレス.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Backspace (8) always passes; any other key passes only if it is a digit or a dot. A key
        ' such as "a" becomes 0 and is marked handled, so it never reaches the box.
        If KeyAscii <> 8 Then
            If InStr("0123456789.", Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub


    Private Sub cmdSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSet.Click
        Dim i, ii, iNum As Short

        Dim sAdress() As String

        On Error GoTo PRO_ERR

        '使用数確認（１件も指定されていない場合）
        iNum = 0
        ' The count is taken from the current check state, so it covers any checks changed since
        ' load.
        For i = 0 To 9
            If lst端末一覧.GetItemChecked(i) Then
                iNum = iNum + 1
            End If
        Next i
        If iNum = 0 Then
            MsgBox("端末が指定されていません！" & vbNewLine & "使用する端末にチェックを入れてください。", MsgBoxStyle.Exclamation, "入力エラー")
            Exit Sub
        End If

        '端末名称チェック
        For i = 0 To 9
            ' Name and address checks run on all ten terminals, checked or not. The first failing
            ' entry is selected so its values appear in the boxes.
            If Trim(端末(i).端末名称) = "" Then
                MsgBox("端末名称が空欄の端末があります！" & vbNewLine & "端末名称を入力してください。", MsgBoxStyle.Exclamation, "入力エラー")
                lst端末一覧.SelectedIndex = i
                Exit Sub
            ElseIf Len(Trim(端末(i).端末名称)) > 6 Then
                MsgBox("端末名称で最大文字数を越えている端末があります！" & vbNewLine & "端末名称は６文字以内で入力してください。", MsgBoxStyle.Exclamation, "入力エラー")
                lst端末一覧.SelectedIndex = i
                Exit Sub
            End If

            'IPアドレスチェック
            If Trim(端末(i).IPアドレス) = "" Then
                MsgBox("IPアドレスが空欄の端末があります！" & vbNewLine & "IPアドレスを入力してください。", MsgBoxStyle.Exclamation, "入力エラー")
                lst端末一覧.SelectedIndex = i
                Exit Sub
            End If

            sAdress = Split(Trim(端末(i).IPアドレス), ".")

            If UBound(sAdress) + 1 <> 4 Then
                MsgBox("IPアドレスが規定外のものがあります！" & vbNewLine & "IPアドレスを修正してください。(0.0.0.0 ～ 255.255.255.255)", MsgBoxStyle.Exclamation, "入力エラー")
                lst端末一覧.SelectedIndex = i
                Exit Sub
            End If

            For ii = 0 To UBound(sAdress)
                ' A part that CDbl cannot convert, such as the empty part in "1..2.3", raises an
                ' error that jumps to PRO_ERR instead of showing the range message.
                If CDbl(sAdress(ii)) < 0 Or CDbl(sAdress(ii)) > 255 Then
                    MsgBox("IPアドレスが規定外のものがあります！" & vbNewLine & "IPアドレスを修正してください。(0.0.0.0 ～ 255.255.255.255)", MsgBoxStyle.Exclamation, "入力エラー")
                    lst端末一覧.SelectedIndex = i
                    Exit Sub
                End If
            Next ii
        Next i

        'IPアドレス重複チェック
        For i = 0 To 9
            For ii = i + 1 To 10
                If Trim(端末(i).IPアドレス) = Trim(端末(ii).IPアドレス) Then
                    If lst端末一覧.GetItemChecked(i) And lst端末一覧.GetItemChecked(ii) Then
                        MsgBox("IPアドレスが重複しています！" & vbNewLine & "重複しているIPアドレスを変更してください。", MsgBoxStyle.Exclamation, "入力エラー")

                        Exit Sub
                    End If
                End If
            Next ii
        Next i


        '端末情報.mdb 端末 TABLE
        ' ****** メンバー変数の設定 ******
        dbsmDev = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\data\端末情報.mdb")
        ' Rows are updated by position: the i-th row in 端末番号 order receives 端末(i), so the table
        ' needs at least ten rows in the same order as the array.
        recDev = dbsmDev.OpenRecordset("SELECT * FROM 端末 ORDER BY 端末番号 ASC; ")

        '端末数分のループ
        For i = 0 To 9
            '編集開始
            recDev.Edit()
            '内容の格納
            recDev.Fields(1).Value = Trim(端末(i).端末名称)
            recDev.Fields(2).Value = Trim(端末(i).IPアドレス)
            ' IP_adrs and IP_select are filled only when every check has passed.
            IP_adrs(i) = Trim(端末(i).IPアドレス)

            '使用フラグ
            If lst端末一覧.GetItemChecked(i) Then
                ' Stores the use flag as "1" or "0", the same encoding the load step reads.
                recDev.Fields(3).Value = "1"
                IP_select(i) = "1"
            Else
                recDev.Fields(3).Value = "0"
                IP_select(i) = "0"
            End If
            '更新
            recDev.Update()
            recDev.MoveNext()
        Next i
        recDev.Close()
        ' The form closes only after all ten rows are written; any failed check returns earlier
        ' and leaves it open.
        Me.Close()


        Exit Sub

PRO_ERR:
        エラー表示()
        Exit Sub
    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub CmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
        Call Show_HTMLHelp_ConTextID(GetDesktopWindow, AppHelpFile, 10209)
    End Sub

    Private Sub cmdPing_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPing.Click
        'コントロールをロック
        cmdPing.Enabled = False
        cmdSet.Enabled = False
        cmdCancel.Enabled = False
        cmdHelp.Enabled = False
        lst端末一覧.Enabled = False
        txt端末名称.ReadOnly = True
        txtIPアドレス.ReadOnly = True

        'フォームをモーダル表示
        txtメッセージ.Text = "処理中..."      '** 2006.01.27 メッセージ追加

        ' Backslashes and single quotes in the address are escaped before it goes into ServerName.
        ' The address comes from the text box as currently typed, not from saved data.
        ServerName = Replace(txtIPアドレス.Text, "\", "\\") : ServerName = Replace(ServerName, "'", "\'")

        frmConnectInf.ShowDialog()

        'ロック解除
        cmdPing.Enabled = True
        cmdSet.Enabled = True
        cmdCancel.Enabled = True
        cmdHelp.Enabled = True
        lst端末一覧.Enabled = True
        txt端末名称.ReadOnly = False
        txtIPアドレス.ReadOnly = False
        ' The message depends only on the value of ComPingFlag when the dialog returns.
        If ComPingFlag = True Then
            txtメッセージ.Text = "Ping成功！"   '** 2006.01.27 メッセージ追加
        Else
            txtメッセージ.Text = "Ping失敗！"   '** 2006.01.27 メッセージ追加
        End If
    End Sub

End Class
