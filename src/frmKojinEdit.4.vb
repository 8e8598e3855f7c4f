' Drives the per-person punch-card editor, where rows 0 to 31 each hold one day's four punch times
' (入1, 退1, 入2, 退2) and its computed hours. KojinEdit_Start lays out the rows, loads the selected
' person's card, shows the calculated result, and seeds the 打刻_Edit working copy from 打刻. KojinPos
' picks the person: values below 対象個人数 index 個人 and the タイムカード table, and higher values index
' 名寄せ个人 offset by 対象個人数 and the 名寄せタイムカード table. KojinEdit_check first lets pending field
' validation run through a focus change, then calls KojinEdit_Save, which copies 打刻_Edit back into
' 打刻 and rewrites the stored punches for days with a red box. ChangeFlag gates the save, and
' EditError carries validation failure from the Leave handlers to the check.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class frmKojinEdit
    Inherits System.Windows.Forms.Form

#Region "打刻入力"
    ''' <summary>
    ''' Limits a 退2 box to at most four digits, with Backspace always allowed; any other key is
    ''' swallowed.
    ''' </summary>
    Private Sub txt退2_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txt退2.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Index As Short = txt退2.GetIndex(eventSender)
        With txt退2.Item(Index)
            Select Case KeyAscii
                Case Keys.Back
                Case Else
                    ' Counts the characters that would remain after typing replaces the selection.
                    ' With "1234" and nothing selected, 4 - 0 = 4, so the key is refused. With two
                    ' characters selected, 4 - 2 = 2, so the key is accepted.
                    If KeyAscii < 48 Or KeyAscii > 57 Or Len(.Text) - .SelectionLength >= 4 Then KeyAscii = 0
            End Select
        End With
        ' A rejected key arrives here as Chr(0) and is also marked Handled, so the TextBox never
        ' inserts it.
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' Validates the box being left. A nonzero result from txt退2_Adjust is kept in EditError and
    ''' keeps focus on the box, and KojinEdit_check reads EditError after forcing this event to run.
    ''' </summary>
    Private Sub txt退2_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles txt退2.Leave
        Dim Index As Short = txt退2.GetIndex(eventSender)
        ' EditError is overwritten on every leave, so only the most recently left box's result
        ' counts.
        EditError = txt退2_Adjust(Index)
        If EditError <> 0 Then
            txt退2(Index).Focus()
        Else
            EditFlag = 0
        End If
    End Sub
    Private Sub txt退2_MouseUp(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txt退2.MouseUp
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        Dim Index As Short = txt退2.GetIndex(eventSender)
        With txt退2.Item(Index)
            ' Selects the whole text on any mouse release, so the next digits typed replace the
            ' time instead of being added to it.
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
        End With
    End Sub
    ''' <summary>
    ''' Returns the nonzero code from 打刻カード日付_Set unchanged, before any row is touched. Otherwise it
    ''' formats every one of the 32 rows and returns 0. A nonzero 年 marks a row as a real day; any
    ''' other row is disabled and cleared.
    ''' </summary>
    Private Function 打刻カード_Init() As Short
        Dim idx, Ret As Short
        Ret = 打刻カード日付_Set()
        If Ret Then Return (Ret)
        ' Rows run from 0 to 31 inclusive, so 32 rows in all; カード面表示 splits them into two faces of
        ' 16.
        For idx = 0 To 31
            With 打刻日付(idx)
                If .年 Then
                    Select Case 打刻日付(idx).休日指定
                        ' These are OLE colours in BGR order, so &HFF is red. Other days take the
                        ' system window background colour.
                        Case "休日" : lbl曜日(idx).BackColor = System.Drawing.ColorTranslator.FromOle(&HFF&)
                        Case "法定外" : lbl曜日(idx).BackColor = System.Drawing.ColorTranslator.FromOle(&HFF9090)
                        Case "特日" : lbl曜日(idx).BackColor = System.Drawing.ColorTranslator.FromOle(&HCC99&)
                        Case Else : lbl曜日(idx).BackColor = System.Drawing.SystemColors.Window
                    End Select
                    ' Zero-pads the date with a leading space, so year 2024, month 3, day 5
                    ' becomes " 2024年03月05日".
                    lbl日付(idx).Text = " " & VB6.Format(.年, "0000") & "年" & VB6.Format(.月, "00") & "月" & VB6.Format(.日, "00") & "日"
                    ' Builds the date from its parts only to get Weekday's 1 to 7 value, which
                    ' Calculate.Youbi turns into the label text.
                    lbl曜日(idx).Text = Calculate.Youbi(Weekday(CDate(.年 & "/" & .月 & "/" & .日)))

                    ' Dated rows stay read-only while there is nobody to edit, that is while
                    ' 全対象個人数 is 0.
                    If DB_FILE.全対象個人数 > 0 Then
                        txt入1(idx).Enabled = True
                        txt退1(idx).Enabled = True
                        txt入2(idx).Enabled = True
                        txt退2(idx).Enabled = True
                    Else
                        txt入1(idx).Enabled = False
                        txt退1(idx).Enabled = False
                        txt入2(idx).Enabled = False
                        txt退2(idx).Enabled = False
                    End If

                Else
                    ' Undated rows, such as days past the end of a short period, lose both input
                    ' and every computed label, so nothing from an earlier person or period is
                    ' left showing.
                    txt入1(idx).Enabled = False
                    txt退1(idx).Enabled = False
                    txt入2(idx).Enabled = False
                    txt退2(idx).Enabled = False
                    txt入1(idx).Text = ""
                    txt退1(idx).Text = ""
                    txt入2(idx).Text = ""
                    txt退2(idx).Text = ""
                    lbl日付(idx).Text = ""
                    lbl就業(idx).Text = ""
                    lbl遅早(idx).Text = ""
                    lbl残業(idx).Text = ""
                    lbl早出(idx).Text = ""
                    lbl深夜(idx).Text = ""
                    lbl休日(idx).Text = ""
                    lbl法定外(idx).Text = ""
                    lbl合計(idx).Text = ""
                End If
            End With
        Next
        Ret = 0
        Return (Ret)
    End Function
    ''' <summary>
    ''' Recomputes the loaded card and refreshes the screen. The person's 区分 is passed to 打刻カード_計算,
    ''' which fills 打刻, 勤務データ and the 回数 and 合計 totals read below.
    ''' </summary>
    Private Sub 打刻カード_計算表示()
        Dim idx, Ret As Short
        ' Same split as in KojinEdit_Start: an index at or above 対象個人数 refers to the 名寄せ list.
        If KojinPos < 対象個人数 Then
            Ret = CShort(DB_FILE.個人(KojinPos).区分)
        Else
            Ret = CShort(名寄せ個人(KojinPos - 対象個人数).区分)
        End If
        Call 打刻カード_計算(Ret)
        For idx = 0 To 31
            ' Only dated rows are refreshed; undated rows keep the blank state set by 打刻カード_Init.
            If 打刻日付(idx).年 Then
                txt入1(idx).Text = 打刻(idx).入1打刻データ
                ' Resetting every box to black also clears the red marks that KojinEdit_Save uses
                ' to decide which days to write back.
                txt入1(idx).ForeColor = System.Drawing.Color.Black     '(入力) 元々黒
                txt退1(idx).Text = 打刻(idx).退1打刻データ
                txt退1(idx).ForeColor = System.Drawing.Color.Black     '(入力) 元々黒
                txt入2(idx).Text = 打刻(idx).入2打刻データ
                txt入2(idx).ForeColor = System.Drawing.Color.Black     '(入力) 元々黒
                txt退2(idx).Text = 打刻(idx).退2打刻データ
                txt退2(idx).ForeColor = System.Drawing.Color.Black     '(入力) 元々黒
                With 勤務データ(idx)
                    lbl就業(idx).Text = Func_Clock(.就業時間)
                    lbl遅早(idx).Text = Func_Clock(.遅早時間)
                    lbl残業(idx).Text = Func_Clock(.残業時間)
                    lbl早出(idx).Text = Func_Clock(.早出時間)
                    lbl深夜(idx).Text = Func_Clock(.深夜時間)
                    lbl休日(idx).Text = Func_Clock(.休日時間)
                    lbl法定外(idx).Text = Func_Clock(.法定外時間)
                    lbl合計(idx).Text = Func_Clock(.勤務時間)
                End With
            End If
        Next
        ' Counts are assigned as they are, while hour totals go through Func_Clock計 rather than
        ' Func_Clock, which is used for the per-day cells.
        lbl就業_回数.Text = 就業_回数
        lbl遅早_回数.Text = 遅早_回数
        lbl残業_回数.Text = 残業_回数
        lbl早出_回数.Text = 早出_回数
        lbl深夜_回数.Text = 深夜_回数
        lbl休日_回数.Text = 休日_回数
        lbl法定外_回数.Text = 法定外_回数
        lbl勤務_回数.Text = 勤務_回数
        lbl就業_合計.Text = Func_Clock計(就業_合計)
        lbl遅早_合計.Text = Func_Clock計(遅早_合計)
        lbl残業_合計.Text = Func_Clock計(残業_合計)
        lbl早出_合計.Text = Func_Clock計(早出_合計)
        lbl深夜_合計.Text = Func_Clock計(深夜_合計)
        lbl休日_合計.Text = Func_Clock計(休日_合計)
        lbl法定外_合計.Text = Func_Clock計(法定外_合計)
        lbl勤務_合計.Text = Func_Clock計(勤務_合計)
    End Sub
#End Region

    ''' <summary>
    ''' Shows one 16-row face of the sheet. When カード面 is True, picSheet is moved up 4320 twips to
    ''' show rows 16 to 31; otherwise rows 0 to 15 are shown. Tab stops are enabled only on the
    ''' visible face.
    ''' </summary>
    Private Sub カード面表示()
        Dim i As Short
        If カード面 Then
            picSheet.Top = VB6.TwipsToPixelsY(-4320)    '拡大しない時
            For i = 0 To 15
                txt入1(i).TabStop = False
                txt退1(i).TabStop = False
                txt入2(i).TabStop = False
                txt退2(i).TabStop = False
            Next i
            For i = 16 To 31
                txt入1(i).TabStop = True
                txt退1(i).TabStop = True
                txt入2(i).TabStop = True
                txt退2(i).TabStop = True
            Next i
            ' Looks for the first dated row on the visible face. If none is found, the For loop
            ' leaves i one past its end, so i is 32 here and 16 in the other branch.
            For i = 16 To 31
                If 打刻日付(i).年 Then Exit For
            Next i
        Else
            picSheet.Top = 0

            For i = 16 To 31
                txt入1(i).TabStop = False
                txt退1(i).TabStop = False
                txt入2(i).TabStop = False
                txt退2(i).TabStop = False
            Next i
            For i = 0 To 15
                txt入1(i).TabStop = True
                txt退1(i).TabStop = True
                txt入2(i).TabStop = True
                txt退2(i).TabStop = True
            Next i
            For i = 0 To 15
                If 打刻日付(i).年 Then Exit For '日付が存在
            Next i
        End If
        ' A negative EditYPos leaves the edit position alone. Otherwise the cursor moves to column
        ' 0 of the row found above.
        If EditYPos >= 0 Then
            EditXPos = 0
            EditYPos = i
        End If
    End Sub
    ''' <summary>
    ''' Order matters here: Init enables or clears the rows, Load fills 打刻, 計算表示 shows the result,
    ''' and only then is 打刻_Edit seeded. With nobody to edit, loading is skipped but the face is
    ''' still laid out.
    ''' </summary>
    Public Sub KojinEdit_Start()
        Call 打刻カード_Init()
        If 全対象個人数 > 0 Then
            If KojinPos < 対象個人数 Then
                Call 打刻カード_Load(個人(KojinPos).ＩＤ)
            Else
                Call 名寄せ_打刻カード_Load(名寄せ個人(KojinPos - 対象個人数).ＩＤ)
            End If

            Call 打刻カード_計算表示()
            ' 打刻_Edit starts equal to 打刻 for all 32 rows; KojinEdit_Save later copies it back the
            ' other way.
            For i As Short = 0 To 31
                打刻_Edit(i).入1打刻データ = 打刻(i).入1打刻データ
                打刻_Edit(i).退1打刻データ = 打刻(i).退1打刻データ
                打刻_Edit(i).入2打刻データ = 打刻(i).入2打刻データ
                打刻_Edit(i).退2打刻データ = 打刻(i).退2打刻データ
            Next i
        End If
        カード面表示()
    End Sub

    ''' <summary>
    ''' Returns -1 when validation failed and 0 otherwise, without checking whether the user
    ''' cancelled the save.
    ''' </summary>
    Public Function KojinEdit_check(ByRef checkType As Short) As Short
        KojinEdit_check = 0
        EditError = 0
        ' With checkType 0, moving focus to cmdReCalc and pumping messages makes the focused box's
        ' Leave handler run now, so EditError reflects that box before it is tested.
        If checkType = 0 Then
            cmdReCalc.Focus()
            System.Windows.Forms.Application.DoEvents()
        End If

        If EditError <> 0 Then
            KojinEdit_check = -1
            Exit Function
        End If

        Call KojinEdit_Save(True)
        ' Cleared even when the user answered No in KojinEdit_Save, so the same edits are not
        ' offered for saving again.
        ChangeFlag = False
    End Function

    ''' <summary>
    ''' Returns 1 when the user declines the prompt and 0 otherwise. Nothing happens unless
    ''' ChangeFlag is set, and saveKaku False saves without asking.
    ''' </summary>
    Private Function KojinEdit_Save(ByRef saveKaku As Boolean) As Short
        Dim d As Short
        Dim dataStr As String
        KojinEdit_Save = 0

        If ChangeFlag Then  '変更フラグが立っているときのみ実行
            If saveKaku = True Then '消されていない時
                Dim answer As Integer = MsgBox("変更した時刻を保存します。よろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "個人修正")
                ' 7 is the MsgBox result for No.
                If answer = 7 Then KojinEdit_Save = 1 : Exit Function
            End If
            For d = 0 To 31
                With 打刻日付(d)
                    ' For every dated day, all four edited punches go back into 打刻. The database
                    ' is only rewritten for days where at least one box has a red fore colour.
                    If .年 Then 'この日のデータ時処理する事を条件に加える
                        打刻(d).入1打刻データ = 打刻_Edit(d).入1打刻データ
                        打刻(d).退1打刻データ = 打刻_Edit(d).退1打刻データ
                        打刻(d).入2打刻データ = 打刻_Edit(d).入2打刻データ
                        打刻(d).退2打刻データ = 打刻_Edit(d).退2打刻データ

                        If System.Drawing.ColorTranslator.ToOle(txt入1(d).ForeColor) = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Red) _
                             Or System.Drawing.ColorTranslator.ToOle(txt退1(d).ForeColor) = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Red) _
                             Or System.Drawing.ColorTranslator.ToOle(txt入2(d).ForeColor) = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Red) _
                             Or System.Drawing.ColorTranslator.ToOle(txt退2(d).ForeColor) = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Red) Then

                            'DB タイムカードからこの日付のデータを削除
                            If KojinPos < 対象個人数 Then
                                ' The day's stored punches for this ID are deleted and then
                                ' rebuilt from the four values. Month and day are zero-padded, so
                                ' March 5 matches '03' and '05', and single quotes in the ID are
                                ' doubled.
                                mySQL = " delete * from タイムカード where 月 = '" & VB6.Format(打刻日付(d).月, "00") & "' AND 日 = '" & VB6.Format(打刻日付(d).日, "00") & "' AND IDコード = '" & Replace(個人(KojinPos).ＩＤ, "'", "''") & "';"
                                DB_FILE.dbsmMon.Execute(mySQL)

                                '入１のデータがあればタイムカードに追加
                                If 打刻(d).入1打刻データ <> "  :  " Then
                                    dataStr = 打刻(d).入1打刻データ

                                    ' A punch equal to "  :  " counts as empty and is not
                                    ' inserted. For "08:30", characters 1 to 2 give 時 '08' and
                                    ' characters 4 to 5 give 分 '30', with 秒 '0'. Entries store 入退
                                    ' '0' and exits store '1'.
                                    mySQL = " INSERT INTO タイムカード (月,日,時,分,秒,IDコード,入退,異例コード,CR) " & _
                                        "VALUES ('" & VB6.Format(打刻日付(d).月, "00") & "' ,'" & VB6.Format(打刻日付(d).日, "00") & "' ,'" & Replace(Mid(dataStr, 1, 2), "'", "''") & "' ,'" & Replace(Mid(dataStr, 4, 2), "'", "''") & "' ,'0','" & Replace(個人(KojinPos).ＩＤ, "'", "''") & "' ,'0' ,'00' ,'0');"
                                    DB_FILE.dbsmMon.Execute(mySQL)
                                End If

                                '退１のデータがあればタイムカードに追加
                                If 打刻(d).退1打刻データ <> "  :  " Then
                                    dataStr = 打刻(d).退1打刻データ

                                    mySQL = " INSERT INTO タイムカード (月,日,時,分,秒,IDコード,入退,異例コード,CR) " & _
                                        "VALUES ('" & VB6.Format(打刻日付(d).月, "00") & "' ,'" & VB6.Format(打刻日付(d).日, "00") & "' ,'" & Replace(Mid(dataStr, 1, 2), "'", "''") & "' ,'" & Replace(Mid(dataStr, 4, 2), "'", "''") & "' ,'0','" & Replace(個人(KojinPos).ＩＤ, "'", "''") & "' ,'1' ,'00' ,'0');"
                                    DB_FILE.dbsmMon.Execute(mySQL)
                                End If

                                '入２のデータがあればタイムカードに追加
                                If 打刻(d).入2打刻データ <> "  :  " Then
                                    dataStr = 打刻(d).入2打刻データ

                                    ' 入2 is stored as an entry, 入退 '0', with 異例コード '04'; the other
                                    ' three punches use '00'.
                                    mySQL = " INSERT INTO タイムカード (月,日,時,分,秒,IDコード,入退,異例コード,CR) " & _
                                        "VALUES ('" & VB6.Format(打刻日付(d).月, "00") & "' ,'" & VB6.Format(打刻日付(d).日, "00") & "' ,'" & Replace(Mid(dataStr, 1, 2), "'", "''") & "' ,'" & Replace(Mid(dataStr, 4, 2), "'", "''") & "' ,'0','" & Replace(個人(KojinPos).ＩＤ, "'", "''") & "' ,'0' ,'04' ,'0');"
                                    DB_FILE.dbsmMon.Execute(mySQL)
                                End If

                                '退２のデータがあればタイムカードに追加
                                If 打刻(d).退2打刻データ <> "  :  " Then
                                    dataStr = 打刻(d).退2打刻データ

                                    mySQL = " INSERT INTO タイムカード (月,日,時,分,秒,IDコード,入退,異例コード,CR) " & _
                                        "VALUES ('" & VB6.Format(打刻日付(d).月, "00") & "' ,'" & VB6.Format(打刻日付(d).日, "00") & "' ,'" & Replace(Mid(dataStr, 1, 2), "'", "''") & "' ,'" & Replace(Mid(dataStr, 4, 2), "'", "''") & "' ,'0','" & Replace(個人(KojinPos).ＩＤ, "'", "''") & "' ,'1' ,'00' ,'0');"
                                    DB_FILE.dbsmMon.Execute(mySQL)
                                End If
                            Else
                                ' Merged-list persons get the same delete-then-insert rewrite in
                                ' 名寄せタイムカード, keyed by 名寄せ個人's ID.
                                mySQL = " delete * from 名寄せタイムカード where 月 = '" & VB6.Format(打刻日付(d).月, "00") & "' AND 日 = '" & VB6.Format(打刻日付(d).日, "00") & "' AND IDコード = '" & Replace(名寄せ個人(KojinPos - 対象個人数).ＩＤ, "'", "''") & "';"
                                DB_FILE.dbsmMon.Execute(mySQL)

                                '入１のデータがあればタイムカードに追加
                                If 打刻(d).入1打刻データ <> "  :  " Then
                                    dataStr = 打刻(d).入1打刻データ

                                    mySQL = " INSERT INTO 名寄せタイムカード (月,日,時,分,秒,IDコード,入退,異例コード,CR) " & _
                                        "VALUES ('" & VB6.Format(打刻日付(d).月, "00") & "' ,'" & VB6.Format(打刻日付(d).日, "00") & "' ,'" & Replace(Mid(dataStr, 1, 2), "'", "''") & "' ,'" & Replace(Mid(dataStr, 4, 2), "'", "''") & "' ,'0','" & Replace(名寄せ個人(KojinPos - 対象個人数).ＩＤ, "'", "''") & "' ,'0' ,'00' ,'0');"
                                    DB_FILE.dbsmMon.Execute(mySQL)
                                End If

                                '退１のデータがあればタイムカードに追加
                                If 打刻(d).退1打刻データ <> "  :  " Then
                                    dataStr = 打刻(d).退1打刻データ

                                    mySQL = " INSERT INTO 名寄せタイムカード (月,日,時,分,秒,IDコード,入退,異例コード,CR) " & _
                                        "VALUES ('" & VB6.Format(打刻日付(d).月, "00") & "' ,'" & VB6.Format(打刻日付(d).日, "00") & "' ,'" & Replace(Mid(dataStr, 1, 2), "'", "''") & "' ,'" & Replace(Mid(dataStr, 4, 2), "'", "''") & "' ,'0','" & Replace(名寄せ個人(KojinPos - 対象個人数).ＩＤ, "'", "''") & "' ,'1' ,'00' ,'0');"
                                    DB_FILE.dbsmMon.Execute(mySQL)
                                End If

                                '入２のデータがあればタイムカードに追加
                                If 打刻(d).入2打刻データ <> "  :  " Then
                                    dataStr = 打刻(d).入2打刻データ

                                    mySQL = " INSERT INTO 名寄せタイムカード (月,日,時,分,秒,IDコード,入退,異例コード,CR) " & _
                                        "VALUES ('" & VB6.Format(打刻日付(d).月, "00") & "' ,'" & VB6.Format(打刻日付(d).日, "00") & "' ,'" & Replace(Mid(dataStr, 1, 2), "'", "''") & "' ,'" & Replace(Mid(dataStr, 4, 2), "'", "''") & "' ,'0','" & Replace(名寄せ個人(KojinPos - 対象個人数).ＩＤ, "'", "''") & "' ,'0' ,'04' ,'0');"
                                    DB_FILE.dbsmMon.Execute(mySQL)
                                End If

                                '退２のデータがあればタイムカードに追加
                                If 打刻(d).退2打刻データ <> "  :  " Then
                                    dataStr = 打刻(d).退2打刻データ

                                    mySQL = " INSERT INTO 名寄せタイムカード (月,日,時,分,秒,IDコード,入退,異例コード,CR) " & _
                                        "VALUES ('" & VB6.Format(打刻日付(d).月, "00") & "' ,'" & VB6.Format(打刻日付(d).日, "00") & "' ,'" & Replace(Mid(dataStr, 1, 2), "'", "''") & "' ,'" & Replace(Mid(dataStr, 4, 2), "'", "''") & "' ,'0','" & Replace(名寄せ個人(KojinPos - 対象個人数).ＩＤ, "'", "''") & "' ,'1' ,'00' ,'0');"
                                    DB_FILE.dbsmMon.Execute(mySQL)
                                End If
                            End If

                        End If
                    End If
                End With
            Next d

            ' Reached only after the days are processed; a declined prompt returns before this
            ' line and leaves ChangeFlag set.
            ChangeFlag = False
        End If
    End Function
End Class
