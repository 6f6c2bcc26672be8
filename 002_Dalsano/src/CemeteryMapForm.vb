' Shows a cemetery map inside an MDI window and turns clicks on menu items into numbered commands,
' each read from the item's Tag. The map control reports the selected feature code, the active
' layer and the edit-bar state through callbacks registered in the constructor. The selected code
' then drives the database lookups that open detail forms as children of the MDI parent. Edit-menu
' commands act on the map's selection or write record ids to a CSV file. Popup commands need a
' catalogued selection for items 1 to 5, while items 6 to 8 save, print or export the whole map.
Imports System.Drawing.Printing

Public Class CemeteryMapForm

    ''' <summary>
    ''' Code of the selected map feature; zero means no catalogued space is selected. The caller can
    ''' set it before Load, and the map's feature callback updates it afterwards.
    ''' </summary>
    Private _SelectedCode As Integer
    ''' <summary>
    ''' Scratch SQL text rebuilt by each lookup, so its value only matters inside the command that
    ''' set it.
    ''' </summary>
    Private CurrentCommand As String
    ''' <summary>
    ''' Holds the result of the latest lookup, or in command 3 the assembled text that is handed to
    ''' the list form.
    ''' </summary>
    Private CurrentId As String
    ''' <summary>
    ''' Layer name last reported by the map; an empty name makes the fourth edit item visible.
    ''' </summary>
    Private CurrentAdj As String
    ''' <summary>
    ''' A new document is created for each print in command 7, and WithEvents lets PrintPage handle
    ''' its page event.
    ''' </summary>
    Private WithEvents Doc As PrintDocument
    Private ItemIndex As Integer
    ''' <summary>
    ''' Read during map initialization from the Code column of Tbl_Cimitero.
    ''' </summary>
    Private penWidth As Integer

#Region " Public Properties "

    ''' <summary>
    ''' If this is set before the form loads, InitializeMap zooms to that feature and selects it
    ''' instead of using the default selection.
    ''' </summary>
    Public Property SelectedCode() As Integer
        Get
            Return _SelectedCode
        End Get
        Set(ByVal value As Integer)
            _SelectedCode = value
        End Set
    End Property

#End Region

#Region " New "

    'Costructor
    Public Sub New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Map.AddMapMouseHandler(AddressOf OnMapMouseClick)
        ' These callbacks, together with the mouse handler above, keep the layer, the edit-button
        ' visibility and the selected code in step with the map control.
        Map.AddLayerHandler(AddressOf OnMapLayerChanged)
        Map.AddToggleHandler(AddressOf OnEditBarToggled)
        Map.AddFeatureHandler(AddressOf OnMapCodeChanged)

    End Sub

#End Region

#Region " On Form Translate "
    ''' <summary>
    ''' The base form raises this for a control, and the control's Text is replaced by its
    ''' translation.
    ''' </summary>
    Private Sub OnFormTranslate(ByRef senderControl As Control) Handles MyBase.OnTranslate

        senderControl.Text = AppHelper.Translate(senderControl.Text)
    End Sub
#End Region

#Region " On Form Load "

    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        InitializeMap()

    End Sub

#End Region

#Region " On Form MouseClick "
    Private Sub OnFormMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick

        ' Only a right click opens the popup; any other button has no effect in CheckContextMenu.
        Me.CheckContextMenu(e, Me.PopupMenu)
    End Sub

    Private Sub OnFormMouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel
        ' Zoom moves in steps of 10, growing only while below 300 and shrinking only while above
        ' 10. For example, at 20 one wheel step down gives 10 and the next does nothing, while a
        ' value of 295 would step up to 305.
        If e.Delta > 0 Then
            If Map.GetZoomValue() < 300 Then
                Map.SetZoom(Map.GetZoomValue() + 10)
            End If
        Else
            If Map.GetZoomValue() > 10 Then
                Map.SetZoom(Map.GetZoomValue() - 10)
            End If
        End If
    End Sub
#End Region

#Region " On Exit Click "
    Private Sub OnExitClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub
#End Region

