' Stand-in for the VB6 compatibility library's Support module: Format in VB6 semantics, twips/pixel
' conversions, list item text and item data, and FontChangeBold, as the upgraded forms call them.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Module Support

        Private Const WeekdayNames As String = "日月火水木金土"

        ' Item data of list and combo boxes, per control, by item index.
        Private ReadOnly itemDataTable As New System.Runtime.CompilerServices.ConditionalWeakTable(Of Control, Dictionary(Of Integer, Integer))

        Private dpi As SizeF = SizeF.Empty

        ''' <summary>
        ''' VB6 Format. With no style the value as text. A style with "@" is a string format, a style
        ''' with date letters (y m d h n s a) a date format, anything else a numeric format of digit
        ''' placeholders (0, #) and literal characters. A value that does not fit the style (text that
        ''' is neither a number nor a date) comes back as its text.
        ''' </summary>
        Public Function Format(ByVal Expression As Object, Optional ByVal Style As String = "") As String
            If Expression Is Nothing OrElse IsDBNull(Expression) Then Return ""
            If Style = "" Then Return CStr(Expression)
            If Style.IndexOf("@"c) >= 0 Then Return FormatText(CStr(Expression), Style)
            If IsDateStyle(Style) Then
                If TypeOf Expression Is Date Then Return FormatDate(CDate(Expression), Style)
                If IsNumeric(Expression) Then Return FormatDate(Date.FromOADate(CDbl(Expression)), Style)
                If IsDate(Expression) Then Return FormatDate(CDate(Expression), Style)
                Return CStr(Expression)
            End If
            If Not TypeOf Expression Is Date AndAlso IsNumeric(Expression) Then
                Return FormatDigits(CDbl(Expression), Style)
            End If
            Return CStr(Expression)
        End Function

        Private Function IsDateStyle(ByVal style As String) As Boolean
            For Each c As Char In style.ToLowerInvariant()
                If "ymdhnsa".IndexOf(c) >= 0 Then Return True
            Next
            Return False
        End Function

        ' "@" takes one character of the text or a space, filled from the right; characters left over
        ' go in front, so nothing is cut.
        Private Function FormatText(ByVal text As String, ByVal style As String) As String
            Dim result As String = ""
            Dim rest As Integer = text.Length
            For i As Integer = style.Length - 1 To 0 Step -1
                If style(i) = "@"c Then
                    If rest > 0 Then
                        rest -= 1
                        result = text(rest) & result
                    Else
                        result = " " & result
                    End If
                Else
                    result = style(i) & result
                End If
            Next
            Return text.Substring(0, rest) & result
        End Function

        ' yyyy year, m/mm month (minutes when the previous date part is h/hh), d/dd day, h/hh hour
        ' (0-23), n/nn minutes, s/ss seconds, aaa Japanese weekday; other characters are literal.
        Private Function FormatDate(ByVal value As Date, ByVal style As String) As String
            Dim lower As String = style.ToLowerInvariant()
            Dim result As New System.Text.StringBuilder()
            Dim afterHour As Boolean = False
            Dim i As Integer = 0
            While i < lower.Length
                Dim c As Char = lower(i)
                Dim n As Integer = 1
                While i + n < lower.Length AndAlso lower(i + n) = c
                    n += 1
                End While
                If c = "y"c AndAlso n = 4 Then
                    result.Append(value.Year.ToString("0000"))
                    afterHour = False
                ElseIf c = "a"c AndAlso n = 3 Then
                    result.Append(WeekdayNames(CInt(value.DayOfWeek)))
                    afterHour = False
                ElseIf "mdhns".IndexOf(c) >= 0 AndAlso n <= 2 Then
                    Dim part As Integer
                    Select Case c
                        Case "m"c
                            part = If(afterHour, value.Minute, value.Month)
                        Case "d"c
                            part = value.Day
                        Case "h"c
                            part = value.Hour
                        Case "n"c
                            part = value.Minute
                        Case Else
                            part = value.Second
                    End Select
                    result.Append(If(n = 2, part.ToString("00"), part.ToString()))
                    afterHour = (c = "h"c)
                Else
                    result.Append(style, i, n)
                End If
                i += n
            End While
            Return result.ToString()
        End Function

        ' Rounds half away from zero to a whole number, then fills the 0 and # placeholders from the
        ' right: a 0 with no digit left shows "0", a # nothing; digits left over go before the first
        ' placeholder. A negative number gets "-" in front.
        Private Function FormatDigits(ByVal value As Double, ByVal style As String) As String
            Dim digits As String = CStr(CLng(Math.Round(Math.Abs(value), MidpointRounding.AwayFromZero)))
            Dim first As Integer = style.IndexOfAny(New Char() {"0"c, "#"c})
            Dim result As String = ""
            Dim rest As Integer = digits.Length
            For i As Integer = style.Length - 1 To 0 Step -1
                Dim c As Char = style(i)
                If c = "0"c OrElse c = "#"c Then
                    If i = first Then
                        result = digits.Substring(0, rest) & result
                        If rest = 0 AndAlso c = "0"c Then result = "0" & result
                        rest = 0
                    ElseIf rest > 0 Then
                        rest -= 1
                        result = digits(rest) & result
                    ElseIf c = "0"c Then
                        result = "0" & result
                    End If
                Else
                    result = c & result
                End If
            Next
            If value < 0 Then result = "-" & result
            Return result
        End Function

        Private Function ScreenDpi() As SizeF
            If dpi.IsEmpty Then
                Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
                    dpi = New SizeF(g.DpiX, g.DpiY)
                End Using
            End If
            Return dpi
        End Function

        ''' <summary>Twips (1/1440 inch) to pixels at the screen's horizontal resolution.</summary>
        Public Function TwipsToPixelsX(ByVal Twips As Double) As Double
            Return Twips * ScreenDpi().Width / 1440
        End Function

        ''' <summary>Twips to pixels at the screen's vertical resolution.</summary>
        Public Function TwipsToPixelsY(ByVal Twips As Double) As Double
            Return Twips * ScreenDpi().Height / 1440
        End Function

        ''' <summary>Pixels to twips at the screen's horizontal resolution.</summary>
        Public Function PixelsToTwipsX(ByVal Pixels As Double) As Double
            Return Pixels * 1440 / ScreenDpi().Width
        End Function

        ''' <summary>Pixels to twips at the screen's vertical resolution.</summary>
        Public Function PixelsToTwipsY(ByVal Pixels As Double) As Double
            Return Pixels * 1440 / ScreenDpi().Height
        End Function

        ''' <summary>
        ''' A user-scale X (ScaleLeft and ScaleWidth spread over OriginalWidthInPixels) to pixels.
        ''' </summary>
        Public Function ToPixelsUserX(ByVal X As Double, ByVal ScaleLeft As Double, ByVal ScaleWidth As Double, ByVal OriginalWidthInPixels As Integer) As Double
            Return (X - ScaleLeft) * OriginalWidthInPixels / ScaleWidth
        End Function

        ''' <summary>A user-scale Y to pixels.</summary>
        Public Function ToPixelsUserY(ByVal Y As Double, ByVal ScaleTop As Double, ByVal ScaleHeight As Double, ByVal OriginalHeightInPixels As Integer) As Double
            Return (Y - ScaleTop) * OriginalHeightInPixels / ScaleHeight
        End Function

        ''' <summary>Pixels to a user-scale X.</summary>
        Public Function FromPixelsUserX(ByVal X As Double, ByVal ScaleLeft As Double, ByVal ScaleWidth As Double, ByVal OriginalWidthInPixels As Integer) As Double
            Return ScaleLeft + X * ScaleWidth / OriginalWidthInPixels
        End Function

        ''' <summary>Pixels to a user-scale Y.</summary>
        Public Function FromPixelsUserY(ByVal Y As Double, ByVal ScaleTop As Double, ByVal ScaleHeight As Double, ByVal OriginalHeightInPixels As Integer) As Double
            Return ScaleTop + Y * ScaleHeight / OriginalHeightInPixels
        End Function

        ''' <summary>The text shown for item Index of a ListBox or ComboBox.</summary>
        Public Function GetItemString(ByVal LB As ListControl, ByVal Index As Integer) As String
            If TypeOf LB Is ListBox Then Return LB.GetItemText(DirectCast(LB, ListBox).Items(Index))
            Return LB.GetItemText(DirectCast(LB, ComboBox).Items(Index))
        End Function

        ''' <summary>The item data stored for item Index of a ListBox or ComboBox (0 if none was set).</summary>
        Public Function GetItemData(ByVal LB As ListControl, ByVal Index As Integer) As Integer
            Dim data As Dictionary(Of Integer, Integer) = Nothing
            Dim value As Integer = 0
            If itemDataTable.TryGetValue(LB, data) Then data.TryGetValue(Index, value)
            Return value
        End Function

        ''' <summary>Stores item data for item Index of a ListBox or ComboBox.</summary>
        Public Sub SetItemData(ByVal LB As ListControl, ByVal Index As Integer, ByVal ItemData As Integer)
            itemDataTable.GetOrCreateValue(LB)(Index) = ItemData
        End Sub

        ''' <summary>A copy of the font with Bold set or cleared.</summary>
        Public Function FontChangeBold(ByVal CurrentFont As Font, ByVal Bold As Boolean) As Font
            Dim style As FontStyle = If(Bold, CurrentFont.Style Or FontStyle.Bold, CurrentFont.Style And Not FontStyle.Bold)
            Return New Font(CurrentFont, style)
        End Function

    End Module

End Namespace
