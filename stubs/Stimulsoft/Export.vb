' Part of the stand-in for the Stimulsoft reporting engine (see Report.vb): PDF export through
' PDFsharp and Word export through the Open XML SDK, both from NuGet.
Imports System.Drawing.Imaging
Imports System.IO
Imports DocumentFormat.OpenXml
Imports DocumentFormat.OpenXml.Packaging
Imports DocumentFormat.OpenXml.Wordprocessing
Imports A = DocumentFormat.OpenXml.Drawing
Imports DW = DocumentFormat.OpenXml.Drawing.Wordprocessing
Imports PIC = DocumentFormat.OpenXml.Drawing.Pictures
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf

Namespace Report.Export

    Public Class StiPdfExportService
        ''' <summary>Writes the rendered pages into an A4 PDF file, one page image a page.</summary>
        Public Sub ExportPdf(ByVal report As StiReport, ByVal fileName As String)
            ' Stimulsoft's PDF export writes text and shapes as PDF content. This stub instead
            ' embeds each rendered page as a single PNG image stretched over an A4 page, so the
            ' text in the file cannot be selected or searched.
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
        ''' <summary>Writes the rendered texts in order into a .docx file, a paragraph a line, and each image as a picture of its size on the page.</summary>
        Public Sub ExportWord(ByVal report As StiReport, ByVal fileName As String)
            ' Stimulsoft's Word export keeps the page layout. This stub writes only the rendered
            ' texts and images as a flat run of paragraphs, with no cells, borders, positions or
            ' fonts.
            Using document As WordprocessingDocument = WordprocessingDocument.Create(fileName, WordprocessingDocumentType.Document)
                Dim main As MainDocumentPart = document.AddMainDocumentPart()
                Dim body As New Body()
                For Each item As Object In report.RenderedTexts
                    If TypeOf item Is Image Then
                        body.Append(New Paragraph(New Run(Picture(main, DirectCast(item, Image)))))
                        Continue For
                    End If
                    For Each line As String In DirectCast(item, String).Split({vbCrLf, vbLf}, StringSplitOptions.None)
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
                main.Document = New Document(body)
            End Using
        End Sub

        ''' <summary>An inline picture of the image, stored as a PNG part; a pixel is 9525 EMU.</summary>
        Private Shared Function Picture(ByVal main As MainDocumentPart, ByVal image As Image) As Drawing
            Dim part As ImagePart = main.AddImagePart(ImagePartType.Png)
            Using stream As New MemoryStream()
                image.Save(stream, ImageFormat.Png)
                stream.Position = 0
                part.FeedData(stream)
            End Using
            Dim cx As Long = image.Width * 9525L, cy As Long = image.Height * 9525L
            Dim id As UInteger = CUInt(main.ImageParts.Count())
            Return New Drawing(New DW.Inline(
                New DW.Extent With {.Cx = cx, .Cy = cy},
                New DW.DocProperties With {.Id = id, .Name = "Image" & id},
                New A.Graphic(New A.GraphicData(New PIC.Picture(
                    New PIC.NonVisualPictureProperties(New PIC.NonVisualDrawingProperties With {.Id = 0UI, .Name = "image" & id & ".png"}, New PIC.NonVisualPictureDrawingProperties()),
                    New PIC.BlipFill(New A.Blip With {.Embed = main.GetIdOfPart(part)}, New A.Stretch(New A.FillRectangle())),
                    New PIC.ShapeProperties(New A.Transform2D(New A.Offset With {.X = 0, .Y = 0}, New A.Extents With {.Cx = cx, .Cy = cy}),
                                            New A.PresetGeometry With {.Preset = A.ShapeTypeValues.Rectangle}))) With {.Uri = "http://schemas.openxmlformats.org/drawingml/2006/picture"})))
        End Function
    End Class

End Namespace
