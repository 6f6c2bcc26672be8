' Stand-in for DataDynamics ActiveReports for .NET 3 (DDCssLib; commercial, not served on NuGet): only the members
' this program calls. The rules' font-family and font-size are read by ActiveReport3.Run.

Imports System.Globalization

Namespace DDCssLib

    Public Class StyleSheetRule

        Friend ReadOnly Css As String
        Friend ReadOnly Name As String
        Friend ReadOnly BaseName As String

        Public Sub New(ByVal css As String, ByVal name As String)
            Me.New(css, name, String.Empty)
        End Sub

        Public Sub New(ByVal css As String, ByVal name As String, ByVal baseName As String)
            Me.Css = css
            Me.Name = name
            Me.BaseName = baseName
        End Sub

    End Class

    Public Class StyleSheet

        Private ReadOnly _rules As New List(Of StyleSheetRule)

        Public Sub Add(ByVal rule As StyleSheetRule)
            _rules.Add(rule)
        End Sub

        ' Font of the named rule, its base rules first. Unknown properties are left as passed in.
        Friend Sub GetFont(ByVal name As String, ByRef family As String, ByRef size As Single)
            Dim chain As New List(Of StyleSheetRule)
            Dim rule As StyleSheetRule = Find(name)
            Do While rule IsNot Nothing AndAlso Not chain.Contains(rule)
                chain.Insert(0, rule)
                rule = Find(rule.BaseName)
            Loop
            For Each r As StyleSheetRule In chain
                For Each decl As String In r.Css.Split(";"c)
                    Dim parts() As String = decl.Split(New Char() {":"c}, 2)
                    If parts.Length < 2 Then Continue For
                    Dim value As String = parts(1).Trim()
                    Select Case parts(0).Trim().ToLowerInvariant()
                        Case "font-family"
                            If value <> String.Empty Then family = value.Split(","c)(0).Trim().Trim(""""c, "'"c)
                        Case "font-size"
                            Dim n As Single
                            If Single.TryParse(value.ToLowerInvariant().Replace("pt", "").Trim(), NumberStyles.Float, CultureInfo.InvariantCulture, n) AndAlso n > 0 Then size = n
                    End Select
                Next
            Next
        End Sub

        Private Function Find(ByVal name As String) As StyleSheetRule
            If String.IsNullOrEmpty(name) Then Return Nothing
            For Each r As StyleSheetRule In _rules
                If String.Equals(r.Name, name, StringComparison.OrdinalIgnoreCase) Then Return r
            Next
            Return Nothing
        End Function

    End Class

End Namespace
