' Stand-in for DataDynamics ActiveReports for .NET 3 (Export.Html and Export.Pdf; commercial, not served on NuGet):
' only the members this program calls. HtmlExport writes one HTML page; PdfExport writes a small PDF by hand with
' the standard Type1 font Helvetica.

Imports System.ComponentModel
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Text
Imports RptDocument = DataDynamics.ActiveReports.Document.Document
Imports RptPage = DataDynamics.ActiveReports.Document.Page

Namespace DataDynamics.ActiveReports.Export.Html

    Public Class HtmlExport
        Inherits Component

        Public Sub Export(ByVal document As RptDocument, ByVal filePath As String)
            Dim inv As CultureInfo = CultureInfo.InvariantCulture
            Dim sb As New StringBuilder
            sb.AppendLine("<!DOCTYPE html>")
            sb.AppendLine("<html><head><meta charset=""utf-8"">")
            sb.AppendLine("<title>" & WebUtility.HtmlEncode(document.Name) & "</title>")
            sb.AppendLine("<style>.page{background:#fff;border:1px solid #999;margin:10px auto;box-sizing:border-box;page-break-after:always}" & _
                          ".page pre{margin:0;white-space:pre}</style>")
            sb.AppendLine("</head><body style=""background:#ddd"">")
            For Each p As RptPage In document.Pages
                sb.AppendFormat(inv, "<div class=""page"" style=""width:{0}in;min-height:{1}in;padding:{2}in 0 0 {3}in"">", p.Width, p.Height, p.Top, p.Left)
                sb.AppendFormat(inv, "<pre style=""font-family:'{0}';font-size:{1}pt;line-height:{2}in"">", WebUtility.HtmlEncode(p.FontName), p.FontSize, p.LineHeight)
                For Each line As String In p.Lines
                    sb.Append(WebUtility.HtmlEncode(line)).Append(vbLf)
                Next
                sb.AppendLine("</pre></div>")
            Next
            sb.AppendLine("</body></html>")
            File.WriteAllText(filePath, sb.ToString(), New UTF8Encoding(False))
        End Sub

    End Class

End Namespace

Namespace DataDynamics.ActiveReports.Export.Pdf

    Public Class PdfExport
        Inherits Component

        Private Const Ascent As Single = 0.905F

        Public Sub Export(ByVal document As RptDocument, ByVal filePath As String)
            Dim pages As New List(Of RptPage)(document.Pages)
            If pages.Count = 0 Then pages.Add(New RptPage(8.5F, 11.0F, 1.0F, 1.0F, 0.1667F, "Helvetica", 10.0F))

            Using fs As New FileStream(filePath, FileMode.Create, FileAccess.Write)
                Dim offsets As New List(Of Long)
                WriteAscii(fs, "%PDF-1.4" & vbLf)
                fs.Write(New Byte() {&H25, &HE2, &HE3, &HCF, &HD3, &HA}, 0, 6)

                ' 1 catalog, 2 page tree, 3 font, then for page k: 4 + 2k the page, 5 + 2k its content.
                Dim kids As New StringBuilder
                For k As Integer = 0 To pages.Count - 1
                    kids.Append(If(k > 0, " ", "")).Append(4 + 2 * k).Append(" 0 R")
                Next
                WriteObject(fs, offsets, "<< /Type /Catalog /Pages 2 0 R >>")
                WriteObject(fs, offsets, "<< /Type /Pages /Kids [" & kids.ToString() & "] /Count " & pages.Count & " >>")
                ' Every page is set in Helvetica, whatever its FontName says, so the font named in
                ' the report's style sheet never reaches the PDF. ActiveReports' own PdfExport
                ' draws the text with the report's fonts.
                WriteObject(fs, offsets, "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>")
                For k As Integer = 0 To pages.Count - 1
                    Dim p As RptPage = pages(k)
                    WriteObject(fs, offsets, "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 " & Num(p.Width * 72) & " " & Num(p.Height * 72) & _
                                "] /Resources << /Font << /F1 3 0 R >> >> /Contents " & (5 + 2 * k) & " 0 R >>")
                    Dim content() As Byte = PageContent(p)
                    offsets.Add(fs.Position)
                    WriteAscii(fs, offsets.Count & " 0 obj" & vbLf & "<< /Length " & content.Length & " >>" & vbLf & "stream" & vbLf)
                    fs.Write(content, 0, content.Length)
                    WriteAscii(fs, vbLf & "endstream" & vbLf & "endobj" & vbLf)
                Next

                Dim xref As Long = fs.Position
                Dim sb As New StringBuilder
                sb.Append("xref" & vbLf & "0 " & (offsets.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
                For Each o As Long In offsets
                    sb.Append(o.ToString("0000000000", CultureInfo.InvariantCulture)).Append(" 00000 n " & vbLf)
                Next
                sb.Append("trailer" & vbLf & "<< /Size " & (offsets.Count + 1) & " /Root 1 0 R >>" & vbLf)
                sb.Append("startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
                WriteAscii(fs, sb.ToString())
            End Using
        End Sub

        Private Shared Function PageContent(ByVal p As RptPage) As Byte()
            Using ms As New MemoryStream
                WriteAscii(ms, "BT" & vbLf & "/F1 " & Num(p.FontSize) & " Tf" & vbLf & Num(p.LineHeight * 72) & " TL" & vbLf)
                WriteAscii(ms, Num(p.Left * 72) & " " & Num((p.Height - p.Top) * 72 - p.FontSize * Ascent) & " Td" & vbLf)
                For Each line As String In p.Lines
                    ms.WriteByte(AscW("("c))
                    For Each c As Char In line
                        If c = "\"c OrElse c = "("c OrElse c = ")"c Then ms.WriteByte(AscW("\"c))
                        ms.WriteByte(WinAnsi(c))
                    Next
                    WriteAscii(ms, ") Tj T*" & vbLf)
                Next
                WriteAscii(ms, "ET")
                Return ms.ToArray()
            End Using
        End Function

        ' Latin-1 range as is, the euro sign at its WinAnsi place, anything else as a question mark.
        Private Shared Function WinAnsi(ByVal c As Char) As Byte
            Dim n As Integer = AscW(c)
            If (n >= 32 AndAlso n < 127) OrElse (n >= 160 AndAlso n <= 255) Then Return CByte(n)
            If n = &H20AC Then Return &H80
            Return AscW("?"c)
        End Function

        Private Shared Sub WriteObject(ByVal fs As Stream, ByVal offsets As List(Of Long), ByVal body As String)
            offsets.Add(fs.Position)
            WriteAscii(fs, offsets.Count & " 0 obj" & vbLf & body & vbLf & "endobj" & vbLf)
        End Sub

        Private Shared Sub WriteAscii(ByVal s As Stream, ByVal text As String)
            Dim b() As Byte = Encoding.ASCII.GetBytes(text)
            s.Write(b, 0, b.Length)
        End Sub

        Private Shared Function Num(ByVal value As Single) As String
            Return value.ToString("0.###", CultureInfo.InvariantCulture)
        End Function

    End Class

End Namespace
