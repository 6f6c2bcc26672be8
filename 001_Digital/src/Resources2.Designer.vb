Option Strict On
Option Explicit On


<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
Friend Module Resources2
    
    Private resourceMan As Global.System.Resources.ResourceManager
    
    Private resourceCulture As Global.System.Globalization.CultureInfo
    
    Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                resourceMan = New Global.System.Resources.ResourceManager("Digital.Resources2", GetType(Resources2).Assembly)
            End If
            Return resourceMan
        End Get
    End Property
    
    Friend ReadOnly Property ProgramIcon() As System.Drawing.Icon
        Get
            Return CType(ResourceManager.GetObject("ProgramIcon", resourceCulture), System.Drawing.Icon)
        End Get
    End Property
    
End Module