#Region " On Menu Button Click "

    Private Sub OnButtonMenuClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuButton.Click

        ' Passing Nothing instead of mouse args anchors the menu to the menu button rather than to
        ' the pointer.
        Me.CheckContextMenu(Nothing, Me.PopupMenu)

    End Sub
#End Region

#Region " On Edit Button Click "

    Private Sub OnButtonEditClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditButton.Click

        Me.CheckContextMenu(Nothing, Me.EditMenu)

    End Sub
#End Region

#Region " On Map Events "

    Private Sub OnEditBarToggled(ByVal visible As Boolean)
        ' The edit button mirrors the map's edit bar, so the edit menu can be reached only while
        ' the bar is shown.
        EditButton.Visible = visible
    End Sub

    Private Sub OnMapLayerChanged(ByVal layer As String)
        CurrentAdj = layer
        ' The fourth edit item appears only when no layer name is active.
        EditMenuItem4.Visible = (CurrentAdj = "")
    End Sub

#End Region

#Region " On MapMouseClick "

    Private Sub OnMapMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Map.MouseClick

        ' Same right-click rule as the form itself, so the menu opens whether the click lands on
        ' the map or around it.
        Me.CheckContextMenu(e, Me.PopupMenu)

    End Sub

    Private Sub OnMapCodeChanged(ByVal code As Integer)
        ' Stored in the field directly, so Command's guard and lookups always use the map's latest
        ' selection.
        _SelectedCode = code
    End Sub
#End Region

#Region " On MenuItem Click "

    Private Sub OnMenuItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PopupMenuItem1.Click, _
        PopupMenuItem2.Click, PopupMenuItem3.Click, PopupMenuItem4.Click, PopupMenuItem5.Click, PopupMenuItem7.Click, _
        PopupMenuItem6.Click, PopupMenuItem8.Click

        ' Each popup item's Tag holds its command number; CInt throws if a Tag is not numeric.
        Me.Command(CInt(CType(sender, ToolStripMenuItem).Tag))

    End Sub
#End Region

#Region " On EditMenuItem Click "

    Private Sub EditMenuItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditMenuItem1.Click, _
        EditMenuItem2.Click, EditMenuItem3.Click, EditMenuItem4.Click, EditMenuItem5.Click, EditMenuItem7.Click, EditMenuItem6.Click

        ' Edit items use the same Tag-to-number scheme but are routed to EditCommand.
        Me.EditCommand(CInt(CType(sender, ToolStripMenuItem).Tag))

    End Sub
#End Region

