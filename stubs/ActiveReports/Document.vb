' Stand-in for DataDynamics ActiveReports for .NET 3 (DataDynamics.ActiveReports.Document; commercial, not served
' on NuGet): only the members this program calls. The pages made by ActiveReport3.Run are drawn with GDI+ on
' screen and on paper; Printer is a real PrintDocument.

Imports System.Drawing.Printing

Namespace DataDynamics.ActiveReports.Document

    ' One page of text lines. Sizes are in inches, the font size in points.
    Public Class Page

        Friend ReadOnly Property Lines As New List(Of String)
        Friend ReadOnly Width As Single
        Friend ReadOnly Height As Single
        Friend ReadOnly Left As Single
        Friend ReadOnly Top As Single
        Friend ReadOnly LineHeight As Single
        Friend ReadOnly FontName As String
        Friend ReadOnly FontSize As Single

        Friend Sub New(ByVal width As Single, ByVal height As Single, ByVal left As Single, ByVal top As Single, _
                       ByVal lineHeight As Single, ByVal fontName As String, ByVal fontSize As Single)
            Me.Width = width
            Me.Height = height
            Me.Left = left
            Me.Top = top
            Me.LineHeight = lineHeight
            Me.FontName = fontName
            Me.FontSize = fontSize
        End Sub

    End Class

    Public Class Document

        Private ReadOnly _pages As New List(Of Page)
        Private ReadOnly _printer As ReportPrinter

        Friend Event PagesChanged As EventHandler

        Public Sub New(ByVal name As String)
            _printer = New ReportPrinter(Me)
            Me.Name = name
        End Sub

        Public Property Name As String
            Get
                Return _printer.DocumentName
            End Get
            Set(ByVal value As String)
                _printer.DocumentName = value
            End Set
        End Property

        Friend ReadOnly Property Pages As List(Of Page)
            Get
                Return _pages
            End Get
        End Property

        Public ReadOnly Property Printer As ReportPrinter
            Get
                Return _printer
            End Get
        End Property

        Public Sub Print(ByVal showPrintDialog As Boolean, ByVal showPrintProgressDialog As Boolean)
            If showPrintDialog Then
                Using dlg As New PrintDialog
                    dlg.Document = _printer
                    If dlg.ShowDialog() <> DialogResult.OK Then Return
                End Using
            End If
            If Not showPrintProgressDialog Then _printer.PrintController = New StandardPrintController
            _printer.Print()
        End Sub

        Friend Sub SetPages(ByVal pages As List(Of Page))
            _pages.Clear()
            _pages.AddRange(pages)
            RaiseEvent PagesChanged(Me, EventArgs.Empty)
        End Sub

        ' Draws page index with its top left paper corner at (x, y); unitsPerInch converts inches to g's units.
        Friend Sub DrawPage(ByVal g As Graphics, ByVal index As Integer, ByVal x As Single, ByVal y As Single, ByVal unitsPerInch As Single)
            Dim p As Page = _pages(index)
            Using f As New Font(p.FontName, p.FontSize * unitsPerInch / 72.0F, FontStyle.Regular, GraphicsUnit.World)
                For i As Integer = 0 To p.Lines.Count - 1
                    g.DrawString(p.Lines(i), f, Brushes.Black, x + p.Left * unitsPerInch, y + (p.Top + i * p.LineHeight) * unitsPerInch, StringFormat.GenericTypographic)
                Next
            End Using
        End Sub

    End Class

    Public Class ReportPrinter
        Inherits PrintDocument

        Private ReadOnly _document As Document
        Private _pageIndex As Integer

        Friend Sub New(ByVal document As Document)
            _document = document
        End Sub

        Protected Overrides Sub OnBeginPrint(ByVal e As PrintEventArgs)
            _pageIndex = 0
            If _document.Pages.Count > 0 Then
                Dim p As Page = _document.Pages(0)
                DefaultPageSettings.PaperSize = New PaperSize(DocumentName, CInt(p.Width * 100), CInt(p.Height * 100))
                DefaultPageSettings.Landscape = False
            End If
            MyBase.OnBeginPrint(e)
        End Sub

        Protected Overrides Sub OnPrintPage(ByVal e As PrintPageEventArgs)
            If _pageIndex < _document.Pages.Count Then
                ' Display units are hundredths of an inch; the origin is at the printer's hard margins.
                e.Graphics.PageUnit = GraphicsUnit.Display
                _document.DrawPage(e.Graphics, _pageIndex, -e.PageSettings.HardMarginX, -e.PageSettings.HardMarginY, 100.0F)
            End If
            _pageIndex += 1
            e.HasMorePages = _pageIndex < _document.Pages.Count
            MyBase.OnPrintPage(e)
        End Sub

    End Class

End Namespace
