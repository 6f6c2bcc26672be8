' A text box for times typed as four digits "HHmm" and shown as "HH:mm" once focus leaves.
' KeyPress lets only digits and backspace through. FocusOut splits the text into HourPart and
' MinutePart, caps minutes at 59 and formats the time; GotFocus rebuilds the bare digits from
' those two fields for editing. Value reads and writes the same two fields, so it reflects the
' last FocusOut or Value assignment rather than digits still being typed. ChangeByCode is raised
' around each write the control makes itself.
Imports System.Windows.Forms

Namespace Controls
    Public Class TimeBox : Inherits TextBox
        Private ChangeByCode As Boolean
        Private PreviousText As String
        Private HourPart As String
        Private MinutePart As String

        Private Sub TimeBox_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Me.KeyPress
            Dim EntryAllow As Boolean = True
            ' Every character except digits and backspace (code 8) is swallowed.
            If (e.KeyChar < "0" Or e.KeyChar > "9") And Asc(e.KeyChar) <> 8 Then EntryAllow = False

            PreviousText = Me.Text

            e.Handled = Not EntryAllow
        End Sub

        Private Sub TimeBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.TextChanged
            If ChangeByCode Then Return
        End Sub

        Private Sub TimeBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
            ChangeByCode = True
            If HourPart <> String.Empty And MinutePart <> String.Empty Then
                ' Example: HourPart "9" and MinutePart "5" give "0905".
                Me.Text = Format(CInt(HourPart), "00") & Format(CInt(MinutePart), "00")
            Else
                Me.Text = String.Empty
            End If
            ChangeByCode = False
        End Sub

        Private Sub TimeBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
            FocusOut()
        End Sub

        Public Sub FocusOut()
            ChangeByCode = True
            If Me.Text <> String.Empty Then
                Try
                    ' Text shorter than four characters makes Substring throw, so input such as
                    ' "930" clears the control.
                    HourPart = Me.Text.Substring(0, 2)
                    MinutePart = Me.Text.Substring(2, 2)
                    ' Example: "0975" becomes "09:59".
                    If CInt(MinutePart) > 59 Then MinutePart = "59"
                    ' Hours outside 0 to 23 make CDate fail, so "2530" clears the control and both
                    ' parts.
                    Me.Text = Format(CDate(HourPart & ":" & MinutePart), "HH:mm")
                Catch ex As Exception
                    HourPart = String.Empty
                    MinutePart = String.Empty
                    Me.Text = String.Empty
                End Try
            Else
                HourPart = String.Empty
                MinutePart = String.Empty
            End If
            ChangeByCode = False
            PreviousText = Me.Text
        End Sub

        Public Property Value() As String
            Get
                ' Pads both parts to two digits, e.g. "9" and "5" give "09:05".
                If HourPart <> String.Empty And MinutePart <> String.Empty Then
                    Return Format(CInt(HourPart), "00") & ":" & Format(CInt(MinutePart), "00")
                Else
                    Return String.Empty
                End If
            End Get
            Set(ByVal value As String)
                ChangeByCode = True
                ' Clears everything first, so a value that fails to parse leaves the control and
                ' both parts empty, and the swallowed exception leaves no other sign.
                HourPart = String.Empty
                MinutePart = String.Empty
                Me.Text = String.Empty
                Try
                    If value <> String.Empty Then
                        Me.Text = Format(CDate(value), "HH:mm")
                        Dim T As Date = CDate(value)
                        ' The parts are stored unpadded, e.g. "9"; padding is applied when they
                        ' are read.
                        HourPart = CStr(T.Hour)
                        MinutePart = CStr(T.Minute)
                    End If
                Catch ex As Exception

                End Try
                ChangeByCode = False
            End Set
        End Property

    End Class
End Namespace
