Imports System.Web
Imports System.Net
Public Class FrmDemo

    ''' <summary>
    ''' The license object is used for the machine data shown to the user, for the email syntax
    ''' check and for validating the entered key.
    ''' </summary>
    Dim MyLicense As New Digital.Security.License
    ''' <summary>
    ''' Holds the value from GetCryptData; it is displayed in SerialBox and sent to the activation
    ''' server as the HD parameter.
    ''' </summary>
    Dim HardDisk As String
    ''' <summary>
    ''' Set only after CheckLicense accepts the key, so SecurityCode stays Nothing unless the dialog
    ''' closed with OK.
    ''' </summary>
    Dim HID As String

    Public ReadOnly Property SecurityCode() As String
        Get

            Return HID

        End Get

    End Property
    Sub New()
        InitializeComponent()
    End Sub
    Private Sub FrmDemo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AppHelper.TranslateForm(Me)
        HardDisk = MyLicense.GetCryptData
        SerialBox.Text = HardDisk
    End Sub
    Private Sub FormTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LicenseBox.TextChanged
        ' OK is enabled only when all four boxes are non-empty, but this handler is wired to
        ' LicenseBox alone, so the state is recomputed only when the license text changes.
        OkButton.Enabled = LicenseBox.Text.Length > 0 And NameBox.Text.Length > 0 And CompanyBox.Text.Length > 0 And EmailBox.Text.Length > 0
    End Sub

    ''' <summary>
    ''' Checks name, company and email in that order; the first failing field gets a message and
    ''' focus, and activation stops there.
    ''' </summary>
    Private Sub HandleActivateButton(ByVal sender As Object, ByVal e As System.EventArgs) Handles ActivateButton.Click
        Me.NameBox.Text = Me.NameBox.Text.Trim
        If Me.NameBox.Text = String.Empty Then
            AppHelper.ShowFormattedMessage("Bitte geben Sie einen vollständigen Nachnamen ein! ", MsgBoxStyle.Exclamation, Me.Text)
            Me.NameBox.Focus()
            Exit Sub
        End If
        Me.CompanyBox.Text = Me.CompanyBox.Text.Trim
        If Me.CompanyBox.Text = String.Empty Then
            AppHelper.ShowFormattedMessage("Bitte geben Sie einen vollständigen Firmennamen ein! ", MsgBoxStyle.Exclamation, Me.Text)
            Me.CompanyBox.Focus()
            Exit Sub
        End If
        ' The email is trimmed and lowercased before validation, so the same normalized text is
        ' checked, sent and saved.
        Me.EmailBox.Text = Me.EmailBox.Text.Trim.ToLower
        If Me.EmailBox.Text = String.Empty Then
            AppHelper.ShowFormattedMessage("Bitte geben Sie eine gültige Email Adresse ein!", MsgBoxStyle.Exclamation, Me.Text)
            EmailBox.Focus()
            Exit Sub
        ElseIf Not MyLicense.IsValidEmail(EmailBox.Text) Then
            AppHelper.ShowFormattedMessage("Ungültige Email Adresse. ", MsgBoxStyle.Exclamation, Me.Text)
            EmailBox.Focus()
            Exit Sub
        End If

        Dim Str As String = SecurityLicense(Me.NameBox.Text, Me.CompanyBox.Text, Me.EmailBox.Text, Me.HardDisk)
        ' A reply starting with "Ihr Lizenzcode" counts as success, and the key is the trimmed
        ' text after the first line break.
        If Str.StartsWith("Ihr Lizenzcode") Then
            Me.LicenseBox.Text = Str.Split(vbCrLf)(1).Trim
            ' Saves name, company and email as three lines in DigitalLic.dll in the application
            ' folder, overwriting any earlier content.
            Using sw As New System.IO.StreamWriter(AppHelper.AppPaths.ApplicationPath + "\DigitalLic.dll")
                sw.WriteLine(Me.NameBox.Text)
                sw.WriteLine(Me.CompanyBox.Text)
                sw.WriteLine(Me.EmailBox.Text)
                sw.Close()
                sw.Dispose()
            End Using
            ' Reuses the OK handler, so the received key goes through the same CheckLicense
            ' validation before the dialog closes.
            Call HandleGOButton(Me.OkButton, Nothing)
        Else
            AppHelper.ShowFormattedMessage("Die Aktivierung ist fehlgeschlagen.", MsgBoxStyle.Exclamation, "Aktivierung")
        End If

    End Sub
    Private Sub HandleGOButton(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click
        ' The key is trimmed and uppercased before checking, so it is stored in that form in HID.
        LicenseBox.Text = LicenseBox.Text.Trim.ToUpper

        If MyLicense.CheckLicense(LicenseBox.Text) Then
            Me.HID = Me.LicenseBox.Text
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            AppHelper.ShowFormattedMessage("Der Lizenzkey bzw. Demo Key ist ungültig", MsgBoxStyle.Critical, "Inaktivierte Kopie")
            LicenseBox.Text = String.Empty

        End If
    End Sub

    Private Sub HandleCloseButton(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' Sends the four values as URL-encoded query parameters in a GET request and returns the
    ''' response body. On any exception it returns a fixed message that lacks the success prefix, so
    ''' activation is reported as failed.
    ''' </summary>
    Private Function SecurityLicense(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal licence As String) As String
        Dim url As String

        Dim values1 = HttpUtility.ParseQueryString(String.Empty)
        Dim sResult As String

        Try
            values1("Name") = Name ' Wert 1
            values1("Company") = Company ' Wert 2
            values1("Email") = Email ' Wert 3
            values1("HD") = licence
            ' The wait cursor is reset to the arrow on both the success and the exception path.
            Me.Cursor = Cursors.WaitCursor
            url = "http://203.0.113.10/Activate/Default.aspx?" + values1.ToString()
            Dim wc As New WebClient

            sResult = wc.DownloadString(url)
            Me.Cursor = Cursors.Arrow
            Return sResult

        Catch ex As Exception
            Me.Cursor = Cursors.Arrow
            Return "Aktivierungsserver nicht erreichbar"
        End Try

    End Function

End Class
