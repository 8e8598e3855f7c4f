' Validates and stores hand-edited clock times for one row of the personal edit form. The four
' text-box arrays 入1, 退1, 入2 and 退2 share a row index with the 打刻_Edit array. Each Adjust function
' normalises its own box to "hh:mm" and rejects times outside 00:00–71:59. It then calls
' txt入退_RangeCheck, which reads all four boxes of the same row. On rejection the box is restored
' from 打刻_Edit and Index + 1 is returned; on success a changed value is written back to 打刻_Edit,
' the box turns red, ChangeFlag is set and 0 is returned.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmKojinEdit
    Inherits System.Windows.Forms.Form
#Region "Fields"
    '打刻＿Editを動的配列化
#End Region
#Region "Methods"
    'UPGRADE_WARNING: TextBoxArray プロパティは、配列を格納する場合があります。フィクスチャを付け加えてください。 次回クリック時。
#Region "入1"
    ''' <summary>
    ''' Returns 0 when the entry is accepted or blank and Index + 1 when it is rejected, so a
    ''' rejection at index 0 still gives a nonzero result. The three functions below repeat these
    ''' steps on their own box and 打刻_Edit field.
    ''' </summary>
    Private Function txt入1_AdJust(ByRef Index As Short) As Short

        ' T holds the entry as an hhmm number; 10000 marks input that could not be read, and
        ' because it makes hh 100 the hour check below rejects it.
        Dim T As Short
        Dim hh As Short
        Dim mm As Short

        With txt入1(Index)

            '修正された項目が時刻入力ならば時刻に整形し、配列に格納する
            '正常な時刻入力の場合は文字列を整形し、配列へ格納する
            If Trim(.Text) = "" Or .Text = "  :  " Then 'システム日付が入力なし
                ' Blank input is normalised to the empty mask and skips every check, so clearing a
                ' time is always accepted.
                .Text = "  :  "
            Else
                If (Len(.Text) = 5) Then     '正常ならばx(hhmm)
                    ' The middle character must be a colon, and the first two and last two
                    ' characters are read. Example: "08:30" gives 830, so hh = 8 and mm = 30.
                    If VB.Mid(.Text, 3, 1) <> ":" Or Not Short.TryParse(VB.Left(.Text, 2) & VB.Right(.Text, 2), T) Then T = 10000
                ElseIf InStr(1, .Text, ":") > 0 Then
                    ' A colon in an entry that is not five characters long, such as "8:30", is
                    ' treated as unreadable.
                    T = 10000
                Else
                    ' Colon-free digits are read as hhmm: "930" gives 930 and "0830" gives 830.
                    If Not Short.TryParse(.Text, T) Then T = 10000   '"hhmm" xで無い時
                End If
                ' Integer division splits the number: 930 gives hh = 9 and mm = 30, shown next as
                ' "09:30".
                hh = CInt(T \ 100)
                mm = CInt(T Mod 100)
                ' The box is reformatted even when the next check fails, since the failure path
                ' overwrites it anyway; the range check compares this zero-padded text as strings,
                ' so reformatting must come first.
                If T <> 10000 Then
                    .Text = VB6.Format(hh, "00") & ":" & VB6.Format(mm, "00")
                End If
                ' Hours run up to 71 so times past midnight can be entered; "7200" gives hh = 72
                ' and is rejected, as is any negative number.
                If T < 0 Or hh > 71 Or mm > 59 Then '正常な時刻入力の場合は文字列を整形し、配列へ格納する
                    MsgBox("時刻が正しくセットされていません。（00:00 ～ 71:59）" & vbCrLf _
                    & "打刻情報を修正してください。", MsgBoxStyle.Critical, "個人修正")
                    ' Rejected input is replaced by the last stored value of this field, turned
                    ' into a String with New String.
                    .Text = New String(打刻_Edit(Index).入1打刻データ)
                    ' Nonzero tells the caller the entry was refused and the stored value put
                    ' back.
                    txt入1_AdJust = Index + 1
                    Exit Function   '入力時刻が正常チェック
                End If
                '[入1,退1,入2,退2]の範囲チェック
                If txt入退_RangeCheck(Index) = False Then
                    ' The range check sees the reformatted text of this box together with the
                    ' current text of the other three boxes in the row.
                    MsgBox("時刻が正しくセットされていません。（入1 < 退1 < 入2 < 退2）" & vbCrLf _
                    & "打刻情報を修正してください。", MsgBoxStyle.Critical, "個人修正")
                    .Text = New String(打刻_Edit(Index).入1打刻データ)
                    txt入1_AdJust = Index + 1
                    Exit Function   '入力時刻が正常チェック
                End If
            End If

            '内容が変更されていたら赤文字 & 配列へ書き込む
            If .Text <> New String(打刻_Edit(Index).入1打刻データ) Then
                打刻_Edit(Index).入1打刻データ = .Text
                ' Only a value that differs from the stored one is written back and marked red;
                ' re-entering the stored time leaves the colour and ChangeFlag as they were.
                .ForeColor = Color.Red
                ChangeFlag = True
            End If

        End With

        txt入1_AdJust = 0

    End Function
#End Region
#Region "退1"
    'UPGRADE_WARNING: TextBoxArray プロパティは、配列を格納する場合があります。フィクスチャを付け加えてください。 次回クリック時。
    Private Function txt退1_Adjust(ByRef Index As Short) As Short

        ' Same sentinel and return convention as txt入1_AdJust; only the box array and the 打刻_Edit
        ' field differ.
        Dim T As Short
        Dim hh As Short
        Dim mm As Short

        With txt退1(Index)

            '修正された項目が時刻入力ならば時刻に整形し、配列に格納する
            If Trim(.Text) = "" Or .Text = "  :  " Then 'システム日付が入力なし
                .Text = "  :  "
            Else
                If (Len(.Text) = 5) Then     '正常ならばx(hhmm)
                    If VB.Mid(.Text, 3, 1) <> ":" Or Not Short.TryParse(VB.Left(.Text, 2) & VB.Right(.Text, 2), T) Then T = 10000
                ElseIf InStr(1, .Text, ":") > 0 Then
                    T = 10000
                Else
                    If Not Short.TryParse(.Text, T) Then T = 10000   '"hhmm" xで無い時
                End If
                hh = CInt(T \ 100)
                mm = CInt(T Mod 100)
                If T <> 10000 Then
                    .Text = VB6.Format(hh, "00") & ":" & VB6.Format(mm, "00")
                End If
                ' Same 00:00–71:59 limit as for 入1.
                If T < 0 Or hh > 71 Or mm > 59 Then '正常な時刻入力の場合は文字列を整形し、配列へ格納する
                    MsgBox("時刻が正しくセットされていません。（00:00 ～ 71:59）" & vbCrLf _
                    & "打刻情報を修正してください。", MsgBoxStyle.Critical, "個人修正")
                    .Text = New String(打刻_Edit(Index).退1打刻データ)
                    txt退1_Adjust = Index + 1
                    Exit Function   '入力時刻が正常チェック
                End If
                '[入1,退1,入2,退2]の範囲チェック
                If txt入退_RangeCheck(Index) = False Then
                    MsgBox("時刻が正しくセットされていません。（入1 < 退1 < 入2 < 退2）" & vbCrLf _
                    & "打刻情報を修正してください。", MsgBoxStyle.Critical, "個人修正")
                    ' On an order failure the 退1 box is restored, but the range check has already
                    ' been run against the rejected text.
                    .Text = New String(打刻_Edit(Index).退1打刻データ)
                    txt退1_Adjust = Index + 1
                    Exit Function   '入力時刻が正常チェック
                End If
            End If

            '内容が変更されていたら赤文字
            If .Text <> New String(打刻_Edit(Index).退1打刻データ) Then
                打刻_Edit(Index).退1打刻データ = .Text
                .ForeColor = Color.Red
                ChangeFlag = True
            End If

        End With

        txt退1_Adjust = 0

    End Function
#End Region
#Region "入2"
    'UPGRADE_WARNING: TextBoxArray プロパティは、配列を格納する場合があります。フィクスチャを付け加えてください。 次回クリック時。
    Private Function txt入2_Adjust(ByRef Index As Short) As Short

        ' Same sentinel and return convention as txt入1_AdJust, applied to the 入2 box and field.
        Dim T As Short
        Dim hh As Short
        Dim mm As Short

        With txt入2(Index)

            '修正された項目が時刻入力ならば時刻に整形し、配列に格納する
            If Trim(.Text) = "" Or .Text = "  :  " Then 'システム日付が入力なし
                .Text = "  :  "
            Else
                If (Len(.Text) = 5) Then     '正常ならばx(hhmm)
                    If VB.Mid(.Text, 3, 1) <> ":" Or Not Short.TryParse(VB.Left(.Text, 2) & VB.Right(.Text, 2), T) Then T = 10000
                ElseIf InStr(1, .Text, ":") > 0 Then
                    T = 10000
                Else
                    If Not Short.TryParse(.Text, T) Then T = 10000   '"hhmm" xで無い時
                End If
                hh = CInt(T \ 100)
                mm = CInt(T Mod 100)
                If T <> 10000 Then
                    .Text = VB6.Format(hh, "00") & ":" & VB6.Format(mm, "00")
                End If
                If T < 0 Or hh > 71 Or mm > 59 Then '正常な時刻入力の場合は文字列を整形し、配列へ格納する
                    MsgBox("時刻が正しくセットされていません。（00:00 ～ 71:59）" & vbCrLf _
                    & "打刻情報を修正してください。", MsgBoxStyle.Critical, "個人修正")
                    .Text = New String(打刻_Edit(Index).入2打刻データ)
                    txt入2_Adjust = Index + 1
                    Exit Function   '入力時刻が正常チェック
                End If
                '[入1,退1,入2,退2]の範囲チェック
                If txt入退_RangeCheck(Index) = False Then
                    MsgBox("時刻が正しくセットされていません。（入1 < 退1 < 入2 < 退2）" & vbCrLf _
                    & "打刻情報を修正してください。", MsgBoxStyle.Critical, "個人修正")
                    ' Restores 入2 from its stored value when it would fall before 退1 or after 退2.
                    .Text = New String(打刻_Edit(Index).入2打刻データ)
                    txt入2_Adjust = Index + 1
                    Exit Function   '入力時刻が正常チェック
                End If
            End If

            '内容が変更されていたら赤文字
            If .Text <> New String(打刻_Edit(Index).入2打刻データ) Then
                打刻_Edit(Index).入2打刻データ = .Text
                .ForeColor = Color.Red
                ChangeFlag = True
            End If

        End With

        txt入2_Adjust = 0

    End Function
#End Region
#Region "退2"
    'UPGRADE_WARNING: TextBoxArray プロパティは、配列を格納する場合があります。フィクスチャを付け加えてください。 次回クリック時。
    Private Function txt退2_Adjust(ByRef Index As Short) As Short

        ' Same sentinel and return convention as txt入1_AdJust, applied to the 退2 box and field.
        Dim T As Short
        Dim hh As Short
        Dim mm As Short

        With txt退2(Index)

            '修正された項目が時刻入力ならば時刻に整形し、配列に格納する
            If Trim(.Text) = "" Or .Text = "  :  " Then 'システム日付が入力なし
                .Text = "  :  "
            Else
                If (Len(.Text) = 5) Then     '正常ならばx(hhmm)
                    If VB.Mid(.Text, 3, 1) <> ":" Or Not Short.TryParse(VB.Left(.Text, 2) & VB.Right(.Text, 2), T) Then T = 10000
                ElseIf InStr(1, .Text, ":") > 0 Then
                    T = 10000
                Else
                    If Not Short.TryParse(.Text, T) Then T = 10000   '"hhmm" xで無い時
                End If
                hh = CInt(T \ 100)
                mm = CInt(T Mod 100)
                If T <> 10000 Then
                    .Text = VB6.Format(hh, "00") & ":" & VB6.Format(mm, "00")
                End If
                If T < 0 Or hh > 71 Or mm > 59 Then '正常な時刻入力の場合は文字列を整形し、配列へ格納する
                    MsgBox("時刻が正しくセットされていません。（00:00 ～ 71:59）" & vbCrLf _
                    & "打刻情報を修正してください。", MsgBoxStyle.Critical, "個人修正")
                    .Text = New String(打刻_Edit(Index).退2打刻データ)
                    txt退2_Adjust = Index + 1
                    Exit Function   '入力時刻が正常チェック
                End If
                '[入1,退1,入2,退2]の範囲チェック
                If txt入退_RangeCheck(Index) = False Then
                    MsgBox("時刻が正しくセットされていません。（入1 < 退1 < 入2 < 退2）" & vbCrLf _
                    & "打刻情報を修正してください。", MsgBoxStyle.Critical, "個人修正")
                    ' Restores 退2 from its stored value when it would fall before 入2.
                    .Text = New String(打刻_Edit(Index).退2打刻データ)
                    txt退2_Adjust = Index + 1
                    Exit Function   '入力時刻が正常チェック
                End If
            End If

            '内容が変更されていたら赤文字
            If .Text <> New String(打刻_Edit(Index).退2打刻データ) Then
                打刻_Edit(Index).退2打刻データ = .Text
                .ForeColor = Color.Red
                ChangeFlag = True
            End If

        End With

        txt退2_Adjust = 0

    End Function
#End Region
    ''' <summary>
    ''' 入力時刻の範囲チェック
    ''' </summary>
    ''' <param name="Index">配列インデックス</param>
    ''' <returns>True=範囲内</returns>
    ''' <remarks></remarks>
    Private Function txt入退_RangeCheck(ByRef Index As Short) As Boolean

        '範囲チェック

        Dim TMP1 As String  '時刻比較用文字列
        Dim TMP2 As String  '時刻比較用文字列
        Dim TMP3 As String  '時刻比較用文字列
        Dim TMP4 As String  '時刻比較用文字列

        ' Blank boxes inherit the time before them so they never break the order: an empty 入1
        ' counts as 00:00, and an empty 退1, 入2 or 退2 takes the value of the box preceding it.
        If txt入1(Index).Text = "  :  " Then
            TMP1 = "00:00"
        Else
            TMP1 = txt入1(Index).Text
        End If

        If txt退1(Index).Text = "  :  " Then
            TMP2 = TMP1
        Else
            TMP2 = txt退1(Index).Text
        End If

        If txt入2(Index).Text = "  :  " Then
            TMP3 = TMP2
        Else
            TMP3 = txt入2(Index).Text
        End If

        If txt退2(Index).Text = "  :  " Then
            TMP4 = TMP3
        Else
            TMP4 = txt退2(Index).Text
        End If

        '[入1,退1,入2,退2]の範囲チェック
        If TMP1 > TMP2 _
        Or TMP3 > TMP4 _
        Or TMP2 > TMP3 Then
            ' Plain string comparison is used, which relies on each non-blank box holding
            ' fixed-width zero-padded "hh:mm" as the Adjust functions leave it; equal times pass.
            ' Example: 入1 "09:00", 退1 blank and 入2 "08:00" make TMP2 "09:00" greater than TMP3
            ' "08:00", so the row fails.
            txt入退_RangeCheck = False
        Else
            txt入退_RangeCheck = True
        End If

    End Function
#End Region

End Class
