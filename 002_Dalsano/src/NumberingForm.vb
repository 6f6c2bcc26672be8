''' <summary>
''' Edits records of the table named through StringTable. Control captions are translated through
''' AppHelper, and each insert takes its code from the table's sequence.
''' </summary>
Public Class NumberingForm
    Inherits Digital.Forms.FrmBase

    Public Sub New()
        MyBase.New()

        'Inizializzazione del designer
        InitializeComponent()

        'Assegna il nome alla tabella associata alla finestra.
        Me.TableName = StringTable.Resolve(-1070088922)
    End Sub

    Private Sub InsertModifyData(ByVal insert As Boolean) Handles MyBase.OnInsertModifyData
        If insert Then
            NumberBox1.Value = CStr(AppHelper.GetNextSequence(TableName))
        End If
    End Sub

    Private Sub NewData() Handles MyBase.OnNewData
        'Imposta il codice
        NumberBox1.Value = CStr(-1)

        ' The user cannot type the code, because it is replaced with the sequence value when the
        ' record is inserted.
        NumberBox1.ReadOnly = True
    End Sub


    Private Sub Translate(ByRef c As Control) Handles MyBase.OnTranslate
        c.Text = AppHelper.Translate(c.Text)
    End Sub

End Class
