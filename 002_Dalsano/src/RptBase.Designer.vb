<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class RptBase
    Inherits DataDynamics.ActiveReports.ActiveReport3

    Private WithEvents MainDetail As DataDynamics.ActiveReports.Detail

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RptBase))
        Me.MainDetail = New DataDynamics.ActiveReports.Detail
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'MainDetail
        '
        Me.MainDetail.ColumnSpacing = 0.0!
        Me.MainDetail.Height = 3.760417!
        Me.MainDetail.Name = "MainDetail"
        '
        'RptBase
        '
        Me.MasterReport = True
        Me.PageSettings.PaperHeight = 11.69!
        Me.PageSettings.PaperWidth = 8.27!
        Me.PrintWidth = 11.03125!
        Me.Sections.Add(Me.MainDetail)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 10pt; ", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 10pt; font-weight: bold;", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 13pt; font-weight: bold; font-style: italic;", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-size: 10pt;", "Reporting", "Normal"))
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Protected SetupMode As Byte
    Public Property Setup() As Byte
        Get
            Return SetupMode
        End Get
        Set(ByVal value As Byte)
            SetupMode = value
        End Set
    End Property

End Class
