' Copies a set of rows from one year (and, on the first tab, one code) into another. There is one
' routine per tab of MainTabControl, and the execute button picks the one to run. Each routine
' follows the same order: reject identical source and target, refuse when GetItem reports rows
' already present at the target, ask for confirmation, fetch a base number, then read the source
' rows through a DBase cursor and insert one row per source row through ExecuteQuery. The mGrid
' value, filled by LoadPage on form load, is concatenated into every source query and into the
' optional follow-up statement, so it must be loaded before any routine runs.
Imports Digital
Imports Digital.Utils
Imports System.Data.SqlClient
Imports Digital.Database
Imports Digital.Controls
Imports Digital.Forms
Partial Public Class YearTransferForm

  ''' <summary>
  ''' Filled once in LoadPage from a GetItem lookup keyed by AppHelper.Settings.cp, then
  ''' concatenated into the combo query, each source select and each checkbox-driven statement.
  ''' </summary>
  Private mGrid As String

  ''' <summary>
  ''' Runs for each control the base form translates; the control is passed ByRef and its own Text
  ''' is replaced in place by the AppHelper.Translate result.
  ''' </summary>
  Private Sub SetTranslate(ByRef e As Control) Handles MyBase.OnTranslate
    e.Text = AppHelper.Translate(e.Text)
  End Sub

  Private Sub YearTransferForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
    LoadPage()
  End Sub

  Private Sub FrmButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.OnButtonClick
    Dim mButton As Button = sender
    ' Buttons are told apart by their Tag string, not by reference; a Tag matching neither
    ' resolved value does nothing.
    Select Case mButton.Tag

      Case StringTable.Resolve(-1070078832)
        ' The active tab picks the routine; an index outside 0 to 2 makes the run button do
        ' nothing.
        Select Case MainTabControl.SelectedIndex
          Case 0
            Execute()
          Case 1
            ExecuteMateriale()
          Case 2
            ExecuteMezzo()
        End Select

      Case StringTable.Resolve(-1070078838)
        Me.Close()

    End Select
  End Sub

  Private Sub Execute()

    ' Aborts only when both year and code match: copying year X code A into year X code B is
    ' allowed, as is copying code A from one year into the next.
    If SourceYearBox.Value = TargetYearBox.Value And SourceCodeCombo.SelectedIndex = TargetCodeCombo.SelectedIndex Then
      AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070078844), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145), New String() {})
      Exit Sub
    End If

    Dim mResult As Integer
    Dim mItems(2) As ItemObject
    mItems(0) = SourceCodeCombo.SelectedItem
    mItems(1) = TargetCodeCombo.SelectedItem
    Dim mSQLString As String = StringTable.Resolve(-1070078782) & TargetYearBox.Value & StringTable.Resolve(-1070109749) & mItems(1).Data
    ' Any positive count of rows already at the target year and code blocks the copy, so a second
    ' run into the same target is refused rather than duplicated.
    Dim mCountor As Integer = GetItem(mSQLString)
    If mCountor > 0 Then
      AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070078203), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145), New String() {})
      Exit Sub
    End If

    If AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070078114), MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, StringTable.Resolve(-1070078859), New String() {}) = MsgBoxResult.Cancel Then Exit Sub
    ' The wait cursor is set only after the user confirms; every later exit resets it to Arrow
    ' before showing its message.
    Me.Cursor = Cursors.WaitCursor

    mSQLString = StringTable.Resolve(-1070078064)
    ' Base number for the new rows' keys; 0 stops the copy here, before any connection is opened
    ' or any row written.
    mResult = CIntEx(GetItem(mSQLString))
    If mResult = 0 Then
      Me.Cursor = Cursors.Arrow
      AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070077990), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145), New String() {})
      Exit Sub
    End If

    Dim mDBase As New DBase
    mDBase.Start(ApplicationData.DbEnv)

    mSQLString = StringTable.Resolve(-1070078011) & mGrid & StringTable.Resolve(-1070078464) & SourceYearBox.Value & StringTable.Resolve(-1070109749) & mItems(0).Data & StringTable.Resolve(-1070114645)
    mDBase.SQL(mSQLString)
    ' Each source row becomes one insert keyed mResult + I, so with a base of 120 and three source
    ' rows the new keys are 121, 122 and 123; MoveNext at the end of each pass moves the cursor to
    ' the row the next pass reads.
    For I As Integer = 1 To mDBase.Rows
      mSQLString = StringTable.Resolve(-1070078415)
      mSQLString = mSQLString & StringTable.Resolve(-1070116269) & (mResult + I).ToString & StringTable.Resolve(-1070078229) & mItems(1).Data & StringTable.Resolve(-1070079722) & TargetYearBox.Value & StringTable.Resolve(-1070079653)
      mSQLString = mSQLString & StringTable.Resolve(-1070079530) & mDBase.GetValue(StringTable.Resolve(-1070170979)) & StringTable.Resolve(-1070174640)
      ExecuteQuery(mSQLString)
      mDBase.MoveNext()
    Next

    ' mResult is reused from here on: it now holds the number of rows copied, which the final
    ' message reports, not the base number.
    mResult = mDBase.Rows
    mDBase.CloseDb()
    mDBase = Nothing

    ' Optional extra statement scoped to mGrid and the source year and code, run only after the
    ' cursor is closed and every insert has been issued.
    If CopyCheckBox.Checked = True Then
      mSQLString = StringTable.Resolve(-1070079494) & mGrid & StringTable.Resolve(-1070078464) & SourceYearBox.Value & StringTable.Resolve(-1070109749) & mItems(0).Data
      ExecuteQuery(mSQLString)
    End If

    Me.Cursor = Cursors.Arrow
    AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070079942) & mResult.ToString & StringTable.Resolve(-1070079967), MsgBoxStyle.Information, StringTable.Resolve(-1070178145), New String() {})

  End Sub

  Private Sub ExecuteMateriale()

    ' Same flow as Execute with one value per side: ThirdTabBox selects the rows read, and
    ' SecondTabSourceBox is written into the new rows and checked for existing ones.
    If ThirdTabBox.Value = SecondTabSourceBox.Value Then
      AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070079927), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145), New String() {})
      Exit Sub
    End If

    Dim mResult As Integer
    Dim mSQLString As String = StringTable.Resolve(-1070079842) & SecondTabSourceBox.Value
    ' The count is taken for SecondTabSourceBox, the value the inserts write, so existing rows
    ' there block the copy.
    Dim mCountor As Integer = GetItem(mSQLString)
    If mCountor > 0 Then
      AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070078203), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145), New String() {})
      Exit Sub
    End If

    If AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070079780), MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, StringTable.Resolve(-1070078859), New String() {}) = MsgBoxResult.Cancel Then Exit Sub
    Me.Cursor = Cursors.WaitCursor

    mSQLString = StringTable.Resolve(-1070079207)
    mResult = CIntEx(GetItem(mSQLString))
    If mResult = 0 Then
      Me.Cursor = Cursors.Arrow
      AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070077990), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145), New String() {})
      Exit Sub
    End If

    Dim mDBase As New DBase
    mDBase.Start(ApplicationData.DbEnv)

    mSQLString = StringTable.Resolve(-1070079186) & mGrid & StringTable.Resolve(-1070078464) & ThirdTabBox.Value & StringTable.Resolve(-1070114645)
    mDBase.SQL(mSQLString)

    ' Keys again run upward from the base plus one, one per row read for ThirdTabBox.
    For I As Integer = 1 To mDBase.Rows
      mSQLString = StringTable.Resolve(-1070079116)
      mSQLString = mSQLString & StringTable.Resolve(-1070116269) & (mResult + I).ToString & StringTable.Resolve(-1070111757) & SecondTabSourceBox.Value & StringTable.Resolve(-1070079464)
      mSQLString = mSQLString & StringTable.Resolve(-1070079530) & mDBase.GetValue(StringTable.Resolve(-1070170979)) & StringTable.Resolve(-1070174640)
      ExecuteQuery(mSQLString)
      mDBase.MoveNext()
    Next

    mResult = mDBase.Rows
    mDBase.CloseDb()
    mDBase = Nothing

    ' Runs against ThirdTabBox, the side the rows were read from, only when the checkbox is
    ' ticked.
    If ThirdTabCheckBox.Checked = True Then
      mSQLString = StringTable.Resolve(-1070079329) & mGrid & StringTable.Resolve(-1070078464) & ThirdTabBox.Value
      ExecuteQuery(mSQLString)
    End If

    Me.Cursor = Cursors.Arrow
    AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070079942) & mResult.ToString & StringTable.Resolve(-1070079967), MsgBoxStyle.Information, StringTable.Resolve(-1070178145), New String() {})

  End Sub

  Private Sub ExecuteMezzo()

    ' Mirrors ExecuteMateriale for this tab: FifthTabBox selects the rows read, and FourthTabBox
    ' is written into each new row and checked for existing ones.
    If FifthTabBox.Value = FourthTabBox.Value Then
      AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070079927), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145), New String() {})
      Exit Sub
    End If

    Dim mResult As Integer
    Dim mSQLString As String = StringTable.Resolve(-1070079270) & FourthTabBox.Value
    Dim mCountor As Integer = GetItem(mSQLString)
    If mCountor > 0 Then
      AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070078203), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145), New String() {})
      Exit Sub
    End If

    If AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070076647), MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, StringTable.Resolve(-1070078859), New String() {}) = MsgBoxResult.Cancel Then Exit Sub
    Me.Cursor = Cursors.WaitCursor

    mSQLString = StringTable.Resolve(-1070076591)
    mResult = CIntEx(GetItem(mSQLString))
    If mResult = 0 Then
      Me.Cursor = Cursors.Arrow
      AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070077990), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145), New String() {})
      Exit Sub
    End If

    Dim mDBase As New DBase
    mDBase.Start(ApplicationData.DbEnv)

    mSQLString = StringTable.Resolve(-1070076569) & mGrid & StringTable.Resolve(-1070078464) & FifthTabBox.Value & StringTable.Resolve(-1070114645)
    mDBase.SQL(mSQLString)

    For I As Integer = 1 To mDBase.Rows
      mSQLString = StringTable.Resolve(-1070076498)
      mSQLString = mSQLString & StringTable.Resolve(-1070116269) & (mResult + I).ToString & StringTable.Resolve(-1070111757) & FourthTabBox.Value & StringTable.Resolve(-1070076849)
      mSQLString = mSQLString & StringTable.Resolve(-1070079530) & mDBase.GetValue(StringTable.Resolve(-1070170979)) & StringTable.Resolve(-1070174640)
      ExecuteQuery(mSQLString)
      mDBase.MoveNext()
    Next
    ' Rows is read before CloseDb so the reported count comes from the still-open cursor.
    mResult = mDBase.Rows
    mDBase.CloseDb()
    mDBase = Nothing

    If FifthTabCheckBox.Checked = True Then
      mSQLString = StringTable.Resolve(-1070076685) & mGrid & StringTable.Resolve(-1070078464) & FifthTabBox.Value
      ExecuteQuery(mSQLString)
    End If

    Me.Cursor = Cursors.Arrow
    AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070079942) & mResult.ToString & StringTable.Resolve(-1070079967), MsgBoxStyle.Information, StringTable.Resolve(-1070178145), New String() {})

  End Sub

  ''' <summary>
  ''' Must run before any copy routine because it fills mGrid; the Load handler calls it.
  ''' </summary>
  Private Sub LoadPage()

    Dim mSource As String = StringTable.Resolve(-1070076097) & AppHelper.Settings.cp & StringTable.Resolve(-1070176498)
    mGrid = GetItem(mSource)

    mSource = StringTable.Resolve(-1070107228) & mGrid & StringTable.Resolve(-1070076090)
    ' Both combos load the same query, so their indexes line up; Execute relies on this when it
    ' compares SelectedIndex values rather than the items themselves.
    SourceCodeCombo.LoadData(mSource)
    TargetCodeCombo.LoadData(mSource)

    ' Drops the first loaded entry from each list; this needs at least one entry, and setting
    ' SelectedIndex to 0 below needs at least one more left over.
    SourceCodeCombo.Items.RemoveAt(0)
    TargetCodeCombo.Items.RemoveAt(0)

    SourceCodeCombo.SelectedIndex = 0
    TargetCodeCombo.SelectedIndex = 0

    ' Every year box on all three tabs starts at the current year, and both combos sit at index 0,
    ' so each tab starts in the state its equality check refuses until the user changes a value.
    SourceYearBox.Value = Today.Year
    TargetYearBox.Value = Today.Year

    ThirdTabBox.Value = Today.Year
    SecondTabSourceBox.Value = Today.Year

    FifthTabBox.Value = Today.Year
    FourthTabBox.Value = Today.Year

  End Sub

End Class
