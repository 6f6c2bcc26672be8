''' <summary>
''' Report viewer for the records chosen in the export forms (Frm433, Frm801, RecordGenerationForm,
''' BulletinSearchForm). It is the ReportPrintForm viewer: PrintType is the report sector whose
''' reports are offered, Selection the id list of the chosen records.
''' </summary>
Public Class InvoicePrintForm
    Inherits ReportPrintForm

    Public PrintType As String
    Public Selection As String

    Private Sub InvoicePrintForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        PrintReport(PrintType, Selection)
    End Sub

End Class
