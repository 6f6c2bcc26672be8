' Prepares a form at load and hands its text to the outside world for translation. On load it can
' add itself as a page of a parent TabControl and collects its child controls. At DPIs other than
' 96x96 it adjusts fonts. It then raises OnTranslate for captions, tooltips, tab pages,
' context-menu items and, when modal, the form itself. OnLoadForm fires only after all of that,
' OnClosingForm fires before the tab page is removed, and the three standard buttons all report
' through OnButtonClick.
Imports Digital.Utils

Namespace Forms
Public Class FrmEmpty

#Region "Events"

    Public Delegate Sub ButtonClickHandler(ByVal sender As Object, ByVal e As EventArgs)
    Public Delegate Sub LoadFormHandler(ByVal sender As Object, ByVal e As EventArgs)
    Public Delegate Sub ClosingFormHandler(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    ''' <summary>
    ''' Handlers receive a Control and the callers below read its Text back afterwards, so a handler
    ''' translates by rewriting Text.
    ''' </summary>
    Public Delegate Sub TranslateHandler(ByRef Ctrl As Control)

    Public Event OnButtonClick As ButtonClickHandler
    Public Event OnLoadForm As LoadFormHandler
    Public Event OnClosingForm As ClosingFormHandler
    Public Event OnTranslate As TranslateHandler

#End Region

#Region "Class Declarations"

    Protected TabItem As TabPage
    Protected ParentTabCtrl As TabControl
    ''' <summary>
    ''' Filled once in Load by CreateControlsList and then walked for both the font pass and the
    ''' translation pass.
    ''' </summary>
    Protected CtrlList As New List(Of Control)
    Protected AccessType As FormManager.FormAccess

    'Tooltip
    Protected TipValue As ToolTip
    Protected MenuValue As ContextMenuStrip

#End Region

    Public Sub New()
        InitializeComponent()
        ' Stays FormNotSet until a caller assigns UserAccessType.
        AccessType = FormManager.FormAccess.FormNotSet
    End Sub

#Region "Form Events"

    Private Sub FrmEmpty_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Skip design time
        If IsDesignTime() Then Exit Sub

        ' ParentTabControl must be set before Load; the page takes the form's current Text and
        ' Name, and its Tag holds the form so code working from the page can reach it.
        If Not Me.ParentTabControl Is Nothing Then
            TabItem = New TabPage(Me.Text)
            TabItem.Name = Me.Name
            TabItem.Tag = Me
            ParentTabCtrl.TabPages.Add(TabItem)
            ParentTabCtrl.SelectedTab = TabItem
        End If

        GuideButton.Visible = ApplicationData.HelpVisible

        'Now I get all the controls in the form
        CreateControlsList(Me, CtrlList)

        'Check if application font is not set
        If ApplicationData.CurrentDPI <> "96x96" Then

            ' This pass runs only when the recorded DPI is not 96x96; AppFont.GetFont picks the
            ' replacement for each matched control.
            For Each Ctrl In CtrlList
                If TypeOf Ctrl.Parent Is Form Or Ctrl.GetType.Name = "ComboCheckBox" And Not Ctrl.Font.Style = FontStyle.Regular Then
                    Ctrl.Font = ApplicationData.AppFont.GetFont(Ctrl)
                End If
            Next

        End If

        'Now i translate the form captions
        For Each Ctrl In CtrlList

            ' Only these control types are translated, and any of them can opt out by a name
            ' starting with NO_.
            If (TypeOf Ctrl Is Label Or TypeOf Ctrl Is CheckBox Or TypeOf Ctrl Is RadioButton Or TypeOf Ctrl Is Button Or TypeOf Ctrl Is GroupBox) AndAlso Not Ctrl.Name.StartsWith("NO_") Then
                RaiseEvent OnTranslate(Ctrl)
            End If

            'Tooltip
            If Not TipValue Is Nothing AndAlso (TypeOf Ctrl Is Button Or TypeOf Ctrl Is LinkLabel) Then
                If TipValue.GetToolTip(Ctrl) <> String.Empty Then 'Must be translated
                    Using TmpCtrl As New Control
                        TmpCtrl.Text = TipValue.GetToolTip(Ctrl)
                        RaiseEvent OnTranslate(TmpCtrl)
                        TipValue.SetToolTip(Ctrl, TmpCtrl.Text)
                    End Using
                End If
            End If

            'Tab Pages
            If TypeOf Ctrl Is TabControl Then
                ' Each page of a TabControl is raised on its own so its tab caption goes through
                ' the handler too.
                For Each TabCtrl As TabPage In CType(Ctrl, TabControl).TabPages
                    RaiseEvent OnTranslate(TabCtrl)
                Next
            End If

        Next Ctrl

        'Context Menu
        If Not MenuValue Is Nothing Then
            ' Only the menu's top-level Items are walked, using the same temporary-control step as
            ' tooltips.
            For Each Item As ToolStripItem In MenuValue.Items
                Using ToolCtrl As New Control
                    ToolCtrl.Text = Item.Text
                    RaiseEvent OnTranslate(ToolCtrl)
                    Item.Text = ToolCtrl.Text
                End Using
            Next
        End If


        'Check if the form is a modal one
        If Me.Modal Then
            ' The form's own caption is passed to the handler only when it is shown modally.
            RaiseEvent OnTranslate(Me)
        End If

        ' Raised last, so subscribers see translated controls and any tab page already added.
        RaiseEvent OnLoadForm(sender, e)
    End Sub

    Private Sub FrmEmpty_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        'Skip design time
        If IsDesignTime() Then Exit Sub

        ' Raised before the tab page is removed, so a subscriber setting e.Cancel keeps both the
        ' form and its page.
        RaiseEvent OnClosingForm(sender, e)

        If Not e.Cancel AndAlso Not ParentTabControl Is Nothing Then
            ParentTabCtrl.TabPages.Remove(TabItem)
        End If
    End Sub

    'Handles all buttons
    Private Sub Buttons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click, OkButton.Click, GuideButton.Click
        ' Exit, OK and Guide all share this handler; subscribers tell them apart by sender.
        RaiseEvent OnButtonClick(sender, e)
    End Sub

#End Region

#Region "Properties"

    Public Property ParentTabControl() As TabControl
        Get
            Return ParentTabCtrl
        End Get
        Set(ByVal Value As TabControl)
            ParentTabCtrl = Value
        End Set
    End Property

    ''' <summary>
    ''' Like TipControl, must be assigned before Load for its items to be translated.
    ''' </summary>
    Public Property PopupControl() As ContextMenuStrip
        Get
            Return MenuValue
        End Get
        Set(ByVal value As ContextMenuStrip)
            MenuValue = value
        End Set
    End Property

    Public Property TipControl() As ToolTip
        Get
            Return TipValue
        End Get
        Set(ByVal value As ToolTip)
            TipValue = value
        End Set
    End Property

    Public Property UserAccessType() As FormManager.FormAccess
        Get
            Return AccessType
        End Get
        Set(ByVal value As FormManager.FormAccess)
            AccessType = value
        End Set
    End Property

#End Region


End Class
End Namespace
