' Prints attendance reports on A4 portrait pages, in millimetres, through the VB6-compatible
' Printer: a monthly card per employee, a daily report across employees, the employee master list
' and the work-category table. 印刷出力 is the entry point: it creates and configures one Printer,
' calls the report chosen by 印刷指示.Type, and ends the job with EndDoc. The reports share
' column-border constants and the module-level tables 個人, 打刻, 勤務データ and the _回数/_合計 totals, which
' loader calls fill before the rows are drawn. Each report draws its grid of 5 mm rows first, then
' places text by setting CurrentX and CurrentY and centring with TextWidth and TextHeight.
Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Module PrintOut

    ' プリンタオブジェクトＩＤ固定項目
    Public Const 余白 As Short = 5                   ' 印刷領域の余白を定義
    Public Const 改行幅 As Short = 5                 ' 基本となる行送り幅
    Public Const セル左余白 As Short = 1             ' セル枠内の余白（左）
    Public Const セル右余白 As Short = 1             ' セル枠内の余白（右）
    Public Const Tw係数 As Double = 56.7             ' 現在の１ＭＭは、Tw(tw=twips)というサイズを単位。
    '                                                ' カンペキに扱う為に必要。（カンペキでなくてもいいのだが...）

    ' 個人データ
    Public Const 個人_線A As Short = 15
    ''' <summary>
    ''' Each line constant is the previous one plus a column width, which gives x positions in
    ''' millimetres: A to N are 15, 40, 52, 64, 76, 88, 102, 114, 126, 138, 150, 162, 174 and 190.
    ''' These are the same numbers that 個人別印刷 writes out as literal column borders.
    ''' </summary>
    Public Const 個人_線B As Short = 個人_線A + 25
    Public Const 個人_線C As Short = 個人_線B + 12
    Public Const 個人_線D As Short = 個人_線C + 12
    Public Const 個人_線E As Short = 個人_線D + 12
    Public Const 個人_線F As Short = 個人_線E + 12
    Public Const 個人_線G As Short = 個人_線F + 14
    Public Const 個人_線H As Short = 個人_線G + 12
    Public Const 個人_線I As Short = 個人_線H + 12
    Public Const 個人_線J As Short = 個人_線I + 12
    Public Const 個人_線K As Short = 個人_線J + 12
    Public Const 個人_線L As Short = 個人_線K + 12
    Public Const 個人_線M As Short = 個人_線L + 12
    Public Const 個人_線N As Short = 個人_線M + 16

    ' 日報データ
    Public Const 日報_線AA As Short = 余白 + 7
    ''' <summary>
    ''' Daily-report borders build up the same way: AA to RR are 12, 25, 53, 58, 69, 80, 91, 102,
    ''' 115, 126, 137, 148, 159, 170, 181 and 194 mm. Widening one column shifts every later border,
    ''' and both the grid and the cell text in 日報印刷 follow.
    ''' </summary>
    Public Const 日報_線BB As Short = 日報_線AA + 13
    Public Const 日報_線CC As Short = 日報_線BB + 28
    Public Const 日報_線DD As Short = 日報_線CC + 5
    Public Const 日報_線EE As Short = 日報_線DD + 11
    Public Const 日報_線FF As Short = 日報_線EE + 11
    Public Const 日報_線GG As Short = 日報_線FF + 11
    Public Const 日報_線HH As Short = 日報_線GG + 11
    Public Const 日報_線JJ As Short = 日報_線HH + 13
    Public Const 日報_線KK As Short = 日報_線JJ + 11
    Public Const 日報_線LL As Short = 日報_線KK + 11
    Public Const 日報_線MM As Short = 日報_線LL + 11
    Public Const 日報_線NN As Short = 日報_線MM + 11
    Public Const 日報_線PP As Short = 日報_線NN + 11
    Public Const 日報_線QQ As Short = 日報_線PP + 11
    Public Const 日報_線RR As Short = 日報_線QQ + 13

    Public PrintOutType As Short    ' 出力ファイルタイプ 1:CSV , 2:TXT , 3,90:EXCEL , 0:PRN 
    Public Prn_Inst As Short    ' プリンタタイプ 0:プリンタ , 1:ファイル（PRN）

    ''' <summary>
    ''' Configures the page once per job. ScaleMode 6 makes every coordinate passed to Line,
    ''' CurrentX and CurrentY in this module a millimetre, so all the layout numbers below depend on
    ''' it. If setting a property fails, a message box appears and the remaining properties are not
    ''' set, but the caller still goes on to print.
    ''' </summary>
    Public Sub PrnIni(ByRef Printer As Printer)
        On Error GoTo Err_Renamed

        With Printer
            .PaperSize = 9                          ' 印刷用紙を定義  9:A4
            .Orientation = 1                            ' 用紙の方向を定義  1:印刷の向きを縦に設定
            .ScaleMode = 6                          ' ページ上の単位を定義  6：ミリメートル
            .ScaleTop = 0                           ' ページの上端位置
            .ScaleLeft = 0                          ' ページの左端位置
            .Duplex = 1                                 ' 両面印刷を決定  1:片面印刷
            .PrintQuality = -4                          ' 印刷品質  -4:高品質
            .FontName = "ＭＳ ゴシック"
            .FontSize = 10
        End With

        Exit Sub
