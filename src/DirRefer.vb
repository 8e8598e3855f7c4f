''' <summary>
''' Shows the Windows folder-picker dialog and returns the chosen folder path. BrowseFolder fills a
''' BROWSEINFO, passes the starting folder as lParam and registers BrowseHookProc as the callback.
''' When the dialog reports it has initialized, the callback sends the starting path back so that
''' folder is preselected. After the dialog closes, the returned item ID list is turned into a path
''' string and freed.
''' </summary>
Module DirRefer
    Public Structure BROWSEINFO
        Public hwndOwner As Integer
        Public pidlRoot As Integer
        Public pszDisplayName As String
        Public lpszTitle As String
        Public ulFlags As Integer
        Public lpfn As BrowseCallbackProc
        Public lParam As String
        Public iImage As Integer
    End Structure

    Public Delegate Function BrowseCallbackProc(ByVal hwnd As IntPtr, ByVal uMsg As Integer, ByVal lParam As IntPtr, ByVal lpData As IntPtr) As Integer


    Public Declare Function SHBrowseForFolder Lib "shell32.dll" Alias "SHBrowseForFolder" (ByRef lpbi As BROWSEINFO) As Integer

    Public Declare Sub CoTaskMemFree Lib "OLE32.dll" (ByVal pv_Renamed As Integer)

    Public Declare Function SHGetPathFromIDList Lib "shell32.dll" Alias "SHGetPathFromIDList" (ByVal pidl As Integer, ByVal pszPath As String) As Integer

    Public Const CSIDL_DESKTOP As Integer = 0
    '   ファイルシステムのディレクトリのみを返します
    Public Const BIF_RETURNONLYFSDIRS As Integer = 1

    Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As IntPtr, ByRef lParam As Object) As Integer
    Private Declare Function SendMessagePtr Lib "user32" Alias "SendMessageA" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As Integer
    Public Const BFFM_INITIALIZED As Short = 1
    Public Const WM_USER As Integer = &H400
    Public Const BFFM_SETSELECTIONA As Decimal = WM_USER + 102

    Public Const MAX_PATH As Short = 260

    Public Function BrowseFolder(ByRef handle As Integer, ByRef initPath As String, Optional ByRef strTitle As String = "フォルダを選択してください") As String

        Dim lgRet As Integer
        Dim strBuf As String = ""
        Dim strPath As String
        Dim bInf As BROWSEINFO = New BROWSEINFO
        Dim nullPos As Short

        bInf.hwndOwner = handle ' 親ウィンドウハンドル
        bInf.pidlRoot = 0 ' ID リストのルートアドレス

        bInf.lpszTitle = strTitle ' タイトル

        ' ファイルシステムのディレクトリのみを返します
        bInf.ulFlags = 1

        ' コールバック関数のアドレスをセット
        bInf.lpfn = AddressOf BrowseHookProc

        ' ブラウザの初期ディレクトリをセット
        If initPath = "" Then
            bInf.lParam = CurDir() & Chr(0)
        Else
            bInf.lParam = initPath & Chr(0)
        End If

        ' ディレクトリ選択ダイアログの呼び出し
        lgRet = SHBrowseForFolder(bInf)

        ' フォルダが選択されたら処理を続ける
        If lgRet <> 0 Then

            ' ID リストに対応するパスを取得する
            strPath = New String(Chr(0), MAX_PATH)
            Call SHGetPathFromIDList(lgRet, strPath)
            ' The shell allocates the ID list for the caller, so it is freed right after the path
            ' has been copied out of it.
            Call CoTaskMemFree(lgRet)

            ' NULL で初めて文字が現れる位置を調べる
            nullPos = InStr(strPath, Chr(0))

            ' nullPos が 0 の場合、パスが取得できなかった
            If nullPos <> 0 Then
                ' パスを返す
                strBuf = Left(strPath, nullPos - 1)
            End If
        End If

        BrowseFolder = strBuf

    End Function

    ' コールバック関数のアドレスを返す関数
    Private Function ChangeAddressOf(ByRef pProcedure As Integer) As Integer
        ChangeAddressOf = pProcedure
    End Function

    ' ダイアログ初期化時に初期ディレクトリを選択する
    Private Function BrowseHookProc(ByVal hWnd As Integer, ByVal uMsg As Integer, ByVal lParam As Integer, ByVal lpData As Integer) As Integer
        If uMsg = BFFM_INITIALIZED Then
            Dim lgRet As Integer
            ' wParam 1 tells the dialog that lpData is a path string rather than an ID list; other
            ' messages are ignored and the function returns 0.
            lgRet = SendMessagePtr(hWnd, BFFM_SETSELECTIONA, 1, lpData)
        End If
    End Function

End Module
