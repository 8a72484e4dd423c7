' Stand-in for Data Dynamics ActiveReports: writes the document as a plain PDF, one PDF page for
' each document page, with its texts (Helvetica) and lines.
Imports System.IO
Imports System.Text

Namespace DataDynamics.ActiveReports.Export.Pdf

    Public Class PdfExport

        Public Sub Export(ByVal document As Global.DataDynamics.ActiveReports.Document.Document, ByVal fileName As String)
            Dim objects As New List(Of String) From {"<< /Type /Catalog /Pages 2 0 R >>", "",
                "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>",
                "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica-Bold /Encoding /WinAnsiEncoding >>"}
            Dim kids As New List(Of String)
            For Each p In document.Pages
                Dim h = p.Height * 72, content As New StringBuilder
                For Each item In p.Items
                    If item.IsLine Then
                        content.AppendFormat("{0} w {1} {2} m {3} {4} l S", Num(Math.Max(0.5, item.LineWeight)), Num(item.X * 72), Num(h - item.Y * 72), Num(item.X2 * 72), Num(h - item.Y2 * 72)).Append(vbLf)
                    ElseIf item.Text <> "" Then
                        Dim lineY = h - item.Y * 72 - item.FontSize
                        For Each textLine In item.Text.Replace(vbCr, "").Split(CChar(vbLf))
                            content.AppendFormat("BT /{0} {1} Tf {2} {3} Td ({4}) Tj ET", If(item.Bold, "F2", "F1"), Num(item.FontSize), Num(item.X * 72), Num(lineY), Escape(textLine)).Append(vbLf)
                            lineY -= item.FontSize * 1.2F
                        Next
                    End If
                Next
                objects.Add("<< /Length " & content.Length & " >>" & vbLf & "stream" & vbLf & content.ToString & "endstream")
                objects.Add("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 " & Num(p.Width * 72) & " " & Num(h) & "] /Resources << /Font << /F1 3 0 R /F2 4 0 R >> >> /Contents " & objects.Count & " 0 R >>")
                kids.Add(objects.Count & " 0 R")
            Next
            objects(1) = "<< /Type /Pages /Kids [" & String.Join(" ", kids) & "] /Count " & kids.Count & " >>"

            Dim pdf As New StringBuilder("%PDF-1.4" & vbLf)
            Dim offsets As New List(Of Integer)
            For i = 0 To objects.Count - 1
                offsets.Add(pdf.Length)
                pdf.Append(i + 1).Append(" 0 obj" & vbLf).Append(objects(i)).Append(vbLf & "endobj" & vbLf)
            Next
            Dim xref = pdf.Length
            pdf.Append("xref" & vbLf & "0 " & objects.Count + 1 & vbLf & "0000000000 65535 f " & vbLf)
            For Each o In offsets
                pdf.Append(o.ToString("0000000000")).Append(" 00000 n " & vbLf)
            Next
            pdf.Append("trailer" & vbLf & "<< /Size " & objects.Count + 1 & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
            File.WriteAllBytes(fileName, Encoding.GetEncoding(1252).GetBytes(pdf.ToString))
        End Sub

        Private Shared Function Num(ByVal value As Single) As String
            Return value.ToString("0.##", Globalization.CultureInfo.InvariantCulture)
        End Function

        Private Shared Function Escape(ByVal text As String) As String
            Return text.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)")
        End Function

    End Class

End Namespace
