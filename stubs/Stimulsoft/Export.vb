' Part of the stand-in for the Stimulsoft reporting engine (see Report.vb): PDF export through
' PDFsharp and Word export through the Open XML SDK, both from NuGet.
Imports System.Drawing.Imaging
Imports System.IO
Imports DocumentFormat.OpenXml
Imports DocumentFormat.OpenXml.Packaging
Imports DocumentFormat.OpenXml.Wordprocessing
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf

Namespace Report.Export

    Public Class StiPdfExportService
        ''' <summary>Writes the rendered pages into an A4 PDF file, one page image a page.</summary>
        Public Sub ExportPdf(ByVal report As StiReport, ByVal fileName As String)
            Using document As New PdfDocument()
                For Each page As Bitmap In report.RenderedPages
                    Dim pdfPage As PdfPage = document.AddPage()
                    pdfPage.Size = PdfSharp.PageSize.A4
                    Using stream As New MemoryStream()
                        page.Save(stream, ImageFormat.Png)
                        stream.Position = 0
                        Using graphics As XGraphics = XGraphics.FromPdfPage(pdfPage), image As XImage = XImage.FromStream(stream)
                            graphics.DrawImage(image, 0, 0, pdfPage.Width.Point, pdfPage.Height.Point)
                        End Using
                    End Using
                Next
                document.Save(fileName)
            End Using
        End Sub
    End Class

    Public Class StiWord2007ExportService
        ''' <summary>Writes the rendered texts in order into a .docx file, a paragraph a line.</summary>
        Public Sub ExportWord(ByVal report As StiReport, ByVal fileName As String)
            Using document As WordprocessingDocument = WordprocessingDocument.Create(fileName, WordprocessingDocumentType.Document)
                Dim body As New Body()
                For Each text As String In report.RenderedTexts
                    For Each line As String In text.Split({vbCrLf, vbLf}, StringSplitOptions.None)
                        Dim paragraph As New Paragraph()
                        Dim run As New Run(New Text(line) With {.Space = SpaceProcessingModeValues.Preserve})
                        If report.RightToLeft Then
                            paragraph.Append(New ParagraphProperties(New BiDi()))
                            run.PrependChild(New RunProperties(New RightToLeftText()))
                        End If
                        paragraph.Append(run)
                        body.Append(paragraph)
                    Next
                Next
                document.AddMainDocumentPart().Document = New Document(body)
            End Using
        End Sub
    End Class

End Namespace
