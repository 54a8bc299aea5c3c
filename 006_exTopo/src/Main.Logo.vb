Imports System.Xml
Imports System.Globalization

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Capa "Logo": una gota y el nombre del programa con su versión, en la columna de la leyenda
    ''' (80 unidades a la derecha del X mayor) y en el margen de arriba (35 unidades sobre el Y
    ''' menor), mientras la leyenda sube desde abajo. Como Leyenda, toma el prefijo inkscape del
    ''' elemento raíz.
    ''' </summary>
    Private Sub Logo(ByVal sw As XmlWriter)
        If _listX.Count = 0 OrElse _listY.Count = 0 Then Return
        Dim x As Double = _listX.Max() + 80
        Dim y As Double = _listY.Min() - 20
        Dim ci As CultureInfo = CultureInfo.InvariantCulture

        sw.WriteStartElement("g")
        sw.WriteAttributeString("inkscape", "label", Nothing, "Logo")
        sw.WriteAttributeString("inkscape", "groupmode", Nothing, "layer")
        sw.WriteAttributeString("id", "Logo")

        ' Gota de 8 de alto con la punta arriba, centrada en x.
        sw.WriteStartElement("path")
        sw.WriteAttributeString("id", "LogoGota")
        sw.WriteAttributeString("d", String.Format(ci, "M {0},{1} C {2},{3} {4},{5} {0},{5} C {6},{5} {7},{3} {0},{1} z", x, y - 5, x - 1.5, y - 2, x - 3, y + 3, x + 3, x + 1.5))
        sw.WriteAttributeString("style", "fill:#3399ff;stroke:#0055aa;stroke-width:0.3")
        sw.WriteEndElement()

        sw.WriteStartElement("text")
        sw.WriteAttributeString("style", "font-size:4px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
        sw.WriteStartElement("tspan")
        sw.WriteAttributeString("x", (x + 12).ToString(ci))
        sw.WriteAttributeString("y", (y + 1).ToString(ci))
        sw.WriteString(String.Format("exTopo v. {0}.{1}.{2}", My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build))
        sw.WriteEndElement()
        sw.WriteEndElement()

        sw.WriteEndElement()
    End Sub

End Class
