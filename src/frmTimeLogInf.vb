' Shows one day's time stamps as a grid with one row per employee: an employee number, a name and
' twelve stamp labels. At load the row-0 controls from the designer are cloned for every other
' employee, and the sheet, scroll bar and grid lines are sized. The first day's data is then
' loaded, and the date combo is filled with one item per day from 処理開始日 to 処理終了日. The Before and
' Next buttons and the date dialog only set cboDate.SelectedIndex, so every day change goes
' through cboDate_SelectedIndexChanged, which reloads and redraws the day at DatePos. Scrolling
' moves picSheet 270 twips per row.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Friend Class frmTimeLogInf
	Inherits System.Windows.Forms.Form
	'**********************************************************************************
	'   Module      : frmTimeLogInf.frm
	'   Include     : 打刻情報
	'   Version     : 1.10
	'   Date        : 2004.07.16
	'   Function    :
	'   Note        :
	'
	'**********************************************************************************

	Private ChangeFlag As Boolean
	' Deal Status

	Private 指定日付 As Date
       ''' <summary>
       ''' Zero-based day offset from 処理開始日. It equals cboDate.SelectedIndex and indexes 打刻日付, and
       ''' the combo handler compares against it to skip reloading the same day.
       ''' </summary>
       Private DatePos As Short        '選択されている日付==０ｏﾘｼﾞﾝ
	''' <summary>
	''' First visible row. VScroll1_Change sets it and places picSheet.Top at -270 twips times this
	''' value.
	''' </summary>
	Private ScrollPos As Short      '現在表示の先頭のレコード（０ｏﾘｼﾞﾝ）


	'何行目を０とするか勤務表示行==0+n未定
	Private EditXPos As Short       '修正中 Editing Record Position
	''' <summary>
	''' With EditXPos, reset to 0 after a day is loaded and set to -1 when no employees were read.
	''' </summary>
	Private EditYPos As Short       '修正中 Editing Record Position
	Private EditFlag As Short       '0:None 1:Change 2:Add
	Private EditError As Short      '0:No Error 1:Temp Error 2:Save Error

       ''' <summary>
       ''' Set True by Form_Initialize_Renamed and cleared at the end of a successful load; the
       ''' error path in Load leaves it as it was.
       ''' </summary>
       Public FormIniFlag As Boolean


	Private 打刻_Edit(300) As 打刻_def
	'----------------------------------
	'   日付変更処理(翌日へ)
	'----------------------------------
	Private Sub CmdNext_Click( _
	 ByVal eventSender As System.Object, _
	 ByVal eventArgs As System.EventArgs) Handles cmdNext.Click

		' Setting the index raises SelectedIndexChanged, which does the reload; that handler
		' disables Next on the last day.
		cboDate.SelectedIndex = cboDate.SelectedIndex + 1

	End Sub


	'----------------------------------
	'   日付変更処理(前日へ)
	'----------------------------------
	Private Sub cmdBefore_Click( _
	    ByVal eventSender As System.Object, _
	    ByVal eventArgs As System.EventArgs) Handles cmdBefore.Click

		' As with Next, the combo handler reloads the day and disables Before on the first day.
		cboDate.SelectedIndex = cboDate.SelectedIndex - 1

	End Sub


	'----------------------------------
	'   日付変更処理
	'----------------------------------
	Private Sub cmdDateSel_Click( _
	    ByVal eventSender As System.Object, _
	    ByVal eventArgs As System.EventArgs) Handles cmdDateSel.Click

		' The shared DateSelect_Value carries the current date into the dialog and the chosen date
		' back out; DateSelect_Cancel tells whether a choice was made.
		DateSelect_Value = 指定日付
		With frmDateSelect
			.MinDate = 処理開始日
			.MaxDate = 処理終了日
			' Puts the dialog 1600 twips below the button: the form top, button top and button
			' height are converted to twips, summed, then converted back to pixels.
			.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(MDIForm1.Top) + VB6.PixelsToTwipsY(cmdDateSel.Top) + VB6.PixelsToTwipsY(cmdDateSel.Height) + 1600)
			.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(MDIForm1.Left) + VB6.PixelsToTwipsX(cboDate.Left))
		End With
		frmDateSelect.ShowDialog()
		If Not DateSelect_Cancel Then
               ' The combo has one item per day starting at 処理開始日, so the day difference is the
               ' item index; e.g. start 4/1 and choice 4/4 give index 3.
               cboDate.SelectedIndex = DateDiff(DateInterval.Day, 処理開始日, DateSelect_Value)
		End If

	End Sub


	'----------------------------------
	'   新しい日付データ読み込み
	'----------------------------------
       '########## cboDate.Clickからイベントの変更を行った。
       Private Sub cboDate_SelectedIndexChanged( _
        ByVal eventSender As System.Object, _
        ByVal eventArgs As System.EventArgs) Handles cboDate.SelectedIndexChanged

           ' Skips work when there are no employees or the same day is re-selected. Because Load
           ' sets SelectedIndex to the DatePos it already holds, this guard prevents a second load
           ' there.
           If 対象個人数 > 0 And DatePos <> cboDate.SelectedIndex Then

               ChangeFlag = False  '画面遷移時にデータ確認しない
               DatePos = CShort(cboDate.SelectedIndex)
               指定日付 = DateAdd(DateInterval.Day, DatePos, 処理開始日)

               ' Both the regular and the 名寄せ data are loaded for the month and day of the
               ' selected entry before recalculating.
               Call 日報全データ_Load(打刻日付(DatePos).月, 打刻日付(DatePos).日)
               Call 名寄せ_日報全データ_Load(打刻日付(DatePos).月, 打刻日付(DatePos).日)

               Call 日報データ_計算表示()

               EditXPos = 0
               EditYPos = 0

               ' The first-day test runs first, so for a one-day range only Before is disabled.
               If 指定日付 = 処理開始日 Then
                   cmdBefore.Enabled = False
                   cmdNext.Enabled = True
               ElseIf 指定日付 = 処理終了日 Then
                   cmdBefore.Enabled = True
                   cmdNext.Enabled = False
               Else
                   cmdBefore.Enabled = True
                   cmdNext.Enabled = True
               End If

           End If

       End Sub

       Private Sub Form_Initialize_Renamed()

           FormIniFlag = True

       End Sub

	'----------------------------------
	'   Form読み込み
	'----------------------------------
	Private Sub frmTimeLogInf_Load( _
	 ByVal eventSender As System.Object, _
	 ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		' Any error in the steps below jumps to L0, which restores the cursor and shows the
		' message; the remaining setup is skipped.
		On Error GoTo L0

		'-----------------------------------------
		'   初期表示位置設定
		'-----------------------------------------
		Me.Top = VB6.TwipsToPixelsY(0)
		Me.Left = VB6.TwipsToPixelsX(0)

		'-----------------------------------------
		'   Flag初期化
		'-----------------------------------------
		ChangeFlag = False	' 表示テーブルの内容が変わっている
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

		' i becomes the number of rows the sheet is sized for: the employee count when above 16,
		' otherwise 16.
		Dim i, j As Short
		Dim Y_pos As Short
		Dim X2 As Date
		'-----------------------------------------
		'   表示、編集状態設定
		'-----------------------------------------
		' Read Employee Table
		対象個人数 = 個人_TBL_Read(1)

		' Read 名寄せ Employee Table
		名寄せ対象個人数 = 0

		' Read 全データの数
		全対象個人数 = 対象個人数 + 名寄せ対象個人数

		' Check 表示行数
		If 全対象個人数 > 16 Then
			' More than 16 rows do not fit, so the sheet is sized for every employee and scrolling
			' is enabled.
			i = CShort(全対象個人数)

			' Setup scroll bar
			' Set slider size based on number of slides in presentation
			VScroll1.Enabled = True
			' The highest reachable scroll value is Maximum - LargeChange + 1, i.e. count - 16;
			' e.g. 20 employees and LargeChange 4 give Maximum 23 and a top value of 4, showing
			' the last 16 rows.
			VScroll1.Maximum = 全対象個人数 - 16 + VScroll1.LargeChange - 1
		Else
			' Up to 16 employees: the sheet keeps 16 rows and scrolling stays off.
			i = 16

			VScroll1.Enabled = False

		End If

		'------------------------------------
		'   grid表示サイズ設定
		'------------------------------------
		picSheet.Height = VB6.TwipsToPixelsY(270 * i + 270)
		' Main Line

		For j = 0 To 14
			' Vertical column lines are stretched to the full height of i rows at 270 twips each.
			LineV(j).Y2 = VB6.TwipsToPixelsY(270 * i)
		Next j

		' Row 0 exists in the designer; rows 1 to count-1 are cloned here, so with zero or one
		' employee the loop does nothing.
		For j = 1 To 全対象個人数 - 1
			' Row 0's pixel top is converted into a scale of 9000 units over 600 pixels (15 units
			' per pixel), then 270 units are added per row.
			Y_pos = VB6.FromPixelsUserY(CDbl(lbl社員番号(0).Top), 0, 9000, 600) + 270 * j

			'################
			' Row 0 左に出る灰色の四角
			lbl社員番号.Load(j)
			' BoundsSpecified limits SetBounds to X and Y, so the zero width and height are
			' ignored; the X value is row 0's Left converted out to user units and back.
			lbl社員番号(j).SetBounds(VB6.ToPixelsUserX(VB6.FromPixelsUserX(CDbl(lbl社員番号(0).Left), 0, 9945, 663), 0, 9945, 663), VB6.ToPixelsUserY(Y_pos, 0, 9000, 600), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
			lbl社員番号(j).Visible = True

			'-------------------------------------
			lbl氏名.Load(j)
			lbl氏名(j).SetBounds(VB6.ToPixelsUserX(VB6.FromPixelsUserX(CDbl(lbl氏名(0).Left), 0, 9945, 663), 0, 9945, 663), VB6.ToPixelsUserY(Y_pos, 0, 9000, 600), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
			lbl氏名(j).Visible = True
			'################
			' Row 打刻１	１日稼動開始　第１打刻
			lbl打刻1.Load(j)
			lbl打刻1(j).SetBounds(VB6.ToPixelsUserX(VB6.FromPixelsUserX(CDbl(lbl打刻1(0).Left), 0, 9945, 663), 0, 9945, 663), VB6.ToPixelsUserY(Y_pos, 0, 9000, 600), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
			lbl打刻1(j).Visible = True

			lbl打刻2.Load(j)
			lbl打刻2(j).SetBounds(VB6.ToPixelsUserX(VB6.FromPixelsUserX(CDbl(lbl打刻2(0).Left), 0, 9945, 663), 0, 9945, 663), VB6.ToPixelsUserY(Y_pos, 0, 9000, 600), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
			lbl打刻2(j).Visible = True

			lbl打刻3.Load(j)
			lbl打刻3(j).SetBounds(VB6.ToPixelsUserX(VB6.FromPixelsUserX(CDbl(lbl打刻3(0).Left), 0, 9945, 663), 0, 9945, 663), VB6.ToPixelsUserY(Y_pos, 0, 9000, 600), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
			lbl打刻3(j).Visible = True

			lbl打刻4.Load(j)
			lbl打刻4(j).SetBounds(VB6.ToPixelsUserX(VB6.FromPixelsUserX(CDbl(lbl打刻4(0).Left), 0, 9945, 663), 0, 9945, 663), VB6.ToPixelsUserY(Y_pos, 0, 9000, 600), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
			lbl打刻4(j).Visible = True

			lbl打刻5.Load(j)
			lbl打刻5(j).SetBounds(VB6.ToPixelsUserX(VB6.FromPixelsUserX(CDbl(lbl打刻5(0).Left), 0, 9945, 663), 0, 9945, 663), VB6.ToPixelsUserY(Y_pos, 0, 9000, 600), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
			lbl打刻5(j).Visible = True

			lbl打刻6.Load(j)
			lbl打刻6(j).SetBounds(VB6.ToPixelsUserX(VB6.FromPixelsUserX(CDbl(lbl打刻6(0).Left), 0, 9945, 663), 0, 9945, 663), VB6.ToPixelsUserY(Y_pos, 0, 9000, 600), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
			lbl打刻6(j).Visible = True

			lbl打刻7.Load(j)
			lbl打刻7(j).SetBounds(VB6.ToPixelsUserX(VB6.FromPixelsUserX(CDbl(lbl打刻7(0).Left), 0, 9945, 663), 0, 9945, 663), VB6.ToPixelsUserY(Y_pos, 0, 9000, 600), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
			lbl打刻7(j).Visible = True

			lbl打刻8.Load(j)
			lbl打刻8(j).SetBounds(VB6.ToPixelsUserX(VB6.FromPixelsUserX(CDbl(lbl打刻8(0).Left), 0, 9945, 663), 0, 9945, 663), VB6.ToPixelsUserY(Y_pos, 0, 9000, 600), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
			lbl打刻8(j).Visible = True

			lbl打刻9.Load(j)
			lbl打刻9(j).SetBounds(VB6.ToPixelsUserX(VB6.FromPixelsUserX(CDbl(lbl打刻9(0).Left), 0, 9945, 663), 0, 9945, 663), VB6.ToPixelsUserY(Y_pos, 0, 9000, 600), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
			lbl打刻9(j).Visible = True

			lbl打刻10.Load(j)
			lbl打刻10(j).SetBounds(VB6.ToPixelsUserX(VB6.FromPixelsUserX(CDbl(lbl打刻10(0).Left), 0, 9945, 663), 0, 9945, 663), VB6.ToPixelsUserY(Y_pos, 0, 9000, 600), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
			lbl打刻10(j).Visible = True

			lbl打刻11.Load(j)
			lbl打刻11(j).SetBounds(VB6.ToPixelsUserX(VB6.FromPixelsUserX(CDbl(lbl打刻11(0).Left), 0, 9945, 663), 0, 9945, 663), VB6.ToPixelsUserY(Y_pos, 0, 9000, 600), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
			lbl打刻11(j).Visible = True

			lbl打刻12.Load(j)
			lbl打刻12(j).SetBounds(VB6.ToPixelsUserX(VB6.FromPixelsUserX(CDbl(lbl打刻12(0).Left), 0, 9945, 663), 0, 9945, 663), VB6.ToPixelsUserY(Y_pos, 0, 9000, 600), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
			lbl打刻12(j).Visible = True

			'################ 横線
			Y_pos = 270 * j
			' Sub Title Line

			LineH.Load(j + 1)
			' Each row's horizontal line copies its X endpoints from LineH(0) and sits 270 twips
			' below the previous row.
			LineH(j + 1).X1 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(CDbl(LineH(0).X1)))
			LineH(j + 1).X2 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(CDbl(LineH(0).X2)))
			LineH(j + 1).Y1 = VB6.TwipsToPixelsY((Y_pos + 270))
			LineH(j + 1).Y2 = VB6.TwipsToPixelsY((Y_pos + 270))
			LineH(j + 1).Visible = True

		Next j

		' j continues from where the row loop stopped, adding lines down to row i+1 so empty rows
		' below the last employee still show a grid; e.g. 5 employees with i = 16 load LineH(6) to
		' LineH(18).
		For j = j To i + 1
			' These filler lines are offset from the first stamp label's top, one extra row down
			' and 40 units up.
			Y_pos = VB6.FromPixelsUserY(CDbl(lbl打刻1(0).Top), 0, 9000, 600) + 270 * j + 270 - 40
			LineH.Load(j + 1)
			LineH(j + 1).X1 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(CDbl(LineH(0).X1)))
			LineH(j + 1).X2 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(CDbl(LineH(0).X2)))
			LineH(j + 1).Y1 = VB6.TwipsToPixelsY(Y_pos)
			LineH(j + 1).Y2 = VB6.TwipsToPixelsY(Y_pos)
			LineH(j + 1).Visible = True
			' Filler lines are disabled because they border no data row.
			LineH(j + 1).Enabled = False
		Next j

		' Stamp label k of row j (k = 0 to 11) gets TabIndex 4*j + 4 + k; e.g. row 2, 打刻3 gives
		' 14.
		For j = 0 To 全対象個人数 - 1
			'Set tab order to row, not column
			lbl打刻1(j).TabIndex = j * (1 + 4 - 1) + (0 + 4)
			lbl打刻2(j).TabIndex = j * (1 + 4 - 1) + (0 + 4) + 1
			lbl打刻3(j).TabIndex = j * (1 + 4 - 1) + (0 + 4) + 2
			lbl打刻4(j).TabIndex = j * (1 + 4 - 1) + (0 + 4) + 3
			lbl打刻5(j).TabIndex = j * (1 + 4 - 1) + (0 + 4) + 4
			lbl打刻6(j).TabIndex = j * (1 + 4 - 1) + (0 + 4) + 5
			lbl打刻7(j).TabIndex = j * (1 + 4 - 1) + (0 + 4) + 6
			lbl打刻8(j).TabIndex = j * (1 + 4 - 1) + (0 + 4) + 7
			lbl打刻9(j).TabIndex = j * (1 + 4 - 1) + (0 + 4) + 8
			lbl打刻10(j).TabIndex = j * (1 + 4 - 1) + (0 + 4) + 9
			lbl打刻11(j).TabIndex = j * (1 + 4 - 1) + (0 + 4) + 10
			lbl打刻12(j).TabIndex = j * (1 + 4 - 1) + (0 + 4) + 11
           Next j

           '日報表示準備
           Call 日報表示_Init()

           ' Display starts at the top row and the first day of the range.
           ScrollPos = 0
           指定日付 = 処理開始日

           ' With employees, day 0 is loaded and shown and the combo is filled. With none, the
           ' combo is left empty, Next and date selection are disabled, and the edit positions are
           ' set to -1.
           If 対象個人数 > 0 Then

               DatePos = 0
               Call 日報全データ_Load(打刻日付(DatePos).月, 打刻日付(DatePos).日)
               Call 名寄せ_日報全データ_Load(打刻日付(DatePos).月, 打刻日付(DatePos).日)

               Call 日報データ_計算表示()

               ' Setup Combobox
               Me.cboDate.Items.Clear()
               X2 = 処理開始日
               Do While X2 <= 処理終了日
                   ' Str gives positive numbers a leading space and Right keeps two characters, so
                   ' month 4 becomes " 4" and 12 becomes "12"; e.g. " 4月 1日".
                   Me.cboDate.Items.Add(Microsoft.VisualBasic.Right(Str(Month(X2)), 2) & "月" & Microsoft.VisualBasic.Right(Str(Microsoft.VisualBasic.Day(X2)), 2) & "日")
                   X2 = DateAdd(DateInterval.Day, 1, X2)
               Loop
               ' DatePos is already 0 here, so the combo handler's guard skips a second load.
               Me.cboDate.SelectedIndex = DatePos

               EditXPos = 0
               EditYPos = 0

           Else
               ' Setup Combobox
               Me.cboDate.Items.Clear()

               ' Button Disable
               cmdNext.Enabled = False
               cmdDateSel.Enabled = False

               ' Set Editing Flag
               EditXPos = -1
               EditYPos = -1
           End If

           ' Reached only on success; FormIniFlag is cleared only on this path.
           Me.Cursor = System.Windows.Forms.Cursors.Default
           FormIniFlag = False
           Exit Sub

L0:
           Me.Cursor = System.Windows.Forms.Cursors.Default
           MsgBox(Err.Description, MsgBoxStyle.Critical)

       End Sub
	''' <summary>
	''' Returns the result of 日報日付_Set and stops on a non-zero value. Otherwise it re-reads the
	''' employee table, recomputes the counts, and writes the number and name (each prefixed with a
	''' space) into each row's labels, regular employees first, then 名寄せ entries.
	''' </summary>
	Private Function 日報表示_Init() As Short

		Dim I As Short
		Dim J As Short

		日報表示_Init = 日報日付_Set()     '日付け計算

		' A non-zero return reaches callers, but the shown callers ignore it.
		If 日報表示_Init <> 0 Then
			Exit Function
		End If


		'-----------------------------------------
		' Read Employee Table
		対象個人数 = 個人_TBL_Read(1)

		' Read 名寄せ Employee Table
		名寄せ対象個人数 = 0

		' Read 全データの数
		全対象個人数 = 対象個人数 + 名寄せ対象個人数


		For I = 0 To 対象個人数 - 1
			lbl社員番号(I).Text = " " & 個人(I).社員番号
			lbl氏名(I).Text = " " & 個人(I).氏名
		Next I

		For J = I To 全対象個人数 - 1
			lbl社員番号(J).Text = " " & 名寄せ個人(J - 対象個人数).社員番号
			lbl氏名(J).Text = " " & 名寄せ個人(J - 対象個人数).氏名

		Next J
	End Function

	'----------------------------------
	'   日報データ計算
	'----------------------------------
	Private Sub 日報データ_計算表示()

		' Calculates the day with the selected day's holiday flag, then copies each row's twelve
		' stamp fields into the labels as strings.
		Call 日報データ_計算(打刻日付(DatePos).休日指定)

		' Covers the regular and 名寄せ rows together, matching the row order used for the names.
		For yCnt As Short = 0 To 対象個人数 + 名寄せ対象個人数 - 1
			'################################### データ表示
			' Row 打刻１	１日稼働開始	第１打刻

			lbl打刻1(yCnt).Text = New String(全打刻(yCnt).打刻1データ)
			' Every refresh resets the colour to black, so any colour set elsewhere lasts only
			' until the next redraw.
			lbl打刻1(yCnt).ForeColor = System.Drawing.Color.Black

			lbl打刻2(yCnt).Text = New String(全打刻(yCnt).打刻2データ)
			lbl打刻2(yCnt).ForeColor = System.Drawing.Color.Black

			lbl打刻3(yCnt).Text = New String(全打刻(yCnt).打刻3データ)
			lbl打刻3(yCnt).ForeColor = System.Drawing.Color.Black

			lbl打刻4(yCnt).Text = New String(全打刻(yCnt).打刻4データ)
			lbl打刻4(yCnt).ForeColor = System.Drawing.Color.Black

			lbl打刻5(yCnt).Text = New String(全打刻(yCnt).打刻5データ)
			lbl打刻5(yCnt).ForeColor = System.Drawing.Color.Black

			lbl打刻6(yCnt).Text = New String(全打刻(yCnt).打刻6データ)
			lbl打刻6(yCnt).ForeColor = System.Drawing.Color.Black

			lbl打刻7(yCnt).Text = New String(全打刻(yCnt).打刻7データ)
			lbl打刻7(yCnt).ForeColor = System.Drawing.Color.Black

			lbl打刻8(yCnt).Text = New String(全打刻(yCnt).打刻8データ)
			lbl打刻8(yCnt).ForeColor = System.Drawing.Color.Black

			lbl打刻9(yCnt).Text = New String(全打刻(yCnt).打刻9データ)
			lbl打刻9(yCnt).ForeColor = System.Drawing.Color.Black

			lbl打刻10(yCnt).Text = New String(全打刻(yCnt).打刻10データ)
			lbl打刻10(yCnt).ForeColor = System.Drawing.Color.Black

			lbl打刻11(yCnt).Text = New String(全打刻(yCnt).打刻11データ)
			lbl打刻11(yCnt).ForeColor = System.Drawing.Color.Black

			lbl打刻12(yCnt).Text = New String(全打刻(yCnt).打刻12データ)
			lbl打刻12(yCnt).ForeColor = System.Drawing.Color.Black

		Next yCnt

	End Sub
	'----------------------------------
	'   Form変更処理
	'----------------------------------

	Private Sub frmTimeLogInf_FormClosing( _
	 ByVal eventSender As System.Object, _
	 ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

		' Unloads the cloned rows 1 to 対象個人数-1 and their LineH(i+1) lines; row 0 and the designer
		' lines stay.
		Dim i As Short
		' Cancel is read and written back unchanged, so closing is never blocked here.
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
		For i = 1 To 対象個人数 - 1
			lbl社員番号.Unload(i)
			lbl氏名.Unload(i)
			lbl打刻1.Unload(i)
			lbl打刻2.Unload(i)
			lbl打刻3.Unload(i)
			lbl打刻4.Unload(i)
			lbl打刻5.Unload(i)
			lbl打刻6.Unload(i)
			lbl打刻7.Unload(i)
			lbl打刻8.Unload(i)
			lbl打刻9.Unload(i)
			lbl打刻10.Unload(i)
			lbl打刻11.Unload(i)
			lbl打刻12.Unload(i)
			LineH.Unload(i + 1)
		Next i
		eventArgs.Cancel = Cancel
	End Sub


	''' <summary>
	''' Public refresh of the current day: re-reads names, reloads the day at DatePos and redraws
	''' it. The 名寄せ data is loaded only when such entries exist, and the combo, scroll position and
	''' buttons are left as they are.
	''' </summary>
	Public Sub TimeLogInf_Start()

		'日報表示初期化要求確認
		Call 日報表示_Init()

		'対象個人数Ｒｅａｄ

		If 対象個人数 > 0 Then

			Call 日報全データ_Load(打刻日付(DatePos).月, 打刻日付(DatePos).日)

			If 名寄せ対象個人数 > 0 Then
				Call 名寄せ_日報全データ_Load(打刻日付(DatePos).月, 打刻日付(DatePos).日)
			End If

			'データ計算／表示

			Call 日報データ_計算表示()

		End If

	End Sub
	''' <summary>
	''' Called from VScroll1_Scroll when a scroll ends. An unchanged value returns early; otherwise
	''' picSheet moves up 270 twips per row, e.g. value 3 gives a top of -810 twips.
	''' </summary>
	Private Sub VScroll1_Change(ByVal newScrollValue As Integer)
		' This is the only time the slide window is moved

		'   Record what the current ScrollValue is.

		If newScrollValue = ScrollPos Then
			Exit Sub
		End If
		ScrollPos = CShort(newScrollValue)

		'   Repaint picsheet based on what the current ScrollValue is.

		picSheet.Top = VB6.TwipsToPixelsY((-270 * ScrollPos))

	End Sub
	Private Sub VScroll1_Scroll(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles VScroll1.Scroll

		Dim scrollType As System.Windows.Forms.ScrollEventType = eventArgs.Type
		Select Case scrollType
			' Only EndScroll moves the sheet, so dragging the thumb shows no movement until it is
			' released.
			Case System.Windows.Forms.ScrollEventType.EndScroll
				Call VScroll1_Change(eventArgs.NewValue)

		End Select

	End Sub
       Private Sub _lbl社員番号_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _lbl社員番号_0.Click

       End Sub
   End Class
