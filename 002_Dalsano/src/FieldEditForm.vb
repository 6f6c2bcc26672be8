' Builds the designer controls, then sets the inherited TableName to "TBMAGZN".
Imports Digital.Forms
Partial Public Class FieldEditForm
    Inherits FrmBase
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Me.TableName = "TBMAGZN"
    End Sub
End Class
