#Region " Imports "

Imports Digital.Controls
Imports Digital.Database
Imports Digital.Utils

#End Region

Namespace Forms

  ''' <summary>
  ''' FormManager holds the shared routines that data-entry forms use. They build and toggle a
  ''' fixed-layout toolbar, show the form status, move values between tagged controls and a DBase
  ''' record, and check the user's access level against a configurable permission query. Each
  ''' control's Tag holds the name of its record field. Controls without a Tag are skipped by the
  ''' load, save and max-length routines.
  ''' </summary>
  Public Class FormManager

#Region " Constants "

    Public Const FormWidth As Integer = 773
    Public Const FormHeight As Integer = 488

    ''' <summary>
    ''' Form states passed to SetStatusForm. The FormStatus and StatusEnum enums reuse these values.
    ''' </summary>
    Public Const StatusRead As Integer = 0
    Public Const StatusNew As Integer = 1
    Public Const StatusModify As Integer = 2
    Public Const StatusFind As Integer = 3
    Public Const StatusGrid As Integer = 4

    ''' <summary>
    ''' Command ids. SetToolbar stores them in each toolbar item's Tag, and EnableToolbarButton maps
    ''' them back to item positions.
    ''' </summary>
    Public Const IdNew As Integer = 1
    Public Const IdDelete As Integer = 2
    Public Const IdModify As Integer = 3
    Public Const IdFind As Integer = 4
    Public Const IdMoveFirst As Integer = 6
    Public Const IdMovePrevious As Integer = 7
    Public Const IdMoveNext As Integer = 8
    Public Const IdMoveLast As Integer = 9
    Public Const IdGrid As Integer = 11
    Public Const IdRefresh As Integer = 12
    Public Const IdPrint As Integer = 13
    Public Const IdPreview As Integer = 14
    Public Const IdOk As Integer = 100
    Public Const IdCancel As Integer = 101
    Public Const IdHelp As Integer = 102

#End Region

#Region " Fields "

    ''' <summary>
    ''' Backing store for QueryPermission. GetAccessType reads it and fills its placeholders for
    ''' each call.
    ''' </summary>
    Private QueryAccess As String

#End Region

