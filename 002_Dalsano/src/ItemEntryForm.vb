' Gives the form a resolved table name, shows a read-only key of -1 for new records, assigns the
' table's next sequence number on insert, and translates control captions.
Imports Digital
Public Class ItemEntryForm

    ''' <summary>
    ''' Costruttore
    ''' </summary>
    Public Sub New()

        Call InitializeComponent()

        Me.TableName = StringTable.Resolve(-1070308630)

    End Sub

    Private Sub Frm_OnInsertModifyData(ByVal Inserting As Boolean) Handles MyBase.OnInsertModifyData

        If Inserting Then

            ' Only inserts draw a sequence number, taken from the TableName set in the
            ' constructor.
            KeyNumberBox.Value = CStr(AppHelper.GetNextSequence(Me.TableName))

        End If

    End Sub

    Private Sub Frm_OnNewData() Handles MyBase.OnNewData

        ' The key stays -1 until an insert replaces it, and it is read-only so the user cannot
        ' type one.
        KeyNumberBox.Value = CStr(-1)
        KeyNumberBox.ReadOnly = True

    End Sub

    Private Sub Frm_OnTranslate(ByRef Ctrl As System.Windows.Forms.Control) Handles MyBase.OnTranslate

        Ctrl.Text = AppHelper.Translate(Ctrl.Text)

    End Sub

End Class
