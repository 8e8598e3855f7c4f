' Holds shared in-memory copies of the attendance tables, along with the DAO routines that fill
' them from Access databases or write them back. No method here opens a database, so dbsmMst,
' dbsmMon, dbsmCal and dbsmDev must be set before any routine runs. Most read methods first reset
' their global array to defaults, then open a recordset and force a full record count with
' MoveLast and MoveFirst. They copy rows in order into array slots and return a count or status
' code. The two write methods delete existing rows and insert the array contents, running each
' statement on both the monthly and the master database. Calendar_InitSet makes sure calendar rows
' exist for the month before, the given month and the month after.
Option Strict Off
Option Explicit On
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.Compatibility

''' <summary>
''' As a Module, every field and method here is shared program-wide, so any caller can see or
''' overwrite the arrays, the recordsets and mySQL.
''' </summary>
Module DB_FILE

    'データベースファイル

    Public Const MAS_DB_FILE As String = "\data\excite.mdb" 'データベースファイル（マスタ）
    ''' <summary>
    ''' These file paths are only declared here; opening the matching Database variables happens
    ''' outside this module.
    ''' </summary>
    Public Const TMP_DB_FILE As String = "\data\excite_tmp.mdb"
    Public Const CAL_DB_FILE As String = "\data\カレンダー.mdb" 'データベース（カレンダー）
    Public Const DEV_DB_FILE As String = "\data\端末情報.mdb"

    '個人マスタテーブル

    Public Const NO_Col As Short = 0
    ''' <summary>
    ''' These are zero-based field positions in the 個人 and 名寄せ個人 recordsets, and both read methods
    ''' fetch fields by these positions. They must follow the table's column order; position 0 (NO)
    ''' is not read, because NO is taken from the loop counter instead.
    ''' </summary>
    Public Const 社員番号_Col As Short = 1
    Public Const 氏名_Col As Short = 2
    Public Const 機器_Col As Short = 3
    Public Const 端末番号_Col As Short = 4
    Public Const カード番号_Col As Short = 5
    Public Const 区分_Col As Short = 6
    Public Const 対象_Col As Short = 7
    Public Const ＩＤ_Col As Short = 8

    '個人マスタ桁数

    Public Const 社員番号_Digit As Short = 6
    Public Const カード番号_Digit As Short = 9
    ''' <summary>
    ''' 12 equals 1 + 2 + 9: 個人_TBL_Write builds the ID from a one-letter mark, a two-digit terminal
    ''' number and a nine-character card number.
    ''' </summary>
    Public Const ＩＤ番号_Digit As Short = 12

    '変数

    Public dbsmMst As DAO.Database 'マスタデータベース
    ''' <summary>
    ''' The read methods for 会社, 区分, 個人 and 名寄せ個人 take their data from this database, while 起動 is
    ''' read from dbsmMst; the write methods update both.
    ''' </summary>
    Public dbsmMon As DAO.Database '月次データベース
    Public dbsmTmp As DAO.Database 'テンプデータベース
    Public nayose_dbsmTmp As DAO.Database 'テンプデータベース
    Public dbsmCal As DAO.Database 'カレンダーデータベース

    ''' <summary>
    ''' Calendar_InitSet reassigns and closes this recordset three times in one call, so it holds no
    ''' open recordset between calls.
    ''' </summary>
    Public recCal As DAO.Recordset 'カレンダーレコードセット
    Public recCard As DAO.Recordset 'カード読み込みレコードセット
    Public recTmp As DAO.Recordset 'テンプレート読み込みレコードセット
    ''' <summary>
    ''' This one SQL buffer is shared by every writer in this module and overwritten on each
    ''' statement, so its value after a call is only the last statement built.
    ''' </summary>
    Public mySQL As String 'SQL文

    ''' <summary>
    ''' 端末_TBL_Read reads the 端末 table from this database into 端末 through recDev.
    ''' </summary>
    Public dbsmDev As DAO.Database '端末情報データベース
    Public recDev As DAO.Recordset '端末情報レコードセット

    ''' <summary>
    ''' The loops below use indexes 0 to 300 for 個人 and reset 0 to 299 for 名寄せ個人. Reading more than 301 rows raises an
    ''' out-of-range error, which the read handler turns into a return of 0 and a message.
    ''' </summary>
    Public 個人(300) As 個人_TBL             '個人マスタテーブル
    Public 名寄せ個人(300) As 名寄せ個人_TBL       '名寄せ個人マスタテーブル
    ''' <summary>
    ''' Only slots 1 to 10 are filled from the 区分 table, each at the index equal to its division
    ''' number, so slot 0 always keeps the defaults set by 区分_TBL_Read.
    ''' </summary>
    Public 区分(10) As 区分_TBL             '勤務区分マスタテーブル
    Public タイムカード(10000) As タイムカード_TBL    'タイムカードテーブル
    Public タイムカードテンプ(10000) As タイムカードテンプ_TBL 'タイムカードテーブル
    ''' <summary>
    ''' Eleven entries, 0 to 10. 端末_TBL_Read resets all of them, and more than 11 terminal rows
    ''' raise an out-of-range error.
    ''' </summary>
    Public 端末(10) As 端末_TBL             '端末情報テーブル

    ''' <summary>
    ''' Filled by 起動_TBL_Read with the current year and month and with "C:\" paths unless the 起動
    ''' table supplies non-blank values.
    ''' </summary>
    Public 起動 As 起動_TBL                 '起動情報
    ''' <summary>
    ''' Of this structure, only 締日 and 日替時刻 are assigned in this module, by 締日_日替時刻_Read.
    ''' </summary>
    Public 会社 As 会社_TBL                 '会社情報テーブル
    Public カレンダー As カレンダー_TBL     '年月度指定テーブル

    ''' <summary>
    ''' Numeric copy of 会社.締日, set by 締日_日替時刻_Read with a default of 20.
    ''' </summary>
    Public 締め日 As Integer
    Public 個人総数 As Integer
    Public 対象個人数 As Integer
    Public 名寄せ対象個人数 As Integer
    Public 全対象個人数 As Integer

    '-------------------------------------------------------------------------------
    '       起動情報テーブル構造体定義
    '-------------------------------------------------------------------------------
    Public Structure 起動_TBL
        ''' <summary>
        ''' The fixed widths match VB6.Format(Now, "yyyy") and "mm", which give 4 and 2 characters,
        ''' for example "2" becomes "02" for the month.
        ''' </summary>
        <VBFixedString(4), MarshalAs(UnmanagedType.ByValArray, SizeConst:=4)> Public 起動年() As Char
        <VBFixedString(2), MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Public 起動月() As Char
        ''' <summary>
        ''' The three paths default to "C:\" and are replaced only by trimmed, non-blank values from
        ''' the 起動 table.
        ''' </summary>
        Public 書き出しpath As String
        Public リストアpath As String
        Public バックアップpath As String
    End Structure

    '-------------------------------------------------------------------------------
    '       会社テーブル構造体定義
    '-------------------------------------------------------------------------------
    Public Structure 会社_TBL
        Public 会社名 As String            '会社名
        Public 郵便番号 As String              '郵便番号
        Public 住所1 As String               '所在地１
        Public 住所2 As String               '所在地２
        Public 電話番号 As String                '電話番号
        Public FAX番号 As String             'FAX番号
        Public 担当部課 As String              '担当部課
        Public 担当者名 As String              '担当者名
        Public E_MAILアドレス As String        'E_MAILアドレス
        Public 締日 As String                '締日
        Public 日替時刻 As String                '日替時刻
        Public 休日指定日 As String             '休日指定日
        Public 法定外休日指定日 As String         '法定外休日指定日
    End Structure

    '-------------------------------------------------------------------------------
    '    カレンダーテーブル構造体定義
    '-------------------------------------------------------------------------------
    Public Structure カレンダー_TBL
        Public 年 As String '年
        Public 月 As String '月
        Public 日 As String '日
        Public 設定 As String '年月日設定
    End Structure

    '-------------------------------------------------------------------------------
    '   個人マスタテーブル構造体定義
    '-------------------------------------------------------------------------------
    Public Structure 個人_TBL
        ''' <summary>
        ''' Every field except 削除マーク is text; NO holds the 1-based array position as a string, and
        ''' 対象 = "1" is what the filtered read selects.
        ''' </summary>
        Public NO As String 'NO
        Public 社員番号 As String '社員番号
        Public 氏名 As String '氏名
        Public 機器 As String '機器
        Public 端末番号 As String '端末
        Public カード番号 As String 'カード番号
        Public 区分 As String '区分
        Public 対象 As String '対象
        Public ＩＤ As String 'ＩＤコード
        ''' <summary>
        ''' No method in this module sets or reads 削除マーク.
        ''' </summary>
        Public 削除マーク As Short '削除マーク
    End Structure

    '-------------------------------------------------------------------------------
    '   名寄せ個人マスタテーブル構造体定義
    '-------------------------------------------------------------------------------
    Public Structure 名寄せ個人_TBL
        ''' <summary>
        ''' Same field layout as 個人_TBL, so 名寄せ個人_TBL_Read uses the same _Col positions.
        ''' </summary>
        Public NO As String 'NO
        Public 社員番号 As String '社員番号
        Public 氏名 As String '氏名
        Public 機器 As String '機器
        Public 端末番号 As String '端末
        Public カード番号 As String 'カード番号
        Public 区分 As String '区分
        Public 対象 As String '対象
        Public ＩＤ As String 'ＩＤコード
        Public 削除マーク As Short '削除マーク
    End Structure

    '-------------------------------------------------------------------------------
    '       勤務区分マスタテーブル構造体定義
    '-------------------------------------------------------------------------------
    Public Structure 区分_TBL
        ''' <summary>
        ''' Holds the division number as two digits, "01" to "10", or "" for slots with no row.
        ''' </summary>
        Public 区分 As String '区分
        ''' <summary>
        ''' Each time field is five characters wide to fit "HH:MM"; unset values are "  :  ".
        ''' </summary>
        <VBFixedString(5), MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public 就業開始時刻() As Char       '就業開始時刻
        <VBFixedString(5), MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public 就業終了時刻() As Char       '就業終了時刻
        <VBFixedString(5), MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public 遅刻早退開始時刻() As Char       '遅刻早退開始時刻
        <VBFixedString(5), MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public 遅刻早退終了時刻() As Char       '遅刻早退終了時刻
        <VBFixedString(5), MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public 休憩1開始時刻() As Char       '休憩1開始時刻
        <VBFixedString(5), MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public 休憩1終了時刻() As Char       '休憩1終了時刻
        <VBFixedString(5), MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public 休憩2開始時刻() As Char       '休憩2開始時刻
        <VBFixedString(5), MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public 休憩2終了時刻() As Char       '休憩2終了時刻
        <VBFixedString(5), MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public 休憩3開始時刻() As Char       '休憩3開始時刻
        <VBFixedString(5), MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public 休憩3終了時刻() As Char       '休憩3終了時刻
        <VBFixedString(5), MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public 早出開始時刻() As Char       '早出開始時刻
        <VBFixedString(5), MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public 早出終了時刻() As Char       '早出終了時刻
        <VBFixedString(5), MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public 残業開始時刻() As Char       '残業開始時刻
        <VBFixedString(5), MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public 残業終了時刻() As Char       '残業終了時刻
        <VBFixedString(5), MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public 深夜開始時刻() As Char       '深夜開始時刻
        <VBFixedString(5), MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public 深夜終了時刻() As Char       '深夜終了時刻
        ''' <summary>
        ''' These text settings are parsed by position: the first character of 丸め方法 and the first
        ''' two characters of each unit, for example "0：時刻丸め" gives 0 and "15分" gives 15.
        ''' </summary>
        Public 丸め方法 As String            '丸め方法
        Public 就業丸め単位 As String              '就業丸め単位
        Public 遅早丸め単位 As String              '遅早丸め単位
        Public 残業丸め単位 As String              '残業丸め単位
        <VBFixedString(5), MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public 残業基準時数() As Char           '残業基準時数

        ''' <summary>
        ''' The n fields hold the matching text time as minutes since midnight, computed in
        ''' 区分_TBL_Read; for example, "17:45" gives 17 * 60 + 45 = 1065.
        ''' </summary>
        Public n就業開始時刻 As Short       '就業開始時刻
        Public n就業終了時刻 As Short       '就業終了時刻
        Public n遅刻早退開始時刻 As Short       '遅刻早退開始時刻
        Public n遅刻早退終了時刻 As Short       '遅刻早退終了時刻
        Public n休憩1開始時刻 As Short       '休憩1開始時刻
        Public n休憩1終了時刻 As Short       '休憩1終了時刻
        Public n休憩2開始時刻 As Short       '休憩2開始時刻
        Public n休憩2終了時刻 As Short       '休憩2終了時刻
        Public n休憩3開始時刻 As Short       '休憩3開始時刻
        Public n休憩3終了時刻 As Short       '休憩3終了時刻
        Public n早出開始時刻 As Short       '早出開始時刻
        Public n早出終了時刻 As Short       '早出終了時刻
        Public n残業開始時刻 As Short       '残業開始時刻
        Public n残業終了時刻 As Short       '残業終了時刻
        Public n深夜開始時刻 As Short       '深夜開始時刻
        Public n深夜終了時刻 As Short       '深夜終了時刻
        Public n丸め方法 As Short           '丸め方法
        ''' <summary>
        ''' The rounding units default to 1 and are only replaced by a parsed value above zero.
        ''' </summary>
        Public n就業丸め単位 As Short           '就業丸め単位
        Public n遅早丸め単位 As Short           '遅早丸め単位
        Public n残業丸め単位 As Short           '残業丸め単位
        ''' <summary>
        ''' Parsed the same way as the times, so "01:30" gives 90 minutes.
        ''' </summary>
        Public n残業基準時数 As Short       '残業基準時数
    End Structure

    '-------------------------------------------------------------------------------
    '   タイムカードテーブル構造体定義
    '-------------------------------------------------------------------------------
    Public Structure タイムカード_TBL
        ''' <summary>
        ''' The fixed widths total 31 characters: 2 each for month, day, hour, minute and second
        ''' (10), then 9 + 1 + 2 + 1 + 2 + 6.
        ''' </summary>
        <VBFixedString(2), MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Public 月() As Char
        <VBFixedString(2), MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Public 日() As Char
        <VBFixedString(2), MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Public 時() As Char
        <VBFixedString(2), MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Public 分() As Char
        <VBFixedString(2), MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Public 秒() As Char
        <VBFixedString(9), MarshalAs(UnmanagedType.ByValArray, SizeConst:=9)> Public IDコード() As Char '（0～8）
        <VBFixedString(1), MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public 入退() As Char '（九47～九4C）
        <VBFixedString(2), MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Public 異例コード() As Char '（97～98）
        <VBFixedString(1), MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public CR() As Char '（b9～b9）
        <VBFixedString(2), MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Public 端末番号() As Char '（9～9）
        <VBFixedString(6), MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)> Public 端末名称() As Char
    End Structure

    '-------------------------------------------------------------------------------
    '       タイムカードテンプテーブル構造体定義
    '-------------------------------------------------------------------------------
    Public Structure タイムカードテンプ_TBL
        ''' <summary>
        ''' Also 31 characters wide: 10 for the date and time, then 9 + 1 + 2 + 1, plus four
        ''' two-character fields at the end in place of the terminal number and name.
        ''' </summary>
        <VBFixedString(2), MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Public 月() As Char
        <VBFixedString(2), MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Public 日() As Char
        <VBFixedString(2), MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Public 時() As Char
        <VBFixedString(2), MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Public 分() As Char
        <VBFixedString(2), MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Public 秒() As Char
        <VBFixedString(9), MarshalAs(UnmanagedType.ByValArray, SizeConst:=9)> Public IDコード() As Char '（0～8）
        <VBFixedString(1), MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public 入退() As Char '（九47～九4C）
        <VBFixedString(2), MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Public 異例コード() As Char '（97～98）
        <VBFixedString(1), MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public CR() As Char '（b9～b9）
        <VBFixedString(2), MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Public IDマーク() As Char '（a～a1）
        <VBFixedString(2), MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Public 月マーク() As Char '（a～a4）
        <VBFixedString(2), MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Public 移行マーク() As Char '（a～a9）
        <VBFixedString(2), MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Public 端末コード() As Char
    End Structure

    '-------------------------------------------------------------------------------
    '       端末テーブル構造体定義
    '-------------------------------------------------------------------------------
    Public Structure 端末_TBL
        Public 端末番号 As String '端末番号
        Public 端末名称 As String '端末名称
        Public IPアドレス As String 'IPアドレス
        ''' <summary>
        ''' A single-character flag that 端末_TBL_Read defaults to "0" when the column is null.
        ''' </summary>
        <VBFixedString(1), MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public フラグ() As Char 'フラグ
        Public 機種名 As String '機種名
    End Structure

    'SQL文字列リテラル用に単一引用符を二重化する
    Private Function SqlText(ByVal value As String) As String
        ' Doubles each single quote so a value can sit inside a quoted SQL literal; for example,
        ' a'b becomes a''b. Only the insert values in the two write methods pass through it.
        Return Replace(value, "'", "''")
    End Function

    '-------------------------------------------------------------------------------
    '   メソッド名  ： Public Function 起動_TBL_Read
    '   機能        ： 起動テーブルレコードを読みこむ
    '   返り値      ： 正常終了時 0、異常終了時　エラーNo
    '   機能説明    ： 起動テーブルレコードを読みこみ
    '-------------------------------------------------------------------------------
    Public Function 起動_TBL_Read() As Integer

        ' Any runtime error jumps to the handler, which returns the error number instead of 0.
        On Error GoTo Err_Renamed
        ' Set only after the recordset opens, so the handler closes rec only when it exists.
        Dim recExist As Boolean = False
        Dim rec As DAO.Recordset

        '初期設定

        起動.起動年 = VB6.Format(Now, "yyyy")
        起動.起動月 = VB6.Format(Now, "mm")

        起動.書き出しpath = "C:\"
        起動.リストアpath = "C:\"
        起動.バックアップpath = "C:\"

        ' Only the current (first) record is used. An empty table makes the first field access
        ' fail, and the error number is returned while the defaults already set in 起動 remain.
        rec = dbsmMst.OpenRecordset("select * from 起動 ;")
        recExist = True

        ' Each of the five columns overrides its default only when it is neither null nor blank
        ' after trimming; otherwise the value set above is kept.
        If IsDBNull(rec.Fields(0).Value) = False Then '<-- Nullなら設定によるデフォルト値を保持した方がよい

            If Trim(CStr(rec.Fields(0).Value)) <> "" Then
                起動.起動年 = rec.Fields(0).Value
            End If

        End If

        If IsDBNull(rec.Fields(1).Value) = False Then '<-- Nullなら設定によるデフォルト値を保持した方がよい

            If Trim(CStr(rec.Fields(1).Value)) <> "" Then
                起動.起動月 = rec.Fields(1).Value
            End If

        End If

        If IsDBNull(rec.Fields(2).Value) = False Then '<-- Nullなら設定によるデフォルト値を保持した方がよい

            ' Paths are stored trimmed, whereas the year and month above are stored untrimmed.
            If Trim(CStr(rec.Fields(2).Value)) <> "" Then
                起動.書き出しpath = Trim(CStr(rec.Fields(2).Value))
            End If

        End If

        If IsDBNull(rec.Fields(3).Value) = False Then '<-- Nullなら設定によるデフォルト値を保持した方がよい

            If Trim(CStr(rec.Fields(3).Value)) <> "" Then
                起動.リストアpath = Trim(CStr(rec.Fields(3).Value))
            End If

        End If

        If IsDBNull(rec.Fields(4).Value) = False Then '<-- Nullなら設定によるデフォルト値を保持した方がよい

            If Trim(CStr(rec.Fields(4).Value)) <> "" Then
                起動.バックアップpath = Trim(CStr(rec.Fields(4).Value))
            End If

        End If

        rec.Close()

        起動_TBL_Read = 0
        ' Skips the handler; falling through would close rec a second time and overwrite the 0
        ' result.
        Exit Function

Err_Renamed:

        ' Returns the raw error number, so callers treat any non-zero result as failure.
        If recExist = True Then rec.Close()
        起動_TBL_Read = Err().Number

    End Function

    '-------------------------------------------------------------------------------
    '   メソッド名  ： Public Function 締日_日替時刻_Read
    '   機能        ： 会社テーブルレコードを読みこむ
    '   返り値      ： 正常終了時 1、異常終了時　0
    '   機能説明    ： 会社テーブルレコードを読みこみ
    '-------------------------------------------------------------------------------
    Public Function 締日_日替時刻_Read() As Short

        ' Returns 1 on success and 0 on failure, the reverse of the 0-on-success methods in this
        ' module.
        On Error GoTo Err_Renamed
        Dim recExist As Boolean = False
        Dim rec As DAO.Recordset

        '初期設定

        会社.締日 = "20"
        会社.日替時刻 = "03:00"
        締め日 = 20

        ' Only the first 会社 row is used: field 9 is the closing day and field 10 the day-change
        ' time.
        rec = dbsmMon.OpenRecordset("SELECT * FROM 会社 ; ")
        recExist = True

        会社.締日 = Trim(rec.Fields(9).Value)
        会社.日替時刻 = Mid(rec.Fields(10).Value, 1, 2) & ":00"

        締め日 = 会社.締日

        ' 日替時刻 keeps only the hour from field 10, for example "05:30" becomes "05:00". 締め日 is an
        ' implicit numeric conversion of the trimmed text, so a non-numeric closing day jumps to
        ' the handler.
        rec.Close()
        締日_日替時刻_Read = 1
        Exit Function

Err_Renamed:

        If recExist = True Then rec.Close()
        締日_日替時刻_Read = 0
        ' When an error is raised, 会社 and 締め日 keep whatever was assigned before it: the defaults,
        ' or values already copied.
        MsgBox("締日、日替時刻データの読み込みに失敗しました。！" & vbCrLf & vbCrLf & _
                "エラー：(" & Err().Number & ")" & Err().Description, MsgBoxStyle.Exclamation)

    End Function

    '-------------------------------------------------------------------------------
    '   メソッド名  ： Public Function 区分_TBL_Read( ) As Short
    '   機能        ： 勤務区分テーブルレコードを読みこむ
    '   返り値      ： 正常終了時 読み込んだ区分数、異常終了時　0
    '   機能説明    ： 勤務区分テーブルレコードを読みこみ
    '-------------------------------------------------------------------------------
    Public Function 区分_TBL_Read() As Short

        ' Returns the number of rows stored in slots 1 to 10, or 0 with a message on any error.
        On Error GoTo Err_Renamed
        Dim KubunCnt As Short
        Dim KubunNo As Short
        Dim readKubunNo As Short
        Dim recExist As Boolean = False
        Dim rec As DAO.Recordset

        'カウント初期化
        KubunCnt = 0

        '初期設定

        For KubunNo = 0 To 10
            区分(KubunNo).区分 = ""
            区分(KubunNo).就業開始時刻 = ("  :  ")       '就業開始時刻
            区分(KubunNo).就業終了時刻 = ("  :  ")       '就業終了時刻
            区分(KubunNo).遅刻早退開始時刻 = ("  :  ")       '遅刻早退開始時刻
            区分(KubunNo).遅刻早退終了時刻 = ("  :  ")       '遅刻早退終了時刻
            区分(KubunNo).休憩1開始時刻 = ("  :  ")       '休憩1開始時刻
            区分(KubunNo).休憩1終了時刻 = ("  :  ")       '休憩1終了時刻
            区分(KubunNo).休憩2開始時刻 = ("  :  ")       '休憩2開始時刻
            区分(KubunNo).休憩2終了時刻 = ("  :  ")       '休憩2終了時刻
            区分(KubunNo).休憩3開始時刻 = ("  :  ")       '休憩3開始時刻
            区分(KubunNo).休憩3終了時刻 = ("  :  ")       '休憩3終了時刻
            区分(KubunNo).早出開始時刻 = ("  :  ")       '早出開始時刻
            区分(KubunNo).早出終了時刻 = ("  :  ")       '早出終了時刻
            区分(KubunNo).残業開始時刻 = ("  :  ")       '残業開始時刻
            区分(KubunNo).残業終了時刻 = ("  :  ")       '残業終了時刻
            区分(KubunNo).深夜開始時刻 = ("  :  ")       '深夜開始時刻
            区分(KubunNo).深夜終了時刻 = ("  :  ")       '深夜終了時刻
            区分(KubunNo).丸め方法 = "0：時刻丸め"            '丸め方法
            区分(KubunNo).就業丸め単位 = "01分"              '就業丸め単位
            区分(KubunNo).遅早丸め単位 = "01分"              '遅早丸め単位
            区分(KubunNo).残業丸め単位 = "01分"              '残業丸め単位
            区分(KubunNo).残業基準時数 = ("  :  ")           '残業基準時数

            区分(KubunNo).n就業開始時刻 = 0       '就業開始時刻
            区分(KubunNo).n就業終了時刻 = 0       '就業終了時刻
            区分(KubunNo).n遅刻早退開始時刻 = 0       '遅刻早退開始時刻
            区分(KubunNo).n遅刻早退終了時刻 = 0       '遅刻早退終了時刻
            区分(KubunNo).n休憩1開始時刻 = 0       '休憩1開始時刻
            区分(KubunNo).n休憩1終了時刻 = 0       '休憩1終了時刻
            区分(KubunNo).n休憩2開始時刻 = 0       '休憩2開始時刻
            区分(KubunNo).n休憩2終了時刻 = 0       '休憩2終了時刻
            区分(KubunNo).n休憩3開始時刻 = 0       '休憩3開始時刻
            区分(KubunNo).n休憩3終了時刻 = 0       '休憩3終了時刻
            区分(KubunNo).n早出開始時刻 = 0       '早出開始時刻
            区分(KubunNo).n早出終了時刻 = 0       '早出終了時刻
            区分(KubunNo).n残業開始時刻 = 0       '残業開始時刻
            区分(KubunNo).n残業終了時刻 = 0       '残業終了時刻
            区分(KubunNo).n深夜開始時刻 = 0       '深夜開始時刻
            区分(KubunNo).n深夜終了時刻 = 0       '深夜終了時刻
            区分(KubunNo).n丸め方法 = 0           '丸め方法
            区分(KubunNo).n就業丸め単位 = 1           '就業丸め単位
            区分(KubunNo).n遅早丸め単位 = 1           '遅早丸め単位
            区分(KubunNo).n残業丸め単位 = 1           '残業丸め単位
            区分(KubunNo).n残業基準時数 = 0       '残業基準時数

        Next KubunNo

        ' The division number is compared as text in ORDER BY, but rows are placed by number, not
        ' by read order.
        rec = dbsmMon.OpenRecordset("SELECT * FROM 区分 ORDER BY 区分 ASC; ")
        recExist = True

        If rec.RecordCount > 0 Then

            ' A DAO recordset's RecordCount only covers records visited so far, so moving to the
            ' last record and back gives the full count for the loop.
            rec.MoveLast()
            rec.MoveFirst()

            ' Runs once per record and advances with MoveNext on every pass, including rows that
            ' are skipped below.
            For KubunNo = 1 To rec.RecordCount

                ' Rows with a blank division number are skipped and not counted.
                If (Trim(rec.Fields(0).Value) <> "") Then

                    ' Implicit conversion of the field to Short, so "03" becomes 3; a non-numeric
                    ' value jumps to the handler, which returns 0.
                    readKubunNo = rec.Fields(0).Value

                    ' Numbers outside 1 to 10 are ignored. A repeated number overwrites the
                    ' earlier slot and is counted again.
                    If (readKubunNo > 0) And (readKubunNo <= 10) Then

                        区分(readKubunNo).区分 = VB6.Format(readKubunNo, "00")
                        区分(readKubunNo).就業開始時刻 = rec.Fields(1).Value       '就業開始時刻
                        区分(readKubunNo).就業終了時刻 = rec.Fields(2).Value       '就業終了時刻
                        区分(readKubunNo).遅刻早退開始時刻 = rec.Fields(3).Value       '遅刻早退開始時刻
                        区分(readKubunNo).遅刻早退終了時刻 = rec.Fields(4).Value       '遅刻早退終了時刻
                        区分(readKubunNo).休憩1開始時刻 = rec.Fields(5).Value       '休憩1開始時刻
                        区分(readKubunNo).休憩1終了時刻 = rec.Fields(6).Value       '休憩1終了時刻
                        区分(readKubunNo).休憩2開始時刻 = rec.Fields(7).Value       '休憩2開始時刻
                        区分(readKubunNo).休憩2終了時刻 = rec.Fields(8).Value       '休憩2終了時刻
                        区分(readKubunNo).休憩3開始時刻 = rec.Fields(9).Value       '休憩3開始時刻
                        区分(readKubunNo).休憩3終了時刻 = rec.Fields(10).Value       '休憩3終了時刻
                        区分(readKubunNo).早出開始時刻 = rec.Fields(11).Value       '早出開始時刻
                        区分(readKubunNo).早出終了時刻 = rec.Fields(12).Value       '早出終了時刻
                        区分(readKubunNo).残業開始時刻 = rec.Fields(13).Value       '残業開始時刻
                        区分(readKubunNo).残業終了時刻 = rec.Fields(14).Value       '残業終了時刻
                        区分(readKubunNo).深夜開始時刻 = rec.Fields(15).Value       '深夜開始時刻
                        区分(readKubunNo).深夜終了時刻 = rec.Fields(16).Value       '深夜終了時刻
                        区分(readKubunNo).丸め方法 = Trim(rec.Fields(17).Value)            '丸め方法
                        区分(readKubunNo).就業丸め単位 = Trim(rec.Fields(18).Value)               '就業丸め単位
                        区分(readKubunNo).遅早丸め単位 = Trim(rec.Fields(19).Value)               '遅早丸め単位
                        区分(readKubunNo).残業丸め単位 = Trim(rec.Fields(20).Value)               '残業丸め単位
                        区分(readKubunNo).残業基準時数 = rec.Fields(21).Value            '残業基準時数

                        区分(readKubunNo).n就業開始時刻 = Calculate.Func_CInt(Mid(区分(readKubunNo).就業開始時刻, 1, 2)) * 60 + Calculate.Func_CInt(Mid(区分(readKubunNo).就業開始時刻, 4, 2))       '就業開始時刻
                        区分(readKubunNo).n就業終了時刻 = Calculate.Func_CInt(Mid(区分(readKubunNo).就業終了時刻, 1, 2)) * 60 + Calculate.Func_CInt(Mid(区分(readKubunNo).就業終了時刻, 4, 2))       '就業終了時刻
                        区分(readKubunNo).n遅刻早退開始時刻 = Calculate.Func_CInt(Mid(区分(readKubunNo).遅刻早退開始時刻, 1, 2)) * 60 + Calculate.Func_CInt(Mid(区分(readKubunNo).遅刻早退開始時刻, 4, 2))       '遅刻早退開始時刻
                        区分(readKubunNo).n遅刻早退終了時刻 = Calculate.Func_CInt(Mid(区分(readKubunNo).遅刻早退終了時刻, 1, 2)) * 60 + Calculate.Func_CInt(Mid(区分(readKubunNo).遅刻早退終了時刻, 4, 2))       '遅刻早退終了時刻
                        区分(readKubunNo).n休憩1開始時刻 = Calculate.Func_CInt(Mid(区分(readKubunNo).休憩1開始時刻, 1, 2)) * 60 + Calculate.Func_CInt(Mid(区分(readKubunNo).休憩1開始時刻, 4, 2))       '休憩1開始時刻
                        区分(readKubunNo).n休憩1終了時刻 = Calculate.Func_CInt(Mid(区分(readKubunNo).休憩1終了時刻, 1, 2)) * 60 + Calculate.Func_CInt(Mid(区分(readKubunNo).休憩1終了時刻, 4, 2))       '休憩1終了時刻
                        区分(readKubunNo).n休憩2開始時刻 = Calculate.Func_CInt(Mid(区分(readKubunNo).休憩2開始時刻, 1, 2)) * 60 + Calculate.Func_CInt(Mid(区分(readKubunNo).休憩2開始時刻, 4, 2))       '休憩2開始時刻
                        区分(readKubunNo).n休憩2終了時刻 = Calculate.Func_CInt(Mid(区分(readKubunNo).休憩2終了時刻, 1, 2)) * 60 + Calculate.Func_CInt(Mid(区分(readKubunNo).休憩2終了時刻, 4, 2))       '休憩2終了時刻
                        区分(readKubunNo).n休憩3開始時刻 = Calculate.Func_CInt(Mid(区分(readKubunNo).休憩3開始時刻, 1, 2)) * 60 + Calculate.Func_CInt(Mid(区分(readKubunNo).休憩3開始時刻, 4, 2))       '休憩3開始時刻
                        区分(readKubunNo).n休憩3終了時刻 = Calculate.Func_CInt(Mid(区分(readKubunNo).休憩3終了時刻, 1, 2)) * 60 + Calculate.Func_CInt(Mid(区分(readKubunNo).休憩3終了時刻, 4, 2))       '休憩3終了時刻
                        区分(readKubunNo).n早出開始時刻 = Calculate.Func_CInt(Mid(区分(readKubunNo).早出開始時刻, 1, 2)) * 60 + Calculate.Func_CInt(Mid(区分(readKubunNo).早出開始時刻, 4, 2))       '早出開始時刻
                        区分(readKubunNo).n早出終了時刻 = Calculate.Func_CInt(Mid(区分(readKubunNo).早出終了時刻, 1, 2)) * 60 + Calculate.Func_CInt(Mid(区分(readKubunNo).早出終了時刻, 4, 2))       '早出終了時刻
                        区分(readKubunNo).n残業開始時刻 = Calculate.Func_CInt(Mid(区分(readKubunNo).残業開始時刻, 1, 2)) * 60 + Calculate.Func_CInt(Mid(区分(readKubunNo).残業開始時刻, 4, 2))       '残業開始時刻
                        区分(readKubunNo).n残業終了時刻 = Calculate.Func_CInt(Mid(区分(readKubunNo).残業終了時刻, 1, 2)) * 60 + Calculate.Func_CInt(Mid(区分(readKubunNo).残業終了時刻, 4, 2))       '残業終了時刻
                        区分(readKubunNo).n深夜開始時刻 = Calculate.Func_CInt(Mid(区分(readKubunNo).深夜開始時刻, 1, 2)) * 60 + Calculate.Func_CInt(Mid(区分(readKubunNo).深夜開始時刻, 4, 2))       '深夜開始時刻
                        区分(readKubunNo).n深夜終了時刻 = Calculate.Func_CInt(Mid(区分(readKubunNo).深夜終了時刻, 1, 2)) * 60 + Calculate.Func_CInt(Mid(区分(readKubunNo).深夜終了時刻, 4, 2))       '深夜終了時刻

                        区分(readKubunNo).n丸め方法 = Calculate.Func_CInt(Mid(区分(readKubunNo).丸め方法, 1, 1))           '丸め方法

                        ' Each unit comes from the first two characters, so "15分" sets 15; a
                        ' result of zero or less leaves the default 1.
                        If (Calculate.Func_CInt(Mid(区分(readKubunNo).就業丸め単位, 1, 2)) > 0) Then 区分(readKubunNo).n就業丸め単位 = Calculate.Func_CInt(Mid(区分(readKubunNo).就業丸め単位, 1, 2))          '就業丸め単位
                        If (Calculate.Func_CInt(Mid(区分(readKubunNo).遅早丸め単位, 1, 2)) > 0) Then 区分(readKubunNo).n遅早丸め単位 = Calculate.Func_CInt(Mid(区分(readKubunNo).遅早丸め単位, 1, 2))          '遅早丸め単位
                        If (Calculate.Func_CInt(Mid(区分(readKubunNo).残業丸め単位, 1, 2)) > 0) Then 区分(readKubunNo).n残業丸め単位 = Calculate.Func_CInt(Mid(区分(readKubunNo).残業丸め単位, 1, 2))          '残業丸め単位

                        区分(readKubunNo).n残業基準時数 = Calculate.Func_CInt(Mid(区分(readKubunNo).残業基準時数, 1, 2)) * 60 + Calculate.Func_CInt(Mid(区分(readKubunNo).残業基準時数, 4, 2))       '残業基準時数

                        ' KubunCnt counts stored rows, not slots, so the result can differ from
                        ' the number of filled entries when numbers repeat.
                        KubunCnt = KubunCnt + 1

                    End If

                End If

                rec.MoveNext()

            Next KubunNo

        End If

        rec.Close()
        区分_TBL_Read = KubunCnt
        ' Skips the handler so a normal return is not replaced by 0 and a message.
        Exit Function

Err_Renamed:

        ' Closes the recordset only if it was opened, then returns 0 with a message box.
        If recExist = True Then rec.Close()
        区分_TBL_Read = 0
        MsgBox("勤務区分データの読み込みに失敗しました。！" & vbCrLf & vbCrLf & _
                "エラー：(" & Err().Number & ")" & Err().Description, MsgBoxStyle.Exclamation)

    End Function

    '勤務区分マスタテーブル書込み
    Public Function 区分_TBL_Write(ByRef KubunNo As Short) As Short
        '-------------------------------------------------------------------------------
        '   メソッド名  ： Public Function 区分_TBL_Write() As Short
        '   機能        ： 勤務区分テーブルレコードを書き込む
        '   返り値      ： 正常終了時 0、異常終了時　-1
        '   機能説明    ： 勤務区分テーブルレコードを書き込み
        '-------------------------------------------------------------------------------

        On Error GoTo Err_Renamed

        '該当区分クリア

        mySQL = " delete * from 区分 WHERE '" & VB6.Format(KubunNo, "00") & "' =" & " 区分;"

        ' Removes the existing row for this two-digit number, for example 3 becomes "03", from
        ' both databases first, so the insert that follows leaves one row per number.
        dbsmMon.Execute(mySQL)
        dbsmMst.Execute(mySQL)

        '勤務区分追加

        mySQL = " INSERT INTO 区分 " & _
                "(区分,就業開始時刻,就業終了時刻,遅刻早退開始時刻,遅刻早退終了時刻,休憩1開始時刻,休憩1終了時刻,休憩2開始時刻,休憩2終了時刻,休憩3開始時刻,休憩3終了時刻,早出開始時刻,早出終了時刻,残業開始時刻,残業終了時刻,深夜開始時刻,深夜終了時刻,丸め方法,就業丸め単位,遅早丸め単位,残業丸め単位,残業基準時数)" & _
                "VALUES ('" & _
                VB6.Format(KubunNo, "00") & "' ,'" & _
                SqlText(区分(KubunNo).就業開始時刻) & "' ,'" & _
                SqlText(区分(KubunNo).就業終了時刻) & "' ,'" & _
                SqlText(区分(KubunNo).遅刻早退開始時刻) & "' ,'" & _
                SqlText(区分(KubunNo).遅刻早退終了時刻) & "' ,'" & _
                SqlText(区分(KubunNo).休憩1開始時刻) & "' ,'" & _
                SqlText(区分(KubunNo).休憩1終了時刻) & "' ,'" & _
                SqlText(区分(KubunNo).休憩2開始時刻) & "' ,'" & _
                SqlText(区分(KubunNo).休憩2終了時刻) & "' ,'" & _
                SqlText(区分(KubunNo).休憩3開始時刻) & "' ,'" & _
                SqlText(区分(KubunNo).休憩3終了時刻) & "' ,'" & _
                SqlText(区分(KubunNo).早出開始時刻) & "' ,'" & _
                SqlText(区分(KubunNo).早出終了時刻) & "' ,'" & _
                SqlText(区分(KubunNo).残業開始時刻) & "' ,'" & _
                SqlText(区分(KubunNo).残業終了時刻) & "' ,'" & _
                SqlText(区分(KubunNo).深夜開始時刻) & "' ,'" & _
                SqlText(区分(KubunNo).深夜終了時刻) & "','" & _
                SqlText(区分(KubunNo).丸め方法) & "','" & _
                SqlText(区分(KubunNo).就業丸め単位) & "','" & _
                SqlText(区分(KubunNo).遅早丸め単位) & "','" & _
                SqlText(区分(KubunNo).残業丸め単位) & "','" & _
                SqlText(区分(KubunNo).残業基準時数) & "');"

        ' Inserts the in-memory slot 区分(KubunNo) into both databases. The Char arrays are
        ' converted to strings for SqlText, and the result is 0 on success or -1 with a message.
        dbsmMon.Execute(mySQL)
        dbsmMst.Execute(mySQL)

        区分_TBL_Write = 0
        Exit Function

Err_Renamed:

        区分_TBL_Write = -1
        MsgBox("勤務区分データの書き込みに失敗しました。！" & vbCrLf & vbCrLf & _
                "エラー：(" & Err().Number & ")" & Err().Description, MsgBoxStyle.Exclamation)

    End Function

    '個人マスタテーブル読込み
    Public Function 個人_TBL_Read(ByRef loadType As Short) As Short
        '-------------------------------------------------------------------------------
        '   メソッド名  ： Public Function 個人_TBL_Read() As Short
        '   機能        ： 個人マスタテーブルレコードを読みこむ
        '   返り値      ： 正常終了時 読み込んだ件数、異常終了時　0
        '   機能説明    ： 個人マスタテーブルレコードを読みこみ
        '-------------------------------------------------------------------------------

        On Error GoTo Err_Renamed
        ' Returns the number of rows copied into 個人, or 0 with a message on error.
        Dim recExist As Boolean = False
        Dim rec As DAO.Recordset
        Dim recNo As Short
        Dim cnt As Short

        'カウント初期化

        recNo = 0

        '初期設定

        For cnt = 0 To 300
            個人(cnt).社員番号 = ""
            個人(cnt).氏名 = ""
            個人(cnt).機器 = "Calcolo100"
            個人(cnt).端末番号 = ""
            個人(cnt).カード番号 = ""
            個人(cnt).区分 = "01"
            個人(cnt).対象 = 0
            個人(cnt).ＩＤ = ""
        Next cnt

        ' loadType 0 loads every person; any other value loads only rows whose 対象 is '1'. Both
        ' orders are by employee number.
        If (loadType = 0) Then
            rec = dbsmMon.OpenRecordset("SELECT * FROM 個人  ORDER BY 社員番号 ASC; ")
        Else
            rec = dbsmMon.OpenRecordset("SELECT * FROM 個人 WHERE 対象 = '1' ORDER BY 社員番号 ASC; ")
        End If

        recExist = True

        If rec.RecordCount > 0 Then

            rec.MoveLast()
            rec.MoveFirst()

            ' After MoveLast and MoveFirst, this count sets how many array slots are filled,
            ' starting at slot 0.
            recNo = rec.RecordCount

            ' Slot cnt gets NO = cnt + 1, so the first row is "1". Fields are read by the _Col
            ' positions and trimmed.
            For cnt = 0 To (recNo - 1)

                個人(cnt).NO = cnt + 1
                個人(cnt).社員番号 = Trim(rec.Fields(社員番号_Col).Value)
                個人(cnt).氏名 = Trim(rec.Fields(氏名_Col).Value)
                個人(cnt).機器 = Trim(rec.Fields(機器_Col).Value)
                個人(cnt).端末番号 = Trim(rec.Fields(端末番号_Col).Value)
                個人(cnt).カード番号 = Trim(rec.Fields(カード番号_Col).Value)
                個人(cnt).区分 = Trim(rec.Fields(区分_Col).Value)
                個人(cnt).対象 = Trim(rec.Fields(対象_Col).Value)
                個人(cnt).ＩＤ = Trim(rec.Fields(ＩＤ_Col).Value)

                ' Slots past recNo keep the defaults set above, so callers should use the returned
                ' count rather than scan for blanks.
                rec.MoveNext()

            Next cnt

        End If

        rec.Close()
        個人_TBL_Read = recNo
        Exit Function

Err_Renamed:

        If recExist = True Then rec.Close()
        個人_TBL_Read = 0
        MsgBox("個人マスタデータの読み込みに失敗しました。！" & vbCrLf & vbCrLf & _
                "エラー：(" & Err().Number & ")" & Err().Description, MsgBoxStyle.Exclamation)

    End Function

    '個人マスタテーブル書込み
    Public Function 個人_TBL_Write() As Short
        '-------------------------------------------------------------------------------
        '   メソッド名  ： Public Function 個人_TBL_Write() As Short
        '   機能        ： 個人マスタテーブルレコードを書き込む
        '   返り値      ： 正常終了時 0、異常終了時　-1
        '   機能説明    ： 個人マスタテーブルレコードを書き込み
        '-------------------------------------------------------------------------------

        Dim cnt As Short
        ' Set only inside the card branch, and then to "F" because 機器 was just forced to that
        ' literal.
        Dim ID_Mark As String

        On Error GoTo Err_Renamed

        'クリア

        mySQL = " delete * from 個人 ;"

        ' All existing 個人 rows are deleted from both databases before any insert, so the table
        ' ends up holding only the non-blank slots written below.
        dbsmMon.Execute(mySQL)
        dbsmMst.Execute(mySQL)

        ' Scans all 301 slots, not just a count, so entries must be packed or blanked by the
        ' caller.
        For cnt = 0 To 300

            ' Slots with a blank employee number are skipped, but NO below still uses the slot
            ' position, so the written numbers can have gaps.
            If (Trim(個人(cnt).社員番号) <> "") Then

                ' Blank name, device and card are stored as a single space; the array itself is
                ' changed in place.
                If (個人(cnt).氏名 = "") Then 個人(cnt).氏名 = " "
                If (個人(cnt).機器 = "") Then 個人(cnt).機器 = " "
                If (個人(cnt).端末番号 = "") Then 個人(cnt).端末番号 = ""
                If (個人(cnt).カード番号 = "") Then 個人(cnt).カード番号 = " "

                個人(cnt).ＩＤ = String.Empty

                個人(cnt).機器 = "Calcolo100"
                個人(cnt).端末番号 = "01"

                ' 機器 and 端末番号 were just set to fixed values, so only the card number decides this
                ' branch, and a card of " " trims to blank and leaves the ID empty.
                If (Trim(個人(cnt).機器) <> "") And (Trim(個人(cnt).端末番号) <> "") And (Trim(個人(cnt).カード番号) <> "") Then

                    ' For example, card "123456789" gives ID "F" + "01" + "123456789" =
                    ' "F01123456789", twelve characters.
                    If (個人(cnt).機器 = "Calcolo100") Then ID_Mark = "F"

                    個人(cnt).ＩＤ = ID_Mark & 個人(cnt).端末番号 & 個人(cnt).カード番号 'CARD TYPE

                End If

                '個人マスタ割り当て

                mySQL = " INSERT INTO 個人 " & _
                        "(NO,社員番号,氏名,機器,端末番号,カード番号,区分,対象,ＩＤ)" & _
                        " VALUES ('" & _
                        VB6.Format((cnt + 1), "00") & "' ,'" & _
                        SqlText(Trim(個人(cnt).社員番号)) & "' ,'" & _
                        SqlText(個人(cnt).氏名) & "' ,'" & _
                        SqlText(個人(cnt).機器) & "' ,'" & _
                        SqlText(個人(cnt).端末番号) & "' ,'" & _
                        SqlText(個人(cnt).カード番号) & "' ,'" & _
                        SqlText(Trim(個人(cnt).区分)) & "' ,'" & _
                        SqlText(Trim(個人(cnt).対象)) & "' ,'" & _
                        SqlText(Trim(個人(cnt).ＩＤ)) & "');"

                '個人マスタインポート

                dbsmMon.Execute(mySQL)
                ' NO is written with Format "00", so slot 4 gives "05" and slot 99 gives "100".
                ' Any error stops the loop, and the method returns -1 with a message.
                dbsmMst.Execute(mySQL)

            End If

        Next cnt

        個人_TBL_Write = 0
        Exit Function

Err_Renamed:

        個人_TBL_Write = -1
        MsgBox("個人マスタデータの書き込みに失敗しました。！" & vbCrLf & vbCrLf & _
                "エラー：(" & Err().Number & ")" & Err().Description, MsgBoxStyle.Exclamation)

    End Function

    'カレンダーテーブル初期設定
    Public Sub Calendar_InitSet(ByRef NowTuki As Date)
        '-------------------------------------------------------------------------------
        '   メソッド名  ： Public Sub Calendar_InitSet()
        '   機能        ： 前月・今月・翌月のカレンダーが無ければ作成する
        '   機能説明    ： 日曜日を休日、他を平日として登録
        '-------------------------------------------------------------------------------
        Dim cnt As Integer
        Dim myYear As String
        Dim myMonth As String
        Dim myDay As Date

        'まず前月のカレンダーがあるかチェックする

        myDay = DateAdd(DateInterval.Month, -1, NowTuki)
        myYear = VB6.Format(myDay, "yyyy")
        myMonth = VB6.Format(myDay, "mm")

        ' Each month is checked by its four-digit year and two-digit month text; a month with any
        ' rows is left untouched.
        recCal = dbsmCal.OpenRecordset("SELECT * FROM カレンダー where (年 = '" & myYear & "' and 月 = '" & myMonth & "') order by 年,月,日; ")

        ' Rows are inserted only when the month has none, so repeated calls do not duplicate days.
        If (recCal.RecordCount = 0) Then

            ' One row per day, from 1 to the day count returned by Common.GetDaysOfMonth, with the
            ' day written as "01", "02" and so on.
            For cnt = 1 To Common.GetDaysOfMonth(Year(myDay), Month(myDay))

                ' Weekday returns 1 for Sunday by default, and only Sundays are marked 休日. myDay
                ' advances one day per row from the date computed above, so the labels match the
                ' day numbers when NowTuki falls on the first of a month.
                If Weekday(myDay) = 1 Then

                    mySQL = " INSERT INTO カレンダー " & _
                            "(年,月,日,設定)" & _
                            " VALUES ('" & _
                            myYear & "' ,'" & _
                            myMonth & "','" & _
                            VB6.Format(cnt, "00") & "','休日');"

                Else

                    mySQL = " INSERT INTO カレンダー " & _
                            "(年,月,日,設定)" & _
                            " VALUES ('" & _
                            myYear & "' ,'" & _
                            myMonth & "','" & _
                            VB6.Format(cnt, "00") & "','平日');"

                End If

                'カレンダーレコードセットにインポート
                dbsmCal.Execute(mySQL)

                ' Moves the date used for the weekday test forward in step with cnt.
                myDay = DateAdd(DateInterval.Day, 1, myDay)

            Next cnt

        End If

        ' This sub has no error handler, so a failed query or insert is raised to the caller.
        recCal.Close()

        '今月のカレンダーがあるかチェックする

        myDay = NowTuki
        myYear = VB6.Format(myDay, "yyyy")
        myMonth = VB6.Format(myDay, "mm")

        ' The same check and fill is repeated for the month of NowTuki itself.
        recCal = dbsmCal.OpenRecordset("SELECT * FROM カレンダー where (年 = '" & myYear & "' and 月 = '" & myMonth & "') order by 年,月,日; ")

        If (recCal.RecordCount = 0) Then

            For cnt = 1 To Common.GetDaysOfMonth(Year(myDay), Month(myDay))

                If Weekday(myDay) = 1 Then

                    mySQL = " INSERT INTO カレンダー " & _
                            "(年,月,日,設定)" & _
                            " VALUES ('" & _
                            myYear & "' ,'" & _
                            myMonth & "','" & _
                            VB6.Format(cnt, "00") & "','休日');"

                Else

                    mySQL = " INSERT INTO カレンダー " & _
                            "(年,月,日,設定)" & _
                            " VALUES ('" & _
                            myYear & "' ,'" & _
                            myMonth & "','" & _
                            VB6.Format(cnt, "00") & "','平日');"

                End If

                'カレンダーレコードセットにインポート
                dbsmCal.Execute(mySQL)

                myDay = DateAdd(DateInterval.Day, 1, myDay)

            Next cnt

        End If

        recCal.Close()

        '翌月のカレンダーがあるかチェックする

        myDay = DateAdd(DateInterval.Month, 1, NowTuki)
        ' DateAdd by one month gives the following month's year and month text; for example, a
        ' December date gives the next year and "01".
        myYear = VB6.Format(myDay, "yyyy")
        myMonth = VB6.Format(myDay, "mm")

        ' Third pass: the month after NowTuki, filled in the same way.
        recCal = dbsmCal.OpenRecordset("SELECT * FROM カレンダー where (年 = '" & myYear & "' and 月 = '" & myMonth & "') order by 年,月,日; ")

        If (recCal.RecordCount = 0) Then

            For cnt = 1 To Common.GetDaysOfMonth(Year(myDay), Month(myDay))

                If Weekday(myDay) = 1 Then

                    mySQL = " INSERT INTO カレンダー " & _
                            "(年,月,日,設定)" & _
                            " VALUES ('" & _
                            myYear & "' ,'" & _
                            myMonth & "','" & _
                            VB6.Format(cnt, "00") & "','休日');"
                Else

                    mySQL = " INSERT INTO カレンダー " & _
                            "(年,月,日,設定)" & _
                            " VALUES ('" & _
                            myYear & "' ,'" & _
                            myMonth & "','" & _
                            VB6.Format(cnt, "00") & "','平日');"

                End If

                'カレンダーレコードセットにインポート

                dbsmCal.Execute(mySQL)

                ' Advances the weekday date for the next row of the following month.
                myDay = DateAdd(DateInterval.Day, 1, myDay)

            Next cnt

        End If

        ' After this, recCal is closed, and mySQL holds the last insert only if one was run.
        recCal.Close()

    End Sub

    '名寄せ個人マスタテーブル読込み
    Public Function 名寄せ個人_TBL_Read() As Short
        '-------------------------------------------------------------------------------
        '   メソッド名  ： Public Function 名寄せ個人_TBL_Read() As Short
        '   機能        ： 名寄せ個人マスタテーブルレコードを読みこむ
        '   返り値      ： 正常終了時 読み込んだ件数、異常終了時　0
        '   機能説明    ： 名寄せ個人マスタテーブルレコードを読みこみ
        '-------------------------------------------------------------------------------

        On Error GoTo Err_Renamed
        Dim recExist As Boolean = False
        Dim rec As DAO.Recordset
        Dim recNo As Short
        Dim cnt As Short

        'カウント初期化

        recNo = 0
        '初期設定

        For cnt = 0 To 299

            名寄せ個人(cnt).社員番号 = ""
            名寄せ個人(cnt).氏名 = ""
            名寄せ個人(cnt).機器 = ""
            名寄せ個人(cnt).端末番号 = ""
            名寄せ個人(cnt).カード番号 = ""
            名寄せ個人(cnt).区分 = "01"
            名寄せ個人(cnt).対象 = 0
            名寄せ個人(cnt).ＩＤ = ""

        Next cnt

        ' The whole 名寄せ個人 table is read in employee-number order, with no filter on 対象.
        rec = dbsmMon.OpenRecordset("SELECT * FROM 名寄せ個人  ORDER BY 社員番号 ASC; ")
        recExist = True

        ' An empty table leaves recNo at 0, and the cleared slots remain.
        If rec.RecordCount > 0 Then

            rec.MoveLast()
            rec.MoveFirst()

            recNo = rec.RecordCount

            ' Copied like 個人_TBL_Read: slot cnt gets NO = cnt + 1 and the trimmed fields at the
            ' _Col positions.
            For cnt = 0 To (recNo - 1)

                名寄せ個人(cnt).NO = cnt + 1
                名寄せ個人(cnt).社員番号 = Trim(rec.Fields(社員番号_Col).Value)
                名寄せ個人(cnt).氏名 = Trim(rec.Fields(氏名_Col).Value)
                名寄せ個人(cnt).機器 = Trim(rec.Fields(機器_Col).Value)
                名寄せ個人(cnt).端末番号 = Trim(rec.Fields(端末番号_Col).Value)
                名寄せ個人(cnt).カード番号 = Trim(rec.Fields(カード番号_Col).Value)
                名寄せ個人(cnt).区分 = Trim(rec.Fields(区分_Col).Value)
                名寄せ個人(cnt).対象 = Trim(rec.Fields(対象_Col).Value)
                名寄せ個人(cnt).ＩＤ = Trim(rec.Fields(ＩＤ_Col).Value)

                rec.MoveNext()

            Next cnt

        End If

        ' Returns the row count, or 0 with a message if an error was raised.
        rec.Close()
        名寄せ個人_TBL_Read = recNo
        Exit Function

Err_Renamed:

        If recExist = True Then rec.Close()
        名寄せ個人_TBL_Read = 0
        MsgBox("名寄せ個人マスタデータの読み込みに失敗しました。！" & vbCrLf & vbCrLf & _
                "エラー：(" & Err().Number & ")" & Err().Description, MsgBoxStyle.Exclamation)

    End Function

    ''' <summary>
    ''' Loads terminal rows in order into 端末(0) onward and returns 0 in every case, so failure is
    ''' shown only by the message box.
    ''' </summary>
    Public Function 端末_TBL_Read() As Short
        '-------------------------------------------------------------------------------
        '   メソッド名  ： Public Function 端末_TBL_Read() As Short
        '   機能        ： 端末情報テーブルレコードを読みこむ
        '   返り値      ： 0
        '   機能説明    ： 端末情報テーブルレコードを読みこみ
        '-------------------------------------------------------------------------------

        On Error GoTo Err_Renamed
        Dim recExist As Boolean = False
        Dim recNo As Short
        Dim cnt As Short

        '初期設定

        For cnt = 0 To 10

            端末(cnt).端末番号 = ""
            端末(cnt).端末名称 = ""
            端末(cnt).IPアドレス = ""
            端末(cnt).フラグ = "0"
            端末(cnt).機種名 = ""

        Next cnt

        ' Uses the shared recDev rather than a local recordset, so it is reopened and closed on
        ' each call.
        recDev = dbsmDev.OpenRecordset("SELECT * FROM 端末 ORDER BY 端末番号 ASC; ")
        recExist = True

        ' MoveLast and MoveFirst below give the full record count before copying.
        If recDev.RecordCount > 0 Then

            recDev.MoveLast()
            recDev.MoveFirst()

            recNo = recDev.RecordCount

            ' Slot cnt gets the cnt-th terminal row by terminal number.
            For cnt = 0 To (recNo - 1)

                ' Null columns are skipped, so those fields keep the defaults set above: "" for
                ' text and "0" for the flag.
                If (IsDBNull(recDev.Fields(0).Value) = False) Then 端末(cnt).端末番号 = Trim(recDev.Fields(0).Value)
                If (IsDBNull(recDev.Fields(1).Value) = False) Then 端末(cnt).端末名称 = Trim(recDev.Fields(1).Value)
                If (IsDBNull(recDev.Fields(2).Value) = False) Then 端末(cnt).IPアドレス = Trim(recDev.Fields(2).Value)
                If (IsDBNull(recDev.Fields(3).Value) = False) Then 端末(cnt).フラグ = Trim(recDev.Fields(3).Value)
                If (IsDBNull(recDev.Fields(4).Value) = False) Then 端末(cnt).機種名 = Trim(recDev.Fields(4).Value)

                recDev.MoveNext()

            Next cnt

        End If

        ' Closes the shared recordset so the next call can reassign it.
        recDev.Close()
        端末_TBL_Read = 0
        Exit Function

Err_Renamed:

        ' The handler also returns 0, the same value as success.
        If recExist = True Then recDev.Close()
        端末_TBL_Read = 0
        MsgBox("端末情報の読み込みに失敗しました。！" & vbCrLf & vbCrLf & _
                "エラー：(" & Err().Number & ")" & Err().Description, MsgBoxStyle.Exclamation)

    End Function

End Module
