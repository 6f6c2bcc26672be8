' Stand-in for DXFLibrary (a small DXF writer, not served on NuGet): only the members ReportExport.ExportDxf
' calls. Writer.Write puts out an ASCII DXF (R12 groups): TABLES with the tables set, ENTITIES, EOF.

Imports System.Globalization
Imports System.IO

Namespace DXFLibrary

    Public NotInheritable Class Document

        Friend Tables As Tables
        Friend ReadOnly Entities As New List(Of Entity)

        Public Sub SetTables(ByVal tables As Tables)
            Me.Tables = tables
        End Sub

        Public Sub add(ByVal entity As Entity)
            Me.Entities.Add(entity)
        End Sub

    End Class

    Public NotInheritable Class Tables

        Friend ReadOnly Items As New List(Of Table)

        Public Sub addTable(ByVal table As Table)
            Me.Items.Add(table)
        End Sub

    End Class

    Public NotInheritable Class Table

        Friend ReadOnly Name As String
        Friend ReadOnly Entries As New List(Of Layer)

        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public Sub AddTableEntry(ByVal entry As Layer)
            Me.Entries.Add(entry)
        End Sub

    End Class

    Public NotInheritable Class Layer

        Friend ReadOnly Name As String
        Friend ReadOnly Color As Short
        Friend ReadOnly LineType As String

        Public Sub New(ByVal name As String, ByVal color As Short, ByVal lineType As String)
            Me.Name = name
            Me.Color = color
            Me.LineType = lineType
        End Sub

    End Class

    Public NotInheritable Class Writer

        ''' <summary>
        ''' Writes UTF-8 without a byte order mark, as ReportExport reads the file back and rewrites it
        ''' that way. The stream stays open: the caller closes it.
        ''' </summary>
        Public Shared Sub Write(ByVal document As Document, ByVal stream As Stream)
            Dim w As New StreamWriter(stream, New System.Text.UTF8Encoding(False), 4096, True)
            w.NewLine = vbCrLf

            If document.Tables IsNot Nothing Then
                Group(w, 0, "SECTION")
                Group(w, 2, "TABLES")
                For Each table As Table In document.Tables.Items
                    Group(w, 0, "TABLE")
                    Group(w, 2, table.Name)
                    Group(w, 70, table.Entries.Count)
                    For Each entry As Layer In table.Entries
                        Group(w, 0, "LAYER")
                        Group(w, 2, entry.Name)
                        Group(w, 70, 0)
                        Group(w, 62, entry.Color)
                        Group(w, 6, entry.LineType)
                    Next
                    Group(w, 0, "ENDTAB")
                Next
                Group(w, 0, "ENDSEC")
            End If

            Group(w, 0, "SECTION")
            Group(w, 2, "ENTITIES")
            For Each entity As Entity In document.Entities
                entity.Write(w)
            Next
            Group(w, 0, "ENDSEC")
            Group(w, 0, "EOF")
            w.Flush()
        End Sub

        Friend Shared Sub Group(ByVal w As TextWriter, ByVal code As Integer, ByVal value As Object)
            w.WriteLine(code.ToString(CultureInfo.InvariantCulture).PadLeft(3))
            If TypeOf value Is Double Then
                w.WriteLine(CDbl(value).ToString("R", CultureInfo.InvariantCulture))
            Else
                w.WriteLine(Convert.ToString(value, CultureInfo.InvariantCulture))
            End If
        End Sub

    End Class

End Namespace
