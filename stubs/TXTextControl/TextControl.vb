' Stand-in for TX Text Control .NET for Windows Forms (commercial, Windows-only, not on NuGet): only the
' members this program calls, built on RichTextBox. Load/Save go through LoadFile/SaveFile, Print pages
' the plain text through a PrintDocument, and the bars are plain controls.
Imports System.ComponentModel
Imports System.Drawing.Printing

Namespace TXTextControl

    Public Enum StreamType
        RichTextFormat
    End Enum

    Public Enum ClipboardFormat
        Bitmap
    End Enum

    ''' <summary>Unit of PageSize. Millimetres is the only unit the program sets.</summary>
    Public Enum MeasuringUnit
        Millimeter
    End Enum

    Public Enum RulerBarAlignment
        VerticalRightOrBottom
    End Enum

    Public Class PageSize
        Friend ReadOnly Width As Single
        Friend ReadOnly Height As Single

        ''' <summary>0 x 0: printing keeps the printer's own paper.</summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal width As Single, ByVal height As Single)
            Me.Width = width
            Me.Height = height
        End Sub
    End Class

    Public Class TextContextMenuEventArgs
        Inherits CancelEventArgs
    End Class

    Public Class ButtonBar
        Inherits Control
    End Class

    Public Class StatusBar
        Inherits Control
    End Class

    Public Class RulerBar
        Inherits Control
        Public Property Alignment As RulerBarAlignment
    End Class

    Public Class TableCollection
        ' A 3 x 3 table with single borders and 2000-twip (about 35 mm) columns, then an empty paragraph.
        Private Const TableRtf As String = "{\rtf1\ansi " &
            "\trowd\trgaph108\clbrdrt\brdrs\clbrdrl\brdrs\clbrdrb\brdrs\clbrdrr\brdrs\cellx2000\clbrdrt\brdrs\clbrdrl\brdrs\clbrdrb\brdrs\clbrdrr\brdrs\cellx4000\clbrdrt\brdrs\clbrdrl\brdrs\clbrdrb\brdrs\clbrdrr\brdrs\cellx6000" &
            "\pard\intbl\cell\cell\cell\row" &
            "\trowd\trgaph108\clbrdrt\brdrs\clbrdrl\brdrs\clbrdrb\brdrs\clbrdrr\brdrs\cellx2000\clbrdrt\brdrs\clbrdrl\brdrs\clbrdrb\brdrs\clbrdrr\brdrs\cellx4000\clbrdrt\brdrs\clbrdrl\brdrs\clbrdrb\brdrs\clbrdrr\brdrs\cellx6000" &
            "\pard\intbl\cell\cell\cell\row" &
            "\trowd\trgaph108\clbrdrt\brdrs\clbrdrl\brdrs\clbrdrb\brdrs\clbrdrr\brdrs\cellx2000\clbrdrt\brdrs\clbrdrl\brdrs\clbrdrb\brdrs\clbrdrr\brdrs\cellx4000\clbrdrt\brdrs\clbrdrl\brdrs\clbrdrb\brdrs\clbrdrr\brdrs\cellx6000" &
            "\pard\intbl\cell\cell\cell\row" &
            "\pard\par}"

        Private ReadOnly owner As TextControl

        Friend Sub New(ByVal owner As TextControl)
            Me.owner = owner
        End Sub

        ''' <summary>Inserts the table at the caret. False when the control is read-only.</summary>
        Public Function Add() As Boolean
            If owner.ReadOnly Then Return False
            owner.SelectedRtf = TableRtf
            Return True
        End Function
    End Class

    Public Class TextControl
        Inherits RichTextBox

        ''' <summary>Raised before the built-in Cut/Copy/Paste menu opens; Cancel keeps it closed.</summary>
        Public Event TextContextMenuOpening As EventHandler(Of TextContextMenuEventArgs)

        Private ReadOnly _tables As TableCollection
        Private ReadOnly _menu As ContextMenuStrip

        Public Property ButtonBar As ButtonBar
        Public Property RulerBar As RulerBar
        Public Property VerticalRulerBar As RulerBar
        Public Property StatusBar As StatusBar
        Public Property PageUnit As MeasuringUnit
        Public Property PageSize As PageSize = New PageSize()

        Public Sub New()
            _tables = New TableCollection(Me)
            _menu = New ContextMenuStrip()
            _menu.Items.Add("Cut", Nothing, Sub(s, e) Cut())
            _menu.Items.Add("Copy", Nothing, Sub(s, e) Copy())
            _menu.Items.Add("Paste", Nothing, Sub(s, e) Paste())
            AddHandler _menu.Opening, AddressOf Menu_Opening
            ContextMenuStrip = _menu
        End Sub

        Private Sub Menu_Opening(ByVal sender As Object, ByVal e As CancelEventArgs)
            Dim args As New TextContextMenuEventArgs()
            RaiseEvent TextContextMenuOpening(Me, args)
            e.Cancel = args.Cancel
        End Sub

        Public ReadOnly Property Tables As TableCollection
            Get
                Return _tables
            End Get
        End Property

        Public Sub Load(ByVal path As String, ByVal type As StreamType)
            LoadFile(path, RichTextBoxStreamType.RichText)
        End Sub

        Public Sub Save(ByVal path As String, ByVal type As StreamType)
            SaveFile(path, RichTextBoxStreamType.RichText)
        End Sub

        ''' <summary>Pastes the clipboard in the given format (Bitmap is the only one).</summary>
        Public Overloads Sub Paste(ByVal format As ClipboardFormat)
            MyBase.Paste(DataFormats.GetFormat(DataFormats.Bitmap))
        End Sub

        ''' <summary>Prints the plain text on the default printer, on PageSize paper (mm) when one is set.</summary>
        Public Sub Print(ByVal docName As String)
            Using doc As New PrintDocument()
                doc.DocumentName = docName
                If PageSize IsNot Nothing AndAlso PageSize.Width > 0 AndAlso PageSize.Height > 0 Then
                    ' PaperSize is in hundredths of an inch.
                    doc.DefaultPageSettings.PaperSize = New PaperSize(docName, CInt(PageSize.Width / 25.4 * 100), CInt(PageSize.Height / 25.4 * 100))
                End If
                Dim remaining As String = Text
                AddHandler doc.PrintPage,
                    Sub(s, e)
                        Dim chars, lines As Integer
                        e.Graphics.MeasureString(remaining, Font, e.MarginBounds.Size, StringFormat.GenericTypographic, chars, lines)
                        e.Graphics.DrawString(remaining.Substring(0, chars), Font, Brushes.Black, e.MarginBounds, StringFormat.GenericTypographic)
                        remaining = remaining.Substring(chars)
                        e.HasMorePages = chars > 0 AndAlso remaining.Length > 0
                    End Sub
                doc.Print()
            End Using
        End Sub

    End Class

End Namespace
