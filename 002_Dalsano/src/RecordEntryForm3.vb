''' <summary>
''' Sets up the form for records of table anagcf1. A new record gets a read-only placeholder key of
''' -1 and today's date in all three date boxes. The real key is taken from the table's sequence
''' only when inserting. The code combo loads from mastri1. Setting CurrentCode limits the selection
''' to the listed codvoce values.
''' </summary>
Public Class RecordEntryForm3

    Sub New()

        InitializeComponent()

        TableName = "anagcf1"

    End Sub

    Private Sub Translate(ByRef sender As System.Windows.Forms.Control) Handles Me.OnTranslate

        sender.Text = AppHelper.Translate(sender.Text)

    End Sub

    Private Sub InsertModifyData(ByVal insertMode As Boolean) Handles Me.OnInsertModifyData

        If insertMode Then
            ' The sequence is drawn only on insert, replacing the -1 set by OnNewRecord, so a
            ' modify keeps the record's existing key.
            KeyNumberBox.Value = CStr(AppHelper.GetNextSequence(TableName))
        End If

    End Sub

    Private Sub OnNewRecord() Handles Me.OnNewData

        KeyNumberBox.Value = -1
        KeyNumberBox.ReadOnly = True
        FirstDateBox.Value = Today
        SecondDateBox.Value = Today
        ThirdDateBox.Value = Today

    End Sub

    Private Sub CustomSetControls() Handles Me.OnSetControls

        'code tipo mastro
        CodeComboBox.LoadData("mastri1")

    End Sub

    ''' <summary>
    ''' Text placed verbatim inside a SQL IN (...). Nothing or an empty string means no filter.
    ''' </summary>
    Private fixedCodes As String

    Private Sub BeginSelectionSearch(ByRef strSel As String) Handles Me.OnCustomInit

        If fixedCodes <> String.Empty Then
            ' Overwrites any incoming strSel rather than appending to it. For example, "'A','B'"
            ' gives " AND codvoce IN ('A','B')".
            strSel = " AND codvoce IN (" & fixedCodes & ")"
        End If

    End Sub

#Region "Handling of multiselection controls (to be inserted in every Psf form)"
    ''' <summary>
    ''' Get and Set are asymmetric: reading returns the current record's codanag, while writing only
    ''' stores the codvoce filter list.
    ''' </summary>
    Public Property CurrentCode() As String

        Get
            Return RecordSet.GetValue("codanag")
        End Get
        Set(ByVal Value As String)
            fixedCodes = Value
        End Set

    End Property
#End Region

End Class
