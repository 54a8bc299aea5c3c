' Writes two kinds of model elements into an SVG-style XML drawing, each element in its own g
' group inside a layer started by StartCapa. Elements with type code 90 become dashed polylines
' with a small curved symbol, and type codes 110 to 119 become closed outlines. Both methods walk
' _modelo.ElementosDelModelo and look up each element's drawing data in _gisElem; the first kind
' also reads its vertices from _gisPuntos. The SalidaTopologia check box chooses between the
' stored colors and the uniform grey _colorGris. Both methods share the running counter
' _numElementos, and each sets its own visibility flag only when its layer is written.
#Region " OPTIONS "

Option Strict On
Option Explicit On

#End Region

#Region " IMPORTS "

Imports AquaTool.Interfaces
Imports System.Xml
Imports AquaTool.Elementos
Imports AQTData

#End Region

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region " ATTRIBUTES "


#End Region

#Region " INNER METHODS "

#Region " RETORNOS "

    ''' <summary>Escribe en el Documento los retornos como marcadores y se respetan sus vertices.</summary>
    Private Sub EscrituraRetornoBd(ByVal sw As XmlWriter)

        ' The layer, its flag and its closing tag are written only when at least one element has
        ' type code 90; with none, sw is left untouched.
        If _modelo.ElementosDelModelo.Values.Any(Function(o) o.CodTipoElemento = 90) Then

            _verRetorno = True
            StartCapa(sw, "Retornos")

            For Each elem In _modelo.ElementosDelModelo.Values.Where(Function(o) o.CodTipoElemento = 90)

                ' _numElementos is shared with the other layer method, so the count keeps rising
                ' across layers; Invoke runs _safedelegate on the form's UI thread with that
                ' count.
                _numElementos += 1
                Invoke(_safedelegate, "", False, _numElementos, -1)

                ' Obtenemos los datos gráficos.
                Dim elemGis = _gisElem.Where(Function(o) o.CodElemento = elem.CodElemento).First
                ' First on the preceding line throws if _gisElem has no record for this element.
                ' Vertices are filtered here and sorted by Orden on the next line, so the drawn
                ' path follows that stored order whatever the list order.
                Dim puntos = _gisPuntos.Where(Function(o) o.CodElemento = elem.CodElemento)

                Dim puntosOrdenados = puntos.OrderBy(Function(o) o.Orden).ToList

                Dim posX = elemGis.X
                ' Y is negated because the SVG y axis grows downward; a model point at Y=50 lands
                ' at y=-50.
                Dim posY = -elemGis.Y

                sw.WriteStartElement("g")

                sw.WriteAttributeString("id", "Retorno" & elem.CodElemento)

                sw.WriteStartElement("path")

                ' ESCRIBIMOS LAS FLECHAS CON LOS CODIGOS DE COLOR - LETRAS
                Dim codColorArrow = elemGis.ColorLinea
                ' With SalidaTopologia checked, the stored line color is used, and -1 means no
                ' color, which falls back to black; unchecked, every element is drawn in the grey
                ' _colorGris.
                If SalidaTopologia.Checked Then
                    If codColorArrow <> -1 Then
                        Dim ColorArrow = Color.FromArgb(codColorArrow)
                        ' Color.FromArgb puts the lowest byte of the integer into B, and the
                        ' triple is written B,G,R, so that byte becomes the SVG red channel: 255
                        ' gives rgb(255,0,0). The marker-end id is built from the same triple, so
                        ' the arrowhead reference is keyed by the stroke color.
                        sw.WriteAttributeString("style", "fill:none;stroke:rgb(" & ColorArrow.B.ToString & "," & ColorArrow.G.ToString & "," & ColorArrow.R.ToString & _
                        ");stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:4, 1, 0.5, 1;marker-end:url(#Arrow_" _
                        & ColorArrow.B.ToString & "_" & ColorArrow.G.ToString & "_" & ColorArrow.R.ToString & ")")
                    Else
                        sw.WriteAttributeString("style", "fill:none;stroke:#000000;stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:4, 1, 0.5, 1;marker-end:" _
                                                & "url(#Arrow_0_0_0)")
                    End If
                Else
                    sw.WriteAttributeString("style", "fill:none;stroke:rgb(" & _colorGris & "," & _colorGris & "," & _colorGris & ");stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:4, 1, 0.5, 1;marker-end:url(#Arrow_" & _
                                            _colorGris & "_" & _colorGris & "_" & _colorGris & ")")
                End If

                ' SE CALCULA Y ESCRIBE LOS PUNTOS DE INFLEXION DEL ESCANDALLO    
                Dim sPath As String = "M "
                ' Points are written as "x, -y" pairs after one M, and SVG reads the extra pairs
                ' as line segments, so points (10,20) and (30,40) give "M 10, -20 30, -40". With
                ' no vertices, only "M " is written.
                Dim sPathPuntos = String.Join(" ", puntosOrdenados.Select(Function(o) String.Format("{0}, {1}", o.X, -o.Y)).ToList)
                sPath &= sPathPuntos
                sw.WriteAttributeString("d", sPath)

                sw.WriteAttributeString("id", "path5509")
                sw.WriteAttributeString("connector-curvature", "0")

                sw.WriteEndElement() ' </path>

                ' ESCRIBIMOS EL PATH CUADRADO Y EL COLOR ASIGNADO
                Dim codColorSquare = CInt(elemGis.Color)

                ' The same three-way color choice applies to the symbol drawn at the element's
                ' anchor (posX, posY), read from elemGis.Color instead of ColorLinea.
                If SalidaTopologia.Checked Then
                    If codColorSquare <> -1 Then
                        Dim ColorSquare = Color.FromArgb(codColorSquare)

                        ' SQUARE - PATH4018 ******************
                        sw.WriteStartElement("path")
                        sw.WriteAttributeString("id", "path4018")
                        sw.WriteAttributeString("connector-curvature", "0")
                        sw.WriteAttributeString("style", "fill:none;stroke:rgb(" & ColorSquare.B.ToString & "," & ColorSquare.G.ToString & "," & ColorSquare.R.ToString & ");stroke-width:" & _
                                                    "0.60000002;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none")
                        ' A leading lowercase m is taken as absolute in SVG, so the curve starts
                        ' at (posX-4, posY); the two relative cubic segments end near (posX+3.54,
                        ' posY+4.03), just above the triangle written next.
                        Dim sPosS As String = "m " & CStr(posX - 4) & "," & CStr(posY) & " c 0.10181,-4.62763 4.154,-6.08198 7.0422,-4.89881 3.15813,1.29376 4.53146,6.43405 0.49702,8.92479"
                        sw.WriteAttributeString("d", sPosS)
                        sw.WriteEndElement() ' </path>

                        sw.WriteStartElement("path")
                        sw.WriteAttributeString("id", "path4528")
                        sw.WriteAttributeString("connector-curvature", "0")
                        sw.WriteAttributeString("style", "fill:rgb(" & ColorSquare.B.ToString & "," & ColorSquare.G.ToString & "," & ColorSquare.R.ToString & ");stroke:none")
                        ' After m, the two further pairs are relative line segments, so this is a
                        ' filled triangle with its first corner at (posX+2.5, posY+5), placed at
                        ' the end of the curve.
                        Dim sPosT As String = "m " & CStr(posX + 2.5) & "," & CStr(posY + 5) & " 0.47354,-2.43068 2.06765,1.79934 z"
                        sw.WriteAttributeString("d", sPosT)
                        sw.WriteEndElement() ' </path>
                    Else
                        ' The curve and triangle here are the same as above and are drawn in
                        ' black; only the colors differ between the three branches.
                        sw.WriteStartElement("path")
                        sw.WriteAttributeString("id", "path4018")
                        sw.WriteAttributeString("connector-curvature", "0")
                        sw.WriteAttributeString("style", "fill:none;stroke:#000000;stroke-width:0.60000002;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none")
                        Dim sPosS As String = "m " & CStr(posX - 4) & "," & CStr(posY) & " c 0.10181,-4.62763 4.154,-6.08198 7.0422,-4.89881 3.15813,1.29376 4.53146,6.43405 0.49702,8.92479"
                        sw.WriteAttributeString("d", sPosS)
                        sw.WriteEndElement() ' </path>

                        sw.WriteStartElement("path")
                        sw.WriteAttributeString("id", "path4528")
                        sw.WriteAttributeString("connector-curvature", "0")
                        sw.WriteAttributeString("style", "fill:#000000;stroke:none")
                        Dim sPosT As String = "m " & CStr(posX + 2.5) & "," & CStr(posY + 5) & " 0.47354,-2.43068 2.06765,1.79934 z"
                        sw.WriteAttributeString("d", sPosT)
                        sw.WriteEndElement() ' </path>

                    End If
                Else
                    ' The geometry is the same again, with stroke and fill in grey.
                    sw.WriteStartElement("path")
                    sw.WriteAttributeString("id", "path4018")
                    sw.WriteAttributeString("connector-curvature", "0")
                    sw.WriteAttributeString("style", "fill:none;stroke:rgb(" & _colorGris & "," & _colorGris & "," & _colorGris & ");stroke-width:" & _
                                                "0.60000002;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none")
                    Dim sPosS As String = "m " & CStr(posX - 4) & "," & CStr(posY) & " c 0.10181,-4.62763 4.154,-6.08198 7.0422,-4.89881 3.15813,1.29376 4.53146,6.43405 0.49702,8.92479"
                    sw.WriteAttributeString("d", sPosS)
                    sw.WriteEndElement() ' </path>

                    sw.WriteStartElement("path")
                    sw.WriteAttributeString("id", "path4528")
                    sw.WriteAttributeString("connector-curvature", "0")
                    sw.WriteAttributeString("style", "fill:rgb(" & _colorGris & "," & _colorGris & "," & _colorGris & ");stroke:none")
                    Dim sPosT As String = "m " & CStr(posX + 2.5) & "," & CStr(posY + 5) & " 0.47354,-2.43068 2.06765,1.79934 z"
                    sw.WriteAttributeString("d", sPosT)
                    sw.WriteEndElement() ' </path>
                End If

                ' ESCRIBIMOS EL NOMBRE DEL ELEMENTO
                If CB_NombreElementos.Checked And CB_Retorno.Checked AndAlso elemGis.VerNombre Then
                    ' The name is written only when the global names box, this layer's box and the
                    ' element's VerNombre flag are all true.
                    sw.WriteStartElement("text")
                    sw.WriteAttributeString("style", "font-size:4px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")

                    sw.WriteStartElement("tspan")
                    Dim posNombreX = elemGis.NombrePosX
                    Dim posNombreY = elemGis.NombrePosY
                    ' Name offsets are scaled by 1.4 and shifted from the anchor: with posX=100
                    ' and NombrePosX=2, x = 100+2.8+0.72 = 103.52; with posY=-50 and NombrePosY=1,
                    ' y = -50+5.6-1.4 = -45.8.
                    sw.WriteAttributeString("x", CStr(posX + (posNombreX * 1.4) + 0.72))
                    sw.WriteAttributeString("y", CStr(posY + 5.6 - (posNombreY * 1.4)))

                    sw.WriteString(elem.Nombre)
                    sw.WriteEndElement() ' </tspan>

                    sw.WriteEndElement() ' </text>
                End If

                ' ESCRIBIMOS EL USER NUMERICO CENTRADO EN EL SQUARE
                sw.WriteStartElement("text")
                sw.WriteAttributeString("style", "font-size:4px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                sw.WriteStartElement("tspan")
                ' NumUser is placed at the anchor itself, with no adjustment for its digit count.
                sw.WriteAttributeString("x", CStr(posX))
                sw.WriteAttributeString("y", CStr(posY))

                sw.WriteString(CStr(elem.NumUser))
                sw.WriteEndElement() ' </tspan>

                sw.WriteEndElement() ' </text>

                ' Closes the element's g; every path and text opened inside the loop is closed
                ' before this point.
                sw.WriteEndElement() ' </g>

            Next
            ' Closes the element still open after the loop, which pairs with what StartCapa
            ' started, since everything opened inside the loop is already closed.
            sw.WriteEndElement()
        End If

    End Sub

#End Region

#Region " ACUIFEROS "

    ''' <summary>Escribe en fichero de topología los acuíferos en el fichero.</summary>
    Private Sub EscrituraAcuiferoBd(ByVal sw As XmlWriter)

        ' Si no hay acuíferos en el modelo, no los buscamos.
        If _modelo.ElementosDelModelo.Values.Any(Function(o) o.CodTipoElemento >= 110 And o.CodTipoElemento < 120) Then

            ' Reached only when some element has a type code from 110 to 119; the same range
            ' filters the loop below.
            _verAcuifero = True
            StartCapa(sw, "Acuiferos")

            For Each elem In _modelo.ElementosDelModelo.Values.Where(Function(o) o.CodTipoElemento >= 110 And o.CodTipoElemento < 120)

                _numElementos += 1
                ' Shares _numElementos with the other layer method, so its count continues from
                ' there.
                Invoke(_safedelegate, "", False, _numElementos, -1)

                ' Buscamos los datos gráficos.
                Dim elemGis = _gisElem.Where(Function(o) o.CodElemento = elem.CodElemento).First
                ' First on the preceding line throws when _gisElem has no record for the element;
                ' Y is negated for SVG as in the other layer.
                Dim posX = elemGis.X
                Dim posY = -elemGis.Y

                sw.WriteStartElement("g")
                sw.WriteAttributeString("id", "Acuifero_" & elem.CodElemento)

                Dim aBr As Double = CDbl(elemGis.Tamanyo.ToString(Globalization.CultureInfo.InvariantCulture))

                sw.WriteStartElement("path")
                sw.WriteAttributeString("id", "path_" & elem.CodElemento)
                ' The leading m is absolute, so the outline starts at (posX-4.5, posY-1.5); eight
                ' relative segments follow and z closes it, giving a shape whose points span about
                ' 11.5 units in x.
                sw.WriteAttributeString("d", "m " & CStr(posX - 4.5) & "," & CStr(posY - 1.5) & " " & _
                                        "0.0446,-2.09822 3.39286,-3.34821 4.73214,0 3.30357,3.4375 -0.0446,4.59821 -3.34822,3.30357 -4.86607,0 -3.21428,-3.34821 z")

                Dim codColor = CInt(elemGis.Color)

                ' Uses the stored color when SalidaTopologia is checked, and -1 falls back to
                ' #808000; otherwise it uses grey. As in the other layer, the B,G,R order makes
                ' the integer's lowest byte the red channel.
                If SalidaTopologia.Checked Then
                    If codColor <> -1 Then
                        Dim colorAcuifero = Color.FromArgb(codColor)
                        sw.WriteAttributeString("style", String.Format("fill:none;stroke:rgb({0},{1},{2});stroke-width:0.5px;stroke-linecap:butt;stroke-linejoin:miter;stroke-opacity:1", colorAcuifero.B, colorAcuifero.G, colorAcuifero.R))
                    Else
                        sw.WriteAttributeString("style", "fill:none;stroke:#808000;stroke-width:0.5px;stroke-linecap:butt;stroke-linejoin:miter;stroke-opacity:1")
                    End If
                Else
                    sw.WriteAttributeString("style", "fill:none;stroke:rgb(" & _colorGris & "," & _colorGris & "," & _colorGris & ");stroke-width:0.5px;stroke-linecap:butt;stroke-linejoin:miter;stroke-opacity:1")
                End If

                sw.WriteEndElement() ' </path>

                ' ESCRIBIMOS EL NOMBRE DEL ELEMENTO
                If CB_NombreElementos.Checked And CB_Acuifero.Checked AndAlso elemGis.VerNombre Then
                    sw.WriteStartElement("text")
                    sw.WriteAttributeString("style", "font-size:4px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")

                    sw.WriteStartElement("tspan")

                    ' NombrePosY is negated, so in y = posY+3.6-(posNombreY*1.4) the offset adds:
                    ' posY=-50 and NombrePosY=1 give -50+3.6+1.4 = -45.0, the opposite direction
                    ' from the other layer. x uses +2: posX=100 and NombrePosX=2 give 104.8.
                    Dim posNombreX = CDbl(elemGis.NombrePosX.ToString(Globalization.CultureInfo.InvariantCulture))
                    Dim posNombreY = CDbl((elemGis.NombrePosY * -1).ToString(Globalization.CultureInfo.InvariantCulture))
                    ' These coordinates are formatted with InvariantCulture, so the decimal
                    ' separator is always a point whatever the machine's culture.
                    sw.WriteAttributeString("x", (posX + (posNombreX * 1.4) + 2).ToString(Globalization.CultureInfo.InvariantCulture))
                    sw.WriteAttributeString("y", (posY + 3.6 - (posNombreY * 1.4)).ToString(Globalization.CultureInfo.InvariantCulture))

                    sw.WriteString(elem.Nombre)
                    sw.WriteEndElement() ' </tspan>

                    sw.WriteEndElement() ' </text>
                End If

                ' ESCRIBIMOS EL USER NUMERICO CENTRADO EN EL SQUARE
                sw.WriteStartElement("text")
                sw.WriteAttributeString("style", "font-size:4px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                sw.WriteStartElement("tspan")
                Dim numUser = elem.NumUser
                ' Numbers of two or more digits start 1.5 units further left, so they sit closer
                ' to centered: 7 is written at x=100 and 12 at x=98.5.
                If numUser < 10 Then
                    sw.WriteAttributeString("x", posX.ToString(Globalization.CultureInfo.InvariantCulture))
                Else
                    sw.WriteAttributeString("x", (posX - 1.5).ToString(Globalization.CultureInfo.InvariantCulture))
                End If
                sw.WriteAttributeString("y", posY.ToString(Globalization.CultureInfo.InvariantCulture))

                sw.WriteString(CStr(numUser))
                sw.WriteEndElement() ' </tspan>

                sw.WriteEndElement() ' </text>

                ' Closes this element's group after its outline, optional name and number.
                sw.WriteEndElement() ' </g>

            Next
            ' Closes the layer started by StartCapa, balancing the tags as in the other method.
            sw.WriteEndElement()
        End If

    End Sub

#End Region

#End Region

End Class
