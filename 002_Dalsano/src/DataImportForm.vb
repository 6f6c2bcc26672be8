' Runs a staged data import through a DatabaseSession, with checkboxes choosing which stages run
' and option boxes setting flags on the session before the stages that follow. On load, a stored
' setting decides the starting state: zero leaves only the first read stage selectable, and any
' positive value unlocks the later stages. The OK button runs ImportProcedure synchronously, and
' the session's events feed the log list and status label. The log can be saved to a text file,
' and a separate button deletes imported rows.
Option Strict Off
Imports System.IO
Imports Digital.Utils
Imports Digital.Forms

Public Class DataImportForm
    Inherits Digital.Forms.FrmGraphics
    Sub New()
        InitializeComponent()
        Translate()
    End Sub
    Private Overloads Sub translate(ByRef Control As Control) Handles MyBase.OnTranslate
        Control.Text = AppHelper.Translate(Control.Text)
    End Sub
    Private Sub Load_Form(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' A value of 0 checks CheckBox1, disables CheckBox2 to CheckBox6 and shows the option
        ' panel. A value of 3 unchecks CheckBox1, enables the later stages and hides the panel.
        Dim item As Integer = CInt(Utils.GetItem("956READDUPLICATES"))
        Me.CheckBox1.Checked = item = 0

        Me.CheckBox2.Enabled = (item > 0)
        Me.CheckBox3.Enabled = (item > 0)
        Me.CheckBox4.Enabled = (item > 0)
        Me.CheckBox5.Enabled = (item > 0)
        Me.CheckBox6.Enabled = (item > 0)
        Me.OptionPanel.Visible = item = 0
    End Sub



#Region "Procedures"

    Private Sub DeleteProcedure(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteButton.Click
     
        If AppHelper.ShowFormattedMessage("Se borrarán los registros correspondientes en las tablas." & vbCrLf & _
                         "¿Desea continuar?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "Cuadro de confirmación", New String() {}) _
                         = Microsoft.VisualBasic.MsgBoxResult.Cancel Then Exit Sub
           

        Application.UseWaitCursor = True

        ' Alerts are deleted before their Expedientes rows because this subquery finds the targets
        ' through Expedientes. In the reverse order it would match nothing. Targets are rows with
        ' IDIMPORTACION 298 whose referencia has no match in Expedientes1024.ndava1, so the left
        ' join yields NULL.
        Utils.ExecuteQuery("DELETE FROM AlertasExpedientes WHERE (AlertasExpedientes.idExpediente IN (SELECT idExpediente FROM Expedientes LEFT JOIN (SELECT ndava1 FROM Expedientes1024 GROUP BY ndava1) AS TempTable ON Expedientes.referencia = TempTable.ndava1 WHERE TempTable.ndava1 Is NULL AND Expedientes.IDIMPORTACION = 298))")
        Utils.ExecuteQuery("DELETE FROM Expedientes WHERE (Expedientes.idExpediente IN (SELECT idExpediente FROM Expedientes LEFT JOIN (SELECT ndava1 FROM Expedientes1024 GROUP BY ndava1) AS TempTable ON Expedientes.referencia = TempTable.ndava1 WHERE TempTable.ndava1 Is NULL AND Expedientes.IDIMPORTACION = 298))")
        ' These deletes run after the two above, so rows with ndava1 '1' or '0' still counted as
        ' matches there.
        Utils.ExecuteQuery("DELETE FROM Expedientes1024 WHERE ndava1 = '1'")
        Utils.ExecuteQuery("DELETE FROM Expedientes1024 WHERE ndava1 = '0'")

        Application.UseWaitCursor = False
    End Sub
    Private Sub SaveLogProcedure(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveLogButton.Click
        
        Dim Dialog As New SaveFileDialog
        With Dialog
            .Filter = "Formato de Texto (*.txt)|*.txt"
        End With
        If Dialog.ShowDialog = DialogResult.Cancel Then Exit Sub
        Dim FileString As String = Dialog.FileName
        ' The path is read before Dispose, and the dialog is not used after that.
        Dialog.Dispose()

        Dim Sr As New StreamWriter(FileString)

        Dim sText As String
        ' With Option Strict Off, each list item is converted to String implicitly.
        For Each sText In Me.LogBox.Items
            Sr.WriteLine(sText)
        Next
        Sr.Close()
        Sr.Dispose()

        AppHelper.ShowFormattedMessage("El contenido del log ha sido guardado satisfactoriamente en" & vbCrLf & FileString, _
        MsgBoxStyle.Information, "Cuadro de información", New String() {})

    End Sub
#End Region
 
#Region "Interface"

    Private Sub ImportProcedure()
        ' A fresh session on every run rebinds the WithEvents handlers to the new instance.
        Importer = New DatabaseSession
        Importer.Clear()

        If Me.CheckBox1.Checked Then
            Me.LogBox.Items.Clear()

            If Importer.ReadExpedientes() Then
                ' The open and busy flags are set only after a read that returns True.
                Importer._isOpen = Me.OptionBox1.Checked
                Importer._isBusy = Me.OptionBox2.Checked
                ' Only when the session reports Pure are the later stages unlocked and CheckBox1
                ' cleared, so the next run skips the read.
                If Importer.Pure Then

                    Me.CheckBox2.Enabled = True
                    Me.CheckBox3.Enabled = True
                    Me.CheckBox4.Enabled = True
                    Me.CheckBox5.Enabled = True
                    Me.CheckBox6.Enabled = True
                    Me.CheckBox1.Checked = False
                End If

            End If
        End If
        ' This flag is set whether or not the read stage ran, and before any later stage.
        Importer._isCancelled = Me.OptionBox3.Checked
        If Me.CheckBox2.Checked Then Importer.LinkTramosCalles()
        If Me.CheckBox3.Checked Then Importer.FillInfraSapient()
        If Me.CheckBox4.Checked Then Importer.FillInfraSapientCompare()
        If Me.CheckBox5.Checked Then Importer.FillRelationships()
        If Me.CheckBox6.Checked Then Importer.FillEvents()
        ' UpdateGeo runs at the end of every import, whichever stages were selected.
        Importer.UpdateGeo()

    End Sub
#End Region

#Region "Buttons"

    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click
        ' The button is disabled because the event handlers call DoEvents, which could otherwise
        ' deliver a second click mid-import. Finally re-enables it even if a stage throws.
        Me.OkButton.Enabled = False
        Try
            ImportProcedure()
        Finally
            Me.OkButton.Enabled = True
        End Try
    End Sub

    Private Sub OptionsButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptionsButton.Click
        OptionPanel.Visible = Not OptionPanel.Visible
    End Sub


#End Region

#Region " Importer "

    ''' <summary>
    ''' WithEvents lets the Handles clauses below follow whichever instance is assigned.
    ''' </summary>
    Private WithEvents Importer As DatabaseSession

    Private Sub importer_readstream2(ByVal Message As String) Handles Importer.ReadStream2
        Me.LogBox.Items.Add(Message)
        ' DoEvents lets the list repaint while the import runs on the UI thread.
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub importer_readStream(ByVal Message As String) Handles Importer.ReadStream1
        Me.LogBox.Items.Add(Message)
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub importer_progress(ByVal Actual As Integer, ByVal Total As Integer, ByVal Message As String) Handles Importer.LogProgress
        ' Only the message is shown, not the Actual and Total counts.
        Me.GraphicLabel2.Text = Message
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub importer_logprogressx(ByVal Message As String) Handles Importer.LogProgressx
        Me.GraphicLabel2.Text = Message
        System.Windows.Forms.Application.DoEvents()
    End Sub

#End Region

End Class
