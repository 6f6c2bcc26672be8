' Lets the user pick a place from the Place list or the map, and returns it in IdRecord. Selecting
' a row stores its id, highlights it on the map and enables the map. A later map click is kept in
' idPlace and, on OK, replaces the list choice through a lookup keyed "Id_Place" plus that id.
' Fine returns 0.
Imports Digital.Utils
Imports System.Windows.Forms
Imports System.Drawing
Imports Digital
Imports TXTextControl

Public Class RecordPickerDialog



    Public IdRecord As Integer

#Region "Form Event"

    Private Overloads Sub Translate(ByRef Control As Control) Handles Me.OnTranslate
        Control.Text = AppHelper.Translate(Control.Text)
    End Sub

    Private idPlace As Integer

    Private Sub RecordPickerDialog_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = AppHelper.Translate(Me.Text)

        Map.SetZoom(100)
        ' Enabled only in SelectedPlace, so a map click cannot set idPlace before a row is chosen.
        Map.Enabled = False
        If ApplicationData.CurrentDPI <> "96x96" Then
            Splitter.Size = New System.Drawing.Size(Splitter.Size.Width, Splitter.Size.Height / 1.05)
        End If
    End Sub

    Private Sub RecordPickerDialog_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.OnButtonClick
        Select Case CType(sender, Button).Tag
            Case 100 ' OK
                IdRecord = Place.SelectedCamId()
                If idPlace > 0 Then
                    Dim key As String = "Id_Place" & idPlace
                    IdRecord = Digital.Utils.Utils.CIntEx(Digital.Utils.Utils.GetItem(key))
                End If
                ' -1 means no valid place; the message is shown, but the dialog still closes with
                ' -1.
                If IdRecord = -1 Then
                    AppHelper.ShowFormattedMessage("Selezionare un luogo valido.", MsgBoxStyle.Exclamation, "DlgSmallButtons", New String() {})
                End If
            Case 101 ' Fine
                IdRecord = 0
        End Select
        Me.Close()
    End Sub


    Private Sub SelectedObject(ByVal id As Integer) Handles Map.ItemClick
        idPlace = id
    End Sub

    Private Sub SelectedPlace(ByVal id As Integer) Handles Place.RowSelected
        ' Clears any earlier map click so that OK uses this row unless the map is clicked again.
        idPlace = 0
        IdRecord = id
        Map.SetSelectedFeature(id)
        Map.Enabled = True
    End Sub

#End Region




End Class
