' Lists the places that can be assigned and the active TIM_TIT records, then rebuilds one TIM_TIT
' record per active record for the chosen start and end dates. FormInit loads both lists into the
' shared db object at form load. GenerateSchede walks db's TIM_TIT rows and writes through a
' second connection, Ris. It also assigns the checked places to DET_DEF rows and updates the
' PRI_COR counters. Values must be set before the form loads, because its text becomes the WHERE
' clause of the TIM_TIT query.
Imports Digital
Imports Digital.Utils.Utils

Public Class MoneyBatchForm

  ''' <summary>
  ''' Shared between FormInit and GenerateSchede: after loading it still holds the TIM_TIT result,
  ''' which is the set of rows the generation loop walks.
  ''' </summary>
  Private db As Database.DBase
  ''' <summary>
  ''' Raw SQL condition inserted after WHERE in FormInit, so it must hold a complete, valid
  ''' expression.
  ''' </summary>
  Private var As String

  Public Sub New()
    db = New Database.DBase

    'This call is required by the Windows Form Designer.
    Me.InitializeComponent()

  End Sub

  Private Sub FrmTranslate(ByRef sender As Control) Handles MyBase.OnTranslate
    sender.Text = AppHelper.Translate(sender.Text)
  End Sub

  Private Sub FrmLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    FormInit()
  End Sub

  Private Sub CreateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateButton.Click
    ' The button stays disabled while the loop calls DoEvents, which prevents a second click from
    ' starting a nested run. Finally re-enables it even if generation throws.
    Me.CreateButton.Enabled = False
    Try
      GenerateSchede()
    Finally
      Me.CreateButton.Enabled = True
    End Try
  End Sub


  Private Sub MoneyListView_OnColumnAdding(ByRef Sender As ColumnHeader) Handles MoneyListView.OnColumnAdding
    AppHelper.ApplyHeaderSettings(Sender)
  End Sub

  Private Sub GenerateSchede()
    Dim _Index As Integer
    Dim _DataContrattoI, _DataContrattoF As Integer
    Dim _CheckDigit As Integer
    Dim _TipoPosto As Integer
    Dim _IntestazioneE, _IntestazioneEP As Integer
    Dim _IntestazioneD As Integer
    Dim Ris As Database.DBase
    Dim _Codice As String
    Dim _Query As String
    Dim PostiDaLiberare As String = String.Empty
    Dim Index As Integer

    If MoneyListView.CheckedItems.Count = 0 Then
      AppHelper.ShowFormattedMessage("Non è stato selezionato nessun Posto", MsgBoxStyle.Exclamation, Me.Text)
      Exit Sub
    End If

    If DateBox1.Text.Trim = String.Empty Or DateBox2.Text.Trim = String.Empty Then
      AppHelper.ShowFormattedMessage("Data Inizio o Fine Contrato non Validata", MsgBoxStyle.Exclamation, Me.Text)
      Exit Sub
    End If

    ' Answering No returns before anything is deleted or written; %1 shows the number of rows that
    ' will be regenerated.
    If AppHelper.ShowFormattedMessage("Attenzioni stà per iniziare un aggiornamento che coinvolge" & vbCrLf & "%1 concessioni, sei sicuro di voler cambiare", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Me.Text, CStr(db.Rows), CStr(DateBox1.Value.Year)) = MsgBoxResult.No Then Exit Sub

    Cursor.Current = Cursors.WaitCursor

    Ris = New Database.DBase
    Ris.Start(ApplicationData.DbEnv)
    ' Every existing TIM_TIT row is removed before the new set is written.
    _Query = "Delete from " & Database.Bridge.TIM_TIT.Table
    Ris.SQL(_Query)

    For Index = 0 To MoneyListView.CheckedItems.Count - 1
      PostiDaLiberare &= MoneyListView.CheckedItems(Index).Text & "#"
    Next
    ' Drops the trailing "#". The empty-selection check above guarantees the string is not empty
    ' here.
    PostiDaLiberare = PostiDaLiberare.Substring(0, PostiDaLiberare.Length - 1)

    _Query = "Select " & Database.Bridge.DET_PIA.ColumnName(Database.Bridge.DET_PIA.TDP_TIPO) & " from " & Database.Bridge.DET_PIA.Table & " where " & Database.Bridge.DET_PIA.ColumnName(Database.Bridge.DET_PIA.TDP_DEFAULT) & "<> 0"
    _TipoPosto = CInt(GetItem(_Query))
    _Query = "Select Max(" & Database.Bridge.TIM_TIT.COD_ARE & ") from " & Database.Bridge.TIM_TIT.Table
    _IntestazioneE = CIntEx(GetItem(_Query))

    _DataContrattoI = DateBox1.Value.Year
    _IntestazioneD = AppHelper.GetOrCreateId(_DataContrattoI)
    _DataContrattoF = DateBox2.Value.Year
    _IntestazioneEP = AppHelper.GetNextNumber(_DataContrattoF, Database.Bridge.TIM_TIT.Table)

    db.MoveFirst()

    ' Generate TIM_TIT
    For _Index = 1 To db.Rows
      Ris.NewRecord()

      ' Numbers run on from the maximum read above: a maximum of 40 with 3 rows gives 41, 42 and
      ' 43.
      Ris.SetValue(Database.Bridge.TIM_TIT.COD_ARE, CStr(_IntestazioneE + _Index))
      Ris.SetValue(Database.Bridge.TIM_TIT.DCO_CON, CStr(_DataContrattoI))
      Ris.SetValue(Database.Bridge.TIM_TIT.COD_CON, CStr(_IntestazioneD + _Index - 1))
      Ris.SetValue(Database.Bridge.TIM_TIT.DCO_FIN, CStr(_DataContrattoF))
      Ris.SetValue(Database.Bridge.TIM_TIT.COD_FIG, CStr(_IntestazioneEP + _Index - 1))
      ' Builds a 12-digit code from five zero-padded parts: the current row's 3-digit COD_ARE, a
      ' 2-digit year, a 2-digit month, a 3-digit sequence and a 2-digit place type. A part that
      ' overflows its width makes the code longer.
      _Codice = Format(CInt(db.GetValue(Database.Bridge.TIM_TIT.COD_ARE)), "000") & Format(CInt(Today.Year.ToString.Substring(2)), "00") & Format(Today.Month, "00") & Format(_IntestazioneE + _Index, "000") & Format(_TipoPosto, "00")
      ' The remainder is at most 92, so it always fits two digits; a remainder of 7 is appended as
      ' "07".
      _CheckDigit = CInt(CLng(_Codice) Mod 93)
      _Codice &= _CheckDigit.ToString("00")
      Ris.SetValue(Database.Bridge.TIM_TIT.COD_CTR, _Codice)
      Ris.SetValue("TIM_TIT_INI", CStr(DateBox1.Value))
      Ris.SetValue("TIM_TIT_FIN", CStr(DateBox2.Value))
      Ris.SetValue(Database.Bridge.TIM_TIT.COD_CTC, String.Empty)
      Ris.SetValue(Database.Bridge.TIM_TIT.COD_MAT, String.Empty)
      Ris.SetValue(Database.Bridge.TIM_TIT.COD_PRC, db.GetValue(Database.Bridge.TIM_TIT.COD_ARE))

      Ris.UpdateRecord(Database.Bridge.TIM_TIT.Table)

      ' Doubling the single quotes keeps each place name a valid SQL literal. Only DET_DEF rows
      ' with TDD_STS = 1 and an empty NTR_TAB match, and the update sets TDD_STS to 0, so a row
      ' changed once is not matched again.
      For Each sPosto As String In PostiDaLiberare.Split("#"c)
        Dim sq As String = "UPDATE " & Database.Bridge.DET_DEF.Table & " SET TDD_STS = 0, COD_CTR = " & _IntestazioneE + _Index & ", NTR_TAB = '" & sPosto.Replace("'", "''") & "', COD_CTC = " & db.GetValue(Database.Bridge.TIM_COD.TAB_ID) & " WHERE TDD_STS = 1 AND NTR_TAB = ''"
        ExecuteQuery(sq)
      Next

      ' Advancing after the writes keeps the GetValue calls above reading the row that matches
      ' _Index.
      db.MoveNext()

      GraphicLabel2.Text = AppHelper.Translate("(%1/%2)Schede create su").Replace("%1", _Index.ToString).Replace("%2", CStr(db.Rows))

      ' Lets the progress label repaint during the long loop.
      Application.DoEvents()
    Next

    'Aggiornamento della Tabella delle Pratiche
    _Query = "UPDATE " & Database.Bridge.PRI_COR.Table & " SET NMR_UCO = " & _IntestazioneD + _Index - 1 & ", CAP_INI = " & _DataContrattoI
    ExecuteQuery(_Query)

    GraphicLabel2.Text = String.Empty
    AppHelper.ShowFormattedMessage("Creazione terminata con SUCCESSO", MsgBoxStyle.Information, Me.Text)

    Cursor.Current = Cursors.Arrow

  End Sub

  Private Sub FormInit()
    db.Start(ApplicationData.DbEnv)
    Cursor.Current = Cursors.WaitCursor

    'Load Destinazioni
    Dim _Query As String = "SELECT * FROM " & Database.Bridge.DET_DEF.Table & " Where " & Database.Bridge.DET_DEF.ColumnName(Database.Bridge.DET_DEF.TDD_STS) & " = 0"
    db.SQL(_Query)
    MoneyListView.DataSource(db.GetDataTable)

    'Load Serpente
    _Query = "SELECT * FROM " & Database.Bridge.TIM_TIT.Table & " WHERE " & var & " ORDER BY " & Database.Bridge.TIM_TIT.COD_CTR

    db.SQL(_Query)

    AppHelper.LoadGridFromDatabase(Grid, db)
    GraphicLabel2.Text = db.Rows & " Concessioni Attive"

    DateBox1.Value = Date.Today
    DateBox2.Value = Date.Today
    ' Generation is only possible when the query built from Values returned rows.
    CreateButton.Enabled = Grid.Rows.Count > 0

    Cursor.Current = Cursors.Arrow
  End Sub

  ''' <summary>
  ''' The caller sets this to the SQL condition that selects which TIM_TIT records are loaded.
  ''' </summary>
  Public Property Values() As String
    Get
      Return var
    End Get
    Set(ByVal value As String)
      var = value
    End Set
  End Property

End Class
