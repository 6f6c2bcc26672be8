' Shows a chart of how many RILIEVO_BARE rows have each of the STATO values 1, 2 and 3, filtered
' by the choices in three combo boxes. On load, RefreshAllControls opens the database, reads Ente
' for the configured settings number, fills the type box and picks the chart type, then draws
' once. Each filter, chart-type or 3D change calls RefreshChart. The InternalEvent flag keeps
' RefreshChart idle while boxes are filled in code.
Imports SoftwareFX.ChartFX.Lite
Imports Digital.Utils
Imports Digital.Database
Imports Digital.Controls

Public Class ChartForm

Inherits Digital.Forms.FrmGraphics

    ''' <summary>
    ''' Opened in RefreshAllControls and closed when the form closes.
    ''' </summary>
    Dim CurrDb As New DBase
    ''' <summary>
    ''' Read once at load and joined into every SOGGETTI and SOGGETTI_T query. It stays empty if
    ''' load stops early.
    ''' </summary>
    Dim Ente As String
    Dim Sql As String
    ''' <summary>
    ''' While True, RefreshChart returns at once, so filling boxes in code does not redraw against
    ''' half-loaded filters.
    ''' </summary>
    Dim InternalEvent As Boolean

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
    Private Sub ChartForm_OnTranslate(ByRef Ctrl As Control) Handles MyBase.OnTranslate

        Ctrl.Text = AppHelper.Translate(Ctrl.Text)

    End Sub
    Private Sub ChartForm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        CurrDb.CloseDb()
        CurrDb = Nothing

    End Sub
    Private Sub ChartForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        RefreshAllControls()

    End Sub
    Private Sub FirstComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FirstComboBox.SelectedIndexChanged

        Dim Data As ItemObject

        Data = FirstComboBox.SelectedItem
        ' The chosen type's Data becomes ID_TIPO. The second box gets NOMINATIVO values and the
        ' third gets ID_BARE values, both sorted by their first column.
        Sql = "SELECT NOMINATIVO FROM SOGGETTI WHERE ENTE=" & Ente & " AND ID_TIPO=" & Data.Data & " ORDER BY 1"
        SecondComboBox.LoadData(Sql)
        ' Setting SelectedIndex can raise that box's own handler, which also calls RefreshChart. A
        ' type change may therefore redraw the chart more than once.
        SecondComboBox.SelectedIndex = 0
        Sql = "SELECT ID_BARE FROM SOGGETTI WHERE ENTE=" & Ente & " AND ID_TIPO=" & Data.Data & " ORDER BY 1"
        ThirdComboBox.LoadData(Sql)
        ThirdComboBox.SelectedIndex = 0
        RefreshChart()

    End Sub
    Private Sub SecondComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecondComboBox.SelectedIndexChanged

        RefreshChart()

    End Sub
    Private Sub ThirdComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThirdComboBox.SelectedIndexChanged

        RefreshChart()

    End Sub
    Private Sub ChartTypeBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChartTypeBox.SelectedIndexChanged

        RefreshChart()

    End Sub
    Private Sub Chart3DCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chart3DCheckBox.CheckedChanged

        RefreshChart()

    End Sub
    Private Sub RefreshChart()

        Dim Pa As ItemObject
        Dim Data As String
        Dim Value(2) As Integer

        If InternalEvent = True Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        ' Builds an AND suffix, and a box whose selected item has empty Data adds nothing.
        ' Example: type 4, no subject and bare 7 give " AND ID_TIPO=4 AND ID_BARE=7".
        Data = String.Empty
        Pa = FirstComboBox.SelectedItem
        If Pa.Data <> String.Empty Then Data &= " AND ID_TIPO=" & Pa.Data
        Pa = SecondComboBox.SelectedItem
        If Pa.Data <> String.Empty Then Data &= " AND ID_SOGGETTO=" & Pa.Data
        Pa = ThirdComboBox.SelectedItem
        If Pa.Data <> String.Empty Then Data &= " AND ID_BARE=" & Pa.Data
        ' Three counts with the same filter, one for each STATO 1, 2 and 3.
        Sql = "SELECT COUNT(*) AS TOT FROM RILIEVO_BARE WHERE STATO=1" & Data
        Value(0) = Utils.GetItem(Sql)
        Sql = "SELECT COUNT(*) AS TOT FROM RILIEVO_BARE WHERE STATO=2" & Data
        Value(1) = Utils.GetItem(Sql)
        Sql = "SELECT COUNT(*) AS TOT FROM RILIEVO_BARE WHERE STATO=3" & Data
        Value(2) = Utils.GetItem(Sql)
        With DataChart
            ' One series of three points, where point i holds the count for STATO i+1.
            .OpenData(COD.Values, 1, 3)
            .Value(0, 0) = Value(0)
            .Value(0, 1) = Value(1)
            .Value(0, 2) = Value(2)
            .Grid = ChartGrid.XY
            ' Leaves 10% headroom above the total. For example, counts 5, 3 and 2 give a maximum
            ' of 11.
            .AxisY.Max = (Value(0) + Value(1) + Value(2)) * 1.1
            ' Colours and legends follow the same index order as Value: STATO 1 green, 2 red, 3
            ' yellow.
            .Point(0).Color = Color.Green
            .Point(1).Color = Color.Red
            .Point(2).Color = Color.Yellow
            .Legend(0) = "Rilievo completo"
            .Legend(1) = "Rilievo parziale (da ultimare)"
            .Legend(2) = "Rilievo da effettuare"
            .LegendBox = True
            .PointLabels = True
            .Chart3D = Chart3DCheckBox.Checked
            .CloseData(COD.Values)
            ' Index 0 is pie and 1 is bar. Any other index keeps the previous gallery and label
            ' colour.
            Select Case ChartTypeBox.SelectedIndex
                Case 0
                    .Gallery = Gallery.Pie
                    .PointLabelColor = Color.DarkBlue
                Case 1
                    .Gallery = Gallery.Bar
                    .PointLabelColor = IIf(Chart3DCheckBox.Checked = True, Color.White, Color.IndianRed)
            End Select
            .RecalcScale()
        End With
        Me.Cursor = Cursors.Arrow

    End Sub
    Private Sub RefreshAllControls()

        Dim Query As String

        CurrDb.Start(Digital.ApplicationData.DbEnv)
        ' Looks up Ente by the settings number. If none is found, a message is shown and the boxes
        ' stay unfilled.
        Query = "SELECT ENTE FROM ENTE WHERE ID_ENTE=" & AppHelper.Settings.Number & " ORDER BY ENTE"
        Ente = Utils.GetItem(Query)
        If Ente = String.Empty Then
            AppHelper.ShowFormattedMessage("Non è possibile procedere, devi prima definire l'Ente di appartenenza", MsgBoxStyle.Exclamation, String.Empty, New String() {})
            Exit Sub
        End If
        InternalEvent = True
        'Carico i Tipi 
        FirstComboBox.LoadData("SELECT DESCRIZIONE,ID_TIPO FROM SOGGETTI_T WHERE ENTE=" & Ente & " ORDER BY 1")
        ' Drops the first entry LoadData put in the list, so index 0 below is the second loaded
        ' row.
        FirstComboBox.Items.RemoveAt(0)
        FirstComboBox.SelectedIndex = 0
        ChartTypeBox.SelectedIndex = 0
        InternalEvent = False
        ' One explicit draw, needed because the events were suppressed while the boxes were
        ' filled.
        RefreshChart()

    End Sub

End Class