#Region " Form Functions "

    ''' <summary>
    ''' An empty TooltipText adds a separator instead of a button. ImgIndex and Tag are then
    ''' ignored, and the separator's Tag stays unset.
    ''' </summary>
    Public Sub SetToolbarItem(ByRef Tool As ToolStrip, ByVal TooltipText As String, ByVal ImgIndex As Integer, ByVal Tag As Integer)

      Dim U As New ToolStripMenuItem

      If TooltipText <> String.Empty Then
        ' Needs Tool.ImageList to be assigned first. SetToolbar does that before adding items.
        U.Image = Tool.ImageList.Images(ImgIndex)
        U.ToolTipText = TooltipText
        U.Tag = Tag
        Tool.Items.Add(U)
      Else
        Dim T As New ToolStripSeparator
        Tool.Items.Add(T)
      End If

    End Sub

    ''' <summary>
    ''' Item positions are fixed by this order. Buttons 0-3 come first, a separator at 4, buttons
    ''' 5-8, a separator at 9, then buttons 10-13. EnableToolbarButton hard-codes these indexes, so
    ''' any reordering here must be mirrored there.
    ''' </summary>
    Public Sub SetToolbar(ByVal Frm As Form, ByRef Tool As ToolStrip, ByRef Images As ImageList)

      Tool.ImageList = Images

      SetToolbarItem(Tool, ApplicationData.StringToolTip(0), 0, IdNew)
      SetToolbarItem(Tool, ApplicationData.StringToolTip(1), 1, IdDelete)
      SetToolbarItem(Tool, ApplicationData.StringToolTip(2), 2, IdModify)
      SetToolbarItem(Tool, ApplicationData.StringToolTip(3), 3, IdFind)
      SetToolbarItem(Tool, String.Empty, 0, 0)

      SetToolbarItem(Tool, ApplicationData.StringToolTip(4), 4, IdMoveFirst)
      SetToolbarItem(Tool, ApplicationData.StringToolTip(5), 5, IdMovePrevious)
      SetToolbarItem(Tool, ApplicationData.StringToolTip(6), 6, IdMoveNext)
      SetToolbarItem(Tool, ApplicationData.StringToolTip(7), 7, IdMoveLast)
      SetToolbarItem(Tool, String.Empty, 0, 0)

      SetToolbarItem(Tool, ApplicationData.StringToolTip(8), 8, IdGrid)
      SetToolbarItem(Tool, ApplicationData.StringToolTip(9), 9, IdRefresh)
      SetToolbarItem(Tool, ApplicationData.StringToolTip(10), 10, IdPrint)
      SetToolbarItem(Tool, ApplicationData.StringToolTip(11), 11, IdPreview)

    End Sub

    ''' <summary>
    ''' Properties common to most states are reset first, so the Select Case only overrides what
    ''' differs. Only StatusRead disables OK and swaps the exit caption. Because Status is a Byte, a
    ''' value outside 0-4 matches no case and keeps the label's previous text.
    ''' </summary>
    Public Sub SetStatusForm(ByRef GraphicLabel As Label, _
                             ByRef OkButton As Button, _
                             ByRef ExitButton As Button, _
                             ByVal Status As Byte)

      GraphicLabel.TextAlign = ContentAlignment.MiddleLeft
      OkButton.Enabled = True
      ExitButton.Text = ApplicationData.StringStatus(0)
      Select Case Status

        Case StatusRead
          GraphicLabel.ForeColor = Color.Black
          GraphicLabel.Text = ApplicationData.StringStatus(2)
          OkButton.Enabled = False
          ExitButton.Text = ApplicationData.StringStatus(1)

        Case StatusNew
          GraphicLabel.ForeColor = Color.Red
          GraphicLabel.Text = ApplicationData.StringStatus(3)

        Case StatusModify
          GraphicLabel.ForeColor = Color.Blue
          GraphicLabel.Text = ApplicationData.StringStatus(4)

        Case StatusFind
          GraphicLabel.ForeColor = Color.Black
          GraphicLabel.Text = ApplicationData.StringStatus(5)

        Case StatusGrid
          GraphicLabel.ForeColor = Color.Blue
          GraphicLabel.Text = ApplicationData.StringStatus(6)

      End Select

      ' The two leading spaces pad the left-aligned caption away from the label's edge. They are
      ' added on every call, so an unmatched status adds two more spaces to the existing text each
      ' time.
      GraphicLabel.Text = "  " & GraphicLabel.Text

    End Sub

    Public Sub FormStartup(ByRef Frm As Form, ByRef Lbl As Label)

      ' Substring(3) always drops exactly three characters, whatever PrefixForm's length. A
      ' nine-character name keeps its last six.
      If Frm.Name.StartsWith(PrefixForm) Then Lbl.Text = Frm.Name.Substring(3)

    End Sub

#End Region

