''' <summary>
''' Options of the order generation (Frm801, RecordGenerationForm): the working year, whether to
''' leave out orders already repeated in that year (NoRepeat), and the confirmation date of the new
''' orders: Selection 1 keeps each source order's day and month in the chosen year, Selection 2
''' uses DateSelected.
''' </summary>
Public Class GenerationOptionsDialog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The constructor bounds YearSelected to 1900 through 9999 and starts it at the current year.
    ''' </summary>
    Private WithEvents YearBox As New NumericUpDown
    Private WithEvents NoRepeatBox As New CheckBox
    Private WithEvents SourceDateOption As New RadioButton
    ''' <summary>
    ''' Has no text of its own; the DateBox placed beside it serves as its label.
    ''' </summary>
    Private WithEvents FixedDateOption As New RadioButton
    Private WithEvents DateBox As New DateTimePicker
    Private WithEvents OkButton As New Button
    Private WithEvents CancelButton_ As New Button

    ''' <summary>
    ''' The source-date option starts checked, so OK with no changes gives Selection 1 and leaves
    ''' DateBox disabled.
    ''' </summary>
    Public Sub New()
        Me.Size = New Size(330, 220)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.MinimizeBox = False
        Me.MaximizeBox = False
        YearBox.Minimum = 1900
        YearBox.Maximum = 9999
        YearBox.Value = Today.Year
        YearBox.Location = New Point(10, 10)
        NoRepeatBox.Text = "No repeat"
        NoRepeatBox.Location = New Point(10, 40)
        NoRepeatBox.AutoSize = True
        SourceDateOption.Text = "DataConferma"
        SourceDateOption.Location = New Point(10, 70)
        SourceDateOption.AutoSize = True
        SourceDateOption.Checked = True
        FixedDateOption.Location = New Point(10, 100)
        FixedDateOption.Width = 20
        DateBox.Format = DateTimePickerFormat.Short
        DateBox.Location = New Point(35, 98)
        DateBox.Enabled = False
        OkButton.Text = "OK"
        ' DialogResult lets the buttons close the modal dialog without click handlers;
        ' AcceptButton and CancelButton map Enter and Escape to them.
        OkButton.DialogResult = DialogResult.OK
        OkButton.Location = New Point(150, 145)
        CancelButton_.Text = "Annulla"
        CancelButton_.DialogResult = DialogResult.Cancel
        CancelButton_.Location = New Point(230, 145)
        Me.Controls.AddRange(New Control() {YearBox, NoRepeatBox, SourceDateOption, FixedDateOption, DateBox, OkButton, CancelButton_})
        Me.AcceptButton = OkButton
        Me.CancelButton = CancelButton_
    End Sub

    ''' <summary>
    ''' Checking the other option unchecks this one, which disables DateBox again.
    ''' </summary>
    Private Sub FixedDateOption_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FixedDateOption.CheckedChanged
        DateBox.Enabled = FixedDateOption.Checked
    End Sub

    Public ReadOnly Property YearSelected() As Integer
        Get
            Return CInt(YearBox.Value)
        End Get
    End Property

    Public ReadOnly Property NoRepeat() As Boolean
        Get
            Return NoRepeatBox.Checked
        End Get
    End Property

    Public ReadOnly Property Selection() As Integer
        Get
            ' IIf returns Object, converted to Integer on return: 2 when the fixed-date option is
            ' checked, else 1.
            Return IIf(FixedDateOption.Checked, 2, 1)
        End Get
    End Property

    Public ReadOnly Property DateSelected() As Date
        Get
            ' .Date drops any time of day the picker holds, giving midnight of the chosen day.
            Return DateBox.Value.Date
        End Get
    End Property

End Class
