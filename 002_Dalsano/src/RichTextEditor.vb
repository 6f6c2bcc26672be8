Imports System.Runtime.InteropServices

''' <summary>
''' Text editor plugin control
''' </summary>
''' <remarks></remarks>
Public Class RichTextEditor
    ' set while the toolbar is updated from the selection, so that the combo box events are ignored
    Private isUpdating As Boolean
    ' set when the document has changed
    Private modified As Boolean
    ' path of the file loaded into the editor
    Private currentFile As String

    ''' <summary>
    ''' lParam is passed ByRef, so the control can write its answer back into the caller's
    ''' structure.
    ''' </summary>
    Private Declare Ansi Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hWnd As Int32, ByVal msg As Int32, ByVal wParam As Int32, ByRef lParam As ParagraphFormat) As Int32

    ''' <summary>
    ''' The control reads and writes this structure by its raw layout, so the field order, the field
    ''' types and the 32-entry tab array must stay exactly as declared.
    ''' </summary>
    Private Structure ParagraphFormat
        Public Size As Int32
        Public Mask As UInt32
        Public Numbering As Short
        Public NumberingStyleFlags As Short
        Public NumberingStart As Int32
        Public SpaceBefore As Int32
        Public SpaceAfter As Int32
        Public NumberingStyle As Short
        Public LineSpacingRule As Short
        ''' <summary>
        ''' SizeConst keeps the 32 tab stops inline, so Marshal.SizeOf counts all 32 Int32 values
        ''' whether or not the array is ever allocated.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=32)> _
        Public TabStops() As Int32

        Public LineSpacing, StartIndent, RightIndent As Int32

        Public FirstLineIndent As Short
        Public TabCount, Alignment As Byte
        Public ReservedA, ReservedB, ReservedC, ReservedD, ReservedE, ReservedF, ReservedG, ReservedH As Short

    End Structure

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
    End Sub

    Private Sub BoldButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BoldButton.Click
        ToggleFontStyle(True, False, False)
    End Sub

    Private Sub ItalicButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ItalicButton.Click
        ToggleFontStyle(False, True, False)
    End Sub

    Private Sub UnderlineButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UnderlineButton.Click
        ToggleFontStyle(False, False, True)
    End Sub

    Private Sub LeftAlignButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LeftAlignButton.Click
        RtfBox.SelectionAlignment = HorizontalAlignment.Left
    End Sub

    Private Sub RightAlignButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RightAlignButton.Click
        RtfBox.SelectionAlignment = HorizontalAlignment.Right
    End Sub

    Private Sub CenterAlignButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CenterAlignButton.Click
        RtfBox.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub JustifyButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles JustifyButton.Click
        SetJustify(True)
    End Sub

    Private Sub IndentButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles IndentButton.Click
        ' Each click adds 10 to the current SelectionIndent, so 20 becomes 30.
        Dim indent As Integer = RtfBox.SelectionIndent + 10
        RtfBox.SelectionIndent = indent
        IndentLabel.Text = indent.ToString + " cm"
    End Sub

    Private Sub OutdentButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OutdentButton.Click
        Dim indent As Integer = RtfBox.SelectionIndent - 10
        ' The indent stops at zero. For example, 5 - 10 = -5, which becomes 0.
        If indent < 0 Then
            indent = 0
        End If
        RtfBox.SelectionIndent = indent
        IndentLabel.Text = indent.ToString + " cm"
    End Sub

    Private Sub ImageButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ImageButton.Click
        ' shows open file dialog for image selection
        Dim dialog As OpenFileDialog = New OpenFileDialog
        dialog.Filter = "(*.jpg, *.jpeg, *.gif, *.png, *.bmp)|*.jpg; *.jpeg; *.gif; *.bmp; *.png"
        dialog.ShowDialog()
        ' attempts to open selected image file and past to RTF
        Dim fileName As String = dialog.FileName
        dialog.Dispose()
        ' A cancelled dialog leaves FileName empty, so nothing is inserted.
        If fileName <> String.Empty Then
            Dim picture As Bitmap = CType(Image.FromFile(fileName), Bitmap)
            ' The image is pasted through the system clipboard, so whatever the user had there is
            ' cleared.
            Clipboard.Clear()
            Clipboard.SetImage(picture)
            RtfBox.Paste()
            Clipboard.Clear()
            picture.Dispose()
        End If
    End Sub

    Private Sub CutButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CutButton.Click
        RtfBox.Cut()
    End Sub

    Private Sub CopyButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CopyButton.Click
        RtfBox.Copy()
    End Sub

    Private Sub PasteButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PasteButton.Click
        RtfBox.Paste()
    End Sub

    Private Sub RichTextEditor_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' load my font lists
        Dim fonts As Drawing.Text.InstalledFontCollection = _
            New Drawing.Text.InstalledFontCollection
        Dim family As FontFamily
        For Each family In fonts.Families
            ' The same family name must be found again by the FontFamily.Name lookup in
            ' SelectionChanged.
            FontList.Items.Add(family.GetName(0))
        Next family
        ' load up font sizes
        Dim points As Integer
        ' This adds 8, 10, 12, 14, 16, 18 and 20.
        For points = 8 To 20 Step 2
            FontSize.Items.Add(points.ToString)
        Next points
    End Sub

    ' fired whenever the caret position changes, which means we should update the buttons and other controls
    Private Sub RtfBox_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RtfBox.SelectionChanged
        ' SelectionFont is Nothing when the selection mixes fonts, and the toolbar is then left as
        ' it was.
        If RtfBox.SelectionFont Is Nothing Then
            Exit Sub
        End If
        ' Setting SelectedIndex below raises SelectedIndexChanged, and this flag keeps those
        ' handlers from writing the font back onto the selection.
        isUpdating = True

        ' now select proper combo box entries
        Dim value As Integer = FontList.Items.IndexOf(RtfBox.SelectionFont.FontFamily.Name)
        FontList.SelectedIndex = value
        ' CInt rounds to even, so 10.5 becomes "10" and 11.5 becomes "12". A size not in the list,
        ' such as 9, gives -1 and clears the combo.
        value = FontSize.Items.IndexOf(CInt(RtfBox.SelectionFont.Size).ToString())
        FontSize.SelectedIndex = value

        ' now gather paragraph info
        value = RtfBox.SelectionIndent
        IndentLabel.Text = value.ToString + " cm"

        ' done executing
        isUpdating = False
    End Sub

    ' fired when the text has changed, this is the signal we use for "dirty" determination
    Private Sub RtfBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RtfBox.TextChanged
        ' LoadFile and setting Text also raise TextChanged, so OpenFile and ClearText must reset
        ' the flag after they change the content.
        modified = True
    End Sub

    Private Sub FontList_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles FontList.SelectedIndexChanged
        ' changed the font, see if we need to modify the current selection
        If isUpdating = True Then
            Exit Sub
        End If
        ApplySelectedFont()
    End Sub

    Private Sub FontSize_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles FontSize.SelectedIndexChanged
        ' changed the font size, see if we need to modify the current selection
        If isUpdating = True Then
            Exit Sub
        End If
        ApplySelectedFont()
    End Sub

    Private Function IsJustified() As Boolean
        Dim fmt As ParagraphFormat
        ' Size must be filled in before the message is sent, because the control uses it to know
        ' how much of the structure it may touch.
        fmt.Size = Marshal.SizeOf(fmt)
        SendMessage(RtfBox.Handle.ToInt32, &H43D, 1, fmt)
        ' EM_GETPARAFORMAT
        Return (fmt.Mask And 8UI) <> 0UI AndAlso fmt.NumberingStyle = 4
        ' PFM_ALIGNMENT
    End Function

    Private Sub SetJustify(ByVal justify As Boolean)
        Dim fmt As New ParagraphFormat
        ' Size must be set before sending, as in IsJustified.
        fmt.Size = Marshal.SizeOf(fmt)
        ' Only the fields named by the mask are applied, so the other zeroed fields leave the
        ' paragraph unchanged.
        fmt.Mask = 8
        ' PFM_ALIGNMENT
        fmt.NumberingStyle = 4
        ' full justification
        SendMessage(RtfBox.Handle.ToInt32, &H447, 1, fmt)
        ' EM_SETPARAFORMAT
    End Sub

    Public Function IsModified() As Boolean
        ' modified returns True if we've changed the contents of the control since either instantiation
        ' or the last time we've called ClearText(), OpenFile() or SaveFile2()
        Return modified
    End Function

    ''' <summary>
    ''' Gets or sets an RICH TEXT FORMAT buffer from the contained RichTextBox control
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Property Text() As String
        ' get or set the contents of the control here
        Get
            ' This returns RTF markup rather than plain text, and the setter expects RTF in
            ' return.
            Return RtfBox.Rtf
        End Get
        Set(ByVal value As String)
            RtfBox.Rtf = value
        End Set
    End Property

    ''' <summary>
    ''' Sets the current font style(s)
    ''' </summary>
    ''' <param name="bold"></param>
    ''' <param name="italic"></param>
    ''' <param name="underline"></param>
    ''' <remarks>The status of the RichTextBox edit control will be tested for bold, italic, and underline.
    ''' These values will be negated if the corresponding parameter is true, and then used to set the new
    ''' font style.</remarks>
    Private Sub ToggleFontStyle(ByVal bold As Boolean, ByVal italic As Boolean, ByVal underline As Boolean)
        Dim currentFont As Font, isBold As Boolean, isItalic As Boolean, isUnderline As Boolean, isStrikeout As Boolean, newStyle As FontStyle

        ' get current font
        currentFont = RtfBox.SelectionFont
        If currentFont Is Nothing Then
            Exit Sub
        End If
        ' deconstruct current style
        isBold = (currentFont.Style And FontStyle.Bold) <> 0
        isItalic = (currentFont.Style And FontStyle.Italic) <> 0
        isUnderline = (currentFont.Style And FontStyle.Underline) <> 0
        ' Strikeout has no button, but it is read here so that the toggle keeps it.
        isStrikeout = (currentFont.Style And FontStyle.Strikeout) <> 0
        ' change to new style
        If bold Then
            isBold = Not isBold
        End If
        If italic Then
            isItalic = Not isItalic
        End If
        If underline Then
            isUnderline = Not isUnderline
        End If
        ' reconstruct new style
        newStyle = FontStyle.Regular
        If isBold Then
            newStyle = newStyle Or FontStyle.Bold
        End If
        If isItalic Then
            newStyle = newStyle Or FontStyle.Italic
        End If
        If isUnderline Then
            newStyle = newStyle Or FontStyle.Underline
        End If
        If isStrikeout Then
            newStyle = newStyle Or FontStyle.Strikeout
        End If

        ' now reconstruct font 
        Dim newFont As Font = New Font(currentFont.FontFamily, currentFont.Size, newStyle, currentFont.Unit)
        ' set text box selection font
        RtfBox.SelectionFont = newFont
        ' destroy new font
        newFont.Dispose()
    End Sub

    Private Sub ApplySelectedFont()
        ' establish new font
        If RtfBox.SelectedText.Length = 0 OrElse FontSize.Text = String.Empty Then
            Exit Sub
        End If
        ' The new font is always Regular, so bold, italic and underline on the selection are
        ' dropped.
        Dim newFont As Font = New Font(FontList.Text, CSng(FontSize.Text), FontStyle.Regular, GraphicsUnit.Point)
        ' set as current font
        RtfBox.SelectionFont = newFont
        ' destroy font
        newFont.Dispose()
    End Sub

    ''' <summary>
    ''' Empties the control
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ClearText()
        RtfBox.Text = String.Empty
        ' This comes after the Text assignment above, which raises TextChanged.
        modified = False
    End Sub

    ''' <summary>
    '''Carica il file che viene passato come parametro dentro RtfBox
    ''' </summary>
    ''' <param name="path">percorso del file, con relativo filename</param>
    ''' <remarks></remarks>
    Public Sub OpenFile(ByVal path As String)
        Try
            RtfBox.LoadFile(path)
            ' This must come after LoadFile, whose TextChanged has just set the flag again.
            modified = False
            currentFile = path
        Catch ex As Exception
            ' On failure, currentFile and the flag keep their previous values.
            AppHelper.ShowFormattedMessage("Non è stato possibile caricare il file specificato", MsgBoxStyle.Exclamation, "Caricamento del file di testo", New String() {path})
            ' just drop the document and don't load, as I can't be assured that everything will come in right with improper formats
        End Try
    End Sub

    ''' <summary>
    ''' Salva dentro il file di testo il contenuto della RichTextBox
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SaveFile2()
        ' With no file loaded, nothing is written, but the document is still marked as unchanged
        ' below.
        If currentFile <> String.Empty Then
            RtfBox.SaveFile(currentFile)
        End If

        modified = False
    End Sub

End Class