#Region " General Controls Functions "

    ''' <summary>
    ''' Each control is offered to OnClear handlers first. A handler can set the ByRef Clear flag to
    ''' False to leave that control untouched.
    ''' </summary>
    Public Sub ClearControls(ByRef CtrlList As List(Of Control))

      Dim I As Integer
      For I = 0 To CtrlList.Count - 1

        Dim Ctrl As Windows.Forms.Control = CtrlList(I)

        'Send Event To Developer
        Dim Clear As Boolean = True
        RaiseEvent OnClear(Ctrl.Name, Clear)

        If Clear Then

          ' Dispatch is on the exact runtime class name, so a derived control whose class name is
          ' not listed here is skipped.
          Select Case Ctrl.GetType.Name

            Case ControlCode.TextBox, ControlCode.TextBoxEx
              With DirectCast(CtrlList(I), TextBox)
                .Text = String.Empty
              End With

            ' Only labels named with PrefixLabelDataCtrl are treated as data and blanked. Other
            ' labels keep their captions.
            Case ControlCode.LabelEx
              With DirectCast(CtrlList(I), LabelEx)
                If .Name.StartsWith(PrefixLabelDataCtrl) Then
                  .Text = String.Empty
                End If
              End With

            ' Combo boxes are reset to their first item rather than emptied. A combo with no items
            ' is left as it is.
            Case StringLookup.cw(-1593436175), ControlCode.ComboBox, ControlCode.ComboBoxEx
              With DirectCast(CtrlList(I), ComboBox)
                If .Items.Count > 0 Then
                  .SelectedItem = .Items(0)
                End If
              End With

            Case ControlCode.NumberBox
              With DirectCast(CtrlList(I), NumberBox)
                .Text = String.Empty
              End With

            Case ControlCode.ListBox
              With DirectCast(CtrlList(I), ListBox)
                .Items.Clear()
              End With

            Case ControlCode.CheckBox
              With DirectCast(CtrlList(I), CheckBox)
                .Checked = False
              End With

            Case ControlCode.CheckBoxEx
              With DirectCast(CtrlList(I), CheckBoxEx)
                .Checked = False
              End With

            Case ControlCode.DateBox
              ' Value is set before DateValue is emptied, so the box shows an empty date while its
              ' underlying value is today.
              With DirectCast(CtrlList(I), DateBox)
                .Value = DateTime.Today
                .DateValue = String.Empty
              End With

            Case ControlCode.DateBoxEx
              With DirectCast(CtrlList(I), DateTimeBox)
                .Value = Date.Now
                .DateValue = String.Empty
              End With

            Case ControlCode.TimeBox
              With DirectCast(CtrlList(I), TimeBox)
                .Value = String.Empty
              End With

          End Select

        End If
      Next

    End Sub

    ''' <summary>
    ''' This is the inverse of SetDataValue. It copies the current record's fields into the
    ''' controls. With zero rows it returns at once, so the controls keep whatever they showed
    ''' before.
    ''' </summary>
    Public Sub LoadDataValue(ByRef rs As DBase, ByVal CtrlList As List(Of Control))

      If rs.Rows = 0 Then
        Exit Sub
      End If

      Dim I As Integer
      For I = 0 To CtrlList.Count - 1

        Dim Ctrl As Windows.Forms.Control = CtrlList(I)

        If Ctrl.Tag Is Nothing OrElse Ctrl.Tag.ToString = String.Empty Then Continue For

        Select Case Ctrl.GetType.Name

          Case ControlCode.TextBox, ControlCode.TextBoxEx
            With DirectCast(Ctrl, TextBox)
              .Text = rs.GetValue(.Tag)
            End With

          ' The field value is compared with each item's ItemObject.Data, and the first match is
          ' selected. If no item matches, the previous selection stays. The cast to ItemObject
          ' expects every item to be one.
          Case StringLookup.cw(-1593436175), ControlCode.ComboBox, ControlCode.ComboBoxEx
            With DirectCast(Ctrl, ComboBox)
              For K As Integer = 0 To .Items.Count - 1

                Dim ID As ItemObject = .Items(K)
                Dim Value As String = ID.Data

                If Value = rs.GetValue(.Tag) Then
                  .SelectedItem = ID
                  Exit For
                End If
              Next
            End With

          Case ControlCode.CheckBox, ControlCode.CheckBoxEx
            With DirectCast(Ctrl, CheckBox)
              ' Only a value equal to FieldValue.CheckYes checks the box. Any other value,
              ' including an empty one, unchecks it.
              Select Case rs.GetValue(.Tag)
                Case FieldValue.CheckYes
                  .Checked = True
                Case Else
                  .Checked = False
              End Select
            End With

          Case ControlCode.NumberBox
            With DirectCast(Ctrl, NumberBox)
              .Value = rs.GetValue(.Tag)
            End With

          Case ControlCode.DateBox
            With DirectCast(Ctrl, DateBox)
              .DateValue = rs.GetValue(.Tag)
            End With

          Case ControlCode.DateBoxEx
            With DirectCast(Ctrl, DateTimeBox)
              .DateValue = rs.GetValue(.Tag)
            End With

          Case ControlCode.TimeBox
            With DirectCast(Ctrl, TimeBox)
              .Value = rs.GetValue(.Tag)
            End With

          Case ControlCode.LabelEx
            With DirectCast(Ctrl, LabelEx)
              ' A lookup label shows a description instead of the raw field. It runs SELECT
              ' LookupValue FROM Table WHERE LookupCode = value, with single quotes in the value
              ' doubled. If Table is set but LookupCode is empty, the label is left unchanged.
              If .Table <> String.Empty And .LookupCode <> String.Empty Then
                Dim Field As String = .Tag
                If Not rs.IsField(Field) Then
                  ' When the tagged field is not in the record and the tag starts with this
                  ' prefix, the first two characters are stripped and the shorter name is tried.
                  ' If that also fails, the label keeps its text.
                  If Field.StartsWith(StringLookup.cw(-1593436938)) Then Field = Field.Substring(2)
                End If
                If rs.IsField(Field) Then
                  .Text = Utils.Utils.GetItem([Select] + .LookupValue + [From] + .Table + _
                              [Where] + .LookupCode + Equal + Replace(rs.GetValue(Field), "'", "''") + _
                              SingleQuote)
                End If
              End If
              If .Table = String.Empty Then
                .Text = rs.GetValue(.Tag)
              End If
            End With

        End Select
      Next

    End Sub

    ''' <summary>
    ''' Writes control contents back into the record's fields through rs.SetValue, keyed by each
    ''' control's Tag. Call it before saving. Control types not listed here are not written.
    ''' </summary>
    Public Sub SetDataValue(ByRef rs As DBase, ByVal CtrlList As List(Of Control))

      Dim I As Integer
      For I = 0 To CtrlList.Count - 1

        Dim Ctrl As Windows.Forms.Control = CtrlList(I)

        If Ctrl.Tag Is Nothing OrElse Ctrl.Tag.ToString = String.Empty Then Continue For

        Select Case Ctrl.GetType.Name

          Case ControlCode.TextBox, ControlCode.TextBoxEx
            With DirectCast(Ctrl, TextBox)
              ' Text is trimmed, so leading and trailing spaces are never stored.
              rs.SetValue(.Tag, .Text.Trim)
            End With

          Case StringLookup.cw(-1593436175), ControlCode.ComboBox, ControlCode.ComboBoxEx
            With DirectCast(Ctrl, ComboBox)
              Dim ID As ItemObject = .SelectedItem
              ' With nothing selected, the field is not written and keeps its previous record
              ' value.
              If ID Is Nothing Then
                Continue For
              End If
              rs.SetValue(.Tag, ID.Data)
            End With

          Case ControlCode.CheckBox, ControlCode.CheckBoxEx
            With DirectCast(Ctrl, CheckBox)
              If .Checked Then
                rs.SetValue(.Tag, FieldValue.CheckYes)
              Else
                rs.SetValue(.Tag, FieldValue.CheckNo)
              End If
            End With

          Case ControlCode.NumberBox
            With DirectCast(Ctrl, NumberBox)
              rs.SetValue(.Tag, .Value)
            End With

          Case ControlCode.DateBox
            With DirectCast(Ctrl, DateBox)
              ' NumericValue decides whether a date was entered. A filled box stores Value
              ' formatted with FieldFormat.Date, and an empty box stores an empty string.
              If .NumericValue <> String.Empty Then
                rs.SetValue(.Tag, Format(.Value, FieldFormat.Date))
              Else
                rs.SetValue(.Tag, String.Empty)
              End If
            End With

          Case ControlCode.DateBoxEx
            With DirectCast(Ctrl, DateTimeBox)
              If .DateValue <> String.Empty Then
                rs.SetValue(.Tag, .DateValue)
              Else
                rs.SetValue(.Tag, String.Empty)
              End If
            End With

          Case ControlCode.TimeBox
            With DirectCast(Ctrl, TimeBox)
              ' The TimeBox writes its Text here, whereas LoadDataValue fills its Value.
              rs.SetValue(.Tag, .Text)
            End With

          Case ControlCode.NumericBox, ControlCode.LabelEx
            ' These controls are written only when their name starts with this prefix. Otherwise
            ' they are display-only.
            If Ctrl.Name.StartsWith(StringLookup.cw(-1593437017)) Then
              rs.SetValue(Ctrl.Tag, Ctrl.Text)
            End If

        End Select
      Next

    End Sub

    ''' <summary>
    ''' Limits text input to the field sizes reported by rs.Size. The TypeOf tests also match
    ''' derived text boxes, but NumberBox is excluded.
    ''' </summary>
    Public Sub SetMaxLength(ByVal rs As DBase, ByVal CtrlList As List(Of Control))

      For I As Integer = 0 To CtrlList.Count - 1
        If (TypeOf CtrlList(I) Is TextBox And TypeOf CtrlList(I) IsNot NumberBox) Then
          With DirectCast(CtrlList(I), TextBox)
            If .Tag Is Nothing OrElse .Tag.ToString = String.Empty Then Continue For
            Dim Size As Integer = rs.Size(.Tag)
            ' A positive size becomes MaxLength. A size of 0 raises a critical message naming the
            ' field, but only when rs.FillSchema is set. A negative size is ignored.
            If Size > 0 Then
              .MaxLength = Size
            ElseIf Size = 0 Then
              If rs.FillSchema Then
                MsgBox(ErrorField1 & .Tag & ErrorField2, MsgBoxStyle.Critical, StringLookup.cw(-1593437074))
              End If
            End If
          End With
        End If
      Next

    End Sub

#End Region

#Region " Toolbar Functions "

    ''' <summary>
    ''' Maps a command id to a toolbar position as laid out by SetToolbar. For example, IdMoveFirst
    ''' (6) is item 5 because the separator at position 4 precedes it. Ids without a case are
    ''' ignored.
    ''' </summary>
    Public Sub EnableToolbarButton(ByVal Tool As ToolStrip, _
                                   ByVal Index As Integer, ByVal Flag As Boolean)

      Select Case Index

        Case IdNew
          Tool.Items(0).Enabled = Flag

        Case IdDelete
          Tool.Items(1).Enabled = Flag

        Case IdModify
          Tool.Items(2).Enabled = Flag

        Case IdFind
          Tool.Items(3).Enabled = Flag

        Case IdMoveFirst
          Tool.Items(5).Enabled = Flag

        Case IdMovePrevious
          Tool.Items(6).Enabled = Flag

        Case IdMoveNext
          Tool.Items(7).Enabled = Flag

        Case IdMoveLast
          Tool.Items(8).Enabled = Flag

        Case IdGrid
          Tool.Items(10).Enabled = Flag

        Case IdRefresh
          Tool.Items(11).Enabled = Flag

        Case IdPrint
          Tool.Items(12).Enabled = Flag

        Case IdPreview
          Tool.Items(13).Enabled = Flag

      End Select

    End Sub

    Public Sub EnableToolbar(ByVal Tool As ToolStrip, _
                             ByVal OkButton As Button, ByVal Flag As Boolean)

      ' Separators have no Tag, so they pass 0, which matches no case. Every command button is set
      ' to Flag.
      For Each But As ToolStripItem In Tool.Items
        EnableToolbarButton(Tool, But.Tag, Flag)
      Next
      ' OK is the opposite of the toolbar. While editing, the toolbar is off and OK is on.
      OkButton.Enabled = Not Flag

    End Sub

