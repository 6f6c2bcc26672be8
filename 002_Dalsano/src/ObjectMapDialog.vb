' Shows a map with the feature given by ObjectId selected; each map click overwrites ObjectId, so
' the caller reads the chosen id after the dialog closes.
Imports Digital.Utils
Imports System.Windows.Forms
Imports System.Drawing
Imports Digital
Imports TXTextControl

Public Class ObjectMapDialog


    Public ObjectId As Integer
    Public Zoom As Integer


#Region "Form Events"

    Private Overloads Sub Translate(ByRef Control As Control) Handles Me.OnTranslate
        Control.Text = AppHelper.Translate(Control.Text)
    End Sub

    Private Sub ObjectMapDialog_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Any value other than -1 applies a fixed zoom of 20; -1 leaves the zoom unchanged.
        If Zoom <> -1 Then
            Map.SetZoom(20)
        End If
        Me.Map.SetSelectedFeature(ObjectId)
        OkButton.Visible = False
    End Sub


    Private Sub SelectedObject(ByVal id As Integer) Handles Map.ItemClick
        Me.ObjectId = id
    End Sub

#End Region


End Class
