' Declares a data-entry form built on FrmBase: its control fields, its constructor and its
' cleanup. Every control field is declared WithEvents, so handler methods written elsewhere in the
' partial class can bind to them with Handles clauses. Construction first runs the base
' constructor, then InitializeComponent to build the controls, and only then sets StartEmpty and
' TableName, which FrmBase consumes. Dispose releases the private component container before
' handing off to the base class. The form's behaviour therefore depends on the base class and on
' the other parts of this partial class that attach to these fields.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DataEntryForm4
    Inherits Digital.Forms.FrmBase

    'Required by the Windows Form Designer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new object to one detaches its
    ''' Handles-bound event handlers from the old object and attaches them to the new one. Replace
    ''' controls through these fields rather than around them, or the handlers stay on the old
    ''' control.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents NumberBox1 As Digital.Controls.NumberBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEx4 As Digital.Controls.TextBoxEx
    Friend WithEvents TextBoxEx12 As Digital.Controls.TextBoxEx
    Friend WithEvents TextBoxEx11 As Digital.Controls.TextBoxEx
    Friend WithEvents TextBoxEx10 As Digital.Controls.TextBoxEx
    Friend WithEvents TextBoxEx9 As Digital.Controls.TextBoxEx
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEx7 As Digital.Controls.TextBoxEx
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEx6 As Digital.Controls.TextBoxEx
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEx1 As Digital.Controls.TextBoxEx
    Friend WithEvents TextBoxEx2 As Digital.Controls.TextBoxEx
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxEx1 As Digital.Controls.ComboBoxEx
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents DateBox1 As Digital.Controls.DateBox
    Friend WithEvents ComboBoxEx4 As Digital.Controls.ComboBoxEx
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxEx5 As Digital.Controls.ComboBoxEx
    Friend WithEvents TextBoxEx5 As Digital.Controls.TextBoxEx
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents DateBox2 As Digital.Controls.DateBox
    Friend WithEvents DateBox3 As Digital.Controls.DateBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Tab As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TextBoxEx8 As Digital.Controls.TextBoxEx
    Friend WithEvents PhotoBox As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEx3 As Digital.Controls.TextBoxEx
    Friend WithEvents TextBoxEx15 As Digital.Controls.TextBoxEx
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEx14 As Digital.Controls.TextBoxEx
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEx13 As Digital.Controls.TextBoxEx
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents DropDownEx1 As Digital.Controls.DropDownEx
    Friend WithEvents DropDownEx2 As Digital.Controls.DropDownEx
    Friend WithEvents DropDownEx3 As Digital.Controls.DropDownEx
    Friend WithEvents DropDownEx4 As Digital.Controls.DropDownEx
    Friend WithEvents ToolTips As System.Windows.Forms.ToolTip
    Friend WithEvents TabImages As System.Windows.Forms.ImageList
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents DocList As Digital.Controls.ListViewEx
    Friend WithEvents LampList As Digital.Controls.ListViewEx
    Friend WithEvents MoneyList As Digital.Controls.ListViewEx
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents PoliceList As Digital.Controls.ListViewEx
    Friend WithEvents MenuButton As System.Windows.Forms.Button
    Friend WithEvents PopupMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PopupMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopupMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopupMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopupMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopupMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopupMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComboBoxEx3 As Digital.Controls.ComboBoxEx
    Friend WithEvents ComboBoxEx8 As Digital.Controls.ComboBoxEx
    Friend WithEvents PopupMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TaxButton As System.Windows.Forms.Button
    Friend WithEvents ImportButton As System.Windows.Forms.Button
    Friend WithEvents SubPopupMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SubPopupMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SubPopupMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComboBoxEx2 As Digital.Controls.ComboBoxEx
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel

    Private _currentCode As String

    Public Sub New()

        ' The base constructor must run first, so FrmBase is fully initialized before any controls
        ' are created or its properties are set below.
        MyBase.New()

        InitializeComponent()

        ' This is set after InitializeComponent, so it is the value in effect when construction
        ' ends, whatever the control setup may have assigned to it earlier.
        Me.StartEmpty = True

        ' The table name is fetched through StringTable.Resolve with a numeric key instead of
        ' being written as a literal. The key must keep matching its entry in that table, or the
        ' form will bind to a different table name.
        Me.TableName = StringTable.Resolve(-1070170842)

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is True, the call came from Dispose() and not from a finalizer, so
        ' managed objects may still be released. The Nothing check covers a form whose component
        ' container was never created.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' The base Dispose is called on both paths, whether disposing is True or False. This lets
        ' FrmBase release its own resources even when the managed components above are skipped.
        MyBase.Dispose(disposing)
    End Sub

End Class