#Region " On Printing "
    ''' <summary>
    ''' Prints a single page with a bold header centred between the margins at y 10 and the map
    ''' image centred below it at y 50. For a margin width of 1000 and an image width of 600, the
    ''' image's x is (1000 - 600) / 2 + left margin, which is 200 plus the left margin.
    ''' </summary>
    Private Sub PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles Doc.PrintPage

        Dim prtFont As New Font("Arial", 12, FontStyle.Bold)
        Dim Img As Image = Map.GetMapImage()
        Dim Header As String = "Grafico del Cimitero"

        Dim stringSize As SizeF = e.Graphics.MeasureString(Header, prtFont)

        'Stampo l'intestazione
        e.Graphics.DrawString(Header, prtFont, System.Drawing.Brushes.Black, _
                    New Point(CInt((e.MarginBounds.Size.Width - stringSize.Width) / 2 + e.MarginBounds.Left), 10))

        e.Graphics.DrawImage(Img, New Point(CInt((e.MarginBounds.Size.Width - Img.Width) / 2 + e.MarginBounds.Left), 50))

        ' Everything fits on one page, so no further PrintPage calls are requested.
        e.HasMorePages = False
        prtFont.Dispose()
    End Sub
#End Region

#Region " Commands "
    Private Sub EditCommand(ByVal Item As Integer)

        ' Items 1 to 6 call map-control operations on the current selection; item 7 exports record
        ' ids.
        Select Case Item

            Case 1
                Map.StashSelection()

            Case 2
                Map.RestoreSelection()

            Case 3
                Map.ExportSelection()

            Case 4
                Map.DeleteSelected()

            Case 5
                Map.MarkDirty()

            Case 6
                Map.MoveSelectionByInput()

            Case 7
                'Save Database
                Dim xPath As String = String.Empty
                Using sf As New SaveFileDialog
                    sf.DefaultExt = "csv"
                    sf.Filter = "File di Testo (*.csv)|*.csv"
                    If sf.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                        xPath = sf.FileName
                    End If
                    sf.Dispose()
                End Using
                ' A cancelled dialog leaves xPath empty, which ends the command before any
                ' database work.
                If xPath = String.Empty Then Exit Sub

                Dim oDb As New Digital.Database.DBase
                oDb.Start(Digital.ApplicationData.DbEnv)
                oDb.SQL("SELECT * FROM events_view WHERE " & AppHelper.AppPaths.RecordFilter)
                ' Header row; the matching records' ids follow on a single comma-separated line.
                Dim TextBuffer As String = "Command,Year,Row,Position,Code,Situation,Width,Height,DeathPerson,InterventRow,InterventPosition,Row(Text),StartDate,EndDate,GraveName,TextRotation,DrawingRotation" & vbCrLf
                For I As Integer = 0 To oDb.Rows - 1
                    TextBuffer &= oDb.GetValue("Id_Record") & ","
                    oDb.MoveNext()
                Next
                ' Drops the comma after the last id before ending the line.
                TextBuffer = TextBuffer.TrimEnd(","c) & vbCrLf
                oDb.CloseDb()
                oDb = Nothing

                Using sw As New System.IO.StreamWriter(xPath)
                    sw.WriteLine(TextBuffer)
                    sw.Close()
                    sw.Dispose()
                End Using
                ' The message reports the chosen path through the {0} placeholder.
                AppHelper.ShowFormattedMessage("Database esportato nel file: {0}", MsgBoxStyle.Information, "Avviso", xPath)

        End Select


    End Sub

    Private Sub Command(ByVal Item As Integer)

        ' Items 6, 7 and 8 work on the whole map, so only items 1 to 5 require a non-zero selected
        ' code. Without one, a warning is shown and nothing runs.
        If Not (Item = 6) And Not (Item = 7) And Not (Item = 8) AndAlso _SelectedCode = 0 Then
            AppHelper.ShowFormattedMessage("Attenzione! Procedere prima alla catalogazione dello spazio selezionato.", MsgBoxStyle.Exclamation, "Avviso")
            Exit Sub
        End If

        Select Case Item

            Case 1

                'Modifica Loculo
                Dim LoculoForm As RecordDetailForm = New RecordDetailForm

                ' Closes any open MDI child with the same form name, so only one detail form of
                ' this kind stays open.
                For Each childForm As System.Windows.Forms.Form In Me.MdiParent.MdiChildren
                    If childForm.Name = LoculoForm.Name Then
                        childForm.Close()
                    End If
                Next

                ' The selected code is matched against RowNumber, and the row's Code is passed to
                ' the form; an empty result shows a warning instead.
                CurrentCommand = "SELECT Code FROM Tbl_Loculi WHERE RowNumber = " & _SelectedCode
                CurrentId = Digital.Utils.Utils.GetItem(CurrentCommand)

                If CurrentId <> String.Empty Then
                    LoculoForm.CurrentCode = CurrentId
                    AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), LoculoForm, False)
                Else
                    AppHelper.ShowFormattedMessage("Non è possibile accedere alla scheda selezionata", MsgBoxStyle.Exclamation, "Avviso")
                End If
            Case 2
                'Modifica Inumazione
                Dim InumazioneForm As ConfigurationForm = New ConfigurationForm

                AppHelper.CloseChildForm(CType(Me.MdiParent, MainMdiForm), InumazioneForm.Name)

                CurrentCommand = "SELECT Code FROM Tbl_Loculi WHERE RowNumber = " & _SelectedCode
                CurrentId = Digital.Utils.Utils.GetItem(CurrentCommand)

                If CurrentId <> String.Empty Then
                    InumazioneForm.CurrentInterment = CurrentId
                    AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), InumazioneForm, False)
                Else
                    AppHelper.ShowFormattedMessage("Non è possibile accedere alla scheda selezionata", MsgBoxStyle.Exclamation, "Avviso")
                End If

            Case 3
                'Modifica Defunti
                Dim oDb As New Digital.Database.DBase
                oDb.Start(Digital.ApplicationData.DbEnv)

                ' Collects every person linked to the selected record and appends the person ids
                ' after the header text, separated by commas.
                CurrentCommand = "SELECT Id_Person AS Expr1 FROM Events WHERE Id_Record = " & _SelectedCode
                oDb.SQL(CurrentCommand)

                If oDb.Rows > 0 Then

                    CurrentId = "Command,Year,Row,Position,Code,Situation,Width,Height,DeathPerson,InterventRow,InterventPosition,Row(Text),StartDate,EndDate,GraveName,TextRotation,DrawingRotation"
                    For I As Integer = 0 To oDb.Rows - 1
                        CurrentId = CurrentId & oDb.GetValue("Expr1") & ","
                        oDb.MoveNext()
                    Next
                    CurrentId = CurrentId.Substring(0, CurrentId.Length - 2) & vbCrLf

                    ' The list form is looked up by name and receives this form along with the
                    ' assembled text.
                    Dim DefuntiForm As ConcessionListForm = CType(AppHelper.OpenChildFormByName(CType(Me.MdiParent, MainMdiForm), "AnagraficaFromMapForm"), ConcessionListForm)
                    DefuntiForm.Open(Me, CurrentId)
                Else
                    AppHelper.ShowFormattedMessage("Non è possibile accedere alla scheda selezionata", MsgBoxStyle.Exclamation, "Avviso")
                End If
                ' The connection is closed on both the found and the not-found branch.
                oDb.CloseDb()
                oDb = Nothing

            Case 4
                'Modifica Ministri D'Anima
                Dim MinistriFrom As New DataEntryForm4

                AppHelper.CloseChildForm(CType(Me.MdiParent, MainMdiForm), MinistriFrom.Name)

                CurrentCommand = "SELECT Code FROM Tbl_Loculi WHERE RowNumber = " & _SelectedCode
                CurrentId = Digital.Utils.Utils.GetItem(CurrentCommand)

                ' Two-step lookup: the Code found for the selected row is then used as the
                ' Id_Ministro key.
                CurrentCommand = "SELECT Code FROM Tbl_Ministri WHERE Id_Ministro = " & CurrentId
                CurrentId = Digital.Utils.Utils.GetItem(CurrentCommand)

                If CurrentId <> String.Empty Then
                    MinistriFrom.CurrentCode = CurrentId
                    AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), MinistriFrom, False)
                Else
                    AppHelper.ShowFormattedMessage("Non è possibile accedere alla scheda selezionata", MsgBoxStyle.Exclamation, "Avviso")
                End If
            Case 5
                'Modifica Concessioni
                Dim ConcessioniFrom As New DetailForm

                AppHelper.CloseChildForm(CType(Me.MdiParent, MainMdiForm), ConcessioniFrom.Name)

                ' The concession id comes straight from Events for the selected record, without a
                ' Tbl_Loculi step.
                CurrentCommand = "SELECT Id_Concession FROM Events WHERE Id_Record = " & _SelectedCode
                CurrentId = Digital.Utils.Utils.GetItem(CurrentCommand)

                If CurrentId <> String.Empty Then
                    ConcessioniFrom.CurrentCode = CurrentId
                    AppHelper.OpenChildForm(CType(Me.MdiParent, MainMdiForm), ConcessioniFrom, False)
                Else
                    AppHelper.ShowFormattedMessage("Non è possibile accedere alla scheda selezionata", MsgBoxStyle.Exclamation, "Avviso")
                End If
            Case 6
                Dim oImage As Image = Map.GetMapImage()
                Dim mydocpath As String

                Using SaveFileDialog1 As New SaveFileDialog()
                    With SaveFileDialog1
                        .DefaultExt = "jpg"
                        .Filter = "Jpeg (*.jpg)|*.jpg"
                        SaveFileDialog1.ShowDialog()
                        mydocpath = SaveFileDialog1.FileName
                        ' A cancelled dialog leaves FileName empty, so no image is written and no
                        ' message is shown.
                        If mydocpath <> String.Empty Then
                            oImage.Save(mydocpath)
                            AppHelper.ShowFormattedMessage("Immagine salvata nel file: {0}", MsgBoxStyle.Information, "Mappa del Cimitero", mydocpath)
                        End If
                        SaveFileDialog1.Dispose()
                    End With
                End Using
            Case 7
                Dim PrintDoc As New PrintDialog
                Dim Controller As New StandardPrintController
                Me.Doc = New PrintDocument
                PrintDoc.Document = Me.Doc
                Me.Doc.PrintController = Controller
                ' Page ranges, selection and print-to-file are disabled, so the dialog offers only
                ' the choice of printer.
                PrintDoc.AllowCurrentPage = False
                PrintDoc.AllowPrintToFile = False
                PrintDoc.AllowSelection = False
                PrintDoc.AllowSomePages = False
                If PrintDoc.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    Me.Doc.PrinterSettings = PrintDoc.PrinterSettings
                    ' Printer settings are copied from the dialog first, and then the page is set
                    ' to landscape before Print raises PrintPage.
                    Me.Doc.DefaultPageSettings.Landscape = True
                    Me.Doc.DocumentName = AppHelper.Translate("Mappa del Cimitero")
                    Me.Doc.Print()
                End If
                PrintDoc.Dispose()
                Me.Doc.Dispose()

            Case 8
                ' DXF export is delegated entirely to ReportExport.
                ReportExport.ExportDxf()
        End Select


    End Sub
#End Region

#Region " Context Menu "

    ''' <summary>
    ''' With mouse args, only the right button opens the menu near the pointer. With Nothing,
    ''' PopupMenu opens from the menu button and any other menu opens from the edit button, in both
    ''' cases above and to the right.
    ''' </summary>
    Private Sub CheckContextMenu(ByVal e As MouseEventArgs, ByRef xMenu As ContextMenuStrip)
        Dim xPoint As Point
        If e IsNot Nothing Then
            If e.Button = MouseButtons.Right Then
                ' The menu opens at the pointer's screen position shifted by 130 and 100.
                xPoint = New Point(MousePosition.X + 130, MousePosition.Y + 100)
                xMenu.Show(xPoint)
            End If
        ElseIf xMenu.Name = "PopupMenu" Then
            xPoint = New Point(0, 0)
            xMenu.Show(MenuButton, xPoint, ToolStripDropDownDirection.AboveRight)
        Else
            xPoint = New Point(0, 0)
            xMenu.Show(EditButton, xPoint, ToolStripDropDownDirection.AboveRight)
        End If
    End Sub

