' Declares the controls of a Windows Forms screen derived from Digital.Forms.FrmBase and prepares
' it when an instance is created. Each control lives in a Friend WithEvents field, and the
' constructor fills these fields through InitializeComponent before setting StartEmpty and
' TableName. The only state besides the controls is three private fields that start at their
' default values. Dispose releases the component container first and then hands over to the base
' form, so both layers free their resources in one call.
Imports Digital
Imports Digital.Forms
Imports Digital.CompoundControls
Imports Digital.Controls

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ConcessionListForm
	Inherits Digital.Forms.FrmBase

#Region "Variabili private"

	'Richiesto da Windows Form Designer
	Private _components As System.ComponentModel.IContainer
	''' <summary>
	''' Because each control is declared WithEvents, any method with a Handles clause for it is
	''' wired when a control is assigned to the field; assigning another instance later moves those
	''' handlers to the new control. Friend keeps the fields reachable from the rest of the assembly
	''' but not from outside it.
	''' </summary>
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents TextBoxEx1 As Digital.Controls.TextBoxEx
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents NumberBox1 As Digital.Controls.NumberBox
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents Label13 As System.Windows.Forms.Label
	Friend WithEvents ComboBoxEx2 As Digital.Controls.ComboBoxEx
	Friend WithEvents Label12 As System.Windows.Forms.Label
	Friend WithEvents ComboBoxEx1 As Digital.Controls.ComboBoxEx
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents ComboBoxEx7 As Digital.Controls.ComboBoxEx
	Friend WithEvents DateBox1 As Digital.Controls.DateBox
	Friend WithEvents DateBox3 As Digital.Controls.DateBox
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents ComboBoxEx8 As Digital.Controls.ComboBoxEx
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents DateBox2 As Digital.Controls.DateBox
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents Label14 As System.Windows.Forms.Label
	Friend WithEvents NumberBox2 As Digital.Controls.NumberBox
	Friend WithEvents Label11 As System.Windows.Forms.Label
	Friend WithEvents DateBox7 As Digital.Controls.DateBox
	Friend WithEvents Label20 As System.Windows.Forms.Label
	Friend WithEvents Label21 As System.Windows.Forms.Label
	Friend WithEvents DateBox6 As Digital.Controls.DateBox
	Friend WithEvents Label19 As System.Windows.Forms.Label
	Friend WithEvents Label18 As System.Windows.Forms.Label
	Friend WithEvents DateBox5 As Digital.Controls.DateBox
	Friend WithEvents Label16 As System.Windows.Forms.Label
	Friend WithEvents Label17 As System.Windows.Forms.Label
	Friend WithEvents DateBox4 As Digital.Controls.DateBox
	Friend WithEvents Label15 As System.Windows.Forms.Label
	Friend WithEvents Label26 As System.Windows.Forms.Label
	Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
	Friend WithEvents Label25 As System.Windows.Forms.Label
	Friend WithEvents ComboBoxEx11 As Digital.Controls.ComboBoxEx
	Friend WithEvents Label22 As System.Windows.Forms.Label
	Friend WithEvents ComboBoxEx9 As Digital.Controls.ComboBoxEx
	Friend WithEvents Tab1 As System.Windows.Forms.TabControl
	Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
	Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
	Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
	Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
	Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
	Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
	Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
	Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
	Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
	Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
	Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
	Friend WithEvents ListView2 As Digital.Controls.ListViewEx
	Friend WithEvents ListView1 As Digital.Controls.ListViewEx
	Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
	Friend WithEvents ExplorerControl As Digital.CompoundControls.ExplorerView
	Friend WithEvents DateBox9 As Digital.Controls.DateBox
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents ComboBoxEx4 As Digital.Controls.ComboBoxEx
	Friend WithEvents DropDownEx1 As Digital.Controls.DropDownEx
	Friend WithEvents DropDownEx2 As Digital.Controls.DropDownEx
	Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
	Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
	''' <summary>
	''' The context menu strip, its menu items and its separators are each declared as their own
	''' WithEvents field, so each item's events can be handled separately by name instead of through
	''' one shared handler for the strip.
	''' </summary>
	Friend WithEvents PopupMenu As System.Windows.Forms.ContextMenuStrip
	Friend WithEvents PopupMenuItem1 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents PopupMenuItem2 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents PopupMenuItem4 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents PopupMenuItem5 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents PopupMenuItem9 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents TextBoxEx2 As Digital.Controls.TextBoxEx
	Friend WithEvents TextBoxEx5 As Digital.Controls.TextBoxEx
	Friend WithEvents TextBoxEx4 As Digital.Controls.TextBoxEx
	Friend WithEvents TextBoxEx3 As Digital.Controls.TextBoxEx
	Friend WithEvents TabImages As System.Windows.Forms.ImageList
	Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
	Friend WithEvents DropDownEx3 As Digital.Controls.DropDownEx
	Friend WithEvents MenuButton As System.Windows.Forms.Button
	Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
	Friend WithEvents ListView4 As Digital.Controls.ListViewEx
	Friend WithEvents PopupMenuItem3 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
	Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
	Friend WithEvents TextBoxEx6 As Digital.Controls.TextBoxEx
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents DateBox8 As Digital.Controls.DateBox
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents NumberBox3 As Digital.Controls.NumberBox
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents PopupMenuItem10 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents Label24 As System.Windows.Forms.Label
	Friend WithEvents NumberBox4 As Digital.Controls.NumberBox
	Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
	Friend WithEvents ListView3 As Digital.Controls.ListViewEx
	Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents PopupMenuItem6 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents PopupMenuItem7 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents PopupMenuItem8 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
	Friend WithEvents Label27 As System.Windows.Forms.Label
	Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
	Friend WithEvents Label28 As System.Windows.Forms.Label
	Friend WithEvents TotalLabel As System.Windows.Forms.Label
	Friend WithEvents Label29 As System.Windows.Forms.Label
	Friend WithEvents TaxableLabel As System.Windows.Forms.Label
	Friend WithEvents Label31 As System.Windows.Forms.Label
	Friend WithEvents TaxLabel As System.Windows.Forms.Label
	Friend WithEvents Label32 As System.Windows.Forms.Label
	''' <summary>
	''' These three fields hold no value from the designer: until code assigns them they stay at the
	''' language defaults, which are Nothing for the string, 0 for the index and False for the flag.
	''' </summary>
	Private _currentCode As String
	Private _currentIndex As Integer
	Private _isAlternateCode As Boolean
#End Region

#Region "Costruttori"

	''' <summary>
	''' Building the form means running the base constructor, then creating the controls, then
	''' setting the two form properties; the two property settings depend on the steps before them.
	''' </summary>
	Public Sub New()
		' Visual Basic requires the base constructor call to be the first statement, so FrmBase is
		' fully constructed before any control is created or any property on it is set.
		MyBase.New()

		InitializeComponent()
		' These assignments come after InitializeComponent, so if it assigns the same properties
		' while it runs, these values replace those.
		StartEmpty = True
		' The table name is looked up through StringTable.Resolve at construction time instead of
		' being written as a literal, so each new instance asks StringTable for it again.
		TableName = StringTable.Resolve(-1070183642)

	End Sub

#End Region

#Region "Windows Form Designer generated code "

	'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		' The container is disposed only when disposing is True, which is the path taken by an
		' explicit Dispose call; the False path must not touch other managed objects. The Nothing
		' check covers a form whose container was never created.
		If disposing AndAlso _components IsNot Nothing Then
			_components.Dispose()
		End If
		' The base call runs whatever the value of disposing, so FrmBase always gets the chance to
		' release its own resources, even when there was no container to dispose.
		MyBase.Dispose(disposing)
	End Sub

#End Region

End Class
