' Stand-in for the Visual Basic Power Packs VB6 Printer (Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6):
' the VB6 Printer object on System.Drawing.Printing. It records each page's text and lines and prints
' the pages with a PrintDocument at EndDoc, on the printer that was the default when the Printer was made.
Imports System.Drawing.Printing

Namespace Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6

    ''' <summary>
    ''' The VB6 Printer: text at CurrentX/CurrentY, lines, pages, in the units of ScaleMode.
    ''' </summary>
    Public Class Printer
        Private WithEvents mDocument As PrintDocument
        Private ReadOnly mPages As New List(Of List(Of Action(Of Graphics)))
        Private mPrinting As Integer
        Private mPenPointsPerPixel As Single
        Private mFont As Font
        Private mFontName As String
        Private mFontSize As Single
        Private mScaleMode As Short = 1
        Private Shared ReadOnly TextFormat As StringFormat = MakeFormat()
        Private Shared ReadOnly Measure As Graphics = MakeMeasure()

        Public Property CurrentX As Single
        Public Property CurrentY As Single
        Public Property ScaleLeft As Single
        Public Property ScaleTop As Single
        Public Property FontName As String = Control.DefaultFont.Name
        Public Property FontSize As Single = Control.DefaultFont.SizeInPoints
        ''' <summary>Line width in printer pixels.</summary>
        Public Property DrawWidth As Short = 1

        Public Sub New()
            ' The printer is the default one now. Mono keeps the default it last read and reads it
            ' again only when it lists the printers, so they are listed first: a default changed
            ' since (WScript.Network.SetDefaultPrinter) is then the one printed on.
            Dim installed As Integer = PrinterSettings.InstalledPrinters.Count
            mDocument = New PrintDocument
            mPages.Add(New List(Of Action(Of Graphics)))
        End Sub

        ''' <summary>
        ''' The unit of the coordinates and sizes: 1 twips (the start value), 6 millimetres. Setting
        ''' it puts the origin back at 0, 0.
        ''' </summary>
        Public Property ScaleMode As Short
            Get
                Return mScaleMode
            End Get
            Set(value As Short)
                If value <> 1 AndAlso value <> 6 Then Throw New NotImplementedException("ScaleMode " & value)
                mScaleMode = value
                ScaleLeft = 0
                ScaleTop = 0
            End Set
        End Property

        ''' <summary>
        ''' A paper size number (9 is A4), the same numbers as PaperKind; the printer's paper of that
        ''' kind or, where the printer gives only names, of that name.
        ''' </summary>
        Public WriteOnly Property PaperSize As Short
            Set(value As Short)
                For Each size As Global.System.Drawing.Printing.PaperSize In mDocument.PrinterSettings.PaperSizes
                    If size.Kind = CType(value, PaperKind) OrElse size.PaperName = CType(value, PaperKind).ToString() Then
                        mDocument.DefaultPageSettings.PaperSize = size
                        Exit For
                    End If
                Next
            End Set
        End Property

        ''' <summary>1 portrait, 2 landscape.</summary>
        Public WriteOnly Property Orientation As Short
            Set(value As Short)
                mDocument.DefaultPageSettings.Landscape = (value = 2)
            End Set
        End Property

        ''' <summary>1 one-sided, 2 and 3 two-sided, the same numbers as Drawing.Printing.Duplex.</summary>
        Public WriteOnly Property Duplex As Short
            Set(value As Short)
                mDocument.PrinterSettings.Duplex = CType(value, Global.System.Drawing.Printing.Duplex)
            End Set
        End Property

        ''' <summary>
        ''' -1 draft to -4 high, the same numbers as PrinterResolutionKind; taken when the printer
        ''' offers that resolution.
        ''' </summary>
        Public WriteOnly Property PrintQuality As Short
            Set(value As Short)
                For Each resolution As PrinterResolution In mDocument.PrinterSettings.PrinterResolutions
                    If resolution.Kind = CType(value, PrinterResolutionKind) Then
                        mDocument.DefaultPageSettings.PrinterResolution = resolution
                        Exit For
                    End If
                Next
            End Set
        End Property

        ''' <summary>
        ''' Width of the text in the current font, in ScaleMode units. It is measured with one pixel
        ''' standing for one point, the unit the pages are drawn in.
        ''' </summary>
        Public Function TextWidth(text As String) As Single
            Dim points As Single = Measure.MeasureString(text, CurrentFont(), PointF.Empty, TextFormat).Width
            Return points * 25.4F / 72 / MmPerUnit()
        End Function

        ''' <summary>Height of a line of the current font, in ScaleMode units.</summary>
        Public Function TextHeight(text As String) As Single
            Return CurrentFont().GetHeight(Measure) * 25.4F / 72 / MmPerUnit()
        End Function

        ''' <summary>Prints the text at CurrentX/CurrentY and moves CurrentX past it.</summary>
        Public Sub Write(text As String)
            Dim font As Font = CurrentFont()
            Dim x As Single = PointsX(CurrentX)
            Dim y As Single = PointsY(CurrentY)
            Page.Add(Sub(g) g.DrawString(text, font, Brushes.Black, x, y, TextFormat))
            CurrentX += TextWidth(text)
        End Sub

        ''' <summary>Prints the text like Write, then moves to the start of the next line.</summary>
        Public Sub Print(Optional text As String = "")
            Write(text)
            CurrentX = ScaleLeft
            CurrentY += TextHeight(text)
        End Sub

        ''' <summary>Draws a line DrawWidth wide; CurrentX/CurrentY become its end.</summary>
        Public Sub Line(x1 As Single, y1 As Single, x2 As Single, y2 As Single)
            Dim width As Short = DrawWidth
            Dim px1 As Single = PointsX(x1), py1 As Single = PointsY(y1), px2 As Single = PointsX(x2), py2 As Single = PointsY(y2)
            Page.Add(Sub(g)
                         Using pen As New Pen(Color.Black, width * mPenPointsPerPixel)
                             g.DrawLine(pen, px1, py1, px2, py2)
                         End Using
                     End Sub)
            CurrentX = x2
            CurrentY = y2
        End Sub

        ''' <summary>Draws a line from CurrentX/CurrentY to (x2, y2).</summary>
        Public Sub Line(x2 As Single, y2 As Single)
            Line(CurrentX, CurrentY, x2, y2)
        End Sub

        ''' <summary>Ends the page and starts the next at the origin.</summary>
        Public Sub NewPage()
            mPages.Add(New List(Of Action(Of Graphics)))
            CurrentX = ScaleLeft
            CurrentY = ScaleTop
        End Sub

        ''' <summary>
        ''' Prints the recorded pages as one job. A last page left empty (EndDoc right after
        ''' NewPage) is not printed, and nothing is printed when no page holds anything.
        ''' </summary>
        Public Sub EndDoc()
            If Page.Count = 0 Then mPages.RemoveAt(mPages.Count - 1)
            If mPages.Count > 0 Then
                mPrinting = 0
                mDocument.Print()
            End If
            mPages.Clear()
            NewPage()
        End Sub

        Private Sub mDocument_PrintPage(sender As Object, e As PrintPageEventArgs) Handles mDocument.PrintPage
            Dim dpi As Single = e.PageSettings.PrinterResolution.X
            If dpi <= 0 Then dpi = e.Graphics.DpiX
            mPenPointsPerPixel = 72 / dpi
            ' Pages are drawn in points, and fonts are sized in these page units (GraphicsUnit.World):
            ' Mono places text in points whatever the page unit is, and sizes a font given in
            ' points as if at 96 dots an inch.
            e.Graphics.PageUnit = GraphicsUnit.Point
            For Each item As Action(Of Graphics) In mPages(mPrinting)
                item(e.Graphics)
            Next
            mPrinting += 1
            e.HasMorePages = mPrinting < mPages.Count
        End Sub

        Private ReadOnly Property Page As List(Of Action(Of Graphics))
            Get
                Return mPages(mPages.Count - 1)
            End Get
        End Property

        Private Function CurrentFont() As Font
            If mFont Is Nothing OrElse mFontName <> FontName OrElse mFontSize <> FontSize Then
                mFont = New Font(FontName, FontSize, FontStyle.Regular, GraphicsUnit.World)
                mFontName = FontName
                mFontSize = FontSize
            End If
            Return mFont
        End Function

        Private Function MmPerUnit() As Single
            If mScaleMode = 6 Then Return 1
            Return 25.4F / 1440
        End Function

        Private Function PointsX(x As Single) As Single
            Return (x - ScaleLeft) * MmPerUnit() * 72 / 25.4F
        End Function

        Private Function PointsY(y As Single) As Single
            Return (y - ScaleTop) * MmPerUnit() * 72 / 25.4F
        End Function

        Private Shared Function MakeFormat() As StringFormat
            Dim f As New StringFormat(StringFormat.GenericTypographic)
            f.FormatFlags = f.FormatFlags Or StringFormatFlags.MeasureTrailingSpaces
            Return f
        End Function

        Private Shared Function MakeMeasure() As Graphics
            Dim g As Graphics = Graphics.FromImage(New Bitmap(1, 1))
            g.PageUnit = GraphicsUnit.Pixel
            Return g
        End Function
    End Class

End Namespace