#End Region

#Region " Screen Management "

    ''' <summary>
    ''' Makes the data controls editable or read-only. OnEnable handlers can veto each control
    ''' through the ByRef Enable flag.
    ''' </summary>
    Public Sub EnableFormControls(ByVal CtrlList As List(Of Control), _
                                  ByVal Flag As Boolean)

      For I As Integer = 0 To CtrlList.Count - 1

        Dim Ctrl As Windows.Forms.Control = CtrlList(I)

        'Send Event To Developer
        Dim Enable As Boolean = True
        RaiseEvent OnEnable(Ctrl.Name, Enable)

        If Enable Then

          Select Case Ctrl.GetType.Name

            Case ControlCode.TextBox, ControlCode.TextBoxEx
              With DirectCast(Ctrl, TextBox)
                .ReadOnly = Not Flag
                ' Read-only text boxes are given a white background so locked fields keep the same
                ' look as editable ones.
                If Not Flag Then
                  .BackColor = Color.White
                End If
              End With

            Case ControlCode.Button, ControlCode.ButtonEx
              With DirectCast(Ctrl, Button)
                ' Only buttons named with PrefixButtonFind follow Flag. Other buttons are not
                ' touched.
                If .Name.StartsWith(PrefixButtonFind) Then
                  .Enabled = Flag
                End If
              End With

            Case StringLookup.cw(-1593436175), ControlCode.ComboBox, ControlCode.ComboBoxEx
              With DirectCast(Ctrl, ComboBox)
                ' A combo with an empty Tag is not bound to a field and is left in its current
                ' state.
                If .Tag = String.Empty Then Continue For
                .Enabled = Flag
                If Not Flag Then
                  .BackColor = Color.White
                End If
              End With

            Case ControlCode.NumberBox
              With DirectCast(Ctrl, NumberBox)
                .ReadOnly = Not Flag
              End With

            Case ControlCode.ListBox
              With DirectCast(Ctrl, ListBox)
                .Enabled = Flag
              End With

            Case ControlCode.DateBox
              With DirectCast(Ctrl, DateBox)
                .Enabled = Flag
              End With

            Case ControlCode.DateBoxEx
              With DirectCast(Ctrl, DateTimeBox)
                .Enabled = Flag
              End With

            Case ControlCode.CheckBox
              With DirectCast(Ctrl, CheckBox)
                ' AutoCheck is used instead of Enabled, so a locked check box stays fully readable
                ' but ignores clicks.
                .AutoCheck = Flag
              End With

            Case ControlCode.CheckBoxEx
              With DirectCast(Ctrl, CheckBoxEx)
                .AutoCheck = Flag
              End With

            Case ControlCode.TimeBox
              With DirectCast(Ctrl, TimeBox)
                .Enabled = Flag
              End With

          End Select

        End If

      Next

    End Sub

    ''' <summary>
    ''' Returns, in list order, the controls marked as part of the primary key. Plain TextBox and
    ''' CheckBox controls are never included because their cases are absent.
    ''' </summary>
    Public Function GetPrimaryControls(ByVal CtrlList As List(Of Control)) As List(Of Control)

      Dim C As New List(Of System.Windows.Forms.Control)
      For I As Integer = 0 To CtrlList.Count - 1
        Select Case TypeName(CtrlList(I))
          Case ControlCode.TextBoxEx
            With DirectCast(CtrlList(I), TextBoxEx)
              If .PrimaryKey Then
                C.Add(DirectCast(CtrlList(I), TextBoxEx))
              End If
            End With
          Case ControlCode.NumberBox
            With DirectCast(CtrlList(I), NumberBox)
              If .PrimaryKey Then
                C.Add(DirectCast(CtrlList(I), NumberBox))
              End If
            End With
          Case ControlCode.ComboBox, ControlCode.ComboBoxEx
            ' Both combo class names reach this case, but only a ComboBoxEx is cast and checked
            ' for PrimaryKey.
            If Not TypeOf CtrlList(I) Is ComboBoxEx Then Continue For
            With DirectCast(CtrlList(I), ComboBoxEx)
              If .PrimaryKey Then
                C.Add(DirectCast(CtrlList(I), ComboBoxEx))
              End If
            End With
          Case ControlCode.DateBox
            With DirectCast(CtrlList(I), DateBox)
              If .PrimaryKey Then
                C.Add(DirectCast(CtrlList(I), DateBox))
              End If
            End With
          Case ControlCode.DateBoxEx
            With DirectCast(CtrlList(I), DateTimeBox)
              If .PrimaryKey Then
                C.Add(DirectCast(CtrlList(I), DateTimeBox))
              End If
            End With
          Case ControlCode.CheckBoxEx
            With DirectCast(CtrlList(I), CheckBoxEx)
              If .PrimaryKey Then
                C.Add(DirectCast(CtrlList(I), CheckBoxEx))
              End If
            End With
        End Select
      Next
      Return C

    End Function

