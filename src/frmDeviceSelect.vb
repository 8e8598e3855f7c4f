' Lets the user confirm a device model and its terminals, recording the outcome in 機種選択ON and
' KisyuInfo.機種タイプ. On load it reads the terminal table, lists all ten terminals with their enabled
' flags, and fixes the model to Calcolo100 with a single locked terminal entry "(01)". Changing
' the model combo re-reads the table and lists only the flagged terminals of that model. The set
' button closes the form only when a known model is chosen and, for the two Calcolo models, at
' least one terminal is checked.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Friend Class frmDeviceSelect
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Set to -1 when a model is accepted, and to 0 on cancel or when no known model is selected.
	''' </summary>
	Public 機種選択ON As Integer

    Private Sub frmDeviceSelect_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim i As Short
        Dim j As Short

        On Error GoTo Err2

        '端末情報の読込み
        Call 端末_TBL_Read()

        lst端末一覧.Items.Clear()
        ' Terminals 0 to 9 are added in order to an emptied list, so item index i matches terminal
        ' i when its check state is set. For example, terminal number 3 named A shows as "(3) A".
        For i = 0 To 9
            lst端末一覧.Items.Add("(" & VB6.Format(端末(i).端末番号) & ") " & 端末(i).端末名称)
            If CStr(端末(i).フラグ) = "1" Then
                lst端末一覧.SetItemChecked(i, True)
            End If
        Next i

        '有効な端末の個数を知る
        j = 0
        For i = 0 To 9
            If lst端末一覧.GetItemChecked(i) Then
                j = j + 1
            End If
        Next i


        lst端末一覧.SelectedIndex = 0

        Label2.Text = "下記の機器情報を収集します。選択は変更できません。"
        txt機種名.Text = "Calcolo100"
        txt機種名.Enabled = False
        lst選択端末一覧.Items.Clear()
        lst選択端末一覧.Items.Add("(01)")
        ' Selecting the item raises the SelectedIndexChanged handler, which unchecks every item,
        ' so the check must be set after the selection.
        lst選択端末一覧.SetSelected(0, True)
        lst選択端末一覧.SetItemChecked(0, True)
        lst選択端末一覧.Enabled = False
        Exit Sub

Err2:
        エラー表示()
    End Sub

    ''' <summary>
    ''' Cancel is written back unchanged, so closing is never blocked here.
    ''' </summary>
    Private Sub frmDeviceSelect_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        eventArgs.Cancel = Cancel
    End Sub
	
    Private Sub cmdSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSet.Click

        Dim result As System.Windows.Forms.DialogResult

        '機種によって選択できる端末制限
        Dim 選択端末数 As Integer = -1
        ' Option Strict Off lets the Object SelectedItem be compared directly with a string.
        If txt機種名.SelectedItem = "CalcoloUSB" Then
            機種選択ON = -1
            KisyuInfo.機種タイプ = 0
            If lst選択端末一覧.CheckedItems.Count < 1 Then
                選択端末数 = 0
            Else
                Me.Close()
            End If
        ElseIf txt機種名.SelectedItem = "STR-7500RF" Then
            機種選択ON = -1
            KisyuInfo.機種タイプ = 1
            ' STR-7500RF closes without a terminal check, because its terminals are listed in the
            ' second list and all of them are checked.
            Me.Close()
        ElseIf txt機種名.SelectedItem = "Calcolo100" Then
            機種選択ON = -1
            KisyuInfo.機種タイプ = 2
            If lst選択端末一覧.CheckedItems.Count < 1 Then
                選択端末数 = 0
            Else
                Me.Close()
            End If
        Else
            機種選択ON = 0

            result = MessageBox.Show("対象機種を選択して下さい。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

        If 選択端末数 = 0 Then
            result = MessageBox.Show("対象機種の端末を1つ選択して下さい。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        機種選択ON = 0
		Me.Close()
	End Sub
	
    Private Sub CmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
        Call Show_HTMLHelp_ConTextID(GetDesktopWindow(), AppHelpFile, 10203)
    End Sub


    ''' <summary>
    ''' Each model change clears both lists before refilling them, so entries from the previous
    ''' model do not remain.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt機種名.SelectedIndexChanged

        '端末情報の読込み
        Call 端末_TBL_Read()

        lst選択端末一覧.Items.Clear()
        lst選択端末一覧2.Items.Clear()

        If txt機種名.Text = "STR-7500RF" Then
            lst選択端末一覧.Visible = False
            lst選択端末一覧2.Visible = True
            Label1.Visible = True

            For ii As Short = 0 To 9
                If 端末(ii).機種名 = "STR-7500RF" And CStr(端末(ii).フラグ) = "1" Then
                    lst選択端末一覧2.Items.Add("(" & 端末(ii).端末番号 & ") " & 端末(ii).端末名称)
                End If
            Next
            ' Every listed STR-7500RF terminal is checked, so all flagged terminals of that model
            ' are taken together.
            For i As Short = 0 To lst選択端末一覧2.Items.Count - 1
                lst選択端末一覧2.SetItemChecked(i, True)
            Next i
        ElseIf txt機種名.Text = "CalcoloUSB" Then
            lst選択端末一覧.Visible = True
            lst選択端末一覧2.Visible = False
            Label1.Visible = False

            For ii As Short = 0 To 9
                If 端末(ii).機種名 = "CalcoloUSB" And CStr(端末(ii).フラグ) = "1" Then
                    lst選択端末一覧.Items.Add("(" & 端末(ii).端末番号 & ") " & 端末(ii).端末名称)
                End If
            Next

        ElseIf txt機種名.Text = "Calcolo100" Then
            lst選択端末一覧.Visible = True
            lst選択端末一覧2.Visible = False
            Label1.Visible = False

            For ii As Short = 0 To 9
                If 端末(ii).機種名 = "Calcolo100" And CStr(端末(ii).フラグ) = "1" Then
                    lst選択端末一覧.Items.Add("(" & 端末(ii).端末番号 & ") " & 端末(ii).端末名称)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Any selection change clears all check marks. This means a click that also toggles a check
    ''' can leave nothing checked, and the set button then reports the missing terminal.
    ''' </summary>
    Private Sub lst選択端末一覧_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst選択端末一覧.SelectedIndexChanged

        Dim count As Integer

        count = lst選択端末一覧.Items.Count
        For i As Integer = 0 To count - 1
            lst選択端末一覧.SetItemChecked(i, False)
        Next i

    End Sub
End Class
