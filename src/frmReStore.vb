' Restores month database files from a backup folder the user picks, in one of three modes: the
' current month only, every backup found in the folder, or a month range chosen in two combo
' boxes. Load fills both combo boxes from the ??????excite.mdb files in the application's data
' folder, and the option-button handlers call DspChange so the boxes appear only in range mode.
' cmdOk closes the shared month database DB_FILE.dbsmMon and copies each backup over its
' data-folder counterpart. It then reopens the database for Syori_NenTuki_moto and saves the
' chosen folder in DB_FILE.起動 and in the 起動 table. The combo handler keeps the start index no
' greater than the end index, which the range loops rely on.
Option Strict Off
Option Explicit On

Friend Class frmReStore
    Inherits System.Windows.Forms.Form
    '用途    :復元する場所の設定

    Private Sub cbo月範囲_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo月範囲.SelectedIndexChanged
        ' GetIndex tells which box of the cbo月範囲 array raised the event: 0 is the start month, 1
        ' is the end month.
        Dim Index As Short = cbo月範囲.GetIndex(eventSender)
        If Index = 0 Then
            ' Moving the start past the end drags the end along, e.g. start set to 3 while end is
            ' 1 makes end 3. Setting SelectedIndex fires this handler again for the other box, but
            ' its test is then false, so it stops there.
            If cbo月範囲(1).SelectedIndex < cbo月範囲(0).SelectedIndex Then
                cbo月範囲(1).SelectedIndex = cbo月範囲(0).SelectedIndex
            End If
        ElseIf Index = 1 Then
            ' Mirror rule: moving the end before the start pulls the start back to it.
            If cbo月範囲(0).SelectedIndex > cbo月範囲(1).SelectedIndex Then
                cbo月範囲(0).SelectedIndex = cbo月範囲(1).SelectedIndex
            End If
        End If

    End Sub

    Private Sub CmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
        ' Opens the help file at context id 10211, owned by the desktop window.
        htmlHelp.Show_HTMLHelp_ConTextID(GetDesktopWindow, AppHelpFile, 10211)

    End Sub

    Private Sub cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOk.Click
        Dim myFileName As String
        Dim Fst_Point As Short
        Dim End_Point As Short
        Dim Fst_Index As Short
        Dim End_Index As Short
        Dim myTukiName As String
        Dim Syori_NenTuki_toshi As String
        Dim myFindFile As String
        Dim myMsg As String
        Dim myMsgAns As Integer
        Dim myPath As String
        Dim myClose As Boolean

        ' Both are set before On Error so the handler sees a known state if an error comes early.
        myPath = ""
        myClose = False
        On Error GoTo MYERR
        If opt当月.Checked = True Then
            ' The dialog opens at the last restore folder; an empty result skips this branch.
            myFileName = BrowseFolder(Handle.ToInt32, DB_FILE.起動.リストアpath, "リストアするファイルを読み込むフォルダを選択してください")

            If myFileName <> "" Then
                ' The folder may or may not end in a backslash, and both branches build the same
                ' path, e.g. D:\bk and 202405 give D:\bk\202405excite100bk.mdb.
                If Microsoft.VisualBasic.Right$(Microsoft.VisualBasic.Trim(myFileName), 1) = "\" Then
                    myMsg = myFileName & Syori_NenTuki_moto & "excite100bk.mdb"
                Else
                    myMsg = myFileName & "\" & Syori_NenTuki_moto & "excite100bk.mdb"
                End If
                ' The target is the live file in the data folder with the same six-character
                ' prefix, without 100bk.
                myPath = My.Application.Info.DirectoryPath & "\data\" & Syori_NenTuki_moto & "excite.mdb"

                If Dir(myMsg, 0) <> "" Then
                    myMsgAns = MsgBox("リストア（復元）現在のデータは失われます。", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "リストア")
                    ' 7 is the MsgBox result for No.
                    If myMsgAns = 7 Then
                        Exit Sub
                    End If
                Else
                    MsgBox("ファイルが見つかりません", , "リストア")
                    Exit Sub
                End If

                ' myClose is set before Close so that the error handler reopens the database.
                myClose = True
                '元のデータベースをクローズ
                DB_FILE.dbsmMon.Close()
                'ＤＢクローズしてから
                'バックアップファイルを上書きコピー
                FileCopy(myMsg, myPath)

                ' Reopened from the path just overwritten, so dbsmMon now reads the restored data.
                DB_FILE.dbsmMon = DAODBEngine_definst.OpenDatabase(myPath)
                myClose = False

                '起動マスターの復元パス更新
                DB_FILE.起動.リストアpath = myFileName
                ' Single quotes are doubled so a folder name containing one stays inside the SQL
                ' literal. With no WHERE clause, every row of 起動 gets the path.
                DB_FILE.mySQL = " update 起動 set リストアpath =  '" & Replace(myFileName, "'", "''") & "' "
                DB_FILE.dbsmMst.Execute(mySQL)
                MsgBox("リストアを正常終了しました。", , "リストア")
            End If
        End If
        If opt全データ.Checked = True Then
            myFileName = BrowseFolder(Handle.ToInt32, DB_FILE.起動.リストアpath, "リストアするファイルを読み込むフォルダを選択してください")
            If myFileName <> "" Then

                If Microsoft.VisualBasic.Right$(Microsoft.VisualBasic.Trim(myFileName), 1) = "\" Then
                    ' Each ? matches one character, so the six characters cut off by Left(…, 6)
                    ' are the prefix of the first match.
                    myFindFile = myFileName & "??????excite100bk.mdb"
                    ' Dir returns only the file name of the first match, not its folder.
                    myTukiName = Dir(myFindFile, 0)
                    Syori_NenTuki_toshi = Microsoft.VisualBasic.Left(myTukiName, 6)
                    myMsg = myFileName & Syori_NenTuki_toshi & "excite100bk.mdb"

                Else
                    myFindFile = myFileName & "\??????excite100bk.mdb"
                    myTukiName = Dir(myFindFile, 0)
                    Syori_NenTuki_toshi = Microsoft.VisualBasic.Left(myTukiName, 6)
                    myMsg = myFileName & "\" & Syori_NenTuki_toshi & "excite100bk.mdb"
                End If
                myPath = My.Application.Info.DirectoryPath & "\data\" & Syori_NenTuki_toshi & "excite.mdb"

                ' With no match Dir returns an empty string, and the branch ends before the
                ' database is closed.
                If Dir(myFindFile, 0) <> "" Then
                    myMsgAns = MsgBox("リストア（復元）現在のデータは失われます。", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "リストア")
                    If myMsgAns = 7 Then
                        Exit Sub
                    End If
                Else
                    MsgBox("ファイルが見つかりません", , "リストア")
                    Exit Sub
                End If
                ' Calling Dir with the pattern again restarts the search, so the Dir() calls in
                ' the loop return the second match onward.
                myTukiName = Dir(myFindFile, 0)
                Syori_NenTuki_toshi = Microsoft.VisualBasic.Left(myTukiName, 6)

                myClose = True
                '元のデータベースをクローズ
                DB_FILE.dbsmMon.Close()
                'ＤＢクローズしてから
                'バックアップファイルを上書きコピー
                FileCopy(myMsg, myPath)
                'ファイル取得
                Do Until myTukiName = ""
                    ' Dir() without an argument continues the last pattern and returns an empty
                    ' string when no match is left, which ends the loop.
                    myTukiName = Dir()
                    If myTukiName <> "" Then
                        Syori_NenTuki_toshi = Microsoft.VisualBasic.Left(myTukiName, 6)
                        myPath = My.Application.Info.DirectoryPath & "\data\" & Syori_NenTuki_toshi & "excite.mdb"
                        If Microsoft.VisualBasic.Right$(Microsoft.VisualBasic.Trim(myFileName), 1) = "\" Then
                            myMsg = myFileName & Syori_NenTuki_toshi & "excite100bk.mdb"
                        Else
                            myMsg = myFileName & "\" & Syori_NenTuki_toshi & "excite100bk.mdb"
                        End If
                        FileCopy(myMsg, myPath)
                    End If

                Loop

                ' Syori_NenTuki_toshi was changed by the loop, so the month to reopen is named by
                ' Syori_NenTuki_moto.
                DB_FILE.dbsmMon = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\data\" & Syori_NenTuki_moto & "excite.mdb")
                myClose = False

                '起動マスターの復元パス更新
                DB_FILE.起動.リストアpath = myFileName
                DB_FILE.mySQL = " update 起動 set リストアpath =  '" & Replace(myFileName, "'", "''") & "' "
                DB_FILE.dbsmMst.Execute(mySQL)
                MsgBox("リストアを正常終了しました。", , "リストア")

            End If
        End If
        If opt月範囲.Checked = True Then
            myFileName = BrowseFolder(Handle.ToInt32, DB_FILE.起動.リストアpath, "リストアするファイルを読み込むフォルダを選択してください")

            If myFileName <> "" Then
                'ファイルがあるか、見る
                Fst_Point = cbo月範囲(0).SelectedIndex
                ' The combo handler keeps start ≤ end; were it otherwise, both For loops would run
                ' zero times.
                End_Point = cbo月範囲(1).SelectedIndex
                For Fst_Index = Fst_Point To End_Point
                    ' Box 0's items serve for both loops because Load fills both boxes
                    ' identically.
                    myTukiName = Microsoft.VisualBasic.Compatibility.VB6.GetItemString(cbo月範囲(0), Fst_Index)
                    ' Item text has the form "2024年 05月": Left 4 gives 2024, and Mid from 7 skips
                    ' "年 " to give 05, so the prefix is 202405.
                    Syori_NenTuki_toshi = Microsoft.VisualBasic.Left(myTukiName, 4) & Microsoft.VisualBasic.Mid(myTukiName, 7, 2)
                    If Microsoft.VisualBasic.Right$(Microsoft.VisualBasic.Trim(myFileName), 1) = "\" Then
                        myMsg = myFileName & Syori_NenTuki_toshi & "excite100bk.mdb"
                    Else
                        myMsg = myFileName & "\" & Syori_NenTuki_toshi & "excite100bk.mdb"
                    End If
                    ' Every month is checked before the question and before the database is
                    ' closed, so one missing file stops the restore with nothing copied.
                    If Dir(myMsg, 0) = "" Then
                        MsgBox("ファイルが見つかりません", , "リストア")
                        Exit Sub
                    End If
                Next

                myMsgAns = MsgBox("リストア（復元）現在のデータは失われます。", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "リストア")
                If myMsgAns = 7 Then
                    Exit Sub
                End If

                myClose = True
                '元のデータベースをクローズ
                DB_FILE.dbsmMon.Close()
                'ＤＢクローズしてから
                'バックアップファイルを上書きコピー
                For End_Index = Fst_Point To End_Point
                    ' Same prefix derivation as the checking loop above.
                    myTukiName = Microsoft.VisualBasic.Compatibility.VB6.GetItemString(cbo月範囲(0), End_Index)
                    Syori_NenTuki_toshi = Microsoft.VisualBasic.Left(myTukiName, 4) & Microsoft.VisualBasic.Mid(myTukiName, 7, 2)
                    myPath = My.Application.Info.DirectoryPath & "\data\" & Syori_NenTuki_toshi & "excite.mdb"
                    If Microsoft.VisualBasic.Right$(Microsoft.VisualBasic.Trim(myFileName), 1) = "\" Then
                        myMsg = myFileName & Syori_NenTuki_toshi & "excite100bk.mdb"
                    Else
                        myMsg = myFileName & "\" & Syori_NenTuki_toshi & "excite100bk.mdb"
                    End If
                    FileCopy(myMsg, myPath)
                Next

                ' Reopens the current month regardless of which months the range covered.
                DB_FILE.dbsmMon = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\data\" & Syori_NenTuki_moto & "excite.mdb")
                myClose = False

                '起動マスターの復元パス更新
                DB_FILE.起動.リストアpath = myFileName
                DB_FILE.mySQL = " update 起動 set リストアpath =  '" & Replace(myFileName, "'", "''") & "' "
                DB_FILE.dbsmMst.Execute(mySQL)
                MsgBox("リストアを正常終了しました。", , "リストア")

            End If
        End If
        ' This is reached after a restore, when the folder choice is empty, or when no option is
        ' checked. It is not reached after answering No, after a missing file or after an error.
        ' Dispose, not Close: Mono refuses to close a form while this dialog is modal.
        frmDataInput.Dispose()
        frmKojinEdit.Dispose()
        frmListEdit.Dispose()
        frmFileOut.Dispose()
        frmListPrint.Dispose()
        frmCardSet.Dispose()
        frmSetMenu.Dispose()
        frmMasSet.Dispose()
        frmKubunSet.Dispose()
        frmCalendar.Dispose()
        Me.Close()
        frmSetMenu.Show()
        Exit Sub
