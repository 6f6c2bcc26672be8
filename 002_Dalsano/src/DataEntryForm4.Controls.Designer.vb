Partial Class DataEntryForm4
    Inherits Digital.Forms.FrmBase

    Private WithEvents Label01 As System.Windows.Forms.Label
    Private WithEvents Label04 As System.Windows.Forms.Label
    Private WithEvents TextBox05 As Digital.Controls.TextBoxEx
    Private WithEvents TextBox06 As Digital.Controls.TextBoxEx
    Private WithEvents Label07 As System.Windows.Forms.Label
    Private WithEvents TextBox08 As Digital.Controls.TextBoxEx
    Private WithEvents Label09 As System.Windows.Forms.Label
    Private WithEvents TextBox10 As Digital.Controls.TextBoxEx
    Private WithEvents Label11 As System.Windows.Forms.Label
    Private WithEvents TextBox12 As Digital.Controls.TextBoxEx
    Private WithEvents Label13 As System.Windows.Forms.Label
    Private WithEvents TextBox14 As Digital.Controls.TextBoxEx
    Private WithEvents Label15 As System.Windows.Forms.Label
    Private WithEvents TextBox16 As Digital.Controls.TextBoxEx
    Private WithEvents Label17 As System.Windows.Forms.Label
    Private WithEvents TextBox18 As Digital.Controls.TextBoxEx
    Private WithEvents TextBox19 As Digital.Controls.TextBoxEx
    Private WithEvents Label20 As System.Windows.Forms.Label
    Private WithEvents Label21 As System.Windows.Forms.Label
    Private WithEvents Label22 As System.Windows.Forms.Label
    Private WithEvents Label24 As System.Windows.Forms.Label
    Private WithEvents Label27 As System.Windows.Forms.Label
    Private WithEvents Label28 As System.Windows.Forms.Label
    Private WithEvents Label29 As System.Windows.Forms.Label
    Private WithEvents TextBox31 As Digital.Controls.TextBoxEx
    Private WithEvents Label32 As System.Windows.Forms.Label
    Private WithEvents Label34 As System.Windows.Forms.Label
    Private WithEvents Label36 As System.Windows.Forms.Label
    Private WithEvents Label45 As System.Windows.Forms.Label
    Private WithEvents TextBox46 As Digital.Controls.TextBoxEx
    Private WithEvents Label47 As System.Windows.Forms.Label
    Private WithEvents TextBox48 As Digital.Controls.TextBoxEx
    Private WithEvents Label49 As System.Windows.Forms.Label
    Private WithEvents TextBox50 As Digital.Controls.TextBoxEx
    Private WithEvents Label51 As System.Windows.Forms.Label
    Private WithEvents TextBox52 As Digital.Controls.TextBoxEx
End Class
