' Runs the application's main MDI window: on load it translates the interface, builds the dynamic
' menu and the side navigation panel from the menu table, and caches the layout table from the
' database. It then looks up a session id for the application code. If one is found, it logs the
' start and opens the initial child form; if not, it shows an error and exits. Child forms are
' opened by name through AppHelper, from panel links, menu items and toolbar buttons. The two
' splitters keep their last width in Tag so that a collapsed panel can be restored.
Option Explicit On
Option Infer Off

Imports System.IO
Imports Digital.Utils
Imports Digital.Forms
Imports Digital.CompoundControls


Public Class MainMdiForm

    ''' <summary>
    ''' Declared WithEvents so that the OnImageRequest and OnMenuItem handlers below attach to the
    ''' instance that Load assigns.
    ''' </summary>
    Public WithEvents MyMenu As DynamicMenu


#Region "MDI Toolbar events"

    ''' <summary>
    ''' Load sets SessionId only after a successful lookup, so an aborted startup logs no closing
    ''' entry (code 2).
    ''' </summary>
    Private Sub MainMdiForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If AppHelper.Settings.SessionId > 0 Then
            AppHelper.LogUsage(2, String.Empty, String.Empty)
        End If
    End Sub

    Private Sub MainMdiForm_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Digital.ApplicationData.HelpVisible = True
        ' Each splitter's Tag holds its last open width, which HelpVisible and ShowPanelButton use
        ' to restore a panel after it is collapsed to 0.
        RightSplitter.Tag = RightSplitter.SplitPosition
        Me.MainSplitter.Tag = Me.OutlookPanel.Width

        AppHelper.Translator.Initialize()

        HideButton.Text = AppHelper.Translate(HideButton.Text)


        ' application's menu
        Me.ExitMenuItem.Text = AppHelper.Translate(Me.ExitMenuItem.Text)
        MyMenu = New DynamicMenu
        ' The menu must exist before CreateApplicationPanel and GetData, which both read
        ' MyMenu.MenuTable.
        MyMenu.Create(StringTable.Resolve(-1070087436), Me.MainMenu)

        ' Carica Info nel sistema per visualizzazione Layout 
        '
        LoadLayout()


        ' Create outlook panel
        '
        CreateApplicationPanel()
        SetToolStrip()

        ' A non-empty result is taken as the session id; CInt throws if the value is not numeric.
        Dim p_sMenuTypeToUse As String = Utils.GetItem(StringTable.Resolve(-1070322443) & AppHelper.Settings.ApplicationCode & "'")
        If p_sMenuTypeToUse <> String.Empty Then
            AppHelper.Settings.SessionId = CInt(p_sMenuTypeToUse)
            AppHelper.LogUsage(1, String.Empty, String.Empty)
            AppHelper.OpenChildFormByName(Me, StringTable.Resolve(-1070193660))
        Else
            AppHelper.ShowFormattedMessage("Errore di sistema", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical,
                "Codice Applicativo del programma non valido.", New String() {AppHelper.Settings.ApplicationCode})
            ' Return skips showing the purchase button and the form once the exit has been
            ' requested.
            Application.Exit()
            Return
        End If

        Me.PurchaseButton.Visible = True
        '
        ' End initialization
        '
        Me.Show()

    End Sub

    Private Sub MainMdiForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Every open child is refitted to the new client area.
        For Each f As Form In Me.MdiChildren
            ResizeMDIChild(f)
        Next
    End Sub


    Private Sub RightSplitter_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles RightSplitter.SplitterMoved, MainSplitter.SplitterMoved

        For Each f As Form In Me.MdiChildren
            ResizeMDIChild(f)
        Next

        MDITab.Refresh()

    End Sub

    Private Sub MDITab_ControlRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles MDITab.ControlRemoved


        ' After a tab page is removed, the last remaining page becomes selected; nothing happens
        ' when none are left.
        If MDITab.Controls.Count > 0 Then
            MDITab.SelectedTab = MDITab.Controls(MDITab.Controls.Count - 1)
        End If

    End Sub

    Private Sub MDITab_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MDITab.SelectedIndexChanged
        Dim i As Integer

        ' Gestione del Focus di selezione in seguito alla
        ' selezione della pagina orizzontale (MDI TAB)
        If MDITab.TabPages.Count > 0 Then
            ' Pairs tab index i with MdiChildren(i) purely by position, and requires that child to
            ' be a FrmEmpty, since DirectCast fails otherwise.
            For i = 0 To MdiChildren.Length - 1
                If i = MDITab.SelectedIndex Then
                    MdiChildren(i).Focus()
                    AppHelper.ShowHelp(DirectCast(MdiChildren(i), FrmEmpty))
                End If
            Next
        End If

    End Sub