MYERR:

        ' The database is reopened only if this call had closed it; an error before the close
        ' leaves it open.
        If myClose = True Then
            DB_FILE.dbsmMon = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\data\" & Syori_NenTuki_moto & "excite.mdb")
        End If
        ' The message carries the error number and description.
        MsgBox("ファイル呼び出しに失敗しました。" & vbCrLf & vbCrLf & _
                   "エラー：(" & Err.Number & ")" & Err.Description, MsgBoxStyle.Exclamation, "リストア")

    End Sub

    Private Sub frmReStore_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo MYERR
        ' Clearing first keeps entries from doubling if the form loads again.
        cbo月範囲(0).Items.Clear()
        cbo月範囲(1).Items.Clear()
        ' Sets the combo visibility from whichever option is already checked.
        DspChange()

        Dim myFileName As String
        Dim myFile As String
        Dim Nen As String
        Dim Tuki As String
        Dim myIndex As Short

        ' The first four characters of each match are read as the year and the next two as the
        ' month.
        myFile = My.Application.Info.DirectoryPath & "\data\" & "??????excite.mdb"
        myFileName = Dir(myFile)
        Nen = Microsoft.VisualBasic.Left(myFileName, 4)
        Tuki = Microsoft.VisualBasic.Mid(myFileName, 5, 2)
        ' The first match is added before the loop. If nothing matches, Dir returns an empty
        ' string, the only item is "年 月", and the loop does not run.
        cbo月範囲(0).Items.Add(Nen & "年 " & Tuki & "月")
        cbo月範囲(1).Items.Add(Nen & "年 " & Tuki & "月")
        ' myIndex counts the items added so the end box can select the last one.
        myIndex = 1

        Do Until myFileName = ""
            myFileName = Dir()
            If myFileName <> "" Then
                Nen = Microsoft.VisualBasic.Left(myFileName, 4)
                Tuki = Microsoft.VisualBasic.Mid(myFileName, 5, 2)
                cbo月範囲(0).Items.Add(Nen & "年 " & Tuki & "月")
                cbo月範囲(1).Items.Add(Nen & "年 " & Tuki & "月")
                myIndex = myIndex + 1
            End If
        Loop
        cbo月範囲(0).SelectedIndex = 0
        ' By default the range runs from the first to the last month found.
        cbo月範囲(1).SelectedIndex = myIndex - 1
        Exit Sub
