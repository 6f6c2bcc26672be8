''' <summary>
''' Edit form for the "_Duvri" table whose logic runs through handlers for events raised by its base
''' form, not through calls of its own. A new record shows -1 in the read-only number box, and a
''' save replaces that with the table's next sequence value. When the controls are set up, three
''' combo boxes are filled with caption and value pairs. The browse button acts according to the
''' form status: in insert or edit mode it stores a chosen file name, and otherwise it opens the
''' files folder.
''' </summary>
Public Class RecordEditForm6

    Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Set after InitializeComponent; Form_InsertModifyData passes this name to the sequence
        ' lookup.
        TableName = "_Duvri"
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent()
    End Sub

#Region "TX"

    ''' <summary>
    ''' The caption is replaced in place with its translation from AppHelper.
    ''' </summary>
    Private Sub Translate(ByRef Ctrl As Control) Handles MyBase.OnTranslate
        Ctrl.Text = AppHelper.Translate(Ctrl.Text)
    End Sub

    ''' <summary>
    ''' Only a save draws a number; with Save false the box keeps its current value.
    ''' </summary>
    Private Sub Form_InsertModifyData(ByVal Save As Boolean) Handles MyBase.OnInsertModifyData
        If Save Then
            NumberBox1.Value = AppHelper.GetNextSequence(TableName)
        End If
    End Sub

    ''' <summary>
    ''' -1 marks a record with no number yet, and ReadOnly stops the user from typing one before the
    ''' save assigns it.
    ''' </summary>
    Private Sub NewCode() Handles MyBase.OnNewData
        NumberBox1.Value = -1
        NumberBox1.ReadOnly = True
    End Sub

#End Region

#Region "Procedure"

    Private Sub AfterLoad() Handles MyBase.OnSetControls
        ' Each item pairs a translated caption with a fixed stored value. This first item has an
        ' empty caption and value, giving a blank choice.
        ComboBoxEx2.Items.Add(New Digital.Controls.ItemObject(String.Empty, String.Empty))
        ComboBoxEx2.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("Analisi Storica"), "Storica"))
        ComboBoxEx2.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("Valutazione Preventiva"), "Preventiva"))
        ComboBoxEx2.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("Collaudo"), "Collaudo"))
        ComboBoxEx2.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("Preliminare"), "Preliminare"))
        ComboBoxEx2.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("Non Schedulare"), "NonSchedulare"))
        ComboBoxEx2.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("Verbale"), "Verbale"))
        ComboBoxEx2.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("Conformità Locali"), "Conformita"))
        ComboBoxEx2.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("Relazione Tecnica"), "Relazionetec"))
        ComboBoxEx2.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("Libera"), "Libera"))
        ComboBoxEx2.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("Qualità"), "Qualità"))
        ComboBoxEx3.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("Sopralluoghi"), "Sopralluoghi"))
        ComboBoxEx3.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("Lavori Strutturali"), "LavoriStrutturali"))
        ComboBoxEx3.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("Lavori Impiantistici"), "LavoriImpiantistici"))
        ComboBoxEx3.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate(StringTable.Resolve(-1070082982)), StringTable.Resolve(-1070082951)))
        ComboBoxEx3.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate(StringTable.Resolve(-1070082917)), StringTable.Resolve(-1070082888)))
        ComboBoxEx3.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate(StringTable.Resolve(-1070082856)), StringTable.Resolve(-1070082874)))
        ComboBoxEx3.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate(StringTable.Resolve(-1070082841)), StringTable.Resolve(-1070082248)))
        ' These items are not translated, and each uses the same resolved string for caption and
        ' value.
        ComboBoxEx4.Items.Add(New Digital.Controls.ItemObject(StringTable.Resolve(-1070157308), StringTable.Resolve(-1070157308)))
        ComboBoxEx4.Items.Add(New Digital.Controls.ItemObject(StringTable.Resolve(-1070157251), StringTable.Resolve(-1070157251)))
        ComboBoxEx4.Items.Add(New Digital.Controls.ItemObject(StringTable.Resolve(-1070106285), StringTable.Resolve(-1070106285)))
    End Sub

    Private Sub BrowseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseButton.Click
        If Status = FormStatus.Insert Or Status = FormStatus.Edit Then
            Dim o As New OpenFileDialog
            o.Title = "Seleziona il file"
            o.InitialDirectory = AppHelper.AppPaths.PathFile
            o.ShowDialog()
            ' Keeps only the text after the last backslash, so "C:\Docs\a.pdf" gives "a.pdf". If
            ' the dialog is cancelled, FileName is empty, LastIndexOf returns -1, Substring(0) is
            ' empty, and the text box is left unchanged.
            Dim Extract As String = o.FileName.Substring(o.FileName.LastIndexOf("\") + 1)
            o.Dispose()
            If Extract <> String.Empty Then
                TextBoxEx1.Text = Extract
            End If
        Else
            ' Outside insert and edit mode, Explorer opens on the files folder for browsing only.
            Process.Start("explorer", AppHelper.AppPaths.PathFile)
        End If
    End Sub

#End Region

End Class
