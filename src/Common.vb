''' <summary>
''' Gathers program-wide constants, shared settings and small helpers, plus the Main entry point.
''' Main stops if another process with the same name is already running. It then reads the stored
''' serial setting and opens either the initial date/time form or the start-up form. The helpers
''' wrap Windows API calls (window menus, IME open status, OS version) and do small checks such as
''' days per month, byte length under the default encoding and an all-digit test. Two structures
''' carry output and print parameters and need Initialize before their arrays are used.
''' </summary>
Module Common

    Public Const MAX_個人 As Short = 300
    Public Const MAX_打刻 As Short = 300
    Public Const MAX_入退 As Short = 10000

    Public Const MAX_INPUT_CARD As Short = 100

    Public Const MAX_端末 As Short = 10

    Public Const COLOR_WEEKDAY_STR As Integer = 0
    Public Const COLOR_HORIDAY_STR As Integer = 255
    Public Const COLOR_NONLEGAL_STR As Integer = &HFF0000
    Public Const COLOR_SPECIAL_STR As Integer = &HCC99&

    Public Const COLOR_WEEKDAY_BACK As Integer = 0
    Public Const COLOR_HORIDAY_BACK As Integer = 255
    Public Const COLOR_NONLEGAL_BACK As Integer = &HFF0000
    Public Const COLOR_SPECIAL_BACK As Integer = &HCC99&

    Public Set_SerialNo As String

    Public Set_YYYY As String
    Public Set_MM As String
    Public Set_DD As String
    Public Set_Simebi As String


    Public Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Integer)

    '絞込データ出力：プリントプレビュー
    Public Structure FileOutPrm_def
        Public Type As Short '           出力Type
        Public Prm1 As Short '           パラメータ
        Public Prm2 As Short '           パラメータ
        Public Time As Boolean '         Flag 時間データ出力
        ''' <summary>
        ''' VBFixedArray does not allocate the array; Item stays Nothing until Initialize, whose
        ''' ReDim Item(10) gives 11 slots, 0 to 10.
        ''' </summary>
        <VBFixedArray(10)> Public Item() As Boolean '           Flag 個人データ出力
        Public Total As Boolean '        Flag 集計出力
        Public Sub Initialize()
            ReDim Item(10)
        End Sub
    End Structure
    ''' <summary>
    ''' 2047 is &amp;H7FF, the low eleven bits set, the same count as Item's eleven slots.
    ''' </summary>
    Public Const 出力ALL As Integer = 2047
    Public 出力ファイル As FileOutPrm_def

    Public Structure PrintOutPrm_def
        Public Type As Short '           出力Type
        Public Prm1 As Short '           パラメータ
        Public Prm2 As Short '           パラメータ
        Public DataCnt As Short '        データ配列数
        <VBFixedArray(MAX_個人)> Public LookUp() As String '    データ読み出し一覧

        Public Sub Initialize()
            ' LookUp gets MAX_個人 + 1 = 301 slots, indices 0 to 300.
            ReDim LookUp(MAX_個人)
        End Sub
    End Structure
    Public 印刷指示 As PrintOutPrm_def

    Public Const MF_BYCOMMAND As Integer = &H0
    Public Const SC_SIZE As Integer = &HF000
    Public Const SC_MOVE As Integer = &HF010
    Public Const SC_MINIMIZE As Integer = &HF020
    Public Const SC_MAXIMIZE As Integer = &HF030
    Public Const SC_RESTORE As Integer = &HF120
    Public Const GWL_STYLE As Short = (-16)
    Public Const WS_THICKFRAME As Integer = &H40000
    Public Const WS_SIZEBOX As Integer = &H40000
    Public Const WS_MAXIMIZEBOX As Integer = &H10000
    Public Const WS_MINIMIZEBOX As Integer = &H20000
    Public Declare Function GetSystemMenu Lib "user32" (ByVal hWnd As Integer, ByVal bRevert As Integer) As Integer
    Public Declare Function DeleteMenu Lib "user32" (ByVal hMenu As Integer, ByVal nPosition As Integer, ByVal wFlags As Integer) As Integer
    Public Declare Function GetWindowLong Lib "user32" Alias "GetWindowLongA" (ByVal hWnd As Integer, ByVal nIndex As Integer) As Integer
    Public Declare Function SetWindowLong Lib "user32" Alias "SetWindowLongA" (ByVal hWnd As Integer, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    Public Sub Main()
        Dim PROGRAM_NAME As String = ""
        PROGRAM_NAME = System.Diagnostics.Process.GetCurrentProcess.ProcessName
        ' GetProcessesByName includes this process, so an upper bound above 0 means at least two
        ' instances are running; the new one shows a message and ends.
        If System.Diagnostics.Process.GetProcessesByName(PROGRAM_NAME).GetUpperBound(0) > 0 Then
            MessageBox.Show("同じアプリがすでに起動しています")
            End
        End If

        Dim XXX As Object
        ' GetSetting returns a string. When the key is missing, the default 1 comes back as "1" of
        ' length 1, so any stored value shorter than 10 characters clears the serial and both
        ' Passwd slots and opens the initial date/time form.
        XXX = GetSetting("PELBEZO", "eXcite100", "Serial", 1)

        If Len(XXX) < 10 Then
            Set_SerialNo = ""
            Passwd(0) = ""
            Passwd(1) = ""
            frmInitDateTime.Show()
        Else
            frmStartUp.Show()
        End If

    End Sub

    'IMEモード切り替え関数
    Public Declare Function ImmGetContext Lib "imm32.dll" (ByVal hWnd As Integer) As Integer
    Public Declare Function ImmReleaseContext Lib "imm32.dll" (ByVal hWnd As Integer, ByVal himc As Integer) As Integer
    Public Declare Function ImmSetOpenStatus Lib "imm32.dll" (ByVal himc As Integer, ByVal b As Integer) As Integer

    Public Function GetDaysOfMonth(ByVal Year_Renamed As Integer, ByVal Month_Renamed As Integer) As Integer
        '指定された西暦(Year_Renamed)No月の日数を返す関数です。
        Dim days As Integer

        '閏年のチェック、月の日数を返す
        Select Case Month_Renamed
            Case 2
                ' A year divisible by 4 gives 29 days and any other gives 28. Months other than 2,
                ' 4, 6, 9 and 11, including values such as 0 or 13, fall through to 31.
                If Year_Renamed Mod 4 = 0 Then
                    days = 29
                Else
                    days = 28
                End If
            Case 4, 6, 9, 11
                days = 30
            Case Else
                days = 31
        End Select

        GetDaysOfMonth = days
    End Function

    Public Sub エラー表示()
        '   エラー表示ルーチン
        If Err.Number <> 0 Then
            MsgBox("エラー番号" & CStr(Err.Number) & vbCr & Err.Description, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
    End Sub

    Public Function LenApi(ByVal tx As String) As Integer
        '   文字列のバイト数をカウントする
        '   引数  tx    :   対象文字列
        Dim ln As Integer
        ln = -1
        ' Counts bytes in the system default ANSI encoding, so under a double-byte code page a
        ' full-width character counts 2 while an ASCII one counts 1.
        ln = System.Text.Encoding.Default.GetByteCount(tx)
        LenApi = ln
    End Function

    Public Sub ChangeIMEMode(ByRef lnghWnd As Integer, ByRef lngIMEMode As Integer)
        Dim lnghIMC As Integer
        Dim returnCode As Integer

        ' A zero context handle means the window has no input context, so nothing is changed;
        ' otherwise the open status is set to lngIMEMode and the context is released again.
        lnghIMC = ImmGetContext(lnghWnd)
        If lnghIMC Then
            returnCode = ImmSetOpenStatus(lnghIMC, lngIMEMode)
            returnCode = ImmReleaseContext(lnghWnd, lnghIMC)
        End If
    End Sub

    Public Structure OSVERSIONINFO
        Public dwOSVersionInfoSize As Integer
        Public dwMajorVersion As Integer
        Public dwMinorVersion As Integer
        Public dwBuildNumber As Integer
        Public dwPlatformId As Integer
        <VBFixedString(128), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=128)> Public szCSDVersion() As Char
    End Structure

    Public Declare Function GetVersionEx Lib "kernel32" Alias "GetVersionExA" (ByRef lpVersionInformation As OSVERSIONINFO) As Integer

    Public Const VER_PLATFORM_WIN32_NT As Short = 2
    Public Const VER_PLATFORM_WIN32_WINDOWS As Short = 1

    Public OS_Info As OSVERSIONINFO

    Public Function GetOS() As String
        Dim result As Short
        Dim str_Renamed As String = ""
        ' GetVersionEx needs the size field set before the call, and Len of the structure supplies
        ' it.
        OS_Info.dwOSVersionInfoSize = Len(OS_Info)
        result = GetVersionEx(OS_Info)

        If (result = 0) Then
            str_Renamed = ""
        End If

        ' Platform and version combinations not listed here, such as NT major version 6 or later,
        ' leave the string empty.
        Select Case (OS_Info.dwPlatformId)
            Case VER_PLATFORM_WIN32_WINDOWS
                Select Case (OS_Info.dwMajorVersion)
                    Case 4
                        Select Case (OS_Info.dwMinorVersion)
                            Case 0
                                str_Renamed = "95"
                            Case 10
                                str_Renamed = "98"
                            Case 90
                                str_Renamed = "Me"
                        End Select
                End Select
            Case VER_PLATFORM_WIN32_NT
                Select Case (OS_Info.dwMajorVersion)
                    Case 5
                        Select Case (OS_Info.dwMinorVersion)
                            Case 0
                                str_Renamed = "2000"
                            Case 1
                                str_Renamed = "XP"
                        End Select
                    Case 4
                        str_Renamed = "NT4"
                End Select
        End Select

        GetOS = str_Renamed
    End Function

    Public DateSelect_Value As Date
    Public DateSelect_Cancel As Boolean

    ''' <summary>
    ''' Unlike the built-in IsNumeric, only one or more ASCII digits 0-9 pass, so "-1", "1.5",
    ''' "1,000" and "" all return False.
    ''' </summary>
    Public Function IsNumeric(ByVal strVal As String) As Boolean
        ' 正規表現による数値判定メソッド
        Dim reg As System.Text.RegularExpressions.Regex
        Dim ret As System.Text.RegularExpressions.Match

        ' 正規表現クラスのインスタンス作成
        reg = New System.Text.RegularExpressions.Regex("^[0-9]+$")
        ' 判定
        ret = reg.Match(strVal)

        ' Matchした場合、True
        IsNumeric = ret.Success
    End Function

End Module
