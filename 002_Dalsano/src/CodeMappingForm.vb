''' <summary>
''' Edits and prints records of the table set in the constructor, with a Parent, Level, Sub and
''' Detail cascade of combos plus a fixed Status list, all driven by events that FrmBase raises.
''' OnSetControls fills every combo unfiltered. OnLoadData and a user change of LevelCombo both
''' rebuild the same filter from the Parent and Level selections to reload SubCombo and DetailCombo.
''' The ChangeByCode flag and the form Status decide whether the combo handlers act at all.
''' OnFormStartup hides some grid columns and lays out print positions.
''' </summary>
Public Class CodeMappingForm
    Inherits Digital.Forms.FrmBase

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Inserire le eventuali are di inizializzazione dopo la chiamata a InitializeComponent().

        '--------------------------------------------------------------- PROPRIETA PER LA STAMPA
        ' Tabella SQL della maschera
        Me.TableName = StringTable.Resolve(-1070179851)

        ' Definizione del tipo di carta
        Me.PrintOrientation = Digital.Print.Report.DocOrientation.Landscape

        ' Title and body use the same resolved font name and differ only in size, 10 against 8.
        Me.FontTitleName = StringTable.Resolve(-1070160964)
        Me.FontTitleSize = 10

        Me.FontBodyName = StringTable.Resolve(-1070160964)
        Me.FontBodySize = 8
    End Sub


#Region " METODI "