#End Region

#Region " Properties "

    ''' <summary>
    ''' Get or set Access query.
    ''' </summary>
    ''' <value>select access from permission where level = '%user%' and module = '%module%'</value>
    Public Property QueryPermission() As String
      Get
        ' The value is a query template. GetAccessType replaces SearchUser and SearchModule in it
        ' before running it.
        Return QueryAccess
      End Get
      Set(ByVal value As String)
        QueryAccess = value
      End Set
    End Property

#End Region

#Region " Enums "

    ''' <summary>
    ''' FormNotSet is -1, and the four real levels run from 0 to 3 in increasing rights. The aliases
    ''' below map the level names used by individual forms onto these values.
    ''' </summary>
    Public Enum FormAccess
      FormNotSet = -1
      FormNoAccess
      FormReadOnly
      FormReadWrite
      FormFullControl
      ' The names the program's forms use for the same levels.
      Nessuno = FormNoAccess
      [ReadOnly] = FormReadOnly
      Read = FormReadOnly
      RO = FormReadOnly
      View = FormReadOnly
      OnlyView = FormReadOnly
      Query = FormReadOnly
      SelezioneDati = FormReadOnly
      Write = FormReadWrite
      OnlyIns = FormReadWrite
      Operational = FormReadWrite
    End Enum

    ''' <summary>The status constants as the forms name them.</summary>
    Public Enum FormStatus
      ''' <summary>
      ''' Viewer and Delete share StatusRead, so a form in either state is displayed read-only.
      ''' </summary>
      Viewer = StatusRead
      Delete = StatusRead
      Insert = StatusNew
      Modify = StatusModify
    End Enum

    Public Enum StatusEnum
      None = StatusRead
    End Enum

    Public Enum Buttons
      Find = IdFind
    End Enum

