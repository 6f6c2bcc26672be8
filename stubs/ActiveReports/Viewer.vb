' Stand-in for DataDynamics ActiveReports for .NET 3 (DataDynamics.ActiveReports.Viewer; commercial, not served on
' NuGet): only the members this program calls. The viewer shows the document's pages one under the other, drawn
' with GDI+; its table of contents stays hidden because no entries are made.

Imports RptDocument = DataDynamics.ActiveReports.Document.Document
Imports RptPage = DataDynamics.ActiveReports.Document.Page

Namespace DataDynamics.ActiveReports.Viewer

    Public Enum ViewType
        Normal
    End Enum

    Public Class Viewer
        Inherits UserControl

        Private ReadOnly _view As New PageView
        Private ReadOnly _contents As New TreeView
        Private ReadOnly _toolbar As New ToolStrip
        Private ReadOnly _pageLabel As New ToolStripLabel

        Public Sub New()
            _view.Dock = DockStyle.Fill
            _contents.Dock = DockStyle.Left
            _contents.Visible = False
            _toolbar.Dock = DockStyle.Top
            _toolbar.Items.Add(_pageLabel)
            Controls.Add(_view)
            Controls.Add(_contents)
            Controls.Add(_toolbar)
            AddHandler _view.PageChanged, AddressOf View_PageChanged
        End Sub

        Public Property Document As RptDocument
            Get
                Return _view.Document
            End Get
            Set(ByVal value As RptDocument)
                _view.Document = value
            End Set
        End Property

        Public ReadOnly Property ReportViewer As PageView
            Get
                Return _view
            End Get
        End Property

        Public ReadOnly Property TableOfContents As TreeView
            Get
                Return _contents
            End Get
        End Property

        Public ReadOnly Property Toolbar As ToolStrip
            Get
                Return _toolbar
            End Get
        End Property

        Public Property TabTitleLength As Integer

        Private Sub View_PageChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dim count As Integer = If(_view.Document Is Nothing, 0, _view.Document.Pages.Count)
            _pageLabel.Text = If(count = 0, String.Empty, (_view.CurrentPage + 1) & " / " & count)
        End Sub

    End Class

    Public Class PageView
        Inherits Panel

        Private Const Gap As Integer = 10
        Private Const Dpi As Single = 96.0F

        Private _document As RptDocument
        Private _currentPage As Integer

        Friend Event PageChanged As EventHandler

        Public Sub New()
            DoubleBuffered = True
            ResizeRedraw = True
            AutoScroll = True
        End Sub

        ''' <summary>
        ''' MultiplePageCols, MultiplePageRows and ViewType are stored but never read, so pages
        ''' always show in a single column. The ActiveReports viewer arranges several pages in a
        ''' grid from these settings.
        ''' </summary>
        Public Property MultiplePageCols As Integer = 1
        Public Property MultiplePageRows As Integer = 1
        Public Property ViewType As ViewType = ViewType.Normal

        Friend Property Document As RptDocument
            Get
                Return _document
            End Get
            Set(ByVal value As RptDocument)
                If _document IsNot Nothing Then RemoveHandler _document.PagesChanged, AddressOf Document_PagesChanged
                _document = value
                If _document IsNot Nothing Then AddHandler _document.PagesChanged, AddressOf Document_PagesChanged
                Document_PagesChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property CurrentPage As Integer
            Get
                Return _currentPage
            End Get
            Set(ByVal value As Integer)
                Dim count As Integer = If(_document Is Nothing, 0, _document.Pages.Count)
                _currentPage = Math.Max(0, Math.Min(value, count - 1))
                If count > 0 Then AutoScrollPosition = New Point(-AutoScrollPosition.X, PageTop(_currentPage) - Gap)
                Invalidate()
                RaiseEvent PageChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Private Sub Document_PagesChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dim w As Single = 0
            Dim h As Single = Gap
            If _document IsNot Nothing Then
                For Each p As RptPage In _document.Pages
                    w = Math.Max(w, p.Width * Dpi)
                    h += p.Height * Dpi + Gap
                Next
            End If
            AutoScrollMinSize = New Size(CInt(w) + 2 * Gap, CInt(h))
            CurrentPage = 0
        End Sub

        ' Top of page index in unscrolled pixels.
        Private Function PageTop(ByVal index As Integer) As Integer
            Dim y As Single = Gap
            For i As Integer = 0 To index - 1
                y += _document.Pages(i).Height * Dpi + Gap
            Next
            Return CInt(y)
        End Function

        Private Sub UpdateCurrentPage()
            If _document Is Nothing Then Return
            Dim i As Integer = 0
            Do While i < _document.Pages.Count - 1 AndAlso PageTop(i + 1) <= -AutoScrollPosition.Y + ClientSize.Height \ 2
                i += 1
            Loop
            If i <> _currentPage Then
                _currentPage = i
                RaiseEvent PageChanged(Me, EventArgs.Empty)
            End If
        End Sub

        Protected Overrides Sub OnScroll(ByVal se As ScrollEventArgs)
            MyBase.OnScroll(se)
            Invalidate()
            UpdateCurrentPage()
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            Invalidate()
            UpdateCurrentPage()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _document Is Nothing Then Return
            Dim g As Graphics = e.Graphics
            Dim y As Single = Gap + AutoScrollPosition.Y
            For i As Integer = 0 To _document.Pages.Count - 1
                Dim p As RptPage = _document.Pages(i)
                Dim w As Single = p.Width * Dpi
                Dim h As Single = p.Height * Dpi
                Dim x As Single = Math.Max(Gap, (ClientSize.Width - w) / 2) + AutoScrollPosition.X
                If y + h >= e.ClipRectangle.Top AndAlso y <= e.ClipRectangle.Bottom Then
                    g.FillRectangle(Brushes.White, x, y, w, h)
                    g.DrawRectangle(Pens.Gray, x, y, w, h)
                    _document.DrawPage(g, i, x, y, Dpi)
                End If
                y += h + Gap
            Next
        End Sub

    End Class

End Namespace
