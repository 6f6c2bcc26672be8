Imports Digital.Utils

Partial Public Class ConcessionListForm
    Inherits Digital.Forms.FrmBase

    Private WithEvents CaptionLabel23 As System.Windows.Forms.Label
    ''' <summary>
    ''' DropDown, SecondDropDown and ThirdDropDown are each filled by LoadData with a query ending
    ''' in the record's stored key, then selected with SelectItemByData on that key. This happens in
    ''' OnLoadData and again after a linked form returns a new code.
    ''' </summary>
    Friend WithEvents DropDown As Digital.Controls.DropDownEx
    Friend WithEvents SecondDropDown As Digital.Controls.DropDownEx
    ''' <summary>
    ''' FirstLink opens ConfigurationForm and refreshes SecondDropDown. SecondLink and ThirdLink
    ''' share llbLinkRegistry, which tells them apart by Name, opens DataEntryForm4 and refreshes
    ''' DropDown or ThirdDropDown.
    ''' </summary>
    Friend WithEvents FirstLink As System.Windows.Forms.LinkLabel
    Friend WithEvents SecondLink As System.Windows.Forms.LinkLabel
    Friend WithEvents ContextMenu As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' Every menu item is routed to mnuOnLvwComposizione, which converts the item's Tag with CInt
    ''' for HandleMenuAction, so a non-numeric Tag makes the click throw.
    ''' </summary>
    Friend WithEvents FirstMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' FourthMenuItem and SeventhMenuItem are disabled in OnSetControls when the form has read-only
    ''' access, and nothing shown enables them again.
    ''' </summary>
    Friend WithEvents FourthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FifthMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The four text boxes receive codes from DatabaseMaintenance.BuildTextCode in LoadDefaults,
    ''' each passed together with one date box.
    ''' </summary>
    Private WithEvents FirstTextBox As Digital.Controls.TextBoxEx
    Private WithEvents SecondTextBox As Digital.Controls.TextBoxEx
    Private WithEvents ThirdTextBox As Digital.Controls.TextBoxEx
    Private WithEvents FourthTextBox As Digital.Controls.TextBoxEx
    Friend WithEvents Images As System.Windows.Forms.ImageList
    Friend WithEvents ThirdLink As System.Windows.Forms.LinkLabel
    Friend WithEvents ThirdDropDown As Digital.Controls.DropDownEx
    ''' <summary>
    ''' ConfirmButton is enabled in OnLoadData only when rs has rows, and disabled in OnNewData and
    ''' OnPrepareToModify. Its click calls ShowContextMenu with Nothing instead of mouse arguments.
    ''' </summary>
    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
    Friend WithEvents FirstTab As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The four list views are cleared on load and on new, then refilled by LoadRelatedData. All
    ''' their columns go through AppHelper.ApplyHeaderSettings.
    ''' </summary>
    Friend WithEvents FirstListView As Digital.Controls.ListViewEx
    Friend WithEvents FirstListMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FirstSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SecondTab As System.Windows.Forms.TabPage
    Friend WithEvents FirstGroupBox As System.Windows.Forms.GroupBox
    Private WithEvents FifthTextBox As Digital.Controls.TextBoxEx
    Private WithEvents FirstCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents DateBox As Digital.Controls.DateBox
    Private WithEvents SecondCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents FirstNumberBox As Digital.Controls.NumberBox
    Private WithEvents ThirdCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents SecondSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SeventhMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents FourthCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents SecondNumberBox As Digital.Controls.NumberBox
    Friend WithEvents ThirdTab As System.Windows.Forms.TabPage
    Friend WithEvents SecondListView As Digital.Controls.ListViewEx
    Friend WithEvents ThirdSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EighthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondGroupBox As System.Windows.Forms.GroupBox
    Private WithEvents FifthCaptionLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' OptionCheckBox starts checked for every new record.
    ''' </summary>
    Friend WithEvents OptionCheckBox As System.Windows.Forms.CheckBox
    Private WithEvents SixthCaptionLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' SeventhCaptionLabel, NinthCaptionLabel and EleventhCaptionLabel are emptied before each
    ''' load. When a record exists, each shows a record value passed through CDblEx, formatted and
    ''' suffixed.
    ''' </summary>
    Private WithEvents SeventhCaptionLabel As System.Windows.Forms.Label
    Private WithEvents EighthCaptionLabel As System.Windows.Forms.Label
    Private WithEvents NinthCaptionLabel As System.Windows.Forms.Label
    Private WithEvents TenthCaptionLabel As System.Windows.Forms.Label
    Private WithEvents EleventhCaptionLabel As System.Windows.Forms.Label
    Private WithEvents TwelfthCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionTextBox As Digital.Controls.TextBoxEx
    Friend WithEvents MainGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents FirstComboBox As Digital.Controls.ComboBoxEx
    Friend WithEvents CaptionLabel13 As System.Windows.Forms.Label
    Friend WithEvents LowerTabControl As System.Windows.Forms.TabControl
    Friend WithEvents FourthTab As System.Windows.Forms.TabPage
    Friend WithEvents ThirdListView As Digital.Controls.ListViewEx
    Friend WithEvents FifthTab As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Explorer shows a tree built from two tables joined by a DataRelation. Selecting a node fills
    ''' its list, and double-clicking a row opens ConfigurationForm or RecordDetailForm depending on
    ''' the level loaded last.
    ''' </summary>
    Friend WithEvents Explorer As Digital.CompoundControls.ExplorerView
    Friend WithEvents SixthTab As System.Windows.Forms.TabPage
    Friend WithEvents FourthListView As Digital.Controls.ListViewEx
    Friend WithEvents ThirdGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents SecondDateBox As Digital.Controls.DateBox
    Friend WithEvents CaptionLabel14 As System.Windows.Forms.Label
    Friend WithEvents ThirdDateBox As Digital.Controls.DateBox
    ''' <summary>
    ''' FourthDateBox is ThirdDateBox plus a whole number of years looked up for the period chosen
    ''' in FourthComboBox. With ThirdDateBox at 15 March 2020 and a looked-up value of 3, it becomes
    ''' 15 March 2023.
    ''' </summary>
    Friend WithEvents FourthDateBox As Digital.Controls.DateBox
    Friend WithEvents CaptionLabel15 As System.Windows.Forms.Label
    Friend WithEvents CaptionLabel16 As System.Windows.Forms.Label
    ''' <summary>
    ''' Changing SecondComboBox repeats the FourthDateBox calculation, using FourthComboBox's
    ''' selection rather than its own.
    ''' </summary>
    Friend WithEvents SecondComboBox As Digital.Controls.ComboBoxEx
    Friend WithEvents ThirdComboBox As Digital.Controls.ComboBoxEx
    Friend WithEvents CaptionLabel17 As System.Windows.Forms.Label
    Friend WithEvents UpperTabControl As System.Windows.Forms.TabControl
    Friend WithEvents SeventhTab As System.Windows.Forms.TabPage
    Friend WithEvents FourthGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents CaptionLabel18 As System.Windows.Forms.Label
    Friend WithEvents FifthDateBox As Digital.Controls.DateBox
    Friend WithEvents CaptionLabel19 As System.Windows.Forms.Label
    Friend WithEvents FifthGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents CaptionLabel20 As System.Windows.Forms.Label
    Friend WithEvents SixthDateBox As Digital.Controls.DateBox
    Friend WithEvents CaptionLabel21 As System.Windows.Forms.Label
    Friend WithEvents SixthGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents SeventhDateBox As Digital.Controls.DateBox
    Friend WithEvents CaptionLabel22 As System.Windows.Forms.Label
    Friend WithEvents SeventhGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents EighthDateBox As Digital.Controls.DateBox
    Friend WithEvents CaptionLabel24 As System.Windows.Forms.Label
    Friend WithEvents CaptionLabel25 As System.Windows.Forms.Label
    Friend WithEvents EighthTab As System.Windows.Forms.TabPage
    Friend WithEvents EighthGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents NinthDateBox As Digital.Controls.DateBox
    Friend WithEvents CaptionLabel26 As System.Windows.Forms.Label
    Friend WithEvents CaptionLabel27 As System.Windows.Forms.Label
    Friend WithEvents NinthTab As System.Windows.Forms.TabPage
    Friend WithEvents NinthGroupBox As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' FourthComboBox is also reached through the read-only property cbxPeriodicitaApprovazione,
    ''' and both names refer to this same control.
    ''' </summary>
    Friend WithEvents FourthComboBox As Digital.Controls.ComboBoxEx
    Friend WithEvents CaptionLabel28 As System.Windows.Forms.Label
    Friend WithEvents SecondCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ThirdNumberBox As Digital.Controls.NumberBox
    Friend WithEvents CaptionLabel29 As System.Windows.Forms.Label
    Friend WithEvents FifthComboBox As Digital.Controls.ComboBoxEx
    Friend WithEvents CaptionLabel30 As System.Windows.Forms.Label
    Friend WithEvents SixthComboBox As Digital.Controls.ComboBoxEx
    ''' <summary>
    ''' After LoadData the first item is removed with RemoveAt(0), so a query that returns no items
    ''' makes OnSetControls throw there.
    ''' </summary>
    Friend WithEvents SeventhComboBox As Digital.Controls.ComboBoxEx
    Friend WithEvents CaptionLabel31 As System.Windows.Forms.Label
    Friend WithEvents CaptionLabel32 As System.Windows.Forms.Label
    Friend WithEvents CaptionLabel33 As System.Windows.Forms.Label
    ''' <summary>
    ''' FourthNumberBox holds the record code. OnNewData sets it to -1 and makes it read-only, and
    ''' LoadDefaults replaces it with the next table sequence when inserting.
    ''' </summary>
    Friend WithEvents FourthNumberBox As Digital.Controls.NumberBox
    Friend WithEvents SecondMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThirdMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SixthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NinthMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Only clicks on the form's own surface reach here, not clicks on its child controls.
    ''' </summary>
    Private Sub HandleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        ' ShowContextMenu is reached from this click, from Explorer node clicks with their own
        ' mouse arguments, and from ConfirmButton with Nothing, so it receives both kinds of e.
        ShowContextMenu(e)
    End Sub
    ''' <summary>
    ''' Each control's text is replaced by its translation as the form initialises.
    ''' </summary>
    Private Sub ApplySpelling(ByRef iControl As Control) Handles Me.OnTranslate
        ' Translate receives whatever Text the control holds at this moment, and its result
        ' overwrites that Text.
        iControl.Text = AppHelper.Translate(iControl.Text)
    End Sub
    ''' <summary>
    ''' Runs on OnCustomInit, which sets the load condition. When a current code is set, the incoming value is
    ''' replaced outright, not prefixed: it becomes a resolved fixed text followed by the code. An
    ''' empty code leaves the value as it came.
    ''' </summary>
    Private Sub ApplyPrefix(ByRef iValue As String) Handles Me.OnCustomInit
        ' In Visual Basic a Nothing string compares equal to String.Empty, so a code that was
        ' never set also leaves iValue unchanged.
        If _currentCode <> String.Empty Then
            ' Because iValue is ByRef, the code raising OnCustomInit sees this new text
            ' afterwards. With a current code of 42 the result is the resolved text followed
            ' directly by 42, with no separator added here.
            iValue = StringTable.Resolve(-1070120016) & _currentCode
        End If
    End Sub
    ''' <summary>
    ''' Runs on delete (OnDelete). Four statements are built by appending the current record's value
    ''' of one field to four resolved texts, and they run one after another in this order. The field
    ''' is read again for each statement, so each uses whatever RecordSet holds at that moment.
    ''' iResult is neither read nor set here.
    ''' </summary>
    Private Sub RunSetupQueries(ByRef iResult As Boolean) Handles Me.OnDelete

        Dim iQuery As String = String.Empty

        ' The record value is appended directly after each resolved text, and all four statements
        ' read the same resolved field name. With a value of 17, each statement is its own text
        ' followed by 17.
        iQuery = StringTable.Resolve(-1070123238) + RecordSet.GetValue(StringTable.Resolve(-1070170979))
        Utils.ExecuteQuery(iQuery)

        ' Nothing here catches exceptions, so if one ExecuteQuery call throws, the statements
        ' after it do not run and earlier ones are not undone by this method.
        iQuery = StringTable.Resolve(-1070123175) + RecordSet.GetValue(StringTable.Resolve(-1070170979))
        Utils.ExecuteQuery(iQuery)

        iQuery = StringTable.Resolve(-1070123164) + RecordSet.GetValue(StringTable.Resolve(-1070170979))
        Utils.ExecuteQuery(iQuery)
        iQuery = StringTable.Resolve(-1070123103) + RecordSet.GetValue(StringTable.Resolve(-1070170979))
        Utils.ExecuteQuery(iQuery)

    End Sub
    ''' <summary>
    ''' Runs on insert or modify (OnInsertModifyData); iResult is True for an insert. Nothing changes unless iResult is True.
    ''' </summary>
    Private Sub LoadDefaults(ByVal iResult As Boolean) Handles Me.OnInsertModifyData

        ' On insert, the -1 that OnNewData put in FourthNumberBox is replaced by the next sequence
        ' number. On modify this method leaves the code and the four text boxes untouched.
        If iResult Then

            ' The new code is the next sequence number for this form's table, stored as text.
            FourthNumberBox.Value = CStr(AppHelper.GetNextSequence(Me.TableName))

            ' All four boxes get codes built with the same resolved third argument. Only the box
            ' and the second argument differ.
            DatabaseMaintenance.BuildTextCode(FirstTextBox, EighthDateBox, StringTable.Resolve(-1070183642))

            ' The pairs in call order are FirstTextBox with EighthDateBox, FourthTextBox with
            ' SeventhDateBox, ThirdTextBox with SixthDateBox and SecondTextBox with FifthDateBox.
            DatabaseMaintenance.BuildTextCode(FourthTextBox, SeventhDateBox, StringTable.Resolve(-1070183642))

            DatabaseMaintenance.BuildTextCode(ThirdTextBox, SixthDateBox, StringTable.Resolve(-1070183642))

            ' OnNewData sets EighthDateBox, SeventhDateBox, SixthDateBox and FifthDateBox to
            ' today's short date, so a new record that keeps those dates passes today with each
            ' box.
            DatabaseMaintenance.BuildTextCode(SecondTextBox, FifthDateBox, StringTable.Resolve(-1070183642))
        End If

    End Sub
End Class