#End Region

#Region "NavBarSx Events and Custom Methods"

    ''' <summary>
    ''' Supplies each panel link's image through the ByRef argument, loaded from the embedded
    ''' resource named by its icon field.
    ''' </summary>
    Private Sub GetImage(ByVal aIconField As String, ByRef aImage As Image) Handles OutlookPanel.OnLinkAdding
        aImage = Utils.GetEmbeddedImage(aIconField)

    End Sub

    Private Sub GetData(ByVal aMenuCode As String, ByRef dt As DataTable) Handles OutlookPanel.OnButtonAdding

        ' Gives the panel the menu rows whose MenuType equals the button's code, sorted by the
        ' resolved order expression.
        dt = Utils.TableSelectOrderBy(MyMenu.MenuTable, "MenuType = '" & aMenuCode & "'", StringTable.Resolve(-1070321667))

    End Sub

    Private Sub DoWork(ByVal aCode As String) Handles OutlookPanel.OnLinkSelected
        AppHelper.OpenChildFormByName(Me, aCode)

    End Sub

    Private Sub NavBarSx_LoadImage(ByVal aIconType As String, ByRef objX As System.Drawing.Image) Handles MyMenu.OnImageRequest
        objX = Utils.GetEmbeddedImage(aIconType)    ' Gets the image on demand
    End Sub

    Private Sub AppNavBarList_AddDetail(ByVal ami As System.Windows.Forms.ToolStripMenuItem) Handles MyMenu.OnMenuItem
        ' Every menu item DynamicMenu creates gets this click handler; the item's Tag carries the
        ' name of the form to open.
        AddHandler ami.Click, AddressOf AppNavBarList_ClickOnMenuDetail
    End Sub

    Private Sub AppNavBarList_ClickOnMenuDetail(ByVal sender As Object, ByVal e As EventArgs)
        AppHelper.OpenChildFormByName(Me, CStr(DirectCast(sender, ToolStripMenuItem).Tag))

    End Sub

    Private Sub HideButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideButton.Click
        ' Going through the property saves the current split width in Tag before collapsing.
        HelpVisible = False
    End Sub

#End Region

