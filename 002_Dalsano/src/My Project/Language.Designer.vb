Option Strict On
Option Explicit On

Imports System

Namespace My.Resources

    '''<summary>
    '''  Strings of the forms: a strongly typed resource module reading the manifest resource "Dalsano.Language".
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Language

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this module.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Dalsano.Language", GetType(Language).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource module.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property Auto() As String
            Get
                Return ResourceManager.GetString("Auto", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Browse() As String
            Get
                Return ResourceManager.GetString("Browse", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ChoosefileName() As String
            Get
                Return ResourceManager.GetString("ChoosefileName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CompanyName() As String
            Get
                Return ResourceManager.GetString("CompanyName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DisplayName() As String
            Get
                Return ResourceManager.GetString("DisplayName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ExportFile() As String
            Get
                Return ResourceManager.GetString("ExportFile", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TextLabel2() As String
            Get
                Return ResourceManager.GetString("TextLabel2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Transfer() As String
            Get
                Return ResourceManager.GetString("Transfer", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
