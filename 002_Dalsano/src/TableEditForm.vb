' Sets up the editing form for the "Maggiorazioni" table. The constructor names the table, the
' set-controls handler fills the category, group and unit combo boxes, and the refresh button
' rebuilds the parent MDI window's menu and panel.
Imports Digital
Imports Digital.Forms

Public Class TableEditForm

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent

        TableName = "Maggiorazioni"
    End Sub

    Private Sub SetControls() Handles MyBase.OnSetControls
        ' The blank first entry allows no category; each caption is translated, and "1" to "4" are
        ' the stored codes.
        categoryComboBox.Items.Add(New Digital.Controls.ItemObject(String.Empty, String.Empty))
        categoryComboBox.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("Lavori"), "1"))
        categoryComboBox.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("Fornitura"), "2"))
        categoryComboBox.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("Trasporto"), "3"))
        categoryComboBox.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("Imballo"), "4"))


        groupComboBox.LoadData("Misura")

        unitComboBox.LoadData("Cantieri")
    End Sub

    Private Sub RefreshButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles refreshButton.Click
        ' CType throws if the parent form is another form type.
        Dim Main As MainMdiForm = CType(ParentForm, MainMdiForm)

        Main.MyMenu.Create("Maggiorazioni", Main.GetMainMenu)
        Main.CreateApplicationPanel()
    End Sub
End Class