#End Region

#Region " Other Functions "

    ''' <summary>
    ''' Return access type.
    ''' </summary>
    ''' <value>For NON developers, if ModuleName is not specified in the View_Access, return FormFullControl</value>
    Public Function GetAccessType(ByVal ModuleName As String) As FormAccess

      'Always return  an access type for developer
      If Utils.Utils.IsDesignTime Then
        ' In design time the query is never run, so designers always see the form with full
        ' rights.
        Return FormAccess.FormFullControl
      End If

      ' With no permission query configured, every module gets full control.
      If QueryAccess = String.Empty Then
        Return FormAccess.FormFullControl
      End If

      Dim AccessType As FormAccess
      Dim Query As String = QueryAccess

      ' User and module names have their single quotes doubled before being placed in the query.
      Query = Query.Replace(SearchUser, Replace(ApplicationData.User, "'", "''"))
      Query = Query.Replace(SearchModule, Replace(ModuleName, "'", "''"))
      Dim Access As String = Utils.Utils.GetItem(Query)
      ' An empty result becomes FormForbidden, which the Select below turns into FormFullControl.
      ' A module missing from the permission data is therefore fully open.
      If Access = String.Empty Then
        Access = FormForbidden
      End If

      ' A result matching none of these constants leaves AccessType at its default of 0, which is
      ' FormNoAccess.
      Select Case Access
        Case FormNoAccess : AccessType = FormAccess.FormNoAccess
        Case FormReadOnly : AccessType = FormAccess.FormReadOnly
        Case FormReadWrite : AccessType = FormAccess.FormReadWrite
        Case FormForbidden : AccessType = FormAccess.FormFullControl
      End Select

      Return AccessType

    End Function

    ''' <summary>
    ''' Returns whether the current level allows the requested one, and reports denials through
    ''' OnMsgBox instead of showing them. For example, a current FormReadWrite with a request of
    ''' FormReadOnly returns True. The same current level with a request of FormFullControl raises
    ''' message 9 and returns False.
    ''' </summary>
    Public Function CheckAccess(ByVal CurrentAccessType As FormAccess, ByVal AccessTypeRequest As FormAccess) As Boolean

      Select Case CurrentAccessType

        Case FormAccess.FormNoAccess
          RaiseEvent OnMsgBox(ApplicationData.Messages(7), MsgBoxStyle.Critical, ApplicationData.Messages(6))
          Return False

        Case FormAccess.FormReadOnly
          ' Any request other than FormReadOnly is refused here, including a request for
          ' FormNoAccess.
          If AccessTypeRequest <> FormAccess.FormReadOnly Then
            RaiseEvent OnMsgBox(ApplicationData.Messages(8), MsgBoxStyle.Exclamation, ApplicationData.Messages(6))
            Return False
          Else
            Return True
          End If

        Case FormAccess.FormReadWrite
          If AccessTypeRequest = FormAccess.FormFullControl Then
            RaiseEvent OnMsgBox(ApplicationData.Messages(9), MsgBoxStyle.Exclamation, ApplicationData.Messages(6))
            Return False
          Else
            Return True
          End If

        Case FormAccess.FormFullControl
          Return True

      End Select
      ' Reached only for levels without a case, such as FormNotSet. Nothing converts to False, and
      ' no message is raised.
      Return Nothing

    End Function

#End Region

#Region " Events "

    ''' <summary>
    ''' The ByRef flags let a handler cancel the clear or enable step for one named control.
    ''' </summary>
    Public Delegate Sub ClearControlHandler(ByVal ControlName As String, ByRef Clear As Boolean)
    Public Delegate Sub EnableControlHandler(ByVal ControlName As String, ByRef Enable As Boolean)
    ''' <summary>
    ''' Handlers receive the prompt, style and title that CheckAccess would display, and decide how
    ''' to show them.
    ''' </summary>
    Public Delegate Sub MessageBoxHandler(ByRef Prompt As String, ByRef Buttons As MsgBoxStyle, ByRef Title As String)

    Public Event OnClear As ClearControlHandler
    Public Event OnEnable As EnableControlHandler
    Public Event OnMsgBox As MessageBoxHandler

#End Region

  End Class

End Namespace
