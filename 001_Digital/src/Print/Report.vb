Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Drawing
Imports VB = Microsoft.VisualBasic

Namespace Print
Public Class Report


    '  Type of actions to perform
    Private Enum CommandKind
        ReportTitle = 1
        PrintString = 2
        NewLine = 3
        BottomPage = 4
        NewPage = 5
        PrintLine = 6
        SetFont = 7
        SetColor = 8
        VertMove = 9
    End Enum

    Public Enum DocOrientation
        Vertical
        Horizontal
        Portrait = Vertical
        Landscape = Horizontal
    End Enum

    '  Store an action to perform (action, string to print, x and y coords)
    Private Structure DrawCommand
        Public Kind As CommandKind
        Public X As Integer
        Public Y As Integer
        Public EndX As Integer
        Public EndY As Integer
        Public Text As String
        Public Style As System.Drawing.FontStyle
        Public Align As System.Windows.Forms.HorizontalAlignment
        Public ForeColor As System.Drawing.Color
    End Structure

    Public CurrentX, CurrentY As Integer
    Public Orientation As DocOrientation
    Public PaperType As PaperKind
    Public MarginTop As Integer
    '  Page Y position increment - Constant
    Private CurrentHeight As Integer

    '  Page X position - Constant
    Private CurrentWidth As Integer

    '  Offset for each line beginning
    Private LineHeight As Integer

    '  Document object to print
    Private WithEvents doc As PrintDocument

    '  Actually selected font
    Private fnt As Font

    '  Operations list
    Private Comands As ArrayList

    '  Header commands
    Private HeaderComands As ArrayList

    '  Report name
    Private ReportName As String

    '  If Report title was printed
    Private TitlePrinted As Boolean

    '  Report title
    Private ReportTitle As String

    '  Page counter
    Private PageNumber As Integer = 1

    '  Caller form name
    Private CallerName As String

    '  Current printing line
    Private Count As Integer = 0

    Public PrinterError As Boolean = False
    Private FontName As String
    Private FontSize As Integer
    Private ForeBrush As Brush = New SolidBrush(System.Drawing.Color.Black)
    Public Header As Boolean
    Public PrintModule As Boolean

    Private PenColor As System.Drawing.Color

    Public Sub New(Optional ByVal Value As String = "")
        ReportName = Value
        PrintModule = True
        MarginTop = 5
        PenColor = System.Drawing.Color.Black
    End Sub

    '  Print bottom line of the page e and page number
    Private Sub BottomPage()
        Dim Item As New DrawCommand
        '  If no report title was printed then don't print other texts
        If Not TitlePrinted Then
            Exit Sub
        End If
        '  Set the label
        Item.Kind = CommandKind.BottomPage
        '  Add the label to the label collection
        Comands.Add(Item)
    End Sub

    ' Viene dichiarata la subroutine _contolfp nella libreria micosoft MSVCRT.dll
    Public Declare Function _controlfp Lib "msvcrt.dll" (ByVal In_New As Integer, _
           ByVal In_Mask As Integer) As Integer

    Private Sub CheckFont()
        _controlfp(&H8001F, &H10)
    End Sub

    Public Sub Color(ByVal ForeColor As System.Drawing.Color)
        Dim Item As New DrawCommand
        '  Set the label
        Item.Kind = CommandKind.SetColor
        Item.ForeColor = ForeColor
        '  Add the label to the label collection
        Comands.Add(Item)
    End Sub


    '  Convert mm to intervaln0
    Public Function Conv(ByVal Value As Integer) As Integer
        Dim R As Integer
        R = Value * 100.0 / 25.4
        Return R
    End Function

    '  Print page out line
    Private Sub DrawBottom(ByVal Width As Integer, ByVal Height As Integer, ByVal e As PrintPageEventArgs)
        Dim BottomFont As New Font("Bodoni MT Black", 10)
        '  Calculate line Y position
        Dim PosY As Integer = Height - (3 * LineHeight)
        '  Draw the line
        Dim fp As New Pen(System.Drawing.Color.Black, 1)
        e.Graphics.DrawLine(fp, 0, PosY, Width, PosY)
        '  Reset the enviroment for next print
        CurrentY = PosY + LineHeight
        CurrentX = 5
        If PrintModule Then
            e.Graphics.DrawString("Modulo: .." & CallerName.Substring(CallerName.Length - 3), BottomFont, Brushes.Black, CurrentX, CurrentY)
        End If
        e.Graphics.DrawString("Pagina : " & PageNumber.ToString(), BottomFont, Brushes.Black, Width - 65, CurrentY)
        CurrentY = PosY + LineHeight
        CurrentX = Width - 25
        '  Increment new page counter
        PageNumber += 1
        fp.Dispose()
        BottomFont.Dispose()
    End Sub

    '  Print title line
    Private Sub DrawTitle(ByVal Width As Integer, ByVal e As PrintPageEventArgs)
        Dim TitleFont As Font
        Dim H As Integer

        TitleFont = New Font("Bodoni MT Black", 9, FontStyle.Regular)
        e.Graphics.DrawString(Now, TitleFont, Brushes.Black, 5, MarginTop)
        TitleFont.Dispose()
        TitleFont = New Font("Bodoni MT Black", 12, FontStyle.Bold)
        H = e.Graphics.MeasureString(ReportTitle, TitleFont).Width
        e.Graphics.DrawString(ReportTitle, TitleFont, Brushes.Black, (Width - H) / 2, MarginTop)
        '  Reset the enviroment for next print

        LineHeight = fnt.GetHeight(e.Graphics)
        TitleFont.Dispose()
    End Sub

    Public Sub EndPage()
        BottomPage()
    End Sub

    Public Sub EndReport()
        fnt.Dispose()
        doc.Dispose()
    End Sub


    Public Sub Font(ByVal Name As String, ByVal Size As Integer)
        Dim Item As New DrawCommand
        '  Set the label
        Item.Kind = CommandKind.SetFont
        Item.Text = Name
        Item.X = Size
        '  Add the label to the label collection
        Comands.Add(Item)
        If Header Then
            HeaderComands.Add(Item)
        End If
    End Sub

    '  Initialize printing object
    Public Function Init(ByVal Frm As System.Windows.Forms.Form) As Boolean
        Dim m_Dialog As PrintDialog
        '   Create a new instance of the PrintDocument object
        doc = New System.Drawing.Printing.PrintDocument
        '  Set landscape if requested
        If Orientation = DocOrientation.Horizontal Then
            doc.DefaultPageSettings.Landscape = True
        End If
        '   Show the print dialog and let the user
        m_Dialog = New PrintDialog
        m_Dialog.Document = Me.doc
        m_Dialog.PrinterSettings = New PrinterSettings()
        ' 64bit
        If Utils.Utils.Is64bit Then
            m_Dialog.UseEXDialog = True
        End If
        ' If ok selected
        If m_Dialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Init = True
            doc.PrinterSettings.PrinterName = m_Dialog.PrinterSettings.PrinterName
            CurrentHeight = doc.DefaultPageSettings.PaperSize.Height
            CurrentWidth = doc.DefaultPageSettings.PaperSize.Width
            PaperType = doc.DefaultPageSettings.PaperSize.Kind
            '  Initialize printing object
            Comands = New ArrayList
            HeaderComands = New ArrayList
            fnt = New Font("Bodoni MT Black", 12)
            CallerName = Frm.Name
            doc.DocumentName = Frm.Text
        End If
    End Function

    '  Print a new line on file
    Public Sub NewLine()
        Dim Item As New DrawCommand
        '  Set the label
        Item.Kind = CommandKind.NewLine
        '  Add the label to the label collection
        Comands.Add(Item)
        If Header Then
            HeaderComands.Add(Item)
        End If
    End Sub

    '  Print a new multiple lines on file
    Public Sub NewLine(ByVal Value As Integer)
        Dim Item As New DrawCommand
        Dim Ctr As Integer
        '  Set the label
        Item.Kind = CommandKind.NewLine
        For Ctr = 0 To Value - 1
            '  Add the label to the label collection
            Comands.Add(Item)
            '  Record all header rows
            If Header Then
                HeaderComands.Add(Item)
            End If
        Next
    End Sub

    '  Print a new page
    Public Sub NewPage()
        Dim Item As New DrawCommand
        '  Set the label
        Item.Kind = CommandKind.NewPage
        '  Add the label to the label collection
        Comands.Add(Item)
        If TitlePrinted Then
            '  Repeat the title if defined
            Title(ReportTitle)
        End If
    End Sub

    Public Property PaperWidth() As Integer
        Get
            Return CurrentWidth * 25.4 / 100
        End Get
        Set(ByVal Value As Integer)
            CurrentWidth = Value * 100.0 / 25.4
        End Set
    End Property

    Public Property PaperHeight() As Integer
        Get
            Return CurrentHeight * 25.4 / 100
        End Get
        Set(ByVal Value As Integer)
            CurrentHeight = Value * 100.0 / 25.4
        End Set
    End Property

    Public Sub Preview()
        Try
            ' Show the print preview dialog
            Dim pd As PrintPreviewDialog
            pd = New PrintPreviewDialog
            pd.Document = Me.doc
            pd.AutoScale = False
            pd.ShowDialog()
            pd.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Prints")
        End Try
    End Sub

    '  Print a new translated line
    Public Sub PrintLine(ByVal StartX As Integer, ByVal EndX As Integer)
        Dim Item As New DrawCommand
        '  Set the label
        Item.Kind = CommandKind.PrintLine
        Item.X = StartX * 100.0 / 25.4
        Item.Y = -1
        Item.EndX = EndX * 100.0 / 25.4
        Item.EndY = -1
        '  Add the label to the label collection
        Comands.Add(Item)
        If Header Then
            HeaderComands.Add(Item)
        End If
    End Sub
    '  Print a new free line
    Public Sub PrintLine(ByVal StartX As Integer, ByVal StartY As Integer, ByVal EndX As Integer, ByVal EndY As Integer)
        Dim Item As New DrawCommand
        '  Set the label
        Item.Kind = CommandKind.PrintLine
        Item.X = StartX * 100.0 / 25.4
        Item.Y = StartY * 100.0 / 25.4
        Item.EndX = EndX * 100.0 / 25.4
        Item.EndY = EndY * 100.0 / 25.4
        '  Add the label to the label collection
        Comands.Add(Item)
        If Header Then
            HeaderComands.Add(Item)
        End If
    End Sub


    '  State at print start
    Private StartComands As ArrayList
    Private StartY As Integer

    Private Sub BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles doc.BeginPrint
        StartComands = CType(Comands.Clone(), ArrayList)
        StartY = CurrentY
    End Sub

    Private Sub EndPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles doc.EndPrint
        Comands = StartComands
        CurrentY = StartY
        Count = 0
        PageNumber = 1
    End Sub

    '  Print the page elements
    Private Sub PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles doc.PrintPage
        Dim PaperX As Integer
        Dim PaperY As Integer
        Dim C As Integer
        Dim PageFont As Font
        Dim ActItem As DrawCommand
        Dim S As String
        Dim W As Integer
        Dim fp As Pen

        '  Until the CurrrentLine isn't == Comands Count
        While Count < Comands.Count
            '  Get position
            ActItem = CType(Comands(Count), DrawCommand)
            '  Increment pointer
            Count += 1
            CheckFont()
            If Orientation = DocOrientation.Vertical Then
                PaperX = CurrentWidth
                PaperY = CurrentHeight
            Else
                PaperX = CurrentHeight
                PaperY = CurrentWidth
            End If
            '  Print the command
            Select Case ActItem.Kind
                Case CommandKind.ReportTitle
                    DrawTitle(PaperX, e)
                    FontName = "Bodoni MT Black"
                    FontSize = 12
                Case CommandKind.PrintString
                    PageFont = New Font(FontName, FontSize, ActItem.Style)
                    LineHeight = PageFont.GetHeight(e.Graphics)
                    S = ActItem.Text
                    If ActItem.Y > 0 Then
                        If ActItem.Text.Length > ActItem.Y Then
                            S = ActItem.Text.Substring(0, ActItem.Y) & "...."
                        End If
                    End If
                    If ActItem.X = -1 Then
                        W = e.Graphics.MeasureString(S, PageFont).Width
                        ActItem.X = (PaperX - W) / 2
                        ActItem.X = ActItem.X * 0.254
                    End If
                    Select Case ActItem.Align
                        Case HorizontalAlignment.Left
                            e.Graphics.DrawString(S, PageFont, ForeBrush, Conv(ActItem.X), CurrentY)
                        Case HorizontalAlignment.Right
                            W = e.Graphics.MeasureString(S, PageFont).Width
                            e.Graphics.DrawString(S, PageFont, ForeBrush, Conv(ActItem.X) - W, CurrentY)
                        Case HorizontalAlignment.Center
                            W = e.Graphics.MeasureString(S, PageFont).Width
                            e.Graphics.DrawString(S, PageFont, ForeBrush, (Conv(ActItem.X) - W) / 2, CurrentY)
                    End Select
                    PageFont.Dispose()
                Case CommandKind.PrintLine
                    fp = New Pen(PenColor, 1)
                    If ActItem.Y = -1 And ActItem.EndY = -1 Then
                        e.Graphics.DrawLine(fp, ActItem.X, CurrentY, ActItem.EndX, CurrentY)
                    Else
                        e.Graphics.DrawLine(fp, ActItem.X, ActItem.Y, ActItem.EndX, ActItem.EndY)
                    End If
                    fp.Dispose()
                Case CommandKind.NewLine
                    CurrentY += LineHeight
                    '  Check for page overflow
                    If CurrentY > PaperY - (6 * LineHeight) Then
                        '  Print bottom of page
                        DrawBottom(PaperX, PaperY, e)
                        '  More pages printing
                        e.HasMorePages = True
                        '  Reset enviroment
                        CurrentX = 0
                        CurrentY = MarginTop
                        '  Reset header for a new page
                        For C = 0 To HeaderComands.Count - 1
                            Comands.Insert(Count + C, HeaderComands(C))
                        Next
                        '  Return to real print
                        Exit Sub
                    End If
                Case CommandKind.SetFont
                    FontName = ActItem.Text
                    FontSize = ActItem.X
                Case CommandKind.SetColor
                    ForeBrush.Dispose()
                    ForeBrush = New SolidBrush(ActItem.ForeColor)
                    PenColor = ActItem.ForeColor
                Case CommandKind.BottomPage
                    DrawBottom(PaperX, PaperY, e)
                Case CommandKind.NewPage
                    '  More pages printing
                    e.HasMorePages = True
                    '  Reset enviroment
                    CurrentX = 0
                    CurrentY = MarginTop
                    Exit Sub
                Case CommandKind.VertMove
                    CurrentY += ActItem.Y * 100.0 / 25.4
            End Select
        End While
    End Sub

    '  Print a string with style, x offset, alignement and Length
    Public Sub PrintString(ByVal X As Integer, ByVal Value As String, Optional ByVal Style As System.Drawing.FontStyle = FontStyle.Regular, _
                           Optional ByVal Align As HorizontalAlignment = HorizontalAlignment.Left, _
                           Optional ByVal MaxLength As Integer = 0)
        Dim Item As New DrawCommand
        '  Set the label
        Item.Kind = CommandKind.PrintString
        Item.X = X
        Item.Y = MaxLength
        Item.Align = Align
        Item.Text = Value
        Item.Style = Style
        '  Add the label to the label collection
        Comands.Add(Item)
        If Header Then
            HeaderComands.Add(Item)
        End If
    End Sub

    Public Sub MoveVertPos(ByVal DeltaY As Integer)
        Dim Item As New DrawCommand
        '  Set the label
        Item.Kind = CommandKind.VertMove
        Item.Y = DeltaY
        '  Add the label to the label collection
        Comands.Add(Item)
    End Sub

    '  Start printing
    Public Sub Start()
        doc.Print()
    End Sub

    '  Print the report title under intestation
    Public Sub Title(ByVal Value As String)
        Dim Item As New DrawCommand
        '  Set the label
        Item.Kind = CommandKind.ReportTitle
        Item.Text = Value
        '  Add the label to the label collection
        Comands.Add(Item)
        If Header Then
            HeaderComands.Add(Item)
        End If
        TitlePrinted = True
        ReportTitle = Value
        NewLine()
    End Sub

End Class
End Namespace
