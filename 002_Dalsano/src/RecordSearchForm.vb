Imports Digital.Controls
Imports Digital.Database

Public Class RecordSearchForm
    ''' <summary>
    ''' One database connection shared by the whole form: Loader opens it, ReloadCombos and Search
    ''' each run a query on it, and Done closes it. Each new SQL call replaces the previous result
    ''' set, so every read loop has to finish before another query starts.
    ''' </summary>
    Private Db As New DBase

#Region " Global "

  ''' <summary>
  ''' Runs for each control the form asks to translate, and replaces the control's text with its
  ''' translated text.
  ''' </summary>
  Private Sub Translate(ByRef E As Control) Handles Me.OnTranslate
    E.Text = AppHelper.Translate(E.Text)
  End Sub

  ''' <summary>
  ''' Saves the grid's column order before the connection is released, so the order that
  ''' RestoreColumnOrder applies after each search is kept for next time.
  ''' </summary>
  Private Sub Done(ByVal E As Object, ByVal Q As FormClosedEventArgs) Handles Me.FormClosed
    AppHelper.SaveColumnOrder(Me, Grid)
    Db.CloseDb()
    ' Clearing the field after CloseDb means any later use of Db on this form fails.
    Db = Nothing
  End Sub

#End Region

#Region " Ini"

  Private Sub FormLoad(ByVal E As Object, ByVal Q As EventArgs) Handles Me.Load
    Loader()
  End Sub

#End Region

#Region " Actions "


  Private Sub FindButton_Click(ByVal E As Object, ByVal Q As EventArgs) Handles FindButton.Click
    Search()
  End Sub

  ''' <summary>
  ''' Opens the detail form for the single selected row, passing that row's code. Zero or several
  ''' selected rows only show a warning.
  ''' </summary>
  Private Sub Holes(ByVal E As Object, ByVal Q As EventArgs) Handles HoleButton.Click
    If Grid.SelectedRows.Count = 1 Then
      Dim Value As String
      Dim Form = New RecordDetailForm
      ' The code is read from a different grid column than the one the Map, Open and Lamps buttons
      ' use.
      Value = Grid.SelectedRows(0).Cells(StringTable.Resolve(-1070155029)).Value
      Form.CurrentCode = Value
      AppHelper.OpenChildForm(MdiParent, Form, False)
    Else
      AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070130359), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145))
    End If
  End Sub

  ''' <summary>
  ''' The form is created before the selection check, but it is only opened when both the selection
  ''' and the lookup succeed.
  ''' </summary>
  Private Sub Maps(ByVal E As Object, ByVal Q As EventArgs) Handles MapButton.Click

    Dim Form = New CemeteryMapForm

    If Grid.SelectedRows.Count = 1 Then
      Dim Value As String = Grid.SelectedRows(0).Cells(StringTable.Resolve(-1070170979)).Value
      ' The selected row's code is appended to a fixed query prefix, and GetItem returns a single
      ' value. For example, a code of 17 runs the prefix followed by "17".
      Dim Temp As String = StringTable.Resolve(-1070114478) & Value
      Value = Digital.Utils.Utils.GetItem(Temp)

      ' An empty result means the lookup found nothing, so a warning is shown instead of opening
      ' the map.
      If Value <> String.Empty Then
        ' CIntEx turns the looked-up string into the integer SelectedCode.
        Form.SelectedCode = Digital.Utils.Utils.CIntEx(Value)
        AppHelper.OpenChildForm(MdiParent, Form, True)
      Else
        AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070114378), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145))
      End If

    Else
      AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070130359), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145))
    End If

  End Sub

  ''' <summary>
  ''' Before opening the new form for the selected row, it closes every MDI child whose Name matches
  ''' the new form's Name.
  ''' </summary>
  Private Sub OpenButton_Click(ByVal E As Object, ByVal Q As EventArgs) Handles OpenButton.Click
    If Grid.SelectedRows.Count = 1 Then
      Dim Value As String
      Dim Form = New ConfigurationForm
      Dim Frms As Form
      For Each Frms In Me.MdiParent.MdiChildren
        If Frms.Name = Form.Name Then
          Frms.Close()
        End If
      Next
      Value = Grid.SelectedRows(0).Cells(StringTable.Resolve(-1070170979)).Value
      Form.CurrentCode = Value
      AppHelper.OpenChildForm(MdiParent, Form, False)
    Else
      AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070130359), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145))
    End If
  End Sub

  ''' <summary>
  ''' Closes any open child with the same form name before checking the selection. It then shows the
  ''' form only when a lookup built from the selected row's code returns a non-empty value.
  ''' </summary>
  Private Sub Lamps(ByVal E As Object, ByVal Q As EventArgs) Handles LampsButton.Click
    Dim Value As String
    Dim Form = New DetailForm
    AppHelper.CloseChildForm(MdiParent, Form.Name)

    If Grid.SelectedRows.Count = 1 Then
      Dim Temp As String = Grid.SelectedRows(0).Cells(StringTable.Resolve(-1070170979)).Value
      Dim Temp1 As String = StringTable.Resolve(-1070090666) & Temp
      Value = Digital.Utils.Utils.GetItem(Temp1)

      If Value <> String.Empty Then
        Form.CurrentCode = Value
        AppHelper.OpenChildForm(MdiParent, Form, False)
      Else
        AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070129085), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145))
      End If

    Else
      AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070130359), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145))
    End If

  End Sub

  ''' <summary>
  ''' Exports the grid's bound table. DirectCast throws if the DataSource is not a DataTable. An
  ''' empty grid only shows a warning.
  ''' </summary>
  Private Sub ExcelOnClick(ByVal E As Object, ByVal Q As EventArgs) Handles ExcelButton.Click
    If Grid.Rows.Count > 0 Then
      AppHelper.ExportDataTable(DirectCast(Grid.DataSource, DataTable))
    Else
      AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070077059), MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145))
    End If
  End Sub

  ''' <summary>
  ''' Runs whenever ComboBox2 changes, including when Loader sets its first SelectedIndex. It
  ''' rebuilds ComboBox4 to ComboBox7 from queries keyed on the selected item's Data.
  ''' </summary>
  Private Sub ReloadCombos(ByVal E As Object, ByVal Q As EventArgs) Handles ComboBox2.SelectedIndexChanged
    Dim Record As Integer
    Dim Info As ItemObject = DirectCast(ComboBox2.SelectedItem, ItemObject)

    ' Every dependent combo is cleared and given a blank first item, so index 0 always exists.
    ' When the chosen item is the blank one, nothing else is queried and only the blank item
    ' remains.
    ComboBox4.Items.Clear()
    ComboBox4.Items.Add(New ItemObject(String.Empty, String.Empty))
    Dim Temp As String
    If Info.Data <> String.Empty Then
      Temp = StringTable.Resolve(-1070088411) & Info.Data
      Db.SQL(Temp)
      ' Db.Rows gives the number of rows and MoveNext advances the cursor, so GetValue reads a
      ' different row on each pass. Each item shows one column and carries another as its Data.
      For Record = 0 To Db.Rows - 1
        ComboBox4.Items.Add(New ItemObject(Db.GetValue(StringTable.Resolve(-1070180190)), Db.GetValue(StringTable.Resolve(-1070170979))))
        Db.MoveNext()
      Next
      ComboBox4.SelectedIndex = 0
    End If

    ComboBox5.Items.Clear()
    ComboBox5.Items.Add(New ItemObject(String.Empty, String.Empty))
    If Info.Data <> String.Empty Then
      Temp = StringTable.Resolve(-1070088346) & Info.Data
      Db.SQL(Temp)
      For Record = 0 To Db.Rows - 1
        ComboBox5.Items.Add(New ItemObject(Db.GetValue(StringTable.Resolve(-1070180190)), Db.GetValue(StringTable.Resolve(-1070170979))))
        Db.MoveNext()
      Next
      ComboBox5.SelectedIndex = 0
    End If

    ComboBox6.Items.Clear()
    ComboBox6.Items.Add(New ItemObject(String.Empty, String.Empty))
    If Info.Data <> String.Empty Then
      Temp = StringTable.Resolve(-1070088229) & Info.Data
      Db.SQL(Temp)
      For Record = 0 To Db.Rows - 1
        ComboBox6.Items.Add(New ItemObject(Db.GetValue(StringTable.Resolve(-1070180190)), Db.GetValue(StringTable.Resolve(-1070170979))))
        Db.MoveNext()
      Next
      ComboBox6.SelectedIndex = 0
    End If

    ComboBox7.Items.Clear()
    ComboBox7.Items.Add(New ItemObject(String.Empty, String.Empty))
    If Info.Data <> String.Empty Then
      Temp = StringTable.Resolve(-1070088676) & Info.Data
      Db.SQL(Temp)
      For Record = 0 To Db.Rows - 1
        ComboBox7.Items.Add(New ItemObject(Db.GetValue(StringTable.Resolve(-1070180190)), Db.GetValue(StringTable.Resolve(-1070170979))))
        Db.MoveNext()
      Next
      ComboBox7.SelectedIndex = 0
    End If
  End Sub

  ''' <summary>
  ''' CellFormatting fires for each painted cell. Every row whose status column holds one particular
  ''' value gets a light salmon background. The DBNull check comes first so that a null cell is
  ''' never compared.
  ''' </summary>
  Private Sub Formats(ByVal E As Object, ByVal Q As DataGridViewCellFormattingEventArgs) Handles Grid.CellFormatting
    If Grid.Rows(Q.RowIndex).Cells(StringTable.Resolve(-1070179575)).Value IsNot DBNull.Value Then
      If Grid.Rows(Q.RowIndex).Cells(StringTable.Resolve(-1070179575)).Value = StringTable.Resolve(-1070178016) Then
        Grid.Rows(Q.RowIndex).DefaultCellStyle.BackColor = Color.LightSalmon
      End If
    End If
  End Sub

