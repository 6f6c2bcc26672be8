Imports System.IO

''' <summary>
''' Wraps a TX Text Control editor with rulers, a status bar and a tool strip. The dirty flag is set
''' by key presses and table inserts, and cleared by ClearDocument, LoadFile and SaveDocument.
''' </summary>
Public NotInheritable Class DocumentEditor
    ''' <summary>
    ''' determina se il contenuto è stato modificato
    ''' </summary>
    ''' <remarks></remarks>
    Private dirty As Boolean
    ''' <summary>
    ''' salva il path dell'ultimo file caricato
    ''' </summary>
    ''' <remarks></remarks>
    Private savedPath As String
    ''' <summary>
    ''' effettua la traduzione in lingua non inglese dei comandi della toolbar
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ElementoTesto_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The captions show as tooltips, because the buttons display only images.
        CutButton.Text = AppHelper.Translate(CutButton.Text)
        CopyButton.Text = AppHelper.Translate(CopyButton.Text)
        PasteButton.Text = AppHelper.Translate(PasteButton.Text)
        ImageButton.Text = AppHelper.Translate(ImageButton.Text)
        TableButton.Text = AppHelper.Translate(TableButton.Text)
    End Sub
    ''' <summary>
    ''' taglia nel mytextcontrol
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CutButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutButton.Click
        MyTextControl.Cut()
    End Sub
    ''' <summary>
    ''' copia nel mytextcontrol
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CopyButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyButton.Click
        MyTextControl.Copy()
    End Sub
    ''' <summary>
    ''' incolla nel mytextcontrol
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub PasteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteButton.Click
        MyTextControl.Paste()
    End Sub
    ''' <summary>
    ''' inserisce un'immagine nel mytextcontrol
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ImageButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ImageButton.Click

        Dim path As String
        Dim image As Bitmap
        Using openFileDialog As New OpenFileDialog
            openFileDialog.Filter = "bitmap (.bmp)|*.bmp|jpeg (.jpg)|*.jpg|png (.png)|*.png"
            openFileDialog.ShowDialog()
            path = openFileDialog.FileName
            openFileDialog.Dispose()
        End Using
        ' A cancelled dialog leaves FileName empty.
        If path = String.Empty Then
            Return
        End If
        ' The file stays locked while the bitmap is alive, so it is disposed once pasted.
        image = CType(Bitmap.FromFile(path), Bitmap)

        ' Paste(Bitmap) reads from the clipboard, so the image goes through it, and whatever the
        ' user had copied is lost.
        Clipboard.Clear()
        Clipboard.SetImage(image)

        MyTextControl.Paste(TXTextControl.ClipboardFormat.Bitmap)

        Clipboard.Clear()

        image.Dispose()

    End Sub
    ''' <summary>
    ''' crea una tabella nel mytextcontrol
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TableButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TableButton.Click
        ' Tables.Add returns False when no table is inserted, and then dirty stays as it was.
        If MyTextControl.Tables.Add Then
            Me.dirty = True
        End If
    End Sub
    ''' <summary>
    ''' l'utente sta scrivendo dunque il contenuto è diventato insalvato
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MyTextControl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyTextControl.KeyPress
        Me.dirty = True
    End Sub
    ''' <summary>
    ''' impedisce l'apertura del menu contestuale predefinito
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MyTextControl_TextContextMenuOpening(ByVal sender As Object, ByVal e As TXTextControl.TextContextMenuEventArgs) Handles MyTextControl.TextContextMenuOpening
        ' Cancelling suppresses the built-in context menu.
        e.Cancel = True
    End Sub
    ''' <summary>
    ''' azzera il contenuto del mytextcontrol
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ClearDocument()
        MyTextControl.Text = String.Empty
        dirty = False
    End Sub
    ''' <summary>
    ''' carica il contenuto dell'elementotesto
    ''' </summary>
    ''' <param name="filePath"></param>
    ''' <remarks></remarks>
    Public Sub LoadFile(ByVal filePath As String)
        Try
            ' dirty and savedPath change only if the load succeeds. On failure a message is shown
            ' and the previous state is kept.
            MyTextControl.Load(filePath, TXTextControl.StreamType.RichTextFormat)
            dirty = False
            Me.savedPath = filePath
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' stampa il contenuto
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub PrintDocument()
        MyTextControl.Print("aa")
    End Sub
    ''' <summary>
    ''' salva il file
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SaveDocument()
        ' VB compares Nothing as equal to String.Empty, so before any LoadFile nothing is written
        ' and dirty stays set.
        If (Me.savedPath <> String.Empty) Then
            MyTextControl.Save(Me.savedPath, TXTextControl.StreamType.RichTextFormat)
            ' The round trip rewrites the saved file with RichTextBox-generated RTF.
            Using rtb As New RichTextBox
                rtb.LoadFile(Me.savedPath)
                rtb.SaveFile(Me.savedPath)
                rtb.Dispose()
            End Using
            dirty = False
        End If
    End Sub
    ''' <summary>
    ''' salva il file in un nuovo percorso
    ''' </summary>
    ''' <param name="filePath">nuovo percorso</param>
    ''' <remarks></remarks>
    Public Sub SaveFileAs(ByVal filePath As String)
        ' This neither updates savedPath nor clears dirty, so SaveDocument still writes to the
        ' loaded path.
        MyTextControl.Save(filePath, TXTextControl.StreamType.RichTextFormat)
    End Sub
    ''' <summary>
    ''' effettua il settaggio del page size a seconda del formato passato
    ''' </summary>
    ''' <param name="format">formato carta</param>
    ''' <remarks></remarks>
    Public Sub SetPageSize(ByVal format As String)
        ' The unit is set first so that the sizes below are read as millimetres. An unknown format
        ' changes only the unit.
        MyTextControl.PageUnit = TXTextControl.MeasuringUnit.Millimeter
        Select Case format
            Case "A4 210 x 297 mm"
                MyTextControl.PageSize = New TXTextControl.PageSize(210, 297)
            Case "A5 148 x 210 mm"
                MyTextControl.PageSize = New TXTextControl.PageSize(148, 210)
            Case "62 x 1000 mm"
                MyTextControl.PageSize = New TXTextControl.PageSize(62, 1000)
        End Select
    End Sub
    ''' <summary>
    ''' carica un testo rtf nel mytextcontrol
    ''' </summary>
    ''' <param name="text">testo in formato rtf</param>
    ''' <remarks></remarks>
    Public Sub LoadFromText(ByVal text As String)
        ' Empty text leaves the current content untouched. This method changes neither dirty nor
        ' savedPath.
        If text = String.Empty Then
            Return
        End If
        'crea un file temporaneo da caricare
        Dim path As String = System.IO.Path.GetTempFileName()
        ' Encoding.Default is the system ANSI code page.
        Using sw As New System.IO.StreamWriter(path, False, System.Text.Encoding.Default)
            sw.Write(text) 'scrive nel file il testo passato come parametro
            sw.Close()
            sw.Dispose()
            Try
                MyTextControl.Load(path, TXTextControl.StreamType.RichTextFormat)
            Finally
                System.IO.File.Delete(path)
            End Try
        End Using

    End Sub
    ''' <summary>
    ''' restituisce la stringa relativa al testo contenuto in formato rtf
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ConvertToRtf() As String
        ' LoadFile must have run first, or savedPath is Nothing and ToLower throws. Example:
        ' "C:\Docs\Note.CMM" gives "c:\docs\noteTemp.cmm".
        Dim randomName As String = savedPath.ToLower().Replace(".cmm", "Temp.cmm")
        If String.Compare(randomName, savedPath, True) = 0 Then
            randomName = System.IO.Path.GetTempFileName()
        End If
        MyTextControl.Save(randomName, TXTextControl.StreamType.RichTextFormat)

        Dim text As String

        Using RTB As New RichTextBox
            ' The returned string is the RTF that RichTextBox generates, not what TX Text Control
            ' wrote.
            RTB.LoadFile(randomName, RichTextBoxStreamType.RichText)
            RTB.SaveFile(randomName)
            RTB.LoadFile(randomName)
            text = RTB.Rtf
            RTB.Dispose()
            System.IO.File.Delete(randomName)
        End Using
        Return text
    End Function
    ''' <summary>
    ''' restituisce lo stato di avvenuta modifica del contenuto
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsDirty() As Boolean
        Return dirty
    End Function
    ''' <summary>
    ''' restituisce il controllo di testo dell'editor
    ''' </summary>
    Public Function GetEditor() As TXTextControl.TextControl
        Return MyTextControl
    End Function
End Class