Err_Renamed:
        MsgBox(("印刷エラーが発生しました。" & vbCrLf & "Error=" & Err.Number & vbCrLf & Err.Description), MsgBoxStyle.Exclamation, "印刷")
    End Sub

    ''' <summary>
    ''' Creates one Printer, configures it, prints the report selected by 印刷指示.Type and closes the
    ''' job. For types 0 and 1, each of the DataCnt entries in 印刷指示.LookUp is printed in turn, with
    ''' NewPage between entries only. With DataCnt = 3, for example, items 0, 1 and 2 print and
    ''' breaks follow items 0 and 1. A Type outside 0–3 matches no case, and only EndDoc runs.
    ''' </summary>
    Public Sub 印刷出力()
        Dim LookUpRow As Short
        Dim tmpSyainIndex As Short
        Dim Printer As New Printer

        PrnIni(Printer)


        Select Case 印刷指示.Type

            Case 0      ' 個人別印刷()
                ' Builds the date table once for all employees; 個人別印刷 reads 打刻日付 for its day rows.
                Call 打刻カード日付_Set()
                For LookUpRow = 0 To 印刷指示.DataCnt - 1                               ' メイン処理
                    ' Each LookUp entry is truncated with Int and used directly as the index into
                    ' 個人.
                    tmpSyainIndex = Int(印刷指示.LookUp(LookUpRow))
                    Call 個人別印刷(tmpSyainIndex, Printer)
                    If LookUpRow < (印刷指示.DataCnt - 1) Then
                        Printer.NewPage()
                    End If
                Next
            Case 1      ' 日報
                ' 日報印刷 searches 打刻日付 for the printed day to get its 休日指定, so this table is filled
                ' before the loop.
                Call 日報日付_Set()
                For LookUpRow = 0 To 印刷指示.DataCnt - 1                               ' メイン処理
                    ' Here each LookUp entry is date text, which DateValue turns into the Date
                    ' handed to 日報印刷.
                    Call 日報印刷(DateValue(印刷指示.LookUp(LookUpRow)), Printer)
                    If LookUpRow < (印刷指示.DataCnt - 1) Then
                        Printer.NewPage()
                    End If
                Next
            Case 2      ' 個人マスター
                ' The master list and the category table take no LookUp entries; they read
                ' module-level tables, and the master list paginates itself.
                Call 個人マスタ印刷(Printer)
            Case 3      ' 勤務区分
                Call 勤務区分印刷(Printer)
        End Select
        ' EndDoc runs even when a report routine stopped early in its error handler, so pages
        ' drawn up to that point are still sent.
        Printer.EndDoc()

    End Sub

    ''' <summary>
    ''' Prints categories 区分(1) to 区分(10) as three stacked tables of 4, 4 and 2 columns. Each table
    ''' is a 14-row grid: a header row of category names, then 13 rows labelled 就業時間 through 残業丸め単位.
    ''' The routine makes three passes over the same coordinates (frame lines, then labels and
    ''' headers, then values), so all three must share the 25 mm origin and the 80 mm block stride.
    ''' </summary>
    Private Sub 勤務区分印刷(ByRef Printer As Printer)

        Dim KuMin As Short          ' 区分インデックス
        Dim LINE1POS As Short
        Dim idx As Short
        Dim TmpStr As String
        Dim Col As Short
        Dim CurrentPos As Short
        Dim Left As Short
        Dim DETAIL_Ini As Short
        Dim TopY As Short
        Dim LookUpRow As Short

        ' Column borders are 20, 50, 80, 110, 140 and 170 mm. Column 0 holds the row labels, and
        ' columns 1–4 each hold one category, 30 mm wide.
        Dim Col_X(6) As Short       '  印刷可能領域　Ｘ-Ｌｅｆｔ
        ' On error the handler reports in a message box titled with this routine's name and
        ' returns; lines already drawn stay on the page, and 印刷出力 still calls EndDoc.
        On Error GoTo Err_Renamed

        Col_X(0) = 余白 + 個人_線A
        Col_X(1) = Col_X(0) + 30
        Col_X(2) = Col_X(1) + 30
        Col_X(3) = Col_X(2) + 30
        Col_X(4) = Col_X(3) + 30
        Col_X(5) = Col_X(4) + 30

        ' DETAIL_Ini is the title row's y (10 mm); after adding 5 it becomes the y of the title
        ' underline.
        DETAIL_Ini = 10

        Printer.FontSize = 12
        ' Syori_NenTuki_moto is read by position: characters 1–4 give the year and 5–6 the month.
        TmpStr = Mid(Syori_NenTuki_moto, 1, 4) & "年" & Mid(Syori_NenTuki_moto, 5, 2) & "月度 勤務区分 一覧"
        ' Centres the title in the 80 mm span from 50 to 130 mm, the same span as the underline. A
        ' 60 mm wide title gives CurrentX = 50 + (80 − 60) / 2 = 60.
        Printer.CurrentX = 50 + (80 - Printer.TextWidth(TmpStr)) / 2
        Printer.CurrentY = DETAIL_Ini
        Printer.Write(TmpStr)
        Printer.FontSize = 10
        TmpStr = "発行 " & VB6.Format(Today, "yyyy年mm月dd日")
        ' Right-aligns the issue date so it ends at Col_X(5) = 170 mm, the table's right edge; the
        ' preceding Write keeps the same line, so the date shares the title row.
        Printer.CurrentX = Col_X(5) - Printer.TextWidth(TmpStr)
        Printer.Write(TmpStr)
        DETAIL_Ini = DETAIL_Ini + 5
        Printer.Line(50, DETAIL_Ini, 130, DETAIL_Ini)

                                                                    ' 罫線描画
        TopY = 25
        ' Frame pass. Each block takes 14 rows of 5 mm (70 mm) plus a 10 mm gap, so blocks start
        ' at 25, 105 and 185 mm. The third block (Col = 2) holds only categories 9 and 10, so its
        ' lines stop at Col_X(3) = 110 mm.
        For Col = 0 To 2
            LINE1POS = TopY
            For idx = 1 To 12 + 2
                Printer.DrawWidth = 1
                ' The thick pen draws the header row as two rules, at TopY − 0.5 and 5 mm below
                ' it. The thin pen then draws a diagonal across the top-left label cell, from (20,
                ' TopY − 0.3) to (49.5, TopY + 4.5).
                If idx = 1 Then                     ' 1行目
                    Printer.DrawWidth = 6
                    If Col < 2 Then
                        Printer.Line(Col_X(0), TopY - 0.5, Col_X(5), TopY - 0.5)
                        Printer.Line(Col_X(0), TopY - 0.5 + 5, Col_X(5), TopY - 0.5 + 5)

                    Else
                        Printer.Line(Col_X(0), TopY - 0.5, Col_X(3), TopY - 0.5)
                        Printer.Line(Col_X(0), TopY - 0.5 + 5, Col_X(3), TopY - 0.5 + 5)

                    End If
                    Printer.DrawWidth = 1
                    Printer.Line(Col_X(0), TopY - 0.3, Col_X(1) - 0.5, (TopY - 0.5 + 5))
                ElseIf Col < 2 Then
                    Printer.Line(Col_X(0), TopY, Col_X(5), TopY)
                Else
                    Printer.Line(Col_X(0), TopY, Col_X(3), TopY)
                End If
                                                                    '           セルの間隔を区切る補足罫線描画
                Printer.DrawWidth = 6
                ' Vertical cell borders use the thick pen. The pair at Col_X(1) − 0.5 and Col_X(1)
                ' forms a double rule between the label column and the first category.
                Printer.Line(Col_X(1) - 0.5, TopY, Col_X(1) - 0.5, TopY + 5)
                Printer.Line(Col_X(1), TopY, Col_X(1), TopY + 5)
                Printer.DrawWidth = 6
                Printer.Line(Col_X(2), TopY, Col_X(2), TopY + 5)
                Printer.Line(Col_X(3), TopY, Col_X(3), TopY + 5)
                ' Columns 3 and 4 exist only in the first two blocks.
                If Col < 2 Then
                    Printer.Line(Col_X(4), TopY, Col_X(4), TopY + 5)
                    Printer.Line(Col_X(5), TopY, Col_X(5), TopY + 5)
                End If
                ' After 14 steps TopY is LINE1POS + 70, the block's bottom edge, which the outer
                ' frame below uses.
                TopY = TopY + 5
            Next
            ' The widest pen draws the outer frame; LINE1POS still holds the block's top y.
            Printer.DrawWidth = 15

                                                ' 外枠罫線を描画
            If Col < 2 Then
                Printer.Line(Col_X(0), LINE1POS - 0.5, Col_X(0), TopY - 0.5)
                Printer.Line(Col_X(5), LINE1POS, Col_X(5), TopY)
                ' A single-point Line draws from the current pen position to the given point. The
                ' previous call left the pen at (Col_X(5), TopY), so this draws the bottom edge
                ' from right to left. Reordering the calls above would change where this edge
                ' starts.
                Printer.Line(Col_X(0), TopY)
                Printer.Line(Col_X(0), LINE1POS - 0.5, Col_X(5), LINE1POS - 0.5)
            Else
                Printer.Line(Col_X(0), LINE1POS - 0.5, Col_X(0), TopY - 0.5)
                Printer.Line(Col_X(3), LINE1POS - 0.5, Col_X(3), TopY)
                Printer.Line(Col_X(0), TopY)
                Printer.Line(Col_X(0), LINE1POS - 0.5, Col_X(3), LINE1POS - 0.5)
            End If
            ' The 10 mm gap before the next block completes the 80 mm stride that the label and
            ' data passes also use.
            TopY = TopY + 10
        Next
        Printer.DrawWidth = 1

        ' Label pass. It restarts at the same 25 mm origin, puts category names in the header row,
        ' then writes one label per 5 mm row, 1 mm inside the label column.
        TopY = 25
        For Col = 0 To 2
            ' Centres text vertically in a 5 mm row, then lifts it 0.2 mm. With 3.5 mm high text
            ' at TopY 25: 25 + (5 − 3.5) / 2 − 0.2 = 25.55.
            Printer.CurrentY = TopY + (5 - Printer.TextHeight("区分")) / 2 - 0.2
            ' Block Col holds categories Col × 4 + 1 to Col × 4 + 4, and each name is centred in
            ' its 30 mm cell; block 2 shows only 区分9 and 区分10.
            Printer.CurrentX = Col_X(1) + ((Col_X(2) - Col_X(1)) - Printer.TextWidth("区分" & CStr(Col * 4 + 1))) / 2
            Printer.Write("区分" & CStr(Col * 4 + 1))

            Printer.CurrentX = Col_X(2) + ((Col_X(3) - Col_X(2)) - Printer.TextWidth("区分" & CStr(Col * 4 + 2))) / 2
            Printer.Write("区分" & CStr(Col * 4 + 2))
            If Col < 2 Then
                Printer.CurrentX = Col_X(3) + ((Col_X(4) - Col_X(3)) - Printer.TextWidth("区分" & CStr(Col * 4 + 3))) / 2
                Printer.Write("区分" & CStr(Col * 4 + 3))
                Printer.CurrentX = Col_X(4) + ((Col_X(5) - Col_X(4)) - Printer.TextWidth("区分" & CStr(Col * 4 + 4))) / 2
                Printer.Write("区分" & CStr(Col * 4 + 4))
            End If

            TopY = TopY + 5
            Printer.CurrentY = TopY + (5 - Printer.TextHeight("就業時間")) / 2
            Printer.CurrentX = Col_X(0) + 1
            ' Every label sets CurrentY itself, so the line advance done by Print does not decide
            ' where the next row goes.
            Printer.Print("就業時間")
            TopY = TopY + 5
            Printer.CurrentY = TopY + (5 - Printer.TextHeight("残業基準時間")) / 2
            Printer.CurrentX = Col_X(0) + 1
            Printer.Print("残業基準時間")
            TopY = TopY + 5
            Printer.CurrentY = TopY + (5 - Printer.TextHeight("遅刻早退時間")) / 2
            Printer.CurrentX = Col_X(0) + 1
            Printer.Print("遅刻早退時間")
            TopY = TopY + 5
            Printer.CurrentY = TopY + (5 - Printer.TextHeight("早出時間")) / 2
            Printer.CurrentX = Col_X(0) + 1
            Printer.Print("早出時間")
            TopY = TopY + 5
            Printer.CurrentY = TopY + (5 - Printer.TextHeight("残業時間")) / 2
            Printer.CurrentX = Col_X(0) + 1
            Printer.Print("残業時間")
            TopY = TopY + 5
            Printer.CurrentY = TopY + (5 - Printer.TextHeight("深夜時間")) / 2
            Printer.CurrentX = Col_X(0) + 1
            Printer.Print("深夜時間")
            TopY = TopY + 5
            Printer.CurrentY = TopY + (5 - Printer.TextHeight("休憩時間１")) / 2
            Printer.CurrentX = Col_X(0) + 1
            Printer.Print("休憩時間１")
            TopY = TopY + 5
            Printer.CurrentY = TopY + (5 - Printer.TextHeight("休憩時間２")) / 2
            Printer.CurrentX = Col_X(0) + 1
            Printer.Print("休憩時間２")
            TopY = TopY + 5
            Printer.CurrentY = TopY + (5 - Printer.TextHeight("休憩時間３")) / 2
            Printer.CurrentX = Col_X(0) + 1
            Printer.Print("休憩時間３")

            TopY = TopY + 5
            Printer.CurrentY = TopY + (5 - Printer.TextHeight("丸め方法")) / 2
            Printer.CurrentX = Col_X(0) + 1
            Printer.Print("丸め方法")
            TopY = TopY + 5
            Printer.CurrentY = TopY + (5 - Printer.TextHeight("就業丸め単位")) / 2
            Printer.CurrentX = Col_X(0) + 1
            Printer.Print("就業丸め単位")
            TopY = TopY + 5
            Printer.CurrentY = TopY + (5 - Printer.TextHeight("遅早丸め単位")) / 2
            Printer.CurrentX = Col_X(0) + 1
            Printer.Print("遅早丸め単位")
            TopY = TopY + 5
            Printer.CurrentY = TopY + (5 - Printer.TextHeight("残業丸め単位")) / 2
            Printer.CurrentX = Col_X(0) + 1
            Printer.Print("残業丸め単位")
            ' After the 13th label TopY is 5 mm past the last row, and the extra 10 mm matches the
            ' frame pass. The next block's labels therefore start at 105 and then 185 mm.
            TopY = TopY + 5
            TopY = TopY + 10
        Next
        '        ***************************  DATA印刷  *********************************
        TopY = 30

        ' Data pass. KuMin selects the block and Col the category column, so LookUpRow = KuMin × 4
        ' + Col runs through 1–4, 5–8 and 9–10. The check below ends block 2 when KuMin = 2 and
        ' Col = 3 would give 11.
        For KuMin = 0 To 2
            ' First data row of each block: 余白 + (5 + KuMin × 16) × 5 = 30, 110 or 190 mm. Each is
            ' one row below the headers at 25, 105 and 185.
            CurrentPos = 余白 + (5 + KuMin * 16) * 5
            ' Left is the offset that centres a full range like 00:00 ～ 00:00 in a 30 mm cell.
            ' Every value in the column starts at that offset, so single times and codes line up
            ' with the start of the ranges.
            Left = ((Col_X(2) - Col_X(1)) - Printer.TextWidth("00:00 ～ 00:00")) / 2
            For Col = 1 To 4
                LookUpRow = KuMin * 4 + Col
                If LookUpRow > 10 Then
                    Exit For
                End If

                ' A category whose 区分 code is empty leaves its column blank. Skipping it does not
                ' disturb the layout, because LINE1POS restarts from CurrentPos for each category.
                If 区分(LookUpRow).区分 <> "" Then
                    LINE1POS = CurrentPos
                    ' "  :  " is the blank time, and a range prints only when both ends are set.
                    ' LINE1POS advances 5 mm either way, so every value stays on its labelled row.
                    If (区分(LookUpRow).就業開始時刻 <> "  :  ") And (区分(LookUpRow).就業終了時刻 <> "  :  ") Then
                        TmpStr = 区分(LookUpRow).就業開始時刻 & " ～ " & 区分(LookUpRow).就業終了時刻
                        Printer.CurrentY = LINE1POS + (5 - Printer.TextHeight("TmpStr")) / 2
                        Printer.CurrentX = Col_X(Col) + Left
                        Printer.Print(TmpStr)
                    End If
                    LINE1POS = LINE1POS + 5
                    ' The overtime base is a single time rather than a range, so only one field is
                    ' tested.
                    If 区分(LookUpRow).残業基準時数 <> "  :  " Then
                        TmpStr = 区分(LookUpRow).残業基準時数
                        Printer.CurrentY = LINE1POS + (5 - Printer.TextHeight("TmpStr")) / 2
                        Printer.CurrentX = Col_X(Col) + Left
                        Printer.Print(TmpStr)
                    End If
                    LINE1POS = LINE1POS + 5
                    If (区分(LookUpRow).遅刻早退開始時刻 <> "  :  ") And (区分(LookUpRow).遅刻早退終了時刻 <> "  :  ") Then
                        TmpStr = 区分(LookUpRow).遅刻早退開始時刻 & " ～ " & 区分(LookUpRow).遅刻早退終了時刻
                        Printer.CurrentY = LINE1POS + (5 - Printer.TextHeight("TmpStr")) / 2
                        Printer.CurrentX = Col_X(Col) + Left
                        Printer.Print(TmpStr)
                    End If
                    LINE1POS = LINE1POS + 5
                    If (区分(LookUpRow).早出開始時刻 <> "  :  ") And (区分(LookUpRow).早出終了時刻 <> "  :  ") Then
                        TmpStr = 区分(LookUpRow).早出開始時刻 & " ～ " & 区分(LookUpRow).早出終了時刻
                        Printer.CurrentY = LINE1POS + (5 - Printer.TextHeight("TmpStr")) / 2
                        Printer.CurrentX = Col_X(Col) + Left
                        Printer.Print(TmpStr)
                    End If
                    LINE1POS = LINE1POS + 5
                    If (区分(LookUpRow).残業開始時刻 <> "  :  ") And (区分(LookUpRow).残業終了時刻 <> "  :  ") Then
                        TmpStr = 区分(LookUpRow).残業開始時刻 & " ～ " & 区分(LookUpRow).残業終了時刻
                        Printer.CurrentY = LINE1POS + (5 - Printer.TextHeight("TmpStr")) / 2
                        Printer.CurrentX = Col_X(Col) + Left
                        Printer.Print(TmpStr)
                    End If
                    LINE1POS = LINE1POS + 5
                    If (区分(LookUpRow).深夜開始時刻 <> "  :  ") And (区分(LookUpRow).深夜終了時刻 <> "  :  ") Then
                        TmpStr = 区分(LookUpRow).深夜開始時刻 & " ～ " & 区分(LookUpRow).深夜終了時刻
                        Printer.CurrentY = LINE1POS + (5 - Printer.TextHeight("TmpStr")) / 2
                        Printer.CurrentX = Col_X(Col) + Left
                        Printer.Print(TmpStr)
                    End If
                    LINE1POS = LINE1POS + 5
                    If (区分(LookUpRow).休憩1開始時刻 <> "  :  ") And (区分(LookUpRow).休憩1終了時刻 <> "  :  ") Then
                        TmpStr = 区分(LookUpRow).休憩1開始時刻 & " ～ " & 区分(LookUpRow).休憩1終了時刻
                        Printer.CurrentY = LINE1POS + (5 - Printer.TextHeight("TmpStr")) / 2
                        Printer.CurrentX = Col_X(Col) + Left
                        Printer.Print(TmpStr)
                    End If
                    LINE1POS = LINE1POS + 5
                    If (区分(LookUpRow).休憩2開始時刻 <> "  :  ") And (区分(LookUpRow).休憩2終了時刻 <> "  :  ") Then
                        TmpStr = 区分(LookUpRow).休憩2開始時刻 & " ～ " & 区分(LookUpRow).休憩2終了時刻
                        Printer.CurrentY = LINE1POS + (5 - Printer.TextHeight("TmpStr")) / 2
                        Printer.CurrentX = Col_X(Col) + Left
                        Printer.Print(TmpStr)
                    End If
                    LINE1POS = LINE1POS + 5
                    If (区分(LookUpRow).休憩3開始時刻 <> "  :  ") And (区分(LookUpRow).休憩3終了時刻 <> "  :  ") Then
                        TmpStr = 区分(LookUpRow).休憩3開始時刻 & " ～ " & 区分(LookUpRow).休憩3終了時刻
                        Printer.CurrentY = LINE1POS + (5 - Printer.TextHeight("TmpStr")) / 2
                        Printer.CurrentX = Col_X(Col) + Left
                        Printer.Print(TmpStr)
                    End If
                    LINE1POS = LINE1POS + 5
                    ' The rounding method and the three rounding units are printed without a blank
                    ' check.
                    TmpStr = 区分(LookUpRow).丸め方法
                    Printer.CurrentY = LINE1POS + (5 - Printer.TextHeight("TmpStr")) / 2
                    Printer.CurrentX = Col_X(Col) + Left
                    Printer.Print(TmpStr)
                    LINE1POS = LINE1POS + 5
                    TmpStr = 区分(LookUpRow).就業丸め単位
                    Printer.CurrentY = LINE1POS + (5 - Printer.TextHeight("TmpStr")) / 2
                    Printer.CurrentX = Col_X(Col) + Left
                    Printer.Print(TmpStr)
                    LINE1POS = LINE1POS + 5
                    TmpStr = 区分(LookUpRow).遅早丸め単位
                    Printer.CurrentY = LINE1POS + (5 - Printer.TextHeight("TmpStr")) / 2
                    Printer.CurrentX = Col_X(Col) + Left
                    Printer.Print(TmpStr)
                    LINE1POS = LINE1POS + 5
                    TmpStr = 区分(LookUpRow).残業丸め単位
                    Printer.CurrentY = LINE1POS + (5 - Printer.TextHeight("TmpStr")) / 2
                    Printer.CurrentX = Col_X(Col) + Left
                    Printer.Print(TmpStr)
                    LINE1POS = LINE1POS + 5
                End If
            Next
        Next
        Exit Sub
Err_Renamed:
        MsgBox("印刷エラーが発生しました。" & vbCrLf & "Error=" & Err.Number & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "勤務区分印刷")

    End Sub

    ''' <summary>
    ''' Lists every employee in 個人, 40 per page: sequence number, employee number, name, card
    ''' number, category, and あり or なし for 対象. Each page first draws the title block and a 41-row
    ''' grid (one header row plus 40 data rows), then fills the rows at fixed y positions.
    ''' </summary>
    Private Sub 個人マスタ印刷(ByRef Printer As Printer)
        Dim Col_X(7) As Short       '  印刷可能領域　Ｘ-Ｌｅｆｔ
        Dim IDXPAGE As Short
        Dim Ｗork_PTR As Short      ' 個人テーブルの内部ポインタ
        Dim 行データ表示 As Short   ' 　０：or TMAX
        Dim TopY As Short
        Dim TmpStr As String
        On Error GoTo Err_Renamed

        ' Column borders in mm: No. 30–40, employee number 40–62, name 62–114, card 114–140,
        ' category 140–154, target 154–170.
        Col_X(0) = 30
        Col_X(1) = 40
        Col_X(2) = 62
        Col_X(3) = 114
        Col_X(4) = 140
        Col_X(5) = 154
        Col_X(6) = 170
        個人総数 = 個人_TBL_Read(0)
        ' Pages are counted from the 個人総数 returned by 個人_TBL_Read(0): Int((個人総数 − 1) / 40) + 1.
        ' For 85 employees, Int(84 / 40) = 2, so pages 0–2 print. For 0 employees Int(−1 / 40) =
        ' −1, the loop never runs and no page is drawn.
        For IDXPAGE = 0 To (Int((個人総数 - 1) / 40))
            TopY = 10
            ' The font is reset on every page; size 12, set for the header row, also stays in
            ' effect for the data rows.
            Printer.FontName = "ＭＳ ゴシック"
            Printer.FontSize = 12

            TmpStr = Mid(Syori_NenTuki_moto, 1, 4) & "年" & Mid(Syori_NenTuki_moto, 5, 2) & "月度　個人マスターリスト"
            ' Centres the title over the 80 mm underline that runs from 40 to 120 mm.
            Printer.CurrentX = 40 + (80 - Printer.TextWidth(TmpStr)) / 2
            Printer.CurrentY = TopY + (5 - Printer.TextHeight(TmpStr)) / 2
            Printer.Write(TmpStr)
            Printer.FontSize = 10
            TmpStr = "発行 " & VB6.Format(Today, "yyyy年mm月dd日")
            Printer.CurrentX = Col_X(6) - Printer.TextWidth(TmpStr)
            Printer.CurrentY = TopY + (5 - Printer.TextHeight(TmpStr)) / 2
            Printer.Print(TmpStr)

            TopY = TopY + 5
            Printer.Line(40, TopY, 120, TopY)
            ' Str puts a leading space before positive numbers, so page 2 of 3 reads ページ 2/3.
            TmpStr = "ページ" & Str((IDXPAGE + 1)) & "/" & ((Int((個人総数 - 1) / 40)) + 1)
            Printer.CurrentX = Col_X(6) - Printer.TextWidth(TmpStr)
            Printer.CurrentY = TopY + (5 - Printer.TextHeight(TmpStr)) / 2
            Printer.Write(TmpStr)

            ' TopY is 15 on entry. The 41 iterations draw rows at 20, 25, … 220 mm, each 5 mm high
            ' and ending at 225; the first is the column header row, and each of the other 40
            ' holds one employee.
            For 行データ表示 = 0 _
              To 40    '１ページ40行、但しラスティング計算は最下行で行う。

                TopY = TopY + 5
                Printer.Line(Col_X(0), TopY, Col_X(6), TopY)
                Printer.Line(Col_X(1), TopY, Col_X(1), TopY + 5)
                Printer.Line(Col_X(2), TopY, Col_X(2), TopY + 5)
                Printer.Line(Col_X(3), TopY, Col_X(3), TopY + 5)
                Printer.Line(Col_X(4), TopY, Col_X(4), TopY + 5)
                Printer.Line(Col_X(5), TopY, Col_X(5), TopY + 5)
                Printer.Line(Col_X(0), TopY, Col_X(0), TopY + 5)
                ' The right border leaves the pen at (170, TopY + 5), and the single-point Line
                ' that follows starts from there.
                Printer.Line(Col_X(6), TopY, Col_X(6), TopY + 5)
                Printer.Line(Col_X(0), TopY + 5) ' バックスペースで指定し、セルの上辺を描画

            Next 行データ表示

            Printer.Print()

            Printer.FontSize = 12
            ' Header text goes into the first grid row at y = 20; data rows follow from 25 mm.
            TopY = 20
            Printer.CurrentX = Col_X(0) + (Col_X(1) - Col_X(0) - Printer.TextWidth("No.")) / 2
            Printer.CurrentY = TopY + (5 - Printer.TextHeight("No.")) / 2 + 0.2
            Printer.Write("No.")
            Printer.CurrentX = Col_X(1) + (Col_X(2) - Col_X(1) - Printer.TextWidth("社員番号")) / 2
            Printer.Write("社員番号")
            Printer.CurrentX = Col_X(2) + (Col_X(3) - Col_X(2) - Printer.TextWidth("氏　名")) / 2
            Printer.Write("氏　名")
            Printer.CurrentX = Col_X(3) + (Col_X(4) - Col_X(3) - Printer.TextWidth("カード番号")) / 2
            Printer.Write("カード番号")
            Printer.CurrentX = Col_X(4) + (Col_X(5) - Col_X(4) - Printer.TextWidth("区分")) / 2
            Printer.Write("区分")
            Printer.CurrentX = Col_X(5) + (Col_X(6) - Col_X(5) - Printer.TextWidth("対象")) / 2
            Printer.Print("対象")
            TopY = TopY + 5
            ' Ｗork_PTR = page × 40 + row; page 2, row 4 gives index 84, printed as No. 85. Rows
            ' past 個人総数 on the last page are skipped, but their empty grid cells remain.
            For 行データ表示 = 0 To 39
                Ｗork_PTR = IDXPAGE * 40 + 行データ表示
                If Ｗork_PTR < 個人総数 Then
                    ' Format with @@@ right-justifies the number in three characters (7 becomes
                    ' two spaces followed by 7) before it is centred in the No. column.
                    TmpStr = VB6.Format((Ｗork_PTR + 1), "@@@")
                    Printer.CurrentY = TopY + (5 - Printer.TextHeight(TmpStr)) / 2
                    Printer.CurrentX = Col_X(0) + (Col_X(1) - Col_X(0) - Printer.TextWidth(TmpStr)) / 2
                    Printer.Write(TmpStr)
                    Printer.CurrentX = Col_X(1) + 1
                    Printer.Write(Trim(個人(Ｗork_PTR).社員番号))
                    Printer.CurrentX = Col_X(2) + 1
                    ' Names are cut to their first 12 characters.
                    Printer.Write(Mid(個人(Ｗork_PTR).氏名, 1, 12))
                    Printer.CurrentX = Col_X(3) + 1
                    Printer.Write(Trim(個人(Ｗork_PTR).カード番号))
                    Printer.CurrentX = Col_X(4) + (Col_X(5) - Col_X(4) - Printer.TextWidth(個人(Ｗork_PTR).区分)) / 2
                    Printer.Write(Trim(個人(Ｗork_PTR).区分))
                    If 個人(Ｗork_PTR).対象 = 1 Then
                        Printer.CurrentX = Col_X(5) + (Col_X(6) - Col_X(5) - Printer.TextWidth("あり")) / 2
                        Printer.Write("あり")
                    Else
                        Printer.CurrentX = Col_X(5) + (Col_X(6) - Col_X(5) - Printer.TextWidth("なし")) / 2
                        Printer.Write("なし")
                    End If
                    ' TopY advances only for printed rows. That is enough because every skipped
                    ' row comes after the last employee on the page.
                    TopY = TopY + 5
                End If
            Next
            ' NewPage follows every page of this list, the last one included.
            Printer.NewPage()
        Next IDXPAGE
        Exit Sub
Err_Renamed:
        MsgBox("印刷エラーが発生しました。" & vbCrLf & "Error=" & Err.Number & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "個人マスタ印刷")

    End Sub

    ''' <summary>
    ''' Prints one employee's monthly card: a title, a line of employee details, one row per day
    ''' with four stamp times and eight hour values, then a count row and a total row. 打刻カード_Load
    ''' and 打刻カード_計算 run before the day rows, and the rows then read 打刻, 勤務データ and the _回数/_合計
    ''' values. Syain_Index indexes 個人.
    ''' </summary>
    Private Sub 個人別印刷(ByRef Syain_Index As Short, ByRef Printer As Printer)
        Dim Row_Check As Short
        Dim Row_Cnt As Short
        Dim TmpStr As String
        Dim TopY As Short
        On Error GoTo Err_Renamed

        TopY = 5
        TmpStr = Mid(Syori_NenTuki_moto, 1, 4) & "年" & Mid(Syori_NenTuki_moto, 5, 2) & "月 勤務個人リスト"
        ' Centres the title between 70 and 130 mm, the span of its underline; the issue date is
        ' right-aligned to 190 mm, the grid's right edge (個人_線N).
        Printer.CurrentX = 70 + ((130 - 70) - Printer.TextWidth(TmpStr)) / 2
        Printer.CurrentY = TopY + (5 - Printer.TextHeight(TmpStr)) / 2
        Printer.Write(TmpStr)
        TmpStr = "発行 " & VB6.Format(Today, "yyyy年mm月dd日")
        Printer.CurrentX = 190 - Printer.TextWidth(TmpStr)
        Printer.Print(TmpStr)
        TopY = TopY + 5
        Printer.Line(70, TopY, 130, TopY)

        TopY = TopY + 5
        TmpStr = "社員番号"
        ' The x positions 15, 40, 88, 114 and 126 match grid borders 個人_線A, B, F, H and I.
        Printer.CurrentX = 15
        Printer.CurrentY = TopY + (5 - Printer.TextHeight(TmpStr)) / 2
        Printer.Write(TmpStr)
        Printer.CurrentX = 40
        Printer.Write("氏名")
        Printer.CurrentX = 88
        Printer.Write("カード番号")
        Printer.CurrentX = 114
        Printer.Write("区分")
        Printer.CurrentX = 126
        Printer.Print("対象")

        TopY = TopY + 5
        TmpStr = Trim(個人(Syain_Index).社員番号)
        Printer.CurrentX = 15
        Printer.CurrentY = TopY + (5 - Printer.TextHeight(TmpStr)) / 2
        Printer.Write(TmpStr)
        Printer.CurrentX = 40
        TmpStr = Trim(個人(Syain_Index).氏名)
        ' Names of 13 or more characters print as their first 13; shorter names print whole.
        If TmpStr.Length < 13 Then
            Printer.Write(TmpStr)
        Else
            Printer.Write(TmpStr.Substring(0, 13))
        End If

        Printer.CurrentX = 88
        Printer.Write(Trim(個人(Syain_Index).カード番号))
        Printer.CurrentX = 114
        Printer.Write(Trim(個人(Syain_Index).区分))
        Printer.CurrentX = 126
        If 個人(Syain_Index).対象 = 1 Then
            Printer.Print("あり")
        Else
            Printer.Print("なし")

        End If

        ' Draws 35 rows of 5 mm from y = 20 to 195 mm; TopY is 15 before the first step. The
        ' borders at 15, 40, 52, … 190 are the 個人_線 values written as literals.
        For Row_Check = 0 To 34
            TopY = TopY + 5
            Printer.Line(15, TopY, 190, TopY)
            Printer.Line(40, TopY, 40, TopY + 5)
            Printer.Line(52, TopY, 52, TopY + 5)
            Printer.Line(64, TopY, 64, TopY + 5)
            Printer.Line(76, TopY, 76, TopY + 5)
            Printer.Line(88, TopY, 88, TopY + 5)
            Printer.Line(102, TopY, 102, TopY + 5)
            Printer.Line(114, TopY, 114, TopY + 5)
            Printer.Line(126, TopY, 126, TopY + 5)
            Printer.Line(138, TopY, 138, TopY + 5)
            Printer.Line(150, TopY, 150, TopY + 5)
            Printer.Line(162, TopY, 162, TopY + 5)
            Printer.Line(174, TopY, 174, TopY + 5)
            Printer.Line(15, TopY, 15, TopY + 5)
            ' The right border leaves the pen at (190, TopY + 5), and the single-point Line that
            ' follows starts from there.
            Printer.Line(190, TopY, 190, TopY + 5)
            Printer.Line(15, TopY + 5) ' バックスペースで指定し、セルの上辺を描画
        Next Row_Check
        ' Column headers are 9-point and sit in the row at y = 25. Each is centred between its two
        ' borders, for example 出勤 between 40 and 52 mm.
        Printer.FontSize = (9)
        TopY = 25
        Printer.CurrentX = 15 + ((40 - 15) - Printer.TextWidth("月/日(曜)")) / 2
        Printer.CurrentY = TopY + (5 - Printer.TextHeight("月/日(曜)")) / 2
        Printer.Write("月/日(曜)")
        Printer.CurrentX = 40 + ((52 - 40) - Printer.TextWidth("出勤")) / 2
        Printer.CurrentY = TopY + (5 - Printer.TextHeight("出勤")) / 2
        Printer.Write("出勤")
        Printer.CurrentX = 52 + ((64 - 52) - Printer.TextWidth("退勤")) / 2
        Printer.CurrentY = TopY + (5 - Printer.TextHeight("退勤")) / 2
        Printer.Write("退勤")
        Printer.CurrentX = 64 + ((76 - 64) - Printer.TextWidth("出勤")) / 2
        Printer.CurrentY = TopY + (5 - Printer.TextHeight("出勤")) / 2
        Printer.Write("出勤")
        Printer.CurrentX = 76 + ((88 - 76) - Printer.TextWidth("退勤")) / 2
        Printer.CurrentY = TopY + (5 - Printer.TextHeight("退勤")) / 2
        Printer.Write("退勤")

        Printer.CurrentX = 88 + ((102 - 88) - Printer.TextWidth("就業")) / 2
        Printer.CurrentY = TopY + (5 - Printer.TextHeight("就業")) / 2
        Printer.Write("就業")
        Printer.CurrentX = 102 + ((114 - 102) - Printer.TextWidth("遅早")) / 2
        Printer.CurrentY = TopY + (5 - Printer.TextHeight("遅早")) / 2
        Printer.Write("遅早")
        Printer.CurrentX = 114 + ((126 - 114) - Printer.TextWidth("残業")) / 2
        Printer.CurrentY = TopY + (5 - Printer.TextHeight("残業")) / 2
        Printer.Write("残業")
        Printer.CurrentX = 126 + ((138 - 126) - Printer.TextWidth("早出")) / 2
        Printer.CurrentY = TopY + (5 - Printer.TextHeight("早出")) / 2
        Printer.Write("早出")
        Printer.CurrentX = 138 + ((150 - 138) - Printer.TextWidth("深夜")) / 2
        Printer.CurrentY = TopY + (5 - Printer.TextHeight("深夜")) / 2
        Printer.Write("深夜")
        Printer.CurrentX = 150 + ((162 - 150) - Printer.TextWidth("休日")) / 2
        Printer.CurrentY = TopY + (5 - Printer.TextHeight("休日")) / 2
        Printer.Write("休日")
        Printer.CurrentX = 162 + ((174 - 162) - Printer.TextWidth("法定外")) / 2
        Printer.CurrentY = TopY + (5 - Printer.TextHeight("法定外")) / 2
        Printer.Write("法定外")
        Printer.CurrentX = 174 + ((190 - 174) - Printer.TextWidth("合計")) / 2
        Printer.CurrentY = TopY + (5 - Printer.TextHeight("合計")) / 2
        Printer.Print("合計")

        '        *************************** 日次線描画 *********************************
        TopY = TopY + 5
        ' Loads this employee's stamps by ID; below, 打刻 is read by day slot 0–31 in step with
        ' 打刻日付.
        Call 打刻カード_Load(個人(Syain_Index).ＩＤ)
        Dim Work_Kubun As Short
        ' 区分 is text, and Int takes its whole-number part (3 becomes 3) before it is handed to
        ' 打刻カード_計算.
        Work_Kubun = CType(Int(個人(Syain_Index).区分), Short) ' 新区分

        Call 打刻カード_計算(Work_Kubun)
        ' Prints 32 day slots starting at y = 30. A slot whose 打刻日付 month is 0 prints nothing but
        ' still uses its 5 mm row. After the loop TopY is 30 + 32 × 5 = 190, where the count row
        ' goes.
        For Row_Cnt = 0 To 31
            If 打刻日付(Row_Cnt).月 <> 0 Then
                ' Right("00" & n, 2) zero-pads month and day, so 3 becomes 03. The weekday from
                ' the aaa format is then appended in parentheses, giving 03月07日 followed by the
                ' weekday.
                TmpStr = Right("00" & CType(打刻日付(Row_Cnt).月, String), 2) & "月" & Right("00" & CType(打刻日付(Row_Cnt).日, String), 2) & "日"
                TmpStr = TmpStr & "(" & VB6.Format(打刻日付(Row_Cnt).年 & "/" & 打刻日付(Row_Cnt).月 & "/" & 打刻日付(Row_Cnt).日, "aaa") & ")"
                Printer.CurrentX = 15 + ((40 - 15) - Printer.TextWidth(TmpStr)) / 2
                Printer.CurrentY = TopY + (5 - Printer.TextHeight(TmpStr)) / 2
                Printer.Write(TmpStr)
                ' Stamps equal to the blank time "  :  " are skipped; the others are centred in
                ' their 12 mm cell.
                If 打刻(Row_Cnt).入1打刻データ <> "  :  " Then
                    TmpStr = 打刻(Row_Cnt).入1打刻データ
                    Printer.CurrentX = 40 + ((52 - 40) - Printer.TextWidth(TmpStr)) / 2
                    Printer.Write(TmpStr)
                End If
                If 打刻(Row_Cnt).退1打刻データ <> "  :  " Then
                    TmpStr = 打刻(Row_Cnt).退1打刻データ
                    Printer.CurrentX = 52 + ((64 - 52) - Printer.TextWidth(TmpStr)) / 2
                    Printer.Write(TmpStr)
                End If
                If 打刻(Row_Cnt).入2打刻データ <> "  :  " Then
                    TmpStr = 打刻(Row_Cnt).入2打刻データ
                    Printer.CurrentX = 64 + ((76 - 64) - Printer.TextWidth(TmpStr)) / 2
                    Printer.Write(TmpStr)
                End If
                If 打刻(Row_Cnt).退2打刻データ <> "  :  " Then
                    TmpStr = 打刻(Row_Cnt).退2打刻データ
                    Printer.CurrentX = 76 + ((88 - 76) - Printer.TextWidth(TmpStr)) / 2
                    Printer.Write(TmpStr)
                End If

                ' Hours are right-aligned so the text ends セル右余白 (1 mm) left of the cell's right
                ' border; in the 88–102 就業 cell that is 101 mm. A zero value leaves the cell
                ' empty.
                If 勤務データ(Row_Cnt).就業時間 <> 0 Then
                    TmpStr = Func_Clock(勤務データ(Row_Cnt).就業時間)
                    Printer.CurrentX = 102 - Printer.TextWidth(TmpStr) - セル右余白
                    Printer.Write(TmpStr)
                End If
                If 勤務データ(Row_Cnt).遅早時間 <> 0 Then
                    TmpStr = Func_Clock(勤務データ(Row_Cnt).遅早時間)
                    Printer.CurrentX = 114 - Printer.TextWidth(TmpStr) - セル右余白
                    Printer.Write(TmpStr)
                End If
                If 勤務データ(Row_Cnt).残業時間 <> 0 Then
                    TmpStr = Func_Clock(勤務データ(Row_Cnt).残業時間)
                    Printer.CurrentX = 126 - Printer.TextWidth(TmpStr) - セル右余白
                    Printer.Write(TmpStr)
                End If
                If 勤務データ(Row_Cnt).早出時間 <> 0 Then
                    TmpStr = Func_Clock(勤務データ(Row_Cnt).早出時間)
                    Printer.CurrentX = 138 - Printer.TextWidth(TmpStr) - セル右余白
                    Printer.Write(TmpStr)
                End If
                If 勤務データ(Row_Cnt).深夜時間 <> 0 Then
                    TmpStr = Func_Clock(勤務データ(Row_Cnt).深夜時間)
                    Printer.CurrentX = 150 - Printer.TextWidth(TmpStr) - セル右余白
                    Printer.Write(TmpStr)
                End If
                If 勤務データ(Row_Cnt).休日時間 <> 0 Then
                    TmpStr = Func_Clock(勤務データ(Row_Cnt).休日時間)
                    Printer.CurrentX = 162 - Printer.TextWidth(TmpStr) - セル右余白
                    Printer.Write(TmpStr)
                End If
                If 勤務データ(Row_Cnt).法定外時間 <> 0 Then
                    TmpStr = Func_Clock(勤務データ(Row_Cnt).法定外時間)
                    Printer.CurrentX = 174 - Printer.TextWidth(TmpStr) - セル右余白
                    Printer.Write(TmpStr)
                End If
                If 勤務データ(Row_Cnt).勤務時間 <> 0 Then
                    TmpStr = Func_Clock(勤務データ(Row_Cnt).勤務時間)
                    Printer.CurrentX = 190 - Printer.TextWidth(TmpStr) - セル右余白
                    Printer.Write(TmpStr)
                End If
            End If
            TopY = TopY + 5
        Next
        Printer.CurrentX = 15 + ((40 - 15) - Printer.TextWidth("回数")) / 2
        Printer.CurrentY = TopY + (5 - Printer.TextHeight("回数")) / 2
        Printer.Write("回数")
        ' Counts are formatted with the 0 format and right-aligned in the same cells as the hours.
        If 就業_回数 <> 0 Then
            TmpStr = VB6.Format(就業_回数, "0")
            Printer.CurrentX = 102 - Printer.TextWidth(TmpStr) - セル右余白
            Printer.Write(TmpStr)
        End If
        If 遅早_回数 <> 0 Then
            TmpStr = VB6.Format(遅早_回数, "0")
            Printer.CurrentX = 114 - Printer.TextWidth(TmpStr) - セル右余白
            Printer.Write(TmpStr)
        End If
        If 残業_回数 <> 0 Then
            TmpStr = VB6.Format(残業_回数, "0")
            Printer.CurrentX = 126 - Printer.TextWidth(TmpStr) - セル右余白
            Printer.Write(TmpStr)
        End If
        If 早出_回数 <> 0 Then
            TmpStr = VB6.Format(早出_回数, "0")
            Printer.CurrentX = 138 - Printer.TextWidth(TmpStr) - セル右余白
            Printer.Write(TmpStr)
        End If
        If 深夜_回数 <> 0 Then
            TmpStr = VB6.Format(深夜_回数, "0")
            Printer.CurrentX = 150 - Printer.TextWidth(TmpStr) - セル右余白
            Printer.Write(TmpStr)
        End If
        If 休日_回数 <> 0 Then
            TmpStr = VB6.Format(休日_回数, "0")
            Printer.CurrentX = 162 - Printer.TextWidth(TmpStr) - セル右余白
            Printer.Write(TmpStr)
        End If
        If 法定外_回数 <> 0 Then
            TmpStr = VB6.Format(法定外_回数, "0")
            Printer.CurrentX = 174 - Printer.TextWidth(TmpStr) - セル右余白
            Printer.Write(TmpStr)
        End If
        If 勤務_回数 <> 0 Then
            TmpStr = VB6.Format(勤務_回数, "0")
            Printer.CurrentX = 190 - Printer.TextWidth(TmpStr) - セル右余白
            Printer.Write(TmpStr)
        End If
        TopY = TopY + 5
        Printer.CurrentX = 15 + ((40 - 15) - Printer.TextWidth("合計")) / 2
        Printer.CurrentY = TopY + (5 - Printer.TextHeight("合計")) / 2
        Printer.Write("合計")
        ' Totals are formatted with Func_Clock計 instead of the per-day Func_Clock.
        If 就業_合計 <> 0 Then
            TmpStr = Func_Clock計(就業_合計)
            Printer.CurrentX = 102 - Printer.TextWidth(TmpStr) - セル右余白
            Printer.Write(TmpStr)
        End If
        If 遅早_合計 <> 0 Then
            TmpStr = Func_Clock計(遅早_合計)
            Printer.CurrentX = 114 - Printer.TextWidth(TmpStr) - セル右余白
            Printer.Write(TmpStr)
        End If
        If 残業_合計 <> 0 Then
            TmpStr = Func_Clock計(残業_合計)
            Printer.CurrentX = 126 - Printer.TextWidth(TmpStr) - セル右余白
            Printer.Write(TmpStr)
        End If
        If 早出_合計 <> 0 Then
            TmpStr = Func_Clock計(早出_合計)
            Printer.CurrentX = 138 - Printer.TextWidth(TmpStr) - セル右余白
            Printer.Write(TmpStr)
        End If
        If 深夜_合計 <> 0 Then
            TmpStr = Func_Clock計(深夜_合計)
            Printer.CurrentX = 150 - Printer.TextWidth(TmpStr) - セル右余白
            Printer.Write(TmpStr)
        End If
        If 休日_合計 <> 0 Then
            TmpStr = Func_Clock計(休日_合計)
            Printer.CurrentX = 162 - Printer.TextWidth(TmpStr) - セル右余白
            Printer.Write(TmpStr)
        End If
        If 法定外_合計 <> 0 Then
            TmpStr = Func_Clock計(法定外_合計)
            Printer.CurrentX = 174 - Printer.TextWidth(TmpStr) - セル右余白
            Printer.Write(TmpStr)
        End If
        If 勤務_合計 <> 0 Then
            TmpStr = Func_Clock計(勤務_合計)
            Printer.CurrentX = 190 - Printer.TextWidth(TmpStr) - セル右余白
            Printer.Write(TmpStr)
        End If

        Exit Sub
Err_Renamed:
        MsgBox("印刷エラーが発生しました。" & vbCrLf & "Error=" & Err.Number & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "個人別印刷")

    End Sub

    ''' <summary>
    ''' Prints the daily report for one date: each target employee's stamps and hours for that day,
    ''' 50 per page, with count and total rows on the last page. 日報データ_Load runs first, and then
    ''' 日報データ_計算. Here 打刻 and 勤務データ are indexed by employee, in step with 個人, rather than by day
    ''' slot as in 個人別印刷.
    ''' </summary>
    Private Sub 日報印刷(ByRef Hiduke As Date, ByRef Printer As Printer)
        Dim Tygt_PTR As Short
        Dim ROWDATA As Short
        Dim IDXPAGE As Short
        Dim Row_Cnt As Short
        Dim TmpStr As String
        Dim Yobidasi As String
        Dim Tuki As String
        Dim Ziti As String
        Dim TopY As Short
        Dim JINZU_LINE As Short

        Yobidasi = ""
        ' An error stops only this date: the handler reports and returns, and 印刷出力 moves on to the
        ' next date.
        On Error GoTo Err_Renamed

        ' Format gives month and day as two-digit text such as 03, and Int turns them into numbers
        ' for the loader and the slot search.
        Tuki = VB6.Format(Hiduke, "mm")
        Ziti = VB6.Format(Hiduke, "dd")
        Call 日報データ_Load(Int(Tuki), Int(Ziti))
        ' Looks up the day's 休日指定 in 打刻日付. If no slot matches, Yobidasi stays empty; if several
        ' match, the last one wins.
        For Row_Cnt = 0 To 31
            If 打刻日付(Row_Cnt).月 = Int(Tuki) And 打刻日付(Row_Cnt).日 = Int(Ziti) Then
                Yobidasi = 打刻日付(Row_Cnt).休日指定
            End If
        Next
        Call 日報データ_計算(Yobidasi)

        ' Pages hold 50 employees: Int((対象個人数 − 1) / 50) + 1 pages, so 120 employees give 3. When
        ' 対象個人数 = 0 the loop does not run and nothing is drawn for this date.
        For IDXPAGE = 0 To (Int((対象個人数 - 1) / 50))
            TopY = 5
            Printer.FontSize = 10
            TmpStr = Mid(Syori_NenTuki_moto, 1, 4) & "年" & Mid(Syori_NenTuki_moto, 5, 2) & "月 勤務日報リスト"
            Printer.CurrentX = 70 + ((130 - 70) - Printer.TextWidth(TmpStr)) / 2
            Printer.CurrentY = TopY + (5 - Printer.TextHeight(TmpStr)) / 2
            Printer.Write(TmpStr)
            TmpStr = "発行 " & VB6.Format(Today, "yyyy年mm月dd日")
            Printer.CurrentX = 日報_線RR - Printer.TextWidth(TmpStr)
            Printer.Print(TmpStr)
            TopY = TopY + 5
            Printer.Line(70, TopY, 130, TopY)

            ' The row at y = 10 holds the 年月日 label at 12 mm, the date and weekday at 25 mm, and
            ' the page number right-aligned to 194 mm.
            Printer.CurrentX = 日報_線AA
            Printer.CurrentY = TopY + (5 - Printer.TextHeight("年月日")) / 2
            Printer.Write("年月日")
            Printer.CurrentX = 日報_線BB
            Printer.Write(VB6.Format(Hiduke, "yyyy年mm月dd日") & "(" & VB6.Format(Hiduke, "aaa") & ")")

            TmpStr = "ページ" & Str((IDXPAGE + 1)) & " / " & ((Int((対象個人数 - 1) / 50)) + 1)
            Printer.CurrentX = 日報_線RR - Printer.TextWidth(TmpStr)
            Printer.Write(TmpStr)
            JINZU_LINE = 0
            ' Only the last page gets two extra grid rows, for the count and total lines. The
            ' usual 51 rows cover y = 15–270 (a header plus 50 employees); 53 rows reach 280.
            If IDXPAGE >= (Int((対象個人数 - 1) / 50)) Then JINZU_LINE = 2
            For ROWDATA = 1 _
              To (51 + JINZU_LINE)
                TopY = TopY + 5
                Printer.Line(日報_線AA, TopY, 日報_線RR, TopY)
                Printer.Line(日報_線BB, TopY, 日報_線BB, TopY + 5)
                Printer.Line(日報_線CC, TopY, 日報_線CC, TopY + 5)
                Printer.Line(日報_線DD, TopY, 日報_線DD, TopY + 5)
                Printer.Line(日報_線EE, TopY, 日報_線EE, TopY + 5)
                Printer.Line(日報_線FF, TopY, 日報_線FF, TopY + 5)

                Printer.Line(日報_線GG, TopY, 日報_線GG, TopY + 5)
                Printer.Line(日報_線HH, TopY, 日報_線HH, TopY + 5)

                Printer.Line(日報_線JJ, TopY, 日報_線JJ, TopY + 5)
                Printer.Line(日報_線KK, TopY, 日報_線KK, TopY + 5)
                Printer.Line(日報_線LL, TopY, 日報_線LL, TopY + 5)
                Printer.Line(日報_線MM, TopY, 日報_線MM, TopY + 5)
                Printer.Line(日報_線NN, TopY, 日報_線NN, TopY + 5)
                Printer.Line(日報_線PP, TopY, 日報_線PP, TopY + 5)
                Printer.Line(日報_線QQ, TopY, 日報_線QQ, TopY + 5)
                Printer.Line(日報_線RR, TopY, 日報_線RR, TopY + 5)
                Printer.Line(日報_線AA, TopY, 日報_線AA, TopY + 5)
                ' This right border leaves the pen at (194, TopY + 5), where the single-point Line
                ' below starts.
                Printer.Line(日報_線RR, TopY, 日報_線RR, TopY + 5)
                Printer.Line(日報_線AA, TopY + 5) ' バックスペースで指定し、セルの上辺を描画
            Next

            Printer.FontSize = (9)
            ' Column headers go in the first grid row at y = 15, centred between 日報_線 borders;
            ' employee rows start at 20.
            TopY = 15

            Printer.CurrentX = 日報_線AA + ((日報_線BB - 日報_線AA) - Printer.TextWidth("社員No")) / 2
            Printer.CurrentY = TopY + (5 - Printer.TextHeight("社員No")) / 2
            Printer.Write("社員No")
            Printer.CurrentX = 日報_線BB + ((日報_線CC - 日報_線BB) - Printer.TextWidth("氏　名")) / 2
            Printer.Write("氏　名")
            Printer.CurrentX = 日報_線CC + ((日報_線DD - 日報_線CC) - Printer.TextWidth("区")) / 2
            Printer.Write("区")


            Printer.CurrentX = 日報_線DD + ((日報_線EE - 日報_線DD) - Printer.TextWidth("出勤")) / 2
            Printer.Write("出勤")
            Printer.CurrentX = 日報_線EE + ((日報_線FF - 日報_線EE) - Printer.TextWidth("退勤")) / 2
            Printer.Write("退勤")
            Printer.CurrentX = 日報_線FF + ((日報_線GG - 日報_線FF) - Printer.TextWidth("出勤")) / 2
            Printer.Write("出勤")
            Printer.CurrentX = 日報_線GG + ((日報_線HH - 日報_線GG) - Printer.TextWidth("退勤")) / 2
            Printer.Write("退勤")
            Printer.CurrentX = 日報_線HH + ((日報_線JJ - 日報_線HH) - Printer.TextWidth("就業")) / 2
            Printer.Write("就業")
            Printer.CurrentX = 日報_線JJ + ((日報_線KK - 日報_線JJ) - Printer.TextWidth("遅早")) / 2
            Printer.Write("遅早")
            Printer.CurrentX = 日報_線KK + ((日報_線LL - 日報_線KK) - Printer.TextWidth("残業")) / 2
            Printer.Write("残業")
            Printer.CurrentX = 日報_線LL + ((日報_線MM - 日報_線LL) - Printer.TextWidth("早出")) / 2
            Printer.Write("早出")
            Printer.CurrentX = 日報_線MM + ((日報_線NN - 日報_線MM) - Printer.TextWidth("深夜")) / 2
            Printer.Write("深夜")
            Printer.CurrentX = 日報_線NN + ((日報_線PP - 日報_線NN) - Printer.TextWidth("休日")) / 2
            Printer.Write("休日")
            Printer.CurrentX = 日報_線PP + ((日報_線QQ - 日報_線PP) - Printer.TextWidth("法定外")) / 2
            Printer.Write("法定外")
            Printer.CurrentX = 日報_線QQ + ((日報_線RR - 日報_線QQ) - Printer.TextWidth("合計")) / 2
            Printer.Write("合計")

            TopY = TopY + 5
            For ROWDATA = 0 _
              To 49
                ' Tygt_PTR = page × 50 + row indexes 個人, 打刻 and 勤務データ alike; page 1, row 0 gives
                ' 50. Rows at or past 対象個人数 are skipped.
                Tygt_PTR = IDXPAGE * 50 + ROWDATA
                If Tygt_PTR < 対象個人数 Then
                    ' The fixed x values 13, 26 and 54 mm sit 1 mm inside borders AA, BB and CC
                    ' (12, 25, 53). Names are trimmed and cut to 8 characters.
                    Printer.CurrentX = 13
                    Printer.CurrentY = TopY + (5 - Printer.TextHeight(Trim(個人(Tygt_PTR).社員番号))) / 2
                    Printer.Write(Trim(個人(Tygt_PTR).社員番号))
                    Printer.CurrentX = 26
                    Printer.Write(Mid(Trim(個人(Tygt_PTR).氏名), 1, 8))
                    Printer.CurrentX = 54
                    Printer.Write(Trim(個人(Tygt_PTR).区分))

                    If 打刻(Tygt_PTR).入1打刻データ <> "  :  " Then
                        TmpStr = 打刻(Tygt_PTR).入1打刻データ
                        Printer.CurrentX = (日報_線DD + ((日報_線EE - 日報_線DD) - Printer.TextWidth(TmpStr)) / 2)
                        Printer.Write(TmpStr)
                    End If
                    If 打刻(Tygt_PTR).退1打刻データ <> "  :  " Then
                        TmpStr = 打刻(Tygt_PTR).退1打刻データ
                        Printer.CurrentX = (日報_線EE + ((日報_線FF - 日報_線EE) - Printer.TextWidth(TmpStr)) / 2)
                        Printer.Write(TmpStr)
                    End If
                    If 打刻(Tygt_PTR).入2打刻データ <> "  :  " Then
                        TmpStr = 打刻(Tygt_PTR).入2打刻データ
                        Printer.CurrentX = (日報_線FF + ((日報_線GG - 日報_線FF) - Printer.TextWidth(TmpStr)) / 2)
                        Printer.Write(TmpStr)
                    End If
                    If 打刻(Tygt_PTR).退2打刻データ <> "  :  " Then
                        TmpStr = 打刻(Tygt_PTR).退2打刻データ
                        Printer.CurrentX = (日報_線GG + ((日報_線HH - 日報_線GG) - Printer.TextWidth(TmpStr)) / 2)
                        Printer.Write(TmpStr)
                    End If

                    ' Hours are right-aligned 1 mm inside the next border, so 就業 ends at 114 mm in
                    ' the 102–115 cell. A zero value leaves the cell blank.
                    If 勤務データ(Tygt_PTR).就業時間 <> 0 Then
                        TmpStr = Func_Clock(勤務データ(Tygt_PTR).就業時間)
                        Printer.CurrentX = 日報_線JJ - Printer.TextWidth(TmpStr) - セル右余白
                        Printer.Write(TmpStr)
                    End If
                    If 勤務データ(Tygt_PTR).遅早時間 <> 0 Then
                        TmpStr = Func_Clock(勤務データ(Tygt_PTR).遅早時間)
                        Printer.CurrentX = 日報_線KK - Printer.TextWidth(TmpStr) - セル右余白
                        Printer.Write(TmpStr)
                    End If
                    If 勤務データ(Tygt_PTR).残業時間 <> 0 Then
                        TmpStr = Func_Clock(勤務データ(Tygt_PTR).残業時間)
                        Printer.CurrentX = 日報_線LL - Printer.TextWidth(TmpStr) - セル右余白
                        Printer.Write(TmpStr)
                    End If
                    If 勤務データ(Tygt_PTR).早出時間 <> 0 Then
                        TmpStr = Func_Clock(勤務データ(Tygt_PTR).早出時間)
                        Printer.CurrentX = 日報_線MM - Printer.TextWidth(TmpStr) - セル右余白
                        Printer.Write(TmpStr)
                    End If
                    If 勤務データ(Tygt_PTR).深夜時間 <> 0 Then
                        TmpStr = Func_Clock(勤務データ(Tygt_PTR).深夜時間)
                        Printer.CurrentX = 日報_線NN - Printer.TextWidth(TmpStr) - セル右余白
                        Printer.Write(TmpStr)
                    End If
                    If 勤務データ(Tygt_PTR).休日時間 <> 0 Then
                        TmpStr = Func_Clock(勤務データ(Tygt_PTR).休日時間)
                        Printer.CurrentX = 日報_線PP - Printer.TextWidth(TmpStr) - セル右余白
                        Printer.Write(TmpStr)
                    End If
                    If 勤務データ(Tygt_PTR).法定外時間 <> 0 Then
                        TmpStr = Func_Clock(勤務データ(Tygt_PTR).法定外時間)
                        Printer.CurrentX = 日報_線QQ - Printer.TextWidth(TmpStr) - 1
                        Printer.Write(TmpStr)
                    End If
                    If 勤務データ(Tygt_PTR).勤務時間 <> 0 Then
                        TmpStr = Func_Clock(勤務データ(Tygt_PTR).勤務時間)
                        Printer.CurrentX = 日報_線RR - Printer.TextWidth(TmpStr) - 1
                        Printer.Write(TmpStr)
                    End If
                    TopY = TopY + 5
                End If
            Next
            ' The count and total rows sit at fixed y values of 270 and 275 mm, the two extra rows
            ' drawn on the last page. Their labels are centred in the 12–25 mm first column.
            If JINZU_LINE = 2 Then

                TopY = 270

                Printer.CurrentX = 12 + ((25 - 12) - Printer.TextWidth("人数")) / 2
                Printer.CurrentY = TopY + (5 - Printer.TextHeight("回数")) / 2
                Printer.Write("人数")
                If 就業_回数 <> 0 Then
                    TmpStr = VB6.Format(就業_回数, "0")
                    Printer.CurrentX = 日報_線JJ - Printer.TextWidth(TmpStr) - 1
                    Printer.Write(TmpStr)
                End If
                If 遅早_回数 <> 0 Then
                    TmpStr = VB6.Format(遅早_回数, "0")
                    Printer.CurrentX = 日報_線KK - Printer.TextWidth(TmpStr) - 1
                    Printer.Write(TmpStr)
                End If
                If 残業_回数 <> 0 Then
                    TmpStr = VB6.Format(残業_回数, "0")
                    Printer.CurrentX = 日報_線LL - Printer.TextWidth(TmpStr) - 1
                    Printer.Write(TmpStr)
                End If
                If 早出_回数 <> 0 Then
                    TmpStr = VB6.Format(早出_回数, "0")
                    Printer.CurrentX = 日報_線MM - Printer.TextWidth(TmpStr) - 1
                    Printer.Write(TmpStr)
                End If
                If 深夜_回数 <> 0 Then
                    TmpStr = VB6.Format(深夜_回数, "0")
                    Printer.CurrentX = 日報_線NN - Printer.TextWidth(TmpStr) - 1
                    Printer.Write(TmpStr)
                End If
                If 休日_回数 <> 0 Then
                    TmpStr = VB6.Format(休日_回数, "0")
                    Printer.CurrentX = 日報_線PP - Printer.TextWidth(TmpStr) - 1
                    Printer.Write(TmpStr)
                End If
                If 法定外_回数 <> 0 Then
                    TmpStr = VB6.Format(法定外_回数, "0")
                    Printer.CurrentX = 日報_線QQ - Printer.TextWidth(TmpStr) - 1
                    Printer.Write(TmpStr)
                End If
                If 勤務_回数 <> 0 Then
                    TmpStr = VB6.Format(勤務_回数, "0")
                    Printer.CurrentX = 日報_線RR - Printer.TextWidth(TmpStr) - 1
                    Printer.Write(TmpStr)
                End If
                TopY = TopY + 5
                Printer.CurrentX = 12 + ((25 - 12) - Printer.TextWidth("合計")) / 2
                Printer.CurrentY = TopY + (5 - Printer.TextHeight("合計")) / 2
                Printer.Write("合計")
                If 就業_合計 <> 0 Then
                    TmpStr = Func_Clock計(就業_合計)
                    Printer.CurrentX = 日報_線JJ - Printer.TextWidth(TmpStr) - 1
                    Printer.Write(TmpStr)
                End If
                If 遅早_合計 <> 0 Then
                    TmpStr = Func_Clock計(遅早_合計)
                    Printer.CurrentX = 日報_線KK - Printer.TextWidth(TmpStr) - 1
                    Printer.Write(TmpStr)
                End If
                If 残業_合計 <> 0 Then
                    TmpStr = Func_Clock計(残業_合計)
                    Printer.CurrentX = 日報_線LL - Printer.TextWidth(TmpStr) - 1
                    Printer.Write(TmpStr)
                End If
                If 早出_合計 <> 0 Then
                    TmpStr = Func_Clock計(早出_合計)
                    Printer.CurrentX = 日報_線MM - Printer.TextWidth(TmpStr) - 1
                    Printer.Write(TmpStr)
                End If
                If 深夜_合計 <> 0 Then
                    TmpStr = Func_Clock計(深夜_合計)
                    Printer.CurrentX = 日報_線NN - Printer.TextWidth(TmpStr) - 1
                    Printer.Write(TmpStr)
                End If
                If 休日_合計 <> 0 Then
                    TmpStr = Func_Clock計(休日_合計)
                    Printer.CurrentX = 日報_線PP - Printer.TextWidth(TmpStr) - 1
                    Printer.Write(TmpStr)
                End If
                If 法定外_合計 <> 0 Then
                    TmpStr = Func_Clock計(法定外_合計)
                    Printer.CurrentX = 日報_線QQ - Printer.TextWidth(TmpStr) - 1
                    Printer.Write(TmpStr)
                End If
                If 勤務_合計 <> 0 Then
                    TmpStr = Func_Clock計(勤務_合計)
                    Printer.CurrentX = 日報_線RR - Printer.TextWidth(TmpStr) - 1
                    Printer.Write(TmpStr)
                End If
            End If
            ' NewPage runs only between this date's pages; 印刷出力 adds the break before the next
            ' date.
            If IDXPAGE < Int((対象個人数 - 1) / 50) Then
                Printer.NewPage()
            End If
        Next

        Exit Sub
Err_Renamed:
        MsgBox("印刷エラーが発生しました。" & vbCrLf & "Error=" & Err.Number & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "日報印刷")
    End Sub
End Module
