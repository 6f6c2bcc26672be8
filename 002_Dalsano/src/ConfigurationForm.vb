' Holds the designer-generated side of a data-entry form built on FrmBase: the controls it shows,
' its start-up settings and its disposal. The constructor first builds the control tree through
' InitializeComponent, then sets the form to start empty and binds it to a table whose name is
' looked up in StringTable by a numeric key. Every control sits in a Friend WithEvents field, so
' any handler written with a Handles clause follows whichever instance the field currently holds.
' Dispose releases the component container before handing off to FrmBase's own disposal.
Imports Digital
Imports Digital.Controls
Imports Digital.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ConfigurationForm
    Inherits FrmBase

    Private _currentCode As String
    Private _currentInterment As String
    Private _originalCode As String

    ''' <summary>
    ''' Order matters here: the controls must exist before anything touches them, and the two
    ''' settings come after InitializeComponent, so they win over any value the designer code gives
    ''' the same properties.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        StartEmpty = True
        ' The table name comes from a lookup in StringTable rather than a literal in this file, so
        ' searching the source for the table name will not find this form. Keep the key unchanged
        ' unless the entry it resolves to changes as well.
        TableName = StringTable.Resolve(-1070171682)

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposing is True only on an explicit Dispose call; on the finalizer path it is False,
        ' and managed objects such as the component container must not be touched then.
        If disposing Then
            ' The container can be Nothing when no designer component needed one, so the check
            ' stops a NullReferenceException on disposal.
            If Not _components Is Nothing Then
                _components.Dispose()
            End If
        End If
        ' The base call runs on both paths, so FrmBase always gets the chance to release what it
        ' owns, after this form's components are gone.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents makes each assignment to one of these fields detach handlers from the old control
    ''' and attach them to the new one. Replacing a control at run time therefore keeps its
    ''' Handles-bound events, as long as the new control is assigned through the field. Friend
    ''' access lets other code in the same assembly reach the controls directly.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As Digital.Controls.LabelEx
    Friend WithEvents TextBoxEx1 As Digital.Controls.TextBoxEx
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents NumberBox1 As Digital.Controls.NumberBox
    Friend WithEvents Label6 As Digital.Controls.LabelEx
    Friend WithEvents TextBoxEx2 As Digital.Controls.TextBoxEx
    Friend WithEvents Label7 As Digital.Controls.LabelEx
    Friend WithEvents Label9 As Digital.Controls.LabelEx
    Friend WithEvents TextBoxEx6 As Digital.Controls.TextBoxEx
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEx4 As Digital.Controls.TextBoxEx
    Friend WithEvents TextBoxEx3 As Digital.Controls.TextBoxEx
    Friend WithEvents TextBoxEx8 As Digital.Controls.TextBoxEx
    Friend WithEvents ComboBoxEx1 As Digital.Controls.ComboBoxEx
    Friend WithEvents DateBox1 As Digital.Controls.DateBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TimeBox1 As Digital.Controls.TimeBox
    Friend WithEvents DateBox2 As Digital.Controls.DateBox
    ''' <summary>
    ''' The tab control holds the form's pages. The TabPage fields are spread through this list, not
    ''' grouped together, so find a page by its field name rather than by its position here.
    ''' </summary>
    Friend WithEvents Tab As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ComboBoxEx2 As Digital.Controls.ComboBoxEx
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TimeBox2 As Digital.Controls.TimeBox
    Friend WithEvents DateBox3 As Digital.Controls.DateBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEx7 As Digital.Controls.TextBoxEx
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents checkBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxEx4 As Digital.Controls.ComboBoxEx
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEx9 As Digital.Controls.TextBoxEx
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents NumberBox2 As Digital.Controls.NumberBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents ComboBoxEx5 As Digital.Controls.ComboBoxEx
    Friend WithEvents LabelEx1 As Digital.Controls.LabelEx
    Friend WithEvents NumberBox3 As Digital.Controls.NumberBox
    Friend WithEvents LabelEx2 As Digital.Controls.LabelEx
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxEx6 As Digital.Controls.ComboBoxEx
    Friend WithEvents LabelEx3 As Digital.Controls.LabelEx
    Friend WithEvents NumberBox4 As Digital.Controls.NumberBox
    Friend WithEvents LabelEx4 As Digital.Controls.LabelEx
    Friend WithEvents LabelEx5 As Digital.Controls.LabelEx
    Friend WithEvents NumberBox5 As Digital.Controls.NumberBox
    Friend WithEvents LabelEx6 As Digital.Controls.LabelEx
    Friend WithEvents LabelEx7 As Digital.Controls.LabelEx
    Friend WithEvents TextBoxEx10 As Digital.Controls.TextBoxEx
    Friend WithEvents LabelEx8 As Digital.Controls.LabelEx
    Friend WithEvents TextBoxEx11 As Digital.Controls.TextBoxEx
    Friend WithEvents LabelEx9 As Digital.Controls.LabelEx
    Friend WithEvents ComboBoxEx7 As Digital.Controls.ComboBoxEx
    Friend WithEvents LabelEx10 As Digital.Controls.LabelEx
    Friend WithEvents NumberBox6 As Digital.Controls.NumberBox
    Friend WithEvents LabelEx11 As Digital.Controls.LabelEx
    Friend WithEvents LabelEx12 As Digital.Controls.LabelEx
    Friend WithEvents LabelEx13 As Digital.Controls.LabelEx
    Friend WithEvents NumberBox7 As Digital.Controls.NumberBox
    Friend WithEvents LabelEx14 As Digital.Controls.LabelEx
    Friend WithEvents TextBoxEx12 As Digital.Controls.TextBoxEx
    Friend WithEvents LabelEx15 As Digital.Controls.LabelEx
    Friend WithEvents LabelEx20 As Digital.Controls.LabelEx
    Friend WithEvents TextBoxEx13 As Digital.Controls.TextBoxEx
    Friend WithEvents LabelEx16 As Digital.Controls.LabelEx
    Friend WithEvents NumberBox8 As Digital.Controls.NumberBox
    Friend WithEvents LabelEx17 As Digital.Controls.LabelEx
    Friend WithEvents LabelEx18 As Digital.Controls.LabelEx
    Friend WithEvents NumberBox9 As Digital.Controls.NumberBox
    Friend WithEvents LabelEx19 As Digital.Controls.LabelEx
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents DropDownEx1 As Digital.Controls.DropDownEx
    Friend WithEvents DropDownEx2 As Digital.Controls.DropDownEx
    Friend WithEvents DropDownEx3 As Digital.Controls.DropDownEx
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents DateBox10 As Digital.Controls.DateBox
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents TextBoxEx5 As Digital.Controls.TextBoxEx
    Friend WithEvents Label19 As Digital.Controls.LabelEx
    Friend WithEvents DateBox11 As Digital.Controls.DateBox
    Friend WithEvents DateBox9 As Digital.Controls.DateBox
    Friend WithEvents DateBox8 As Digital.Controls.DateBox
    Friend WithEvents DateBox12 As Digital.Controls.DateBox
    Friend WithEvents DateBox6 As Digital.Controls.DateBox
    Friend WithEvents DateBox7 As Digital.Controls.DateBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxEx14 As Digital.Controls.TextBoxEx
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxEx8 As Digital.Controls.ComboBoxEx
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxEx3 As Digital.Controls.ComboBoxEx
    Friend WithEvents Label20 As System.Windows.Forms.Label
    ''' <summary>
    ''' These popup menu items are ToolStripMenuItem objects, which the component container does not
    ''' track as it does other designer components. They are released only when the menu that owns
    ''' them is disposed.
    ''' </summary>
    Friend WithEvents PopupMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopupMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopupMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The two buttons are plain WinForms Buttons, unlike most of the form's inputs, which use the
    ''' Digital.Controls types. Their clicks reach code only through handlers bound to these fields.
    ''' </summary>
    Friend WithEvents ImportButton As System.Windows.Forms.Button
    Friend WithEvents PopupMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TaxButton As System.Windows.Forms.Button
    Friend WithEvents ComboBoxEx9 As Digital.Controls.ComboBoxEx
    ''' <summary>
    ''' The three link labels fire LinkClicked as WithEvents fields like the rest. A handler bound
    ''' with Handles stays attached even if the field is later set to a new LinkLabel.
    ''' </summary>
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
End Class
