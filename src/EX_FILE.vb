' Keeps the program's shared settings in module fields and fills them from small text files in the
' utilities folder under the application directory, plus one registry value. Passwd_Read must run
' before Passwd_Check, because it seeds the fixed password and loads any user password;
' Passwd_Create rewrites that file and the cached value together. SerialNo_Check validates a
' serial's pattern, then looks up its model digits in a tab-separated model file through GetItem
' and fills KisyuInfo. The file routines return 0 on success and Err.Number when a file operation
' fails, closing the file first if it is open.
Option Strict Off
Option Explicit On

Module EX_FILE
    '**********************************************
    '*宣言
    '*****************************
    Public Structure KISYU_INFO_DEF
        Dim 機種タイプ As Integer '0: 日報100 1: 日報200 2: 日報III 3: 日報600
        Dim 機種名 As String        'main formのキャプションに出る（超過時追加：警告表示）
        ''' <summary>
        ''' Marshalled as a fixed three-character field; SerialNo_Check fills it from the matched
        ''' model code or sets it to an empty array.
        ''' </summary>
        <VBFixedString(3), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=3)> Dim 機種コード() As Char
        Dim icon_file As String 'アイコン、起動画面に表示されるマーク
        Dim img_file As String      '起動画面の機種表示画面
        Dim protocol As Integer   'プロトコル種別
        Dim PortNo As Integer
    End Structure
    Public Structure URL_INFO_DEF
        Dim User_Url As String
        Dim Faq_Url As String
    End Structure

    Public IP_No As Short

    Public Err_Flag(9) As Short

    Public IP_ComErr(9) As String
    Public Passwd(1) As String '管理者用,ユーザー変更可能パスワード

    '99.12.09 お客様用定義項目
    Public IP_adrs_仮(9) As String '変更アドレス格納場所
    Public IP_adrs(9) As String 'IPアドレス格納場所(ホスト情報)
    Public IP_select(9) As String 'IPアドレス（ユーザーが入力）

    Private Const PWD_FILE As String = "nippopw.def"
    Private Const URL_FILE As String = "nippourl.def"
    Private Const USB_KISYU_FILE As String = "nippomdlu.def"
    Private Const LAN_KISYU_FILE As String = "nippomdll.def"
    Private Const FILE_KISYU_FILE As String = "nippomdlf.def"
    Public Const PING_LOG_FILE As String = "PingLog.txt"

    Public KisyuInfo As KISYU_INFO_DEF
    Public UrlInfo As URL_INFO_DEF

    Public Declare Function FindWindow Lib "user32" Alias "FindWindowA" (<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpClassName As String, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpWindowName As String) As Integer
    Public Declare Function PostMessage Lib "user32" Alias "PostMessageA" (ByVal hWnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Public Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hWnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer

    ' Windows 定数
    Public Const WM_QUIT = 18
    Public Const Nu As String = vbNullChar


    Public ServerName As String

    '実行中PG名、menu履歴
    Public AppHelpFile As String = ""
    ' ログファイル名（最先端）
    Public FnameComLog As String
    Public FnoComLog As String

    Public FnameErrLog As String
    Public FnoErrLog As String


    'レジストリから読み込むもの
    Public SerialNo As String      '登録番号　機器を識別する

    Public Sub Registry_Read()
        ' If no value is stored, SerialNo becomes "1", which SerialNo_Check rejects with 2 because
        ' its second character is empty.
        SerialNo = GetSetting("PELBEZO", "eXcite100", "Serial", "1")
    End Sub

    Public Function Passwd_Read() As Integer
        Dim fFileName As String
        Dim fno As Integer
        Dim DataIn As String = ""
        Dim FileStat As Integer = 0
        Dim ErrStat As Integer = 0

        'ディフォルトパスワードをセット
        On Error GoTo ErrorExit
        Passwd(0) = "977210"
        Passwd(1) = ""

        fFileName = My.Application.Info.DirectoryPath & "\utilities\nippopw.def"
        ' Passing Hidden lets Dir find the file, which Passwd_Create marks hidden; when it is
        ' missing, only the fixed password is usable and 0 is returned.
        If Dir(fFileName, FileAttribute.Hidden) = "" Then Return ErrStat
        fno = FreeFile()

        FileOpen(fno, fFileName, OpenMode.Input, OpenAccess.Read)
        FileStat = 1
        ' Only the first non-blank line is used, and anything after it is ignored.
        While Not EOF(fno)
            DataIn = LineInput(fno)
            If Trim(DataIn) <> "" Then Exit While
        End While
        FileClose(fno)

        FileStat = 0
        ' A file holding the fixed password leaves the user password empty, so no second password
        ' is added.
        If Trim(DataIn) <> Passwd(0) Then Passwd(1) = Trim(DataIn)
        Return ErrStat

        'エラーが発生した場合の処理手順を記述している個所
ErrorExit:
        If FileStat = 1 Then FileClose(fno)
        Return Err.Number         '戻り値にエラーコードを設定
    End Function

    Public Function Passwd_Check(ByRef ChkPasswd As String) As Boolean
        Passwd_Check = False
        ' The fixed password always passes; the user password is checked only when set, so an
        ' empty input never matches an empty slot.
        If ChkPasswd = Passwd(0) Then
            Passwd_Check = True
        ElseIf Passwd(1) <> "" Then
            If ChkPasswd = Passwd(1) Then Passwd_Check = True
        End If
    End Function

    Public Function Passwd_Create(ByRef NewPasswd As String) As Integer
        Dim fFileName As String
        Dim fno As Integer
        Dim FileStat As Integer = 0
        Dim ErrStat As Integer = 0

        On Error GoTo ErrorExit
        fFileName = My.Application.Info.DirectoryPath & "\utilities\nippopw.def"
        ' Any old file is always removed first, so an empty new password, or one equal to the
        ' fixed password, leaves no file and clears Passwd(1).
        If Dir(fFileName, FileAttribute.Hidden) <> "" Then
            SetAttr(fFileName, FileAttribute.Normal)
            Kill(fFileName)
        End If

        Passwd(1) = ""
        If NewPasswd <> "" And NewPasswd <> Passwd(0) Then
            fno = FreeFile()

            FileOpen(fno, fFileName, OpenMode.Output)
            FileStat = 1
            PrintLine(fno, NewPasswd)
            FileClose(fno)
            ' Hidden is set only after the file is closed, and the cache is updated only after a
            ' successful write.
            SetAttr(fFileName, FileAttribute.Hidden)
            Passwd(1) = NewPasswd
        End If
        Return ErrStat

        'エラーが発生した場合の処理手順を記述している個所
ErrorExit:
        If FileStat = 1 Then FileClose(fno)
        Return Err.Number         '戻り値にエラーコードを設定
    End Function

    Public Function UrlInfo_Read() As Integer
        Dim fFileName As String
        Dim fno As Integer
        Dim DataIn As String = ""
        Dim FileStat As Integer = 0
        Dim ErrStat As Integer = 0
        Dim keyWord As Short
        Dim keyword_name As String

        'デフォルトをセット
        On Error GoTo ErrorExit
        ' Defaults stay in effect for any key the file lacks, leaves empty, or when the file is
        ' missing.
        UrlInfo.User_Url = "http://www.vendor.example/nippo/touroku/"
        UrlInfo.Faq_Url = "http://www.vendor.example/jimuki/support/support.htm"

        fFileName = My.Application.Info.DirectoryPath & "\utilities\nippourl.def"
        If Dir(fFileName, FileAttribute.Hidden) = "" Then Return ErrStat
        fno = FreeFile()

        FileOpen(fno, fFileName, OpenMode.Input, OpenAccess.Read)
        FileStat = 1
        Do While Not EOF(fno)
            ' Input reads one delimited field, so a comma ends a value just as a line end does.
            Input(fno, DataIn)
            'まずはコメントのぞく
            If Mid(DataIn, 1, 1) <> "'" Then
                '一行はいった
                '1)イコールの右か左にはさむ
                keyWord = InStr(1, DataIn, "=")
                'うっかりイコールでないときはコメントだね
                If keyWord > 1 Then
                    keyword_name = Trim(Mid(DataIn, 1, keyWord - 1))
                    DataIn = Trim(Mid(DataIn, keyWord + 1, Len(DataIn)))
                    If DataIn <> "" Then
                        '空白ではないとき
                        If keyword_name = "USER" Then
                            UrlInfo.User_Url = DataIn
                        ElseIf keyword_name = "FAQ" Then
                            UrlInfo.Faq_Url = DataIn
                        End If
                    End If
                End If
            End If
        Loop

        FileClose(fno)
        FileStat = 0
        Return ErrStat

        'エラーが発生した場合の処理手順を記述している個所
ErrorExit:
        If FileStat = 1 Then FileClose(fno)
        Return Err.Number         '戻り値にエラーコードを設定
    End Function

    ''' <summary>
    ''' The ByRef parameter shadows the module-level SerialNo, so only the passed value is checked.
    ''' Returns 0 on a match, 1 when the model is not found or the model file is missing, 2 for a
    ''' bad pattern, or Err.Number on a file error.
    ''' </summary>
    Public Function SerialNo_Check(ByRef SerialNo As String) As Integer
        ' 機種コード: 3桁で、機種を特定する
        ' シリアルナンバー: 先頭3文字には機種コードと同じ文字列が入る。
        '残り7桁# ####で 正・副を含む「ロット#」、「製造年月」とする
        ' 純正/シリコン
        ' ～日報80用
        ' ～日報III用
        ' その他機種
        '
        ' 返値: 0..正規シリアルコード
        '       1..機種特定出来ない
        '       2..番号規格へん
        Dim tmpstr As String                 ' 一文字比較用
        Dim kisyu As String
        Dim i As Integer
        Dim MdNameFn As String          '機種名が書かれたファイル
        Dim MdNameFno As Integer        '機種名が書かれたファイルNO
        Dim DataIn As String = ""

        Dim MdItems(6) As String        '分割バッファ用
        Dim StartStr As Integer = 0   'エラー処理で必要
        Dim Ans As Integer = 1          '答え　defaultは機種判定できない

        On Error GoTo ErrorExit

        ' KisyuInfo is reset before any check, so a rejected serial leaves type -1 and the default
        ' icon and image paths.
        KisyuInfo.機種タイプ = -1
        KisyuInfo.機種名 = ""
        KisyuInfo.機種コード = "".ToCharArray
        KisyuInfo.icon_file = My.Application.Info.DirectoryPath & "\utilities\excite100.ico"
        KisyuInfo.img_file = My.Application.Info.DirectoryPath & "\utilities\boot.bmp"

        '番号規格ディジットIDがそうでなければ排除------------------------------------------------------------------
        '1..2番目がデジットでないとき
        For i = 1 To 2
            tmpstr = Mid(SerialNo, i, 1)
            ' These are string comparisons; past the end of a short serial, Mid returns "", which
            ' sorts below "0" and gives 2.
            If tmpstr < "0" Or tmpstr > "9" Then
                Return 2
            End If
        Next i

        tmpstr = Mid(SerialNo, 3, 1)
        ' The third character must be an uppercase letter from A to L.
        If tmpstr < "A" Or tmpstr > "L" Then
            Return 2
        End If

        '3..年月日がデジットでないとき*********
        For i = 4 To 10
            tmpstr = Mid(SerialNo, i, 1)
            If tmpstr < "0" Or tmpstr > "9" Then
                Return 2
            End If
        Next i

        'シリアルコードの機種部分を定義----------------------------------------
        kisyu = Mid(SerialNo, 4, 3)

        '正規コードはめんどなので、nippomdlf.defテキストファイルに記述
        MdNameFn = My.Application.Info.DirectoryPath & "\utilities\nippomdlf.def"

        '???ファイルあるかな？
        If Dir(MdNameFn, FileAttribute.Hidden) <> "" Then         'OK YES
            'あるときはよんでチェック
            MdNameFno = FreeFile()

            '機種名が書かれたファイルオープン
            FileOpen(MdNameFno, MdNameFn, OpenMode.Input, OpenAccess.Read)
            StartStr = 1

            '機種マスターテキストを１行づつ入力して検索
            Do While Not EOF(MdNameFno)             'VERSION-UP add 99/4/15
                Input(MdNameFno, DataIn)
                ' A usable line has exactly four fields: name, code, icon file and image file. Any
                ' other count, including comment or blank lines that give 0, is skipped.
                If GetItem(DataIn, vbTab, MdItems) = 4 Then
                    '正規のデータのとき---------------------------------------------------------------------------------
                    If kisyu = MdItems(1) Then              '機種コード一致したとき
                        ' Every match sets type 2, whatever the model code.
                        KisyuInfo.機種タイプ = 2
                        KisyuInfo.機種名 = MdItems(0)
                        KisyuInfo.機種コード = MdItems(1).ToCharArray
                        ' An empty icon or image field keeps the default path set above.
                        If MdItems(2) <> "" Then KisyuInfo.icon_file = My.Application.Info.DirectoryPath & "\utilities\" & MdItems(2)
                        If MdItems(3) <> "" Then KisyuInfo.img_file = My.Application.Info.DirectoryPath & "\utilities\" & MdItems(3)
                        ' The file is closed before the early return, so StartStr is still 1 only
                        ' if an error interrupts the loop.
                        FileClose(MdNameFno)
                        Return 0
                    End If
                End If
            Loop
            FileClose(MdNameFno)
            StartStr = 0

        End If

        Return Ans

        'エラーが発生した場合の処理手順を記述している個所
ErrorExit:
        If StartStr = 1 Then FileClose(MdNameFno)
        Return Err.Number         '戻り値にエラーコードを設定
    End Function

    ''' <summary>
    ''' Splits strWord on kugiri into itembuf and returns the count. Runs of delimiters are
    ''' collapsed: "A&lt;tab&gt;B&lt;tab&gt;&lt;tab&gt;C" gives A, B, C and a count of 3. A leading
    ''' delimiter gives an empty first item and a trailing one gives an empty last item. A line
    ''' starting with an apostrophe, or one that is blank, gives 0. itembuf must hold at least seven
    ''' entries.
    ''' </summary>
    Private Function GetItem(ByRef strWord As String, ByRef kugiri As String, ByRef itembuf() As String) As Short
        Dim lpos2 As Short      ' 検索開始地点
        Dim lpos As Short      ' 位置

        '******一行の中から項目を分割して取り出す
        GetItem = 0
        '１字目が"'"か，何もないときは終了
        If Not (Mid(strWord, 1, 1) = "'") And Not (Trim(strWord) = "") Then

            lpos2 = 1   '検索開始地点

            Do
                '区切り文字の位置を返す
                lpos = InStr(lpos2, strWord, kugiri)

                If lpos > 0 Then    '見つかった

                    ' Takes the text from the search start up to, but not including, the
                    ' delimiter.
                    itembuf(GetItem) = Mid(strWord, lpos2, lpos - lpos2)
                    GetItem = GetItem + 1

                    '２つ続けて区切り文字があるときの処理
                    Do
                        '次の区切りがどこにあるのか？
                        lpos2 = lpos + 1                        '検索開始位置更新
                        ' The inner loop moves past each adjacent delimiter; it ends when the next
                        ' one is not right at the start or when none is left.
                        lpos = InStr(lpos2, strWord, kugiri)

                    Loop While lpos = lpos2 And lpos <> 0
                Else
                    ' With no more delimiters, the rest of the line becomes the last item, and
                    ' lpos2 = 0 ends the outer loop.
                    itembuf(GetItem) = Mid(strWord, lpos2, Len(strWord) - lpos2 + 1)
                    GetItem = GetItem + 1
                    lpos2 = lpos
                End If
                'servise 99.4.15
            Loop While lpos2 > 0 And GetItem < 7    '￥/の数とは合えばＯＫ

        End If

    End Function
End Module
