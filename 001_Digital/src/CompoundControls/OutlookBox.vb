Imports System.Windows.Forms
Imports System.Data
Imports System.Drawing

Namespace CompoundControls

''' <summary>
''' Side panel in the style of an Outlook bar: one button for each group row given to Create, a
''' header with the caption of the selected group and, above the buttons, the links of that group.
''' The links are asked for through OnButtonAdding and their images through OnLinkAdding; a click
''' on a link raises OnLinkSelected with its code.
''' </summary>
Public Class OutlookBox
    Inherits UserControl

    Public Delegate Sub ButtonAddingHandler(ByVal aMenuCode As String, ByRef dt As DataTable)
    Public Delegate Sub LinkAddingHandler(ByVal aIconField As String, ByRef aImage As Image)
    Public Delegate Sub LinkSelectedHandler(ByVal aCode As String)

    'Public Events
    Public Event OnButtonAdding As ButtonAddingHandler
    Public Event OnLinkAdding As LinkAddingHandler
    Public Event OnLinkSelected As LinkSelectedHandler

    'Internal Variables
    Dim ButtonFontValue As Font
    Dim LabelFontValue As Font
    Dim LinkFontValue As Font
    Dim CodeFieldValue As String = "Code"
    Dim DescrFieldValue As String = "Description"
    Dim IconFieldValue As String = "Icon"
    Dim TypeFieldValue As String = "Type"
    Dim HeaderLabel As Label
    Dim LinkPanel As FlowLayoutPanel
    Dim Buttons As New List(Of Button)

    Public Sub New()
        HeaderLabel = New Label
        HeaderLabel.Dock = DockStyle.Top
        HeaderLabel.Height = 24
        HeaderLabel.TextAlign = ContentAlignment.MiddleLeft
        HeaderLabel.BackColor = SystemColors.ControlDark
        HeaderLabel.ForeColor = SystemColors.ControlLightLight

        LinkPanel = New FlowLayoutPanel
        LinkPanel.Dock = DockStyle.Fill
        LinkPanel.FlowDirection = FlowDirection.TopDown
        LinkPanel.WrapContents = False
        LinkPanel.AutoScroll = True
        LinkPanel.BackColor = SystemColors.Window

        ' Fill is added first so the docked header and buttons take their room before it.
        Me.Controls.Add(LinkPanel)
        Me.Controls.Add(HeaderLabel)
    End Sub

    Public Property ButtonFont() As Font
        Get
            Return If(ButtonFontValue, Me.Font)
        End Get
        Set(ByVal value As Font)
            ButtonFontValue = value
            For Each b As Button In Buttons
                b.Font = value
            Next
        End Set
    End Property

    Public Property LabelFont() As Font
        Get
            Return If(LabelFontValue, Me.Font)
        End Get
        Set(ByVal value As Font)
            LabelFontValue = value
            HeaderLabel.Font = value
        End Set
    End Property

    Public Property LinkFont() As Font
        Get
            Return If(LinkFontValue, Me.Font)
        End Get
        Set(ByVal value As Font)
            LinkFontValue = value
            For Each c As Control In LinkPanel.Controls
                c.Font = value
            Next
        End Set
    End Property

    ' Column of the rows holding the code of a group or a link
    Public Property CodeField() As String
        Get
            Return CodeFieldValue
        End Get
        Set(ByVal value As String)
            CodeFieldValue = value
        End Set
    End Property

    ' Column of the rows holding the caption
    Public Property DescrField() As String
        Get
            Return DescrFieldValue
        End Get
        Set(ByVal value As String)
            DescrFieldValue = value
        End Set
    End Property

    ' Column of the link rows holding the image key passed to OnLinkAdding
    Public Property IconField() As String
        Get
            Return IconFieldValue
        End Get
        Set(ByVal value As String)
            IconFieldValue = value
        End Set
    End Property

    ' Column of the rows holding their menu type
    Public Property TypeField() As String
        Get
            Return TypeFieldValue
        End Get
        Set(ByVal value As String)
            TypeFieldValue = value
        End Set
    End Property

    ''' <summary>
    ''' Builds one group button for each row of aTable, in row order, the first at the top.
    ''' </summary>
    Public Sub Create(ByVal aTable As DataTable)
        For Each b As Button In Buttons
            Me.Controls.Remove(b)
            b.Dispose()
        Next
        Buttons.Clear()
        LinkPanel.Controls.Clear()
        HeaderLabel.Text = String.Empty

        If aTable Is Nothing Then
            Exit Sub
        End If

        Me.SuspendLayout()
        For Each row As DataRow In aTable.Rows
            Dim b As New Button
            b.Text = CStr(IIf(IsDBNull(row(DescrFieldValue)), "", row(DescrFieldValue)))
            b.Tag = CStr(IIf(IsDBNull(row(CodeFieldValue)), "", row(CodeFieldValue)))
            b.Font = ButtonFont
            b.Dock = DockStyle.Bottom
            b.Height = b.Font.Height + 12
            b.FlatStyle = FlatStyle.Flat
            AddHandler b.Click, AddressOf Button_Click
            Buttons.Add(b)
        Next
        ' Docking takes the last added first, so the last group lies lowest
        For i As Integer = 0 To Buttons.Count - 1
            Me.Controls.Add(Buttons(i))
        Next
        ' Keep the fill panel last in docking order
        LinkPanel.BringToFront()
        Me.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Shows the links of the group at index: the caller fills them through OnButtonAdding.
    ''' An index outside the buttons does nothing.
    ''' </summary>
    Public Sub SelectButton(ByVal index As Integer)
        Dim dt As DataTable = Nothing
        Dim img As Image

        If index < 0 OrElse index >= Buttons.Count Then
            Exit Sub
        End If

        HeaderLabel.Text = Buttons(index).Text
        LinkPanel.SuspendLayout()
        LinkPanel.Controls.Clear()

        RaiseEvent OnButtonAdding(CStr(Buttons(index).Tag), dt)

        If dt IsNot Nothing Then
            For Each row As DataRow In dt.Rows
                Dim l As New LinkLabel
                l.Text = CStr(IIf(IsDBNull(row(DescrFieldValue)), "", row(DescrFieldValue)))
                l.Tag = CStr(IIf(IsDBNull(row(CodeFieldValue)), "", row(CodeFieldValue)))
                l.Font = LinkFont
                l.AutoSize = True
                l.Padding = New Padding(4)
                l.LinkBehavior = LinkBehavior.HoverUnderline
                If dt.Columns.Contains(IconFieldValue) AndAlso Not IsDBNull(row(IconFieldValue)) Then
                    img = Nothing
                    RaiseEvent OnLinkAdding(CStr(row(IconFieldValue)), img)
                    If img IsNot Nothing Then
                        l.Image = img
                        l.ImageAlign = ContentAlignment.MiddleLeft
                        l.Padding = New Padding(img.Width + 4, 4, 4, 4)
                        l.MinimumSize = New Size(0, img.Height + 8)
                    End If
                End If
                AddHandler l.LinkClicked, AddressOf Link_Clicked
                LinkPanel.Controls.Add(l)
            Next
        End If
        LinkPanel.ResumeLayout()
    End Sub

    Private Sub Button_Click(ByVal sender As Object, ByVal e As EventArgs)
        SelectButton(Buttons.IndexOf(DirectCast(sender, Button)))
    End Sub

    Private Sub Link_Clicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs)
        RaiseEvent OnLinkSelected(CStr(DirectCast(sender, LinkLabel).Tag))
    End Sub

End Class
End Namespace
