''' <summary>
''' Provides a text box for entering dates. KeyPress filters what can be typed. When focus leaves,
''' the text is expanded into a separated date and cleared if it does not parse. When focus returns,
''' the separators are stripped so the user edits bare digits. GetDate and SetDate convert between
''' the box text and date strings through CDate.
''' </summary>
Public NotInheritable Class DateTextBox
    Inherits TextBox

    Private autoFormat As Boolean

    Private Sub TextBoxGotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.GotFocus
        CType(sender, TextBox).Text = CType(sender, TextBox).Text.Replace(StringTable.Resolve(-1070177868), String.Empty)
    End Sub

    Private Sub TextBoxKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' Key code 8 is backspace, so it always passes. Any other character outside the range
        ' bounded by the two looked-up characters is swallowed.
        If ((e.KeyChar < StringTable.Resolve(-1070177876) Or e.KeyChar > StringTable.Resolve(-1070177884)) And (Asc(e.KeyChar) <> 8)) Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBoxLostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.LostFocus
        Dim year As Integer
        Dim parsedDate As Date
        Dim dateText As String
        Dim ex As Exception
        dateText = CType(sender, TextBox).Text
        ' Eight characters are split 2+2+rest around the separator. With six, the last two are a
        ' year. Any other length clears the text.
        Select Case dateText.Length
            Case 8
                dateText = dateText.Substring(0, 2) & StringTable.Resolve(-1070177868) & dateText.Substring(2, 2) & StringTable.Resolve(-1070177868) & dateText.Substring(4)
            Case 6
                If Not Integer.TryParse(dateText.Substring(4), year) Then
                    dateText = String.Empty
                Else
                dateText = dateText.Substring(0, 2) & StringTable.Resolve(-1070177868) & dateText.Substring(2, 2) & StringTable.Resolve(-1070177868)
                ' Two-digit years below the current year minus 2000 get one prefix and the rest
                ' another. In 2024, for example, 15 is below 24.
                If year < Today.Year - 2000 Then
                    dateText = dateText & StringTable.Resolve(-1070177890) & year.ToString(StringTable.Resolve(-1070177940))
                Else
                    dateText = dateText & StringTable.Resolve(-1070177897) & year
                End If
                End If
            Case Else
                dateText = String.Empty
        End Select
        ' Text that CDate rejects is cleared, so after focus leaves the box holds a parseable date
        ' or nothing.
        Try
            parsedDate = CDate(dateText)
        Catch ex
            dateText = String.Empty
        End Try
        CType(sender, TextBox).Text = dateText
    End Sub

    Public Function GetDate() As String
        If (Text <> String.Empty) Then
            GetDate = CDate(MyBase.Text).ToString(StringTable.Resolve(-1070176815))
        Else
            GetDate = String.Empty
            Exit Function
        End If
    End Function

    Public Sub SetDate(ByVal value As String)
        If (value <> String.Empty) Then
            ' Round-tripping through CDate and CStr shows the value in the current culture's
            ' format. An unparseable value throws.
            MyBase.Text = CStr(CDate(value))
        Else
            MyBase.Text = String.Empty
        End If
    End Sub

    Public Function GetAutoFormat() As Boolean
        Return autoFormat
    End Function

    Public Sub SetAutoFormat(ByVal value As Boolean)
        autoFormat = value
    End Sub

End Class