#End Region

#Region " Initialize Map "

    Private Sub InitializeMap()

        ' The edit bar is hidden for view-only access and shown for every other access level.
        If AccessType = Global.Digital.Forms.FormManager.FormAccess.OnlyView Then
            Map.SetEditBarVisible(False)
        Else
            Map.SetEditBarVisible(True)
        End If

        ' With no selected code, a fixed constant is passed as the feature; otherwise the map
        ' zooms to 80 and selects the given code.
        If _SelectedCode = 0 Then
            Map.SetSelectedFeature(1000000000)
        Else
            Map.SetZoom(80)
            Map.SetSelectedFeature(_SelectedCode)
        End If

        CurrentCommand = "SELECT Code FROM Tbl_Cimitero"
        ' CInt throws if the lookup returns text that is not a number.
        penWidth = CInt(Digital.Utils.Utils.GetItem(CurrentCommand))

        ' This extra edit item is shown only on a machine whose lowercased host name equals one
        ' fixed name.
        If System.Net.Dns.GetHostName.ToString.ToLower = "cimitero1" Then
            EditMenuItem7.Visible = True
        End If

        ' Edit menu labels are translated here, at load time, rather than through OnFormTranslate.
        For Each xItem As System.Windows.Forms.ToolStripMenuItem In EditMenu.Items
            xItem.Text = AppHelper.Translate(xItem.Text)
        Next

    End Sub

#End Region

End Class