' Any load error shows a generic message and closes the dialog.
MYERR:
        MsgBox("エラーが発生しました。", MsgBoxStyle.Exclamation)
        Me.Close()
    End Sub

    Private Sub frmReStore_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancel is read and written back unchanged, so closing is never blocked here.
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub opt当月_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt当月.CheckedChanged
        ' With Option Strict Off, Checked is resolved late on the Object sender. Only the button
        ' being switched on calls DspChange, not the one being switched off.
        If eventSender.Checked Then
            DspChange()
        End If
    End Sub

    Private Sub opt全データ_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt全データ.CheckedChanged
        If eventSender.Checked Then
            DspChange()
        End If
    End Sub

    Private Sub opt月範囲_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt月範囲.CheckedChanged
        If eventSender.Checked Then
            DspChange()
        End If
    End Sub

    Private Sub DspChange()

        ' The range boxes and Label1 are visible only in range mode.
        If opt月範囲.Checked = True Then
            cbo月範囲(0).Visible = True
            cbo月範囲(1).Visible = True
            Label1.Visible = True
        Else
            cbo月範囲(0).Visible = False
            cbo月範囲(1).Visible = False
            Label1.Visible = False
        End If

    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        ' Closes without touching the database or any files.
        Me.Close()
    End Sub
End Class
