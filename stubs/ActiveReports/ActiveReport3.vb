' Stand-in for DataDynamics ActiveReports for .NET 3 (commercial, not served on NuGet): only the members this
' program calls. Run lays the DataSource rows' column values out as text lines on pages, measured with GDI+.

Imports System.ComponentModel
Imports System.Data
Imports System.Drawing.Printing
Imports RptDocument = DataDynamics.ActiveReports.Document.Document
Imports RptPage = DataDynamics.ActiveReports.Document.Page

Namespace DataDynamics.ActiveReports

    Public Class Margins
        Public Property Top As Single = 1.0F
        Public Property Left As Single = 1.0F
        Public Property Right As Single = 1.0F
        Public Property Bottom As Single = 1.0F
    End Class

    ' Sizes are in inches.
    Public Class PageSettings

        Private _paperKind As PaperKind = PaperKind.Letter

        Public Property PaperWidth As Single = 8.5F
        Public Property PaperHeight As Single = 11.0F
        Public ReadOnly Property Margins As New Margins

        Public Property PaperKind As PaperKind
            Get
                Return _paperKind
            End Get
            Set(ByVal value As PaperKind)
                _paperKind = value
                Select Case value
                    Case PaperKind.A4
                        PaperWidth = 8.27F
                        PaperHeight = 11.69F
                    Case PaperKind.Letter
                        PaperWidth = 8.5F
                        PaperHeight = 11.0F
                End Select
            End Set
        End Property

    End Class

    Public MustInherit Class Section
        Public Property Name As String = String.Empty
        Public Property Height As Single
    End Class

    Public Class Detail
        Inherits Section
        Public Property ColumnSpacing As Single
    End Class

    Public Class ActiveReport3
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly _document As New RptDocument(String.Empty)

        Public ReadOnly Property PageSettings As New PageSettings
        Public ReadOnly Property Sections As New List(Of Section)
        Public ReadOnly Property StyleSheet As New DDCssLib.StyleSheet
        Public Property DataSource As Object
        Public Property MasterReport As Boolean
        Public Property PrintWidth As Single

        Public ReadOnly Property Document As RptDocument
            Get
                Return _document
            End Get
        End Property

        ''' <summary>
        ''' Sections, their heights, Detail.ColumnSpacing and MasterReport are never read.
        ''' ActiveReports lays each record out from the controls placed in its sections, but this
        ''' stub only prints the raw column values as wrapped text in one font.
        ''' </summary>
        Public Sub Run()
            Dim fontName As String = "Arial"
            Dim fontSize As Single = 10.0F
            Me.StyleSheet.GetFont("Normal", fontName, fontSize)

            Dim ps As PageSettings = Me.PageSettings
            Dim width As Single = ps.PaperWidth - ps.Margins.Left - ps.Margins.Right
            If Me.PrintWidth > 0 AndAlso Me.PrintWidth < width Then width = Me.PrintWidth
            Dim lineHeight As Single = fontSize * 1.2F / 72.0F
            Dim perPage As Integer = Math.Max(1, CInt(Math.Floor((ps.PaperHeight - ps.Margins.Top - ps.Margins.Bottom) / lineHeight)))

            Dim lines As New List(Of String)
            ' A font whose size in world units is its point size measures widths in points.
            Using bmp As New Bitmap(1, 1), g As Graphics = Graphics.FromImage(bmp), f As New Font(fontName, fontSize, FontStyle.Regular, GraphicsUnit.World)
                For Each text As String In SourceLines()
                    WrapLine(g, f, text, width * 72.0F, lines)
                Next
            End Using

            Dim pages As New List(Of RptPage)
            Dim page As RptPage = Nothing
            For Each line As String In lines
                If page Is Nothing OrElse page.Lines.Count >= perPage Then
                    page = New RptPage(ps.PaperWidth, ps.PaperHeight, ps.Margins.Left, ps.Margins.Top, lineHeight, fontName, fontSize)
                    pages.Add(page)
                End If
                page.Lines.Add(line)
            Next
            If pages.Count = 0 Then pages.Add(New RptPage(ps.PaperWidth, ps.PaperHeight, ps.Margins.Left, ps.Margins.Top, lineHeight, fontName, fontSize))
            _document.SetPages(pages)
        End Sub

        ' The Detail section has no controls, so each record prints its column values, one text line per line break.
        Private Function SourceLines() As List(Of String)
            Dim result As New List(Of String)
            Dim table As DataTable = TryCast(Me.DataSource, DataTable)
            If table Is Nothing Then Return result
            For Each row As DataRow In table.Rows
                If row.RowState = DataRowState.Deleted Then Continue For
                For Each value As Object In row.ItemArray
                    Dim text As String = If(value Is Nothing OrElse IsDBNull(value), String.Empty, value.ToString())
                    text = text.Replace(vbTab, "    ").Replace(vbCrLf, vbLf).Replace(vbCr, vbLf)
                    result.AddRange(text.Split(ControlChars.Lf))
                Next
            Next
            Return result
        End Function

        Private Shared Sub WrapLine(ByVal g As Graphics, ByVal f As Font, ByVal text As String, ByVal maxWidth As Single, ByVal lines As List(Of String))
            Dim fmt As New StringFormat(StringFormat.GenericTypographic)
            fmt.FormatFlags = fmt.FormatFlags Or StringFormatFlags.MeasureTrailingSpaces
            Dim wrapped As Boolean = False
            Do While text.Length > 1 AndAlso g.MeasureString(text, f, PointF.Empty, fmt).Width > maxWidth
                ' Longest prefix that fits, then back to the last space inside it.
                Dim lo As Integer = 1
                Dim hi As Integer = text.Length - 1
                Do While lo < hi
                    Dim m As Integer = (lo + hi + 1) \ 2
                    If g.MeasureString(text.Substring(0, m), f, PointF.Empty, fmt).Width <= maxWidth Then lo = m Else hi = m - 1
                Loop
                Dim fit As Integer = lo
                Dim indent As Integer = text.Length - text.TrimStart(" "c).Length
                Dim cut As Integer = text.LastIndexOf(" "c, Math.Min(fit, text.Length - 1))
                If cut > indent Then fit = cut
                lines.Add(text.Substring(0, fit).TrimEnd())
                text = text.Substring(fit).TrimStart(" "c)
                wrapped = True
            Loop
            If Not (wrapped AndAlso text.Length = 0) Then lines.Add(text)
            fmt.Dispose()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then _document.Printer.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        ' Nothing is deferred while the designer code sets the properties.
        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
