''' <summary>
''' Displays a value from a Digital.Security.License instance when the form loads and lets the user
''' enter a security code, which that instance then validates. Once the form closes, callers read
''' Checked and SecurityCode; both stay at their defaults unless a code passed the check.
''' </summary>
Public Class FrmLicense
   Private mLicense As New Digital.Security.License
   Private mSecurityCode As String
   Private mChecked As Boolean
#Region " Proprieta' "
   Public ReadOnly Property SecurityCode() As String
      Get
         Return mSecurityCode
      End Get
   End Property
   Public ReadOnly Property Checked() As Boolean
      Get
         Return mChecked
      End Get
   End Property
#End Region
   '-------------------------------------------------------------------
   Sub New()
      MyBase.New()
      ' required by Windows Form Designer
      InitializeComponent()
   End Sub
   '-------------------------------------------------------------------
   Private Sub IniLicense(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      AppHelper.TranslateForm(Me)

      ' Runs after TranslateForm, so the license data is placed into the already translated form.
      LicenseTextBox.Text = mLicense.GetCryptData

   End Sub
   '-------------------------------------------------------------------
   Private Sub Check(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click

      ' On a rejected code the form stays open, so the user can try again.
      If mLicense.CheckLicense(CodeTextBox.Text) Then
         mChecked = True
         mSecurityCode = CodeTextBox.Text
         Me.Close()
      Else
         AppHelper.ShowFormattedMessage("Security code not valid!", MsgBoxStyle.Critical, "Licensing", New String() {})
      End If

   End Sub
   '-------------------------------------------------------------------
   Private Sub CloseButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseButton.Click
      ' Closing here leaves Checked False and SecurityCode unset.
      Me.Close()
   End Sub
   '-------------------------------------------------------------------
End Class
