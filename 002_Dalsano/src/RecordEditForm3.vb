''' <summary>
''' Edit form for rows of SL_TEMA, where handlers for the base form's events fill the id, load the
''' type list and translate the controls' text.
''' </summary>
Public Class RecordEditForm3

    Public Sub New()
        Me.InitializeComponent()
        ' Source table (for data manipulation)
        Me.TableName = "SL_TEMA"
    End Sub

#Region "CORE Form"

    Private Sub RecordEditForm3_InsertModifyData(ByVal NewData As Boolean) Handles MyBase.OnInsertModifyData
        If NewData Then
            ' Nustatyti numerio parametrà (jei buvo autoiùkvietimas)
            Me.IdNumberBox.Value = CStr(AppHelper.GetNextSequence(Me.TableName))
        End If
    End Sub

    Private Sub RecordEditForm3_NewData() Handles MyBase.OnNewData
        ' -1 marks a record not yet saved, and the real id is set only on insert, so the box stays
        ' read-only.
        Me.IdNumberBox.Value = CStr(-1)
        Me.IdNumberBox.ReadOnly = True
    End Sub

    Private Sub RecordEditForm3_SetControls() Handles MyBase.OnSetControls
        Me.TypeComboBox.LoadData("SL_TEMOS_GRUPES")
    End Sub

    Private Sub RecordEditForm3_Translate(ByRef control As System.Windows.Forms.Control) Handles MyBase.OnTranslate
        ' Replaces the passed control's text with its translation.
        control.Text = AppHelper.Translate(control.Text)
    End Sub

#End Region

End Class