#Region "Form Events and methods"

    ''' <summary>
    ''' Switching Dock to None and back to Fill forces the child to re-fit its container;
    ''' Suspend/ResumeLayout batch the two changes.
    ''' </summary>
    Private Sub ResizeMDIChild(ByRef aForm As Form)
        With aForm

            .SuspendLayout()
            .Dock = DockStyle.None
            .Dock = DockStyle.Fill
            .ResumeLayout()

        End With
    End Sub

    Public Function GetMdiTab() As TabControl
        Return MDITab
    End Function

    Public Function GetHelpBrowser() As WebBrowser
        Return HelpBrowser
    End Function

    Public Function GetMainMenu() As MenuStrip
        Return MainMenu
    End Function

    Public Sub CreateApplicationPanel()
        Dim rows As DataRow()

        ' Only rows of Type APTY become navigation buttons, in the resolved sort order.
        rows = MyMenu.MenuTable.Select("Type = 'APTY'", StringTable.Resolve(-1070087626))
        OutlookPanel.IconField = "Icon"

        OutlookPanel.Create(Utils.RowsToTable(rows))

        ' The first button starts selected, so its links are shown immediately.
        OutlookPanel.SelectButton(0)

    End Sub

    Public Sub LoadLayout()

        ' Reads the whole LAYOUT_MENU table once into Settings.LayoutInfo and closes the
        ' connection; later code uses that cached DataTable.
        Dim odb As Digital.Database.DBase = New Digital.Database.DBase()
        Dim sSQL As String

        'Imposto la connessione al database
        odb.Start(Digital.ApplicationData.DbEnv)

        ' Query
        sSQL = "SELECT * FROM LAYOUT_MENU"

        odb.SQL(sSQL)
        ' Store accumulated infos in global memory
        AppHelper.Settings.LayoutInfo = odb.GetDataTable()

        ' Chiude Connesione
        odb.CloseDb()

        ' Non serve piu , ho il DATATABLE
        odb = Nothing


    End Sub

    Private Sub SetToolStrip()
        ' Translation of the interface strings
        Dim nLoop As Integer

        ' The shared status, tooltip and message arrays are translated in place, so every later
        ' reader sees the translated text.
        For nLoop = 0 To Digital.ApplicationData.StringStatus.Length - 1
            Digital.ApplicationData.StringStatus(nLoop) = AppHelper.Translate(Digital.ApplicationData.StringStatus(nLoop))
        Next

        For nLoop = 0 To Digital.ApplicationData.StringToolTip.Length - 1
            Digital.ApplicationData.StringToolTip(nLoop) = AppHelper.Translate(Digital.ApplicationData.StringToolTip(nLoop))
        Next

        For nLoop = 0 To Digital.ApplicationData.Messages.Length - 1
            Digital.ApplicationData.Messages(nLoop) = AppHelper.Translate(Digital.ApplicationData.Messages(nLoop))
        Next

        'Caption

        Dim toolItem As ToolStripItem
        For Each toolItem In MainToolbar.Items
            ' Only ToolStripButton captions are translated; other toolbar item types keep their
            ' text.
            If TypeOf toolItem Is ToolStripButton Then
                toolItem.Text = AppHelper.Translate(toolItem.Text)
            End If
        Next
    End Sub

    Public Property HelpVisible() As Boolean
        Get
            ' The help panel counts as visible exactly when the split width is positive.
            Return RightSplitter.SplitPosition > 0
        End Get
        Set(ByVal bValue As Boolean)
            If bValue Then
                ' Acts only on a real change of state, so setting True twice does not reset the
                ' width.
                If Not RightSplitter.Visible Then
                    RightSplitter.Visible = True
                    RightPanel.Visible = True
                    RightSplitter.SplitPosition = CType(RightSplitter.Tag, Integer)
                End If
            Else
                If RightSplitter.Visible Then
                    ' Example: a width of 250 is stored here before being set to 0, and a later
                    ' True restores 250.
                    RightSplitter.Tag = RightSplitter.SplitPosition

                    RightSplitter.Visible = False
                    RightPanel.Visible = False
                    RightSplitter.SplitPosition = 0
                End If

            End If
        End Set
    End Property

    Private Sub MainToolbar_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles HidePanelButton.Click, ShowPanelButton.Click, ExitMenuItem.Click, _
       PurchaseButton.Click, InfoButton.Click, HtmlHelpButton.Click
        Dim f As AboutForm

        ' Dispatch is by the sender's control name through late binding, so a renamed control
        ' silently stops matching its case.
        Select Case sender.Name

            Case "HidePanelButton"
                MainSplitter.Visible = False
                OutlookPanel.Visible = False
                ' MainSplitter mirrors the help splitter: the width is saved in Tag before
                ' collapsing, and ShowPanelButton restores it.
                MainSplitter.Tag = MainSplitter.SplitPosition
                MainSplitter.SplitPosition = 0

            Case "ShowPanelButton"
                MainSplitter.Visible = True
                OutlookPanel.Visible = True
                MainSplitter.SplitPosition = CType(MainSplitter.Tag, Integer)

            Case "ExitMenuItem"
                Close()

            Case "InfoButton"
                f = New AboutForm()

                ' The About box opens like any other child form, with False passed as the third
                ' argument.
                AppHelper.OpenChildForm(Me, f, False)

            Case "HtmlHelpButton"
                ' Starts the help executable found in the application folder.
                Process.Start(AppHelper.Settings.ApplicationPath & "ARQSTAT.EXE")

            Case "PurchaseButton"
                Process.Start("http://www.product.example")

        End Select
    End Sub

#End Region

End Class
