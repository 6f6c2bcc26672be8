' Shows an About dialog with the database server settings, the application, library and schema
' versions, and the working folders, all read from AppHelper.Settings. SetInfos fills the labels
' on load and again after the configuration dialog is confirmed, so the dialog shows values
' reloaded by Settings.Init. The link labels pass either a folder path from the settings or a
' label's own text or Tag as the argument to Process.Start. Hovering the two title labels switches
' the cursor to a hand.
Imports System.Runtime.CompilerServices
Imports System.Reflection
Imports System.Windows.Forms
Imports Digital.Utils.Utils
Public Class AboutForm

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Controls whose text still starts with "Label" are left as they are; every other control's
    ''' text is replaced with its translation.
    ''' </summary>
    Private Sub TranslateForm(ByRef e As Control) Handles MyBase.OnTranslate
        If Not e.Text.StartsWith("Label") Then
            e.Text = AppHelper.Translate(e.Text)
        End If
    End Sub

    Private Sub AboutForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The OK button is hidden before the labels are filled.
        Me.OkButton.Visible = False
        SetInfos()
    End Sub

    Private Sub TitleLabel_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label3.MouseClick, Label2.MouseClick
        ' Both title labels share this handler, so each label's Tag supplies the argument passed
        ' to Process.Start.
        Process.Start("http://www.software.example", sender.Tag)
    End Sub

    Private Sub TitleLabel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3.MouseEnter, Label2.MouseEnter
        Me.Cursor = Cursors.Hand
    End Sub


    ''' <summary>
    ''' Resets the cursor to the arrow that the MouseEnter handler replaced.
    ''' </summary>
    Private Sub TitleLabel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3.MouseLeave, Label2.MouseLeave
        Me.Cursor = Cursors.Arrow
    End Sub


    Private Sub TemplateFolderLabel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles TemplateFolderLabel.LinkClicked
        Process.Start("http://www.software.example", AppHelper.Settings.TemplatesFolder)
    End Sub

    Private Sub ConfigurationFolderLabel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ConfigurationFolderLabel.LinkClicked
        Process.Start("http://www.software.example", AppHelper.Settings.ConfigurationFolder)
    End Sub

    Private Sub SetupButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SetupButton.Click
        ' The Using block disposes the configuration form whether or not it was confirmed.
        Using frm As New FrmConfig
            If frm.ShowDialog() = DialogResult.OK Then
                ' Settings are reloaded before SetInfos runs, so the labels show the saved values.
                ' A cancelled dialog leaves the labels and message unchanged.
                AppHelper.Settings.Init()
                Me.SetInfos()
                Me.MsgLabel.Text = AppHelper.Translate("Attenzione ! Occorre reimpostare la connessione al database dai programmi di gestione.")
                Me.MsgLabel.Visible = True
            End If
        End Using

    End Sub


    ''' <summary>
    ''' Copies the current settings and versions into the labels. This is called on load and after
    ''' the configuration is saved.
    ''' </summary>
    Private Sub SetInfos()

        ' A server type matching none of these four cases leaves the label text unchanged.
        Select Case AppHelper.Settings.ServerType
            Case ServerTypeEnum.PostgreSQL_8
                Me.ServerTypeLabel.Text = "PostgreSQL 8"
            Case ServerTypeEnum.PostgreSQL_9
                Me.ServerTypeLabel.Text = "PostgreSQL 9"
            Case ServerTypeEnum.SQLite
                Me.ServerTypeLabel.Text = "File SQLite"
            Case ServerTypeEnum.MS_SQL
                Me.ServerTypeLabel.Text = "Sql Server"
        End Select

        Me.ServerLabel.Text = AppHelper.Settings.ServerIpAddress
        Me.DatabaseLabel.Text = AppHelper.Settings.DatabaseName

        Me.AppVersionLabel.Text = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Major.ToString() & _
                         "." & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Minor.ToString() & _
                         "." & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Build.ToString()
        Me.LibVersionLabel.Text = Digital.Utils.Utils.GetLibraryVersion()
        Me.SchemaVersionLabel.Text = Digital.Utils.Utils.GetItem("VERSIONE_DB")

        Me.TemplateFolderLabel.Text = AppHelper.Settings.TemplatesFolder
        Me.PhotoFolderLabel.Text = AppHelper.Settings.PhotosFolder
        Me.DocsFolderLabel.Text = AppHelper.Settings.DocsFolder
        Me.HelpLabel.Text = AppHelper.Settings.HelpFolder
        ' This label text is built from the common application data folder plus "\Dalsano". The
        ' click handler opens the ConfigurationFolder setting instead.
        Me.ConfigurationFolderLabel.Text = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData).ToString() & "\Dalsano"
    End Sub

    Private Sub HomeLabel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles HomeLabel.LinkClicked
        ' The argument comes from the label's displayed text, not from a setting.
        Process.Start("http://www.software.example", Me.HomeLabel.Text)
    End Sub

    Private Sub PhotoFolderLabel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles PhotoFolderLabel.LinkClicked
        Process.Start("http://www.software.example", AppHelper.Settings.PhotosFolder)
    End Sub

    Private Sub DocsFolderLabel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles DocsFolderLabel.LinkClicked
        Process.Start("http://www.software.example", AppHelper.Settings.DocsFolder)
    End Sub


    Private Sub HelpLabel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles HelpLabel.LinkClicked
        Process.Start("http://www.software.example", AppHelper.Settings.HelpFolder)
    End Sub

End Class
