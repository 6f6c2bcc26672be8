#Region "Imports"

Imports System.Threading
Imports System.Windows.Forms

#End Region ' Imports

Module Program

#Region "Fields"

    Private mux As Mutex

#End Region

#Region "Methods"

    ''' <summary>
    ''' The Main() Sub is the starting point for the program.
    ''' </summary>
    <STAThread()> _
    Public Sub Main()

        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)

        ' manage istancies
        Dim p0 As Boolean
        mux = New Mutex(False, "Log_Viewer", p0)
        ' check for previous istance
        If Not p0 Then
            Application.Exit()
            Exit Sub
        End If
        If Not AppHelper.RunStartupLogin() Then
            Application.Exit()
            Exit Sub
        End If
        If Not AppHelper.IsAvailable() Then
            Application.Exit()
            Exit Sub
        End If

        ' start windows
        Application.Run(AppInstances.Istance.LaunchInfo)

    End Sub

#End Region ' Methods

End Module
