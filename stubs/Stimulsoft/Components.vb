' Part of the stand-in for the Stimulsoft reporting engine (see Report.vb): the components that a
' template holds and the program reaches through GetComponentByName.
Imports System.Xml.Linq

Namespace Report.Components

    Public Class StiComponent
        Public Property Name As String
        ''' <summary>
        ''' In Stimulsoft, Height is a Double in report units. Here it is whole pixels on the 96 dpi
        ''' page and is 30 unless the template sets Height.
        ''' </summary>
        Public Property Height As Integer = 30
        ''' <summary>The components of the template row that this one stands in.</summary>
        Friend RowItems As List(Of StiComponent)

        Friend Shared Function FromTemplate(ByVal element As XElement) As StiComponent
            Dim component As StiComponent
            Select Case element.Name.LocalName
                Case "StiText"
                    Dim size As Single = CSng(Val(If(element.Attribute("FontSize")?.Value, "10")))
                    Dim style As FontStyle = If(element.Attribute("Bold")?.Value = "True", FontStyle.Bold, FontStyle.Regular)
                    component = New StiText With {.Text = element.Value, .Font = New Font("Tahoma", size, style),
                        .Alignment = CType([Enum].Parse(GetType(StringAlignment), If(element.Attribute("Align")?.Value, "Near")), StringAlignment)}
                Case "StiImage"
                    component = New StiImage
                Case "StiDataBand"
                    component = New StiDataBand With {.DataSource = element.Attribute("DataSource").Value, .Columns = element.Attribute("Columns").Value.Split("|"c)}
                Case "StiReportSummaryBand"
                    component = New StiReportSummaryBand With {.Text = element.Attribute("Text")?.Value}
                Case Else
                    Throw New FormatException("Unknown report component: " & element.Name.LocalName)
            End Select
            component.Name = element.Attribute("Name")?.Value
            If element.Attribute("Height") IsNot Nothing Then component.Height = CInt(element.Attribute("Height").Value)
            Return component
        End Function
    End Class

    Public Class StiText
        Inherits StiComponent
        Public Property Text As String
        Public Property Font As Font = New Font("Tahoma", 10)
        Public Property Alignment As StringAlignment
    End Class

    Public Class StiImage
        Inherits StiComponent
        Public Property Image As Image
    End Class

    Public Class StiDataBand
        Inherits StiComponent
        ''' <summary>The table whose rows the band prints.</summary>
        Public Property DataSource As String
        ''' <summary>The captions of the number, question and score columns.</summary>
        Public Property Columns As String()
    End Class

    Public Class StiReportSummaryBand
        Inherits StiComponent
        Public Property Enabled As Boolean = True
        Public Property Text As String
    End Class

End Namespace