#Region " Metodi personalizzati "

    ''' <summary>
    ''' Questa funzione viene utilizzato per tradurre le etichette del tool
    ''' tramite i file di LANG
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FrmBase_OnTranslate(ByRef e As System.Windows.Forms.Control) Handles Me.OnTranslate
        ' Every control text FrmBase passes in is replaced in place with its translation, so it
        ' must already hold the lookup key.
        e.Text = AppHelper.Translate(e.Text)
    End Sub

    Private Sub FrmStartup() Handles Me.OnFormStartup

        Dim i As Integer
        Dim intPos As Integer = 0
        ' Pos is cumulative: a hidden column takes the current offset without moving it, so it
        ' shares a Pos with the next visible column. With visible widths 290 and 145, Pos runs 0,
        ' then 100, then 150.
        For i = 0 To Me.ColInfo.Count - 1

            Select Case ColInfo.Item(i).Tag
                Case StringTable.Resolve(-1070133489), StringTable.Resolve(-1070180115), StringTable.Resolve(-1070179558), _
                    StringTable.Resolve(-1070179486), StringTable.Resolve(-1070183767), StringTable.Resolve(-1070156521), _
                    StringTable.Resolve(-1070184702), StringTable.Resolve(-1070133382)
                    ' Columns whose Tag matches any of the eight resolved names stay out of the
                    ' layout and the print.
                    ColInfo.Item(i).Visible = False
            End Select
            ' Assegnamento della posizione della colonna
            ColInfo.Item(i).Pos = intPos
            If ColInfo(i).Visible Then
                ' Width / 2.9 is a Double that is rounded into the Integer total, so a width of
                ' 100 adds 34, not 34.48.
                intPos += ColInfo.Item(i).Width / 2.9
            End If
        Next
    End Sub

#End Region



#Region " INSERIMENTO/MODIFICA "

    Private Sub InsertModifyData(ByVal e As Boolean) Handles Me.OnInsertModifyData
        If e Then
            ' A True flag replaces the -1 set by NewData with the next sequence value for this
            ' form's table.
            Me.IdBox.Value = AppHelper.GetNextSequence(Me.TableName)
        End If
    End Sub

    Private Sub LoadData() Handles Me.OnLoadData
        Dim oList As Digital.Controls.ItemObject()
        Dim strWhere As String
        ' LevelCombo is reloaded for the current parent and set to the record's stored level
        ' before being read below, so the filter matches the saved record.
        Call AppHelper.ReloadLinkedCombo(Me.ParentCombo, Me.LevelCombo, StringTable.Resolve(-1070133407), rs.GetValue(LevelCombo.Tag))

        oList = New Digital.Controls.ItemObject(2) {}
        oList(0) = ParentCombo.SelectedItem
        oList(1) = LevelCombo.SelectedItem
        ' Without both selections the sub-code and detail lists are reloaded with the fallback
        ' filter.
        If oList(0) Is Nothing Or oList(1) Is Nothing Then
            strWhere = StringTable.Resolve(-1070134951)
        Else
            ' Parent and level data are placed between fixed resolved fragments. Unlike the
            ' LevelCombo handler, empty Data strings are not checked here.
            strWhere = StringTable.Resolve(-1070133310) & oList(0).Data & StringTable.Resolve(-1070109749) & oList(1).Data & StringTable.Resolve(-1070133258)
        End If

        Me.SubCombo.LoadData(StringTable.Resolve(-1070133742) & strWhere)
        Me.DetailCombo.LoadData(StringTable.Resolve(-1070133672) & strWhere)

        ' The record's stored sub and detail values are selected only after the filtered reload,
        ' or they might not be among the items.
        SubCombo.SelectItemByData(rs.GetValue(SubCombo.Tag))
        DetailCombo.SelectItemByData(rs.GetValue(DetailCombo.Tag))
    End Sub


    Private Sub NewData() Handles Me.OnNewData
        '--------------------------------------------- Assegnamento codice ed altri valori di default
        IdBox.Value = -1
        IdBox.ReadOnly = True
        VisibleCheck.Checked = True
    End Sub

#End Region

    '-------------------------------------------------------------------------------------------------

    Private Sub Frm903_OnSetControls() Handles Me.OnSetControls

        ParentCombo.LoadData(StringTable.Resolve(-1070107236))
        LevelCombo.LoadData(StringTable.Resolve(-1070133655))
        SubCombo.LoadData(StringTable.Resolve(-1070133590))
        DetailCombo.LoadData(StringTable.Resolve(-1070133532))

        ' The empty first item lets the status be left unset.
        Me.StatusCombo.Items.Add(New Digital.Controls.ItemObject(String.Empty, String.Empty))
        ' Each status shows translated text but stores its own resolved value as Data.
        Me.StatusCombo.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate(StringTable.Resolve(-1070121043)), StringTable.Resolve(-1070177820)))
        Me.StatusCombo.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate(StringTable.Resolve(-1070120961)), StringTable.Resolve(-1070178016)))
        Me.StatusCombo.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate(StringTable.Resolve(-1070121443)), StringTable.Resolve(-1070178032)))

    End Sub
#End Region


#Region " EVENTI DLL Generici "

    Private Sub ParentCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ParentCombo.SelectedIndexChanged
        ' Changes made by code are ignored, so loading a record does not reload LevelCombo a
        ' second time.
        If Not Me.ChangeByCode Then
            Call AppHelper.ReloadLinkedCombo(Me.ParentCombo, Me.LevelCombo, StringTable.Resolve(-1070133407), DirectCast(ParentCombo.SelectedItem, Digital.Controls.ItemObject).Data)
        End If
    End Sub

    Private Sub LevelCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LevelCombo.SelectedIndexChanged
        Dim oList(2) As Digital.Controls.ItemObject
        Dim strWhere As String

        ' Outside Insert and Modify, reloading the dependent lists would only disturb a record
        ' that is just being viewed.
        If Not (Me.Status = Digital.Forms.FrmBase.ModuleStatus.Insert) And Not (Me.Status = Digital.Forms.FrmBase.ModuleStatus.Modify) Then
            Exit Sub
        End If

        System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor
        If Not Me.ChangeByCode Then
            oList(0) = Me.ParentCombo.SelectedItem
            oList(1) = Me.LevelCombo.SelectedItem
            ' Both selections must exist and carry non-empty Data, or else the fallback filter is
            ' used.
            If oList(0) IsNot Nothing AndAlso oList(1) IsNot Nothing AndAlso (oList(0).Data <> String.Empty And oList(1).Data <> String.Empty) Then
                strWhere = StringTable.Resolve(-1070133310) & oList(0).Data & StringTable.Resolve(-1070109749) & oList(1).Data & StringTable.Resolve(-1070133258)
            Else
                strWhere = StringTable.Resolve(-1070134951)
            End If
            Me.SubCombo.LoadData(StringTable.Resolve(-1070133742) & strWhere)
            Me.DetailCombo.LoadData(StringTable.Resolve(-1070133672) & strWhere)
        End If
        System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Arrow
    End Sub

#End Region
End Class
