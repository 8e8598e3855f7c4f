Module HtmlHelp
    Private Declare Function HtmlHelp Lib "hhctrl.ocx" Alias "HtmlHelpA" (ByVal hwndCaller As Integer, ByVal pszFile As String, ByVal uCommand As Integer, ByVal dwData As Integer) As Integer
    ''' <summary>
    ''' The same entry point is declared again with a string dwData, so the index keyword can be
    ''' passed as text.
    ''' </summary>
    Private Declare Function HtmlHelpTopic Lib "hhctrl.ocx" Alias "HtmlHelpA" (ByVal hWnd As Integer, ByVal lpHelpFile As String, ByVal wCommand As Integer, ByVal dwData As String) As Integer
    '******************************************************************************
    '* When called from Visual Basic, dwData must be either a pointer to a
    '* string or a long corresponding to the specific command as per the SDK docs.
    '* in our case (HH_DISPLAY_TOC) dwData is ignored - you can just pass 0.
    '* uCommand can be one of the values as defined below, or in the windows 95
    '* SDK - HH_DISPLAY_TOC is the command you want.
    '*  hwndCaller can either be the window handle to your application,
    '* GetDesktopWindow (a win32 API call) or the constant vbNullString.
    '******************************************************************************

    Private Declare Function ShellExecute Lib "shell32" Alias "ShellExecuteA" _
    (ByVal hWnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, _
    ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
    Public Declare Function GetDesktopWindow Lib "user32" () As Integer

    'HtmlHelp のコマンド
    Private Const HH_DISPLAY_TOC As Integer = &H1
    Private Const HH_HELP_CONTEXT As Integer = &HF
    Private Const HH_DISPLAY_INDEX As Integer = &H2
    Private Const HH_CLOSE_ALL As Integer = &H12
    Private Const SW_NORMAL As Short = 1

    Public Function Show_HTMLHelp(ByVal inhwnd As Integer, ByVal inHelpfile As String) As Integer
        ' HH_DISPLAY_TOC ignores dwData, so 0 is passed. The result is the help window handle, or
        ' 0 if none opened.
        Show_HTMLHelp = HtmlHelp(inhwnd, inHelpfile, HH_DISPLAY_TOC, 0)
    End Function

    Public Function Show_HTMLHelp_ConTextID(ByVal inhwnd As Integer, ByVal inHelpfile As String, ByVal inContext As Integer) As Integer
        ' inContext must be a context number mapped inside the help file.
        Show_HTMLHelp_ConTextID = HtmlHelp(inhwnd, inHelpfile, HH_HELP_CONTEXT, inContext)
    End Function

    Public Function Show_HTMLHelp_Index(ByVal inhwnd As Integer, ByVal inHelpfile As String, Optional ByVal inKeyword As String = "") As Integer
        Show_HTMLHelp_Index = HtmlHelpTopic(inhwnd, inHelpfile, HH_DISPLAY_INDEX, inKeyword)
    End Function

    Public Sub Close_HTMLHelp()
        Dim hwnd As Integer
        ' hwnd stays 0. HH_CLOSE_ALL closes every help window this process opened.
        HtmlHelp(hwnd, vbNullChar, HH_CLOSE_ALL, 0)
    End Sub

    Public Sub Show_File(ByVal inHelpfile As String)
        Dim fileFolder As String, fileName As String
        fileFolder = ""
        fileName = ""
        ' ShellExecute takes the folder and the bare file name separately, and the folder becomes
        ' the working directory.
        File_Partition(inHelpfile, fileFolder, fileName)

        Dim tHwnd As Integer
        tHwnd = GetDesktopWindow()
        ' Passing Nothing as the verb runs the file's default action.
        Call ShellExecute(tHwnd, Nothing, fileName, Nothing, fileFolder, SW_NORMAL)
    End Sub

    ''' <summary>
    ''' Scans from the end to the last "\" or ":", and the folder keeps that separator. For example,
    ''' "C:\help\a.chm" gives "C:\help\" and "a.chm", while a path with neither gives an empty
    ''' folder and the whole path as the name.
    ''' </summary>
    Private Sub File_Partition(ByVal inFilePath As String, ByRef outFileFolder As String, ByRef outFileName As String)
        Dim i As Integer
        Dim targetChar As String

        outFileName = ""
        For i = Len(inFilePath) To 1 Step -1
            targetChar = Mid(inFilePath, i, 1)
            If targetChar = "\" Or targetChar = ":" Then
                outFileFolder = Left(inFilePath, Len(inFilePath) - Len(outFileName))
                GoTo Label
            Else
                outFileName = Mid(inFilePath, i, 1) + outFileName
            End If
        Next i
        outFileFolder = ""
Label:
    End Sub

End Module