#End Region

#Region " Methods "

  ''' <summary>
  ''' Resets each filter control. A combo goes back to index 0, which is the blank item every combo
  ''' receives at load or reload, so each combo must hold at least one item.
  ''' </summary>
  Private Sub ClearControls()
    For Each E As Control In CtrlList
      If TypeOf E Is TextBox Then
        DirectCast(E, TextBox).Text = String.Empty
      End If
      If TypeOf E Is DateBox Then
        DirectCast(E, DateBox).DateValue = String.Empty
      End If
      If TypeOf E Is ComboBox Then
        DirectCast(E, ComboBox).SelectedIndex = 0
      End If
    Next
  End Sub

  ''' <summary>
  ''' Builds one query from a fixed head, adding one clause for each filter that has a value, and
  ''' runs it. It then binds the result to the grid and shows the row count.
  ''' </summary>
  Private Sub Search()

    Cursor.Current = Cursors.WaitCursor

    Dim Combo As ComboBox
    Dim Info As ItemObject
    Dim Value As String
    Dim Temp As String = StringTable.Resolve(-1070088611)

    ' Only controls in CtrlList become filters. Each control's Tag supplies the column name used
    ' in its clause.
    For Each E As Control In CtrlList

      If TypeOf E Is TextBox Then
        Value = DirectCast(E, TextBox).Text

        If Value <> String.Empty Then
          ' Text values are upper-cased and have one substring replaced. When the Tag contains a
          ' certain marker, an extra fragment is added before the closing fragment.
          Temp = Temp & StringTable.Resolve(-1070155807) & E.Tag & StringTable.Resolve(-1070114687) & UCase(Value).Replace(StringTable.Resolve(-1070176498), StringTable.Resolve(-1070174706)) & IIf(E.Tag.ToString.IndexOf(StringTable.Resolve(-1070177256)) <> -1, StringTable.Resolve(-1070114630), String.Empty) & StringTable.Resolve(-1070114638)
        End If

      End If

      If TypeOf E Is DateBox Then
        Value = DirectCast(E, DateBox).DateValue

        If Value <> String.Empty Then
          ' Date boxes with an empty DateValue add no clause.
          Temp = Temp & StringTable.Resolve(-1070155807) & E.Tag & StringTable.Resolve(-1070114687) & Value & StringTable.Resolve(-1070114638)
        End If

      End If

      If TypeOf E Is ComboBox Then
        Combo = DirectCast(E, ComboBox)
        Info = DirectCast(Combo.SelectedItem, ItemObject)

        ' A combo on its blank item has empty Data and adds no clause.
        If Info IsNot Nothing Then
          If Info.Data <> String.Empty Then
            ' The combo tagged with the status column uses a different comparison fragment than
            ' every other combo.
            Select Case Combo.Tag
              Case StringTable.Resolve(-1070179575)
                Temp = Temp & StringTable.Resolve(-1070155807) & Combo.Tag & StringTable.Resolve(-1070156246) & Info.Data & StringTable.Resolve(-1070114638)
              Case Else
                Temp = Temp & StringTable.Resolve(-1070155807) & Combo.Tag & StringTable.Resolve(-1070072077) & Info.Data & StringTable.Resolve(-1070173066)
            End Select
          End If
        End If

      End If

    Next

    ' The closing fragment is appended only after all filter clauses, so every clause sits between
    ' the query head and this ending.
    Temp += StringTable.Resolve(-1070090203)

    Db.FillSchema = False
    Db.SQL(Temp)
    ' Column order is restored after binding because loading the grid can reset the columns.
    AppHelper.LoadGridFromDatabase(Grid, Db)
    AppHelper.RestoreColumnOrder(Me, Grid)
    ' The translated label text has a placeholder replaced by Db.Rows. For example, 12 matching
    ' rows puts "12" in the label.
    GraphicLabel2.Text = AppHelper.Translate(StringTable.Resolve(-1070114606)).Replace(StringTable.Resolve(-1070160380), CStr(Db.Rows))

    Cursor.Current = Cursors.Arrow

  End Sub

  ''' <summary>
  ''' Opens the database first, because the ComboBox2 query below and every later query need an open
  ''' connection.
  ''' </summary>
  Private Sub Loader()
    Db.Start(Digital.ApplicationData.DbEnv)

    ' Each date box in CtrlList is given today's date and then cleared, so it starts empty.
    For Each E As Control In CtrlList
      If TypeOf E Is DateBox Then
        DirectCast(E, DateBox).DateValue = System.DateTime.Today
        DirectCast(E, DateBox).DateValue = String.Empty
      End If

    Next

    ' The four named date boxes go through the same set-then-clear sequence, whether or not they
    ' are in CtrlList.
    DateBox1.DateValue = Today.ToShortDateString
    DateBox2.DateValue = Today.ToShortDateString
    DateBox3.DateValue = Today.ToShortDateString
    DateBox4.DateValue = Today.ToShortDateString

    DateBox1.DateValue = String.Empty
    DateBox2.DateValue = String.Empty
    DateBox3.DateValue = String.Empty
    DateBox4.DateValue = String.Empty

    Dim Temp As String
    Dim Record As Integer

    ' ComboBox1 and ComboBox3 offer a blank item and two fixed choices. Each choice shows
    ' translated text and carries a fixed Data value.
    ComboBox1.Items.Add(New ItemObject(String.Empty, String.Empty))
    ComboBox1.Items.Add(New ItemObject(AppHelper.Translate(StringTable.Resolve(-1070090162)), StringTable.Resolve(-1070177820)))
    ComboBox1.Items.Add(New ItemObject(AppHelper.Translate(StringTable.Resolve(-1070119280)), StringTable.Resolve(-1070178016)))
    ComboBox1.SelectedIndex = 0

    ComboBox2.Items.Add(New ItemObject(String.Empty, String.Empty))
    Temp = StringTable.Resolve(-1070090117)
    Db.SQL(Temp)
    For Record = 0 To Db.Rows - 1
      ComboBox2.Items.Add(New ItemObject(Db.GetValue(StringTable.Resolve(-1070179558)), Db.GetValue(StringTable.Resolve(-1070170979))))
      Db.MoveNext()
    Next
    ' Setting this index raises SelectedIndexChanged, so ReloadCombos runs here with the blank
    ' item and resets ComboBox4 to ComboBox7.
    ComboBox2.SelectedIndex = 0

    ComboBox3.Items.Add(New ItemObject(String.Empty, String.Empty))
    ComboBox3.Items.Add(New ItemObject(AppHelper.Translate(StringTable.Resolve(-1070090162)), StringTable.Resolve(-1070177820)))
    ComboBox3.Items.Add(New ItemObject(AppHelper.Translate(StringTable.Resolve(-1070119280)), StringTable.Resolve(-1070178016)))
    ComboBox3.SelectedIndex = 0

    ' Each dependent combo gets a blank item at index 0, so ClearControls and Search can always
    ' select or read an item.
    ComboBox4.Items.Add(New ItemObject(String.Empty, String.Empty))
    ComboBox4.SelectedIndex = 0

    ComboBox5.Items.Add(New ItemObject(String.Empty, String.Empty))
    ComboBox5.SelectedIndex = 0

    ComboBox6.Items.Add(New ItemObject(String.Empty, String.Empty))
    ComboBox6.SelectedIndex = 0

    ComboBox7.Items.Add(New ItemObject(String.Empty, String.Empty))
    ComboBox7.SelectedIndex = 0
  End Sub

#End Region

End Class
