' Sets up a landscape print of table ANAGRA in small Arial fonts, hides four columns at startup,
' and prefills new records, which get their ID from the table's sequence on insert.
Imports Digital
Imports System
Imports System.Windows.Forms

Public Class PrintSetupForm

  Sub New()

    ' La chiamata è richiesta dalla finestra di progettazione.
    InitializeComponent()

    TableName = "ANAGRA"

    PrintOrientation = Print.Report.DocOrientation.Landscape
    FontTitleName = "Arial"
    FontTitleSize = 8
    FontBodyName = "Arial"
    FontBodySize = 6

  End Sub

  Private Sub TranslateControl(ByRef ctrl As Control) Handles Me.OnTranslate
    ctrl.Text = AppHelper.Translate(ctrl.Text)
  End Sub

  Private Sub HideUnusedColumn()
    Dim x, curx As Int32
    curx = 0
    For x = 0 To ColInfo.Count - 1

      Select Case ColInfo.Item(x).Tag
        Case "NOTE2_1", "DESSCHE", "COD_IMPO1", "NOTE"
          ColInfo.Item(x).Visible = False

      End Select
      ' Pos is set before the visibility check, so a hidden column shares the next column's start
      ' and takes no space; widths 58 then 29 give positions 0 and 20, as 58/2.9 is stored in an
      ' Int32.
      ColInfo.Item(x).Pos = curx

      If ColInfo.Item(x).Visible Then
        curx += ColInfo.Item(x).Width / 2.9
      End If

    Next
  End Sub

  Private Sub FrmBase_ChangeImpost(ByVal ini As Boolean) Handles Me.OnInsertModifyData
    If ini Then
      ' Relies on TableName having been set in the constructor.
      IdBox.Value = AppHelper.GetNextSequence(TableName)
    End If
  End Sub

  Private Sub FrmBase_NewData() Handles Me.OnNewData
    IdBox.Value = -1
    IdBox.ReadOnly = True
    CountBox.Value = Date.Today.Year
    PrintCheck.Checked = True
  End Sub

  Private Sub SetControls() Handles Me.OnSetControls
    StatusCombo.LoadData("SCHEDE")
    TypeCombo.LoadData("IMPOSTE")
  End Sub

  Private Sub FrmStartup(ByRef frmDaConf As Digital.Forms.FrmBase) Handles Me.OnFormStartup
    HideUnusedColumn()
  End Sub

End Class
