''' <summary>
''' The single set of application windows. LaunchInfo is the main MDI window that Program.Main runs;
''' it is created on first use.
''' </summary>
Public NotInheritable Class AppInstances

    Private Shared ReadOnly _istance As New AppInstances
    Private _mainForm As MainMdiForm

    Private Sub New()
    End Sub

    Public Shared ReadOnly Property Istance() As AppInstances
        Get
            Return _istance
        End Get
    End Property

    Public ReadOnly Property LaunchInfo() As MainMdiForm
        Get
            If _mainForm Is Nothing OrElse _mainForm.IsDisposed Then
                _mainForm = New MainMdiForm
            End If
            Return _mainForm
        End Get
    End Property

End Class
