' Opens MDI child forms inside a parent window, or brings an already open one forward, and docks
' each new one to fill the parent while linking it to a tab control found on the parent. Both show
' methods first look for an open child with the same name and, if one exists, select the tab at
' that child's index and return it. Otherwise OnPermission may lower the default full-control
' access, and no access returns Nothing. OnFormName then supplies the caption before the form is
' set up and shown.
#Region " Imports "

Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports System.Data

#End Region

Namespace Forms

    Public Class FormDocking

        Private Parent As Form
        ''' <summary>
        ''' Its SelectedIndex is set from a position in Parent.MdiChildren, so tab order is relied
        ''' on to follow child order.
        ''' </summary>
        Private MDITab As TabControl

        ''' <summary>
        ''' The ByRef parameters let event handlers write the caption or access level back into the
        ''' caller's local variable.
        ''' </summary>
        Public Delegate Sub FormNameHandler(ByVal key As String, ByRef caption As String)
        Public Delegate Sub PermissionHandler(ByVal key As String, ByRef access As FormManager.FormAccess)

        Public Sub New(ByVal MDIFrm As Form)
            Parent = MDIFrm

            ' If the parent has no control under the looked-up name, a critical message is shown
            ' and MDITab stays Nothing.
            If MDIFrm.Controls(StringLookup.GetString(-1593436585)) Is Nothing Then
                MsgBox(StringLookup.GetString(-1593436608), MsgBoxStyle.Critical, StringLookup.GetString(-1593436067))
            Else
                MDITab = CType(MDIFrm.Controls(StringLookup.GetString(-1593436585)), System.Windows.Forms.TabControl)
            End If
        End Sub

        Public Event OnFormName As FormNameHandler
        Public Event OnPermission As PermissionHandler

        Public Function ShowForm(ByVal Value As FrmEmpty) As Form
            Dim Access As New FormManager.FormAccess
            Access = FormManager.FormAccess.FormFullControl

            Dim FrmNextEmpty As FrmEmpty
            FrmNextEmpty = Nothing

            For MDIChildIndex As Integer = 0 To Parent.MdiChildren.Length() - 1
                FrmNextEmpty = CType(Parent.MdiChildren(MDIChildIndex), FrmEmpty)
                If FrmNextEmpty.Name = Value.Name Then

                    MDITab.SelectedIndex = MDIChildIndex
                    Return FrmNextEmpty
                End If
            Next MDIChildIndex
            ' The permission key is the form name without its first three characters; with no
            ' handler attached, Access stays FormFullControl.
            RaiseEvent OnPermission(Value.Name.Substring(3), Access)

            If Access = FormManager.FormAccess.FormNoAccess Then Return Nothing
            Cursor.Current = Cursors.WaitCursor

            Dim FrmName As String = String.Empty
            Try
                ' Without a handler the caption stays at its initial value.
                RaiseEvent OnFormName(Value.Name.Substring(3), FrmName)
                Value.Text = FrmName
                Value.MdiParent = Parent
                Value.ParentTabControl = MDITab
                Value.UserAccessType = Access
                Value.SuspendLayout()
                ' Dock is cleared before being set to Fill, so the Fill assignment is a real
                ' change even if the form was already filled.
                Value.Dock = Windows.Forms.DockStyle.None
                Value.Dock = Windows.Forms.DockStyle.Fill
                Value.ResumeLayout()
                Value.Show()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            ' The cursor is restored after both success and error.
            Cursor.Current = Cursors.Arrow
            Return Value
        End Function

        Public Function ShowFormByName(ByVal Value As String) As Form

            Dim Access As New FormManager.FormAccess
            Access = FormManager.FormAccess.FormFullControl
            Dim FrmNextEmpty As FrmEmpty
            FrmNextEmpty = Nothing
            For MDIChildIndex As Integer = 0 To Parent.MdiChildren.Length() - 1
                FrmNextEmpty = CType(Parent.MdiChildren(MDIChildIndex), FrmEmpty)
                ' Open children are matched on a looked-up prefix plus the given name, while the
                ' permission and caption events get the bare name.
                If FrmNextEmpty.Name = StringLookup.GetString(-1593436583) + Value Then
                    MDITab.SelectedIndex = MDIChildIndex
                    Return FrmNextEmpty
                End If
            Next MDIChildIndex
            RaiseEvent OnPermission(Value, Access)

            If Access = FormManager.FormAccess.FormNoAccess Then Return Nothing
            Cursor.Current = Cursors.WaitCursor

            Dim FrmName As String = String.Empty
            FrmNextEmpty = Nothing
            Try
                ' The type name is built from the parent's assembly name, a looked-up separator,
                ' the prefix and Value, and the instance is created from the parent's assembly.
                FrmNextEmpty = CType(AppDomain.CurrentDomain.CreateInstanceAndUnwrap(Parent.GetType.Assembly.GetName.Name, Parent.GetType.Assembly.GetName.Name & StringLookup.GetString(-1593434704) & StringLookup.GetString(-1593436583) + Value), FrmEmpty)

                RaiseEvent OnFormName(Value, FrmName)
                FrmNextEmpty.Text = FrmName
                FrmNextEmpty.MdiParent = Parent
                FrmNextEmpty.ParentTabControl = MDITab
                FrmNextEmpty.UserAccessType = Access
                FrmNextEmpty.SuspendLayout()
                FrmNextEmpty.Dock = Windows.Forms.DockStyle.None
                FrmNextEmpty.Dock = Windows.Forms.DockStyle.Fill
                FrmNextEmpty.ResumeLayout()
                FrmNextEmpty.Show()

            Catch ex As Exception
                ' If creation fails, FrmNextEmpty is still Nothing and Nothing is returned; a
                ' failure after creation returns the partly set-up form.
                MsgBox(ex.Message)
            End Try
            Cursor.Current = Cursors.Arrow
            Return FrmNextEmpty

        End Function

    End Class

End Namespace
