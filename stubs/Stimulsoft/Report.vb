' Stand-in for the Stimulsoft reporting engine, a commercial renderer that no registry here
' serves. It does the work for the calls the program makes: a report's components come from its
' template (ReportSource, the plain XML format below), Render lays them out on A4 pages, Show
' previews the pages, and the export services write them to PDF (PDFsharp) and Word (Open XML).
'
' Template: <StiReport RightToLeft="True|False"> holds, top to bottom, <Row> elements (components
' side by side in equal widths: <StiImage Name=.. Height=..>, <StiText Name=.. FontSize=.. Bold=..
' Align="Near|Center|Far">fixed text</StiText>), one <StiDataBand DataSource=table Columns="a|b|c">
' printing every row of the table (number, question text, score) and one <StiReportSummaryBand
' Name=.. Text=..>, printed only while Enabled.
Imports System.ComponentModel
Imports System.Xml.Linq

Namespace Report

    Public Enum StiReportUnitType
        Centimeters
        HundredthsOfInch
        Inches
        Millimeters
    End Enum

    Public Enum StiReportLanguageType
        CSharp
        VB
    End Enum

    Public Class StiReport
        Inherits Component

        ''' <summary>A4 in pixels at 96 dpi; pages are drawn at Scale times that resolution.</summary>
        Friend Const PageWidth As Integer = 794, PageHeight As Integer = 1123, Margin As Integer = 38, Scale As Integer = 2

        Private _reportSource As String
        Private _components As New List(Of Components.StiComponent)
        Private _regData As Object
        Private _pages As List(Of Bitmap)
        Private _texts As List(Of Object)

        Public Property EngineVersion As Engine.StiEngineVersion
        Public Property ReferencedAssemblies As String()
        Public Property ReportAlias As String
        Public Property ReportGuid As String
        Public Property ReportName As String
        Public Property ReportUnit As StiReportUnitType
        Public Property ScriptLanguage As StiReportLanguageType
        Public Property UseProgressInThread As Boolean
        Public ReadOnly Property ReportDataSources As New List(Of Design.StiReportDataSource)
        Public Property RightToLeft As Boolean

        ''' <summary>The template; setting it builds the report's components from it.</summary>
        Public Property ReportSource As String
            Get
                Return _reportSource
            End Get
            Set(ByVal value As String)
                _reportSource = value
                _components = New List(Of Components.StiComponent)
                If String.IsNullOrEmpty(value) Then Return
                Dim root As XElement = XElement.Parse(value)
                RightToLeft = CBool(If(root.Attribute("RightToLeft")?.Value, "False"))
                For Each element As XElement In root.Elements()
                    Dim row As New List(Of Components.StiComponent)
                    For Each item As XElement In If(element.Name = "Row", element.Elements(), {element})
                        row.Add(Components.StiComponent.FromTemplate(item))
                    Next
                    For Each component As Components.StiComponent In row
                        component.RowItems = row
                        _components.Add(component)
                    Next
                Next
            End Set
        End Property

        ''' <summary>The component of that name in the template, or Nothing.</summary>
        Public Function GetComponentByName(ByVal componentName As String) As Components.StiComponent
            Return _components.Find(Function(c) c.Name = componentName)
        End Function

        Public Sub RegData(ByVal data As Object)
            _regData = data
        End Sub

        ''' <summary>The data set given to RegData, else the first in ReportDataSources.</summary>
        Friend ReadOnly Property Data As DataSet
            Get
                If _regData IsNot Nothing Then Return TryCast(_regData, DataSet)
                Return If(ReportDataSources.Count > 0, TryCast(ReportDataSources(0).Item, DataSet), Nothing)
            End Get
        End Property

        Public ReadOnly Property IsRendered As Boolean
            Get
                Return _pages IsNot Nothing
            End Get
        End Property

        ''' <summary>The rendered pages, A4 at 192 dpi.</summary>
        Public ReadOnly Property RenderedPages As List(Of Bitmap)
            Get
                If _pages Is Nothing Then Render()
                Return _pages
            End Get
        End Property

        ''' <summary>The rendered texts, with their trailing blank lines, and images in page order.</summary>
        Public ReadOnly Property RenderedTexts As List(Of Object)
            Get
                If _texts Is Nothing Then Render()
                Return _texts
            End Get
        End Property

        ''' <summary>Lays the components out on A4 pages, top to bottom in template order.</summary>
        Public Sub Render()
            Dim pages As New Renderer(Me)
            Dim index As Integer = 0
            While index < _components.Count
                Dim row As List(Of Components.StiComponent) = _components(index).RowItems
                pages.Row(row)
                index += row.Count
            End While
            _pages = pages.Pages
            _texts = pages.Texts
        End Sub

        ''' <summary>Renders the report and shows its pages in a preview window.</summary>
        Public Sub Show(ByVal dialog As Boolean)
            Render()
            Dim preview As New PreviewForm(Me)
            If dialog Then preview.ShowDialog() Else preview.Show()
        End Sub

        ''' <summary>Drops the rendered pages, so that the next render takes the current values.</summary>
        Public Sub ResetRenderedState()
            _pages = Nothing
            _texts = Nothing
        End Sub

        Public Sub ResetSelection()
        End Sub
    End Class

    ''' <summary>Draws rows of components onto A4 page images, starting a new page when one is full.</summary>
    Friend Class Renderer
        Public ReadOnly Pages As New List(Of Bitmap)
        Public ReadOnly Texts As New List(Of Object)
        Private ReadOnly _report As StiReport
        Private _graphics As Graphics
        Private _y As Integer

        Public Sub New(ByVal report As StiReport)
            _report = report
            NewPage()
        End Sub

        Private ReadOnly Property Format As StringFormat
            Get
                Dim f As New StringFormat()
                If _report.RightToLeft Then f.FormatFlags = StringFormatFlags.DirectionRightToLeft
                Return f
            End Get
        End Property

        Private Sub NewPage()
            Dim page As New Bitmap(StiReport.PageWidth * StiReport.Scale, StiReport.PageHeight * StiReport.Scale)
            page.SetResolution(96 * StiReport.Scale, 96 * StiReport.Scale)
            _graphics = Graphics.FromImage(page)
            _graphics.PageUnit = GraphicsUnit.Pixel
            _graphics.ScaleTransform(StiReport.Scale, StiReport.Scale)
            _graphics.Clear(Color.White)
            _graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
            Pages.Add(page)
            _y = StiReport.Margin
        End Sub

        Private Sub Reserve(ByVal height As Integer)
            If _y + height > StiReport.PageHeight - StiReport.Margin AndAlso _y > StiReport.Margin Then NewPage()
        End Sub

        ''' <summary>Cell rectangles across the page, right to left for a right-to-left report.</summary>
        Private Function Cells(ByVal widths() As Integer, ByVal height As Integer) As Rectangle()
            Dim result(widths.Length - 1) As Rectangle
            Dim x As Integer = If(_report.RightToLeft, StiReport.PageWidth - StiReport.Margin, StiReport.Margin)
            For i As Integer = 0 To widths.Length - 1
                If _report.RightToLeft Then x -= widths(i)
                result(i) = New Rectangle(x, _y, widths(i), height)
                If Not _report.RightToLeft Then x += widths(i)
            Next
            Return result
        End Function

        Private Function TextHeight(ByVal text As String, ByVal font As Font, ByVal width As Integer) As Integer
            Dim body As String = text.TrimEnd(ControlChars.Cr, ControlChars.Lf)
            ' Every line break after the first that ends the text leaves a blank answer line.
            Dim blankLines As Integer = Math.Max(0, (text.Length - body.Length) \ Environment.NewLine.Length - 1)
            Dim measured As SizeF = _graphics.MeasureString(If(body = "", " ", body), font, width, Format)
            Return CInt(Math.Ceiling(measured.Height)) + blankLines * font.Height + 6
        End Function

        Private Sub DrawText(ByVal text As String, ByVal font As Font, ByVal cell As Rectangle, ByVal align As StringAlignment, Optional ByVal border As Boolean = False)
            Dim f As StringFormat = Format
            f.Alignment = align
            _graphics.DrawString(text.TrimEnd(ControlChars.Cr, ControlChars.Lf), font, Brushes.Black, New RectangleF(cell.X + 3, cell.Y + 3, cell.Width - 6, cell.Height - 6), f)
            If border Then _graphics.DrawRectangle(Pens.Black, cell)
            If text <> "" Then Texts.Add(text)
        End Sub

        Public Sub Row(ByVal items As List(Of Components.StiComponent))
            If TypeOf items(0) Is Components.StiDataBand Then
                DataBand(DirectCast(items(0), Components.StiDataBand))
                Return
            End If
            If TypeOf items(0) Is Components.StiReportSummaryBand Then
                Dim band As Components.StiReportSummaryBand = DirectCast(items(0), Components.StiReportSummaryBand)
                If Not band.Enabled Then Return
                Reserve(band.Height)
                DrawText(band.Text, SystemFonts.DefaultFont, Cells({StiReport.PageWidth - 2 * StiReport.Margin}, band.Height)(0), StringAlignment.Near, True)
                _y += band.Height
                Return
            End If
            Dim width As Integer = (StiReport.PageWidth - 2 * StiReport.Margin) \ items.Count
            Dim widths(items.Count - 1) As Integer
            Dim height As Integer = 0
            For i As Integer = 0 To items.Count - 1
                widths(i) = width
                Dim text As Components.StiText = TryCast(items(i), Components.StiText)
                height = Math.Max(height, If(text IsNot Nothing, TextHeight(If(text.Text, ""), text.Font, width), items(i).Height))
            Next
            Reserve(height)
            Dim rects() As Rectangle = Cells(widths, height)
            For i As Integer = 0 To items.Count - 1
                If TypeOf items(i) Is Components.StiImage Then
                    Dim image As Image = DirectCast(items(i), Components.StiImage).Image
                    If image IsNot Nothing Then
                        Dim scale As Double = Math.Min(rects(i).Width / image.Width, rects(i).Height / image.Height)
                        Dim size As New Size(CInt(image.Width * scale), CInt(image.Height * scale))
                        _graphics.DrawImage(image, New Rectangle(rects(i).X + (rects(i).Width - size.Width) \ 2, rects(i).Y, size.Width, size.Height))
                        Texts.Add(New Bitmap(image, size))
                    End If
                Else
                    Dim text As Components.StiText = DirectCast(items(i), Components.StiText)
                    DrawText(If(text.Text, ""), text.Font, rects(i), text.Alignment)
                End If
            Next
            _y += height
        End Sub

        ''' <summary>One line a row of the table: its number, the question text with its blank lines, its score.</summary>
        Private Sub DataBand(ByVal band As Components.StiDataBand)
            Dim data As DataSet = _report.Data
            If data Is Nothing OrElse Not data.Tables.Contains(band.DataSource) Then Return
            Dim font As Font = SystemFonts.DefaultFont
            Dim widths() As Integer = {40, StiReport.PageWidth - 2 * StiReport.Margin - 100, 60}
            Dim header As Integer = font.Height + 8
            Reserve(header)
            Dim captions() As Rectangle = Cells(widths, header)
            For i As Integer = 0 To 2
                DrawText(band.Columns(i), font, captions(i), StringAlignment.Center, True)
            Next
            _y += header
            Dim number As Integer = 0
            For Each row As DataRow In data.Tables(band.DataSource).Rows
                If row.RowState = DataRowState.Deleted Then Continue For
                number += 1
                Dim matn As String = row("matn").ToString()
                Dim height As Integer = TextHeight(matn, font, widths(1))
                Reserve(height)
                Dim rects() As Rectangle = Cells(widths, height)
                DrawText(number.ToString(), font, rects(0), StringAlignment.Center, True)
                DrawText(matn, font, rects(1), StringAlignment.Near, True)
                DrawText(row("barom").ToString(), font, rects(2), StringAlignment.Center, True)
                _y += height
            Next
        End Sub
    End Class

    ''' <summary>The modal preview window: the rendered pages one under another.</summary>
    Friend Class PreviewForm
        Inherits Form

        Public Sub New(ByVal report As StiReport)
            Text = "پیش نمایش چاپ"
            Size = New Size(StiReport.PageWidth + 60, 760)
            StartPosition = FormStartPosition.CenterScreen
            WindowState = FormWindowState.Maximized
            Dim pages As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .BackColor = Color.Gray}
            For Each page As Bitmap In report.RenderedPages
                pages.Controls.Add(New PictureBox With {.Image = page, .SizeMode = PictureBoxSizeMode.Zoom, .Margin = New Padding(10),
                    .Size = New Size(StiReport.PageWidth, StiReport.PageHeight)})
            Next
            Controls.Add(pages)
        End Sub
    End Class

End Namespace

Namespace Report.Engine
    Public Enum StiEngineVersion
        EngineV1
        EngineV2
    End Enum
End Namespace

Namespace Report.Design
    Public Class StiReportDataSource
        Public Property Name As String
        Public Property Item As Object

        Public Sub New(ByVal name As String, ByVal item As Object)
            Me.Name = name
            Me.Item = item
        End Sub
    End Class
End Namespace
