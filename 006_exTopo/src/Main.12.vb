' Writes SVG drawing markup into an XmlWriter for two kinds of model elements: type 80 under a
' "Centrales" layer and type 50 under a "Conducciones1" layer. Both methods follow the same path:
' return early if the model has none of that type, open the layer with StartCapa, then for each
' element look up its GIS row in _gisElem and its ordered vertices in _gisPuntos, write one g
' group holding its shapes and optional label, and finally close the layer. Y values are negated
' throughout so the upward GIS axis maps onto SVG's downward y axis. The counter _numElementos is
' shared by both methods and reported through _safedelegate once per element. When _verOcultas is
' set, a dashed arrow is added toward a related element found through the AqtData
' secondary-element lookups.
Imports System.Xml
Imports AquaTool.Elementos
Imports AquaTool.Interfaces
Imports AQTData
Imports GestorDeDatos

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Bd"


    ''' <summary>
    ''' Draws every type-80 element as two dashed traces, a circle with a wave symbol inside it, an
    ''' optional name label and, for hidden secondaries, an arrow to the related reservoir element.
    ''' </summary>
    Private Sub EscrituraCentralBd(ByVal sw As XmlWriter)

        ' Returning before StartCapa means no empty layer is written and _verCentral is left
        ' unchanged.
        If Not _modelo.ElementosDelModelo.Values.Any(Function(o) o.CodTipoElemento = 80) Then Exit Sub
        _verCentral = True
        'Dictionary de centrales en gis, en las que no salen las secundarias. Se usa para saber si se están intentando poner las secundarias en gis
        Dim dCentralesBdConSecundarias = _modelo.AqtData.DameCentralesConSecundarias().ToDictionary(Function(o) o.CodElemento)

        ' The layer opened here is closed by the WriteEndElement after the loop, so every element
        ' written in between nests inside it.
        StartCapa(sw, "Centrales")

        For Each elemento In _modelo.ElementosDelModelo.Values.Where(Function(o) o.CodTipoElemento = 80)
            Dim cCapOrig = elemento.CodElemento
            _numElementos += 1
            ' Control.Invoke runs the delegate on the form's UI thread and waits for it, passing
            ' the running count shared with the other writers.
            Invoke(_safedelegate, "", False, _numElementos, -1)


            ' First throws if the element has no GIS row, which aborts the whole export rather
            ' than skipping the element.
            Dim elem = _gisElem.Where(Function(o) o.CodElemento = cCapOrig).First()
            ' Sorting by Orden makes the path visit the vertices in their stored drawing sequence.
            Dim ptosElem = _gisPuntos.Where(Function(o) o.CodElemento = cCapOrig) _
                    .OrderBy(Function(o) o.Orden) _
                    .ToList()
            Dim punto1AX As Double = elem.X
            ' Negated so the GIS y axis, which grows upward, matches SVG's downward y axis.
            Dim punto1AY As Double = -elem.Y

            sw.WriteStartElement("g")
            sw.WriteAttributeString("id", "Centralhidro" & elemento.CodElemento)

            sw.WriteStartElement("path")
            sw.WriteAttributeString("style", "fill:none;stroke:#000000;stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:3,1;marker-end:url(#Arrow_0_0_0)")
            Dim dx As String
            ' Only vertices with Trazado 1 are used. For example, points (10,20) and (30,40) give
            ' "M 10, -20 30, -40". If no vertex qualifies, d is just "M ".
            dx = "M " & String.Join(" ", (From u In ptosElem Where u.Trazado = 1 Select String.Format("{0}, {1}", u.X, -u.Y)).ToList())
            sw.WriteAttributeString("d", dx)
            sw.WriteAttributeString("id", "path5509")
            sw.WriteAttributeString("connector-curvature", "0")
            sw.WriteEndElement()

            sw.WriteStartElement("path")
            sw.WriteAttributeString("style", "fill:none;stroke:#000000;stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:3,1;marker-end:url(#Arrow_0_0_0)")
            ' The second trace uses the vertices with Trazado 2 and the same dashed arrow style.
            dx = "M " & String.Join(" ", (From u In ptosElem Where u.Trazado = 2 Select String.Format("{0}, {1}", u.X, -u.Y)).ToList())
            sw.WriteAttributeString("d", dx)
            sw.WriteAttributeString("id", "path5509")
            sw.WriteAttributeString("connector-curvature", "0")
            sw.WriteEndElement()

            ' The circle is written after both traces, so under SVG paint order its white fill
            ' sits on top of them.
            sw.WriteStartElement("circle")
            sw.WriteAttributeString("cx", punto1AX)
            sw.WriteAttributeString("cy", punto1AY)
            sw.WriteAttributeString("r", "4.5")
            ' With topology output on, the stored colour is used. Otherwise everything is drawn in
            ' the shared grey level _colorGris.
            If SalidaTopologia.Checked Then
                Dim intColor As Integer = elem.Color
                Dim cColor As System.Drawing.Color
                If intColor <> -1 Then
                    cColor = Drawing.Color.FromArgb(intColor)
                    ' The ARGB integer's channels are written into the rgb() slots in blue, green,
                    ' red order.
                    sw.WriteAttributeString("style", "stroke:rgb(" & cColor.B.ToString() & "," & cColor.G.ToString() & "," & cColor.R.ToString() & ")")
                Else
                    ' A value of -1 means no colour is stored, and the circle falls back to a red
                    ' stroke attribute.
                    sw.WriteAttributeString("stroke", "red")
                End If
            Else
                sw.WriteAttributeString("style", "stroke:rgb(" & _colorGris & "," & _colorGris & "," & _colorGris & ")")
            End If
            sw.WriteAttributeString("stroke-width", "0.5")
            sw.WriteAttributeString("fill", "white")
            sw.WriteEndElement()

            sw.WriteStartElement("path")
            If SalidaTopologia.Checked Then
                Dim intColor As Integer = elem.Color
                Dim cColor As System.Drawing.Color
                If intColor <> -1 Then
                    cColor = Drawing.Color.FromArgb(intColor)
                    sw.WriteAttributeString("style", "fill:none;stroke:rgb(" & cColor.B.ToString() & "," & cColor.G.ToString() & "," & cColor.R.ToString() &
                                                ");stroke-width:0.40000001;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none")
                Else
                    sw.WriteAttributeString("style", "fill:none;stroke:#ff0000" & ";stroke-width:0.40000001;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none")
                End If

            Else
                sw.WriteAttributeString("style", "fill:none;stroke:rgb(" & _colorGris & "," & _colorGris & "," & _colorGris &
                                            ");stroke-width:0.40000001;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none")
            End If
            sw.WriteAttributeString("id", "path3966")
            ' The relative path starts 3.5 units left of the centre and adds two curve segments of
            ' about 3.49 each, so with the centre at (100,-50) the wave runs from x=96.5 to about
            ' x=103.48 and ends about 0.35 above its start.
            sw.WriteAttributeString("d", "m " & punto1AX - 3.5 & "," & punto1AY & " c 1.2484322,-2.36041 2.6309063,-0.84265 3.4913403,0.19887 0.875892,1.06023 2.085654,3.18656 3.491339,-0.35357")
            sw.WriteEndElement()

            'nombre
            If CB_NombreElementos.Checked And CB_Central.Checked Then
                ' The label offsets are scaled by 1.4. For example, a centre at (100,-50) with
                ' NombrePosX=2 and NombrePosY=1 puts the text at x=100+2.8+1=103.8 and
                ' y=-50+5.6-1.4=-45.8.
                If elem.VerNombre Then
                    sw.WriteStartElement("text")
                    sw.WriteAttributeString("style", "font-size:4px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                    sw.WriteStartElement("tspan")
                    Dim incrX As Double = elem.NombrePosX
                    Dim incrY As Double = elem.NombrePosY
                    sw.WriteAttributeString("x", punto1AX + incrX * 1.4 + 1)
                    sw.WriteAttributeString("y", punto1AY + 5.6 - incrY * 1.4)
                    sw.WriteString(elemento.Nombre)
                    sw.WriteEndElement()
                    sw.WriteEndElement()
                End If
            End If

            'BOMBEO- DESAGÜE
            ' BOMBEO A EMBALSE CON COTA DE PIE
            If (_verOcultas AndAlso dCentralesBdConSecundarias.ContainsKey(elemento.CodElemento)) Then
                ' Reached only when hidden elements are shown and this element appears among the
                ' AqtData entries that have secondaries.
                Dim central = dCentralesBdConSecundarias(elemento.CodElemento)

                ' A code of 0 or less means there is no linked reservoir, so no arrow is drawn.
                If central.pCodEmbalsePie > 0 Then 'dibujar flecha de bombeo a embalse con cod pie
                    Dim embalse As AQTDataSet.GIS_ElementosRow = _gisElem _
                                                                .Where(Function(o) o.CodElemento = central.pCodEmbalsePie) _
                                                                .FirstOrDefault()
                    ' FirstOrDefault lets a linked element without a GIS row skip the arrow
                    ' quietly instead of throwing.
                    If Not embalse Is Nothing Then

                        ' The arrow runs straight from this element's centre to the linked
                        ' element's position. The target coordinates are formatted with the
                        ' invariant culture, and the target y is negated like every other y.
                        dx = "M " & punto1AX & "," & punto1AY & " " _
                                   & embalse.X.ToString(Globalization.CultureInfo.InvariantCulture) & "," & -(embalse.Y.ToString(Globalization.CultureInfo.InvariantCulture))
                        sw.WriteStartElement("path")
                        sw.WriteAttributeString("style", "fill:none;stroke:#000000;stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;" &
                                                         "stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:1,0.5,0.25,0.5" &
                                                         ";marker-end:url(#Arrow_0_0_0)")
                        sw.WriteAttributeString("d", dx)
                        sw.WriteAttributeString("id", "path5587")
                        sw.WriteAttributeString("connector-curvature", "0")
                        sw.WriteEndElement()

                    End If
                End If
            End If
            'FIN DE DESAGÜE

            sw.WriteEndElement()
        Next
        ' This closes the "Centrales" layer opened by StartCapa.
        sw.WriteEndElement()

    End Sub

    ''' <summary>
    ''' Draws every type-50 element as one polyline through all its vertices, with an arrowhead, an
    ''' optional sized label and, for hidden secondaries, an infiltration arrow to a linked element.
    ''' </summary>
    Private Sub EscrituraConduccion1Bd(ByVal sw As XmlWriter)

        ' As with type 80, returning here avoids writing an empty layer.
        If Not _modelo.ElementosDelModelo.Values.Any(Function(o) o.CodTipoElemento = 50) Then Exit Sub

        StartCapa(sw, "Conducciones1")
        ' The dictionary is built once before the loop so that each element's lookup is a key
        ' check. ToDictionary throws if two entries share a CodElemento.
        Dim dBdConduccionesSecundarias = _modelo.AqtData.DameConduccionesConSecundarias().ToDictionary(Function(o) o.CodElemento)

        For Each elemento In _modelo.ElementosDelModelo.Values.Where(Function(o) o.CodTipoElemento = 50)
            Dim cCapOrig = elemento.CodElemento
            _numElementos += 1
            Invoke(_safedelegate, "", False, _numElementos, -1)

            ' As above, a missing GIS row makes First throw and stops the export.
            Dim elem = _gisElem.Where(Function(o) o.CodElemento = cCapOrig).First()
            Dim ptosElem = _gisPuntos.Where(Function(o) o.CodElemento = cCapOrig) _
                    .OrderBy(Function(o) o.Orden) _
                    .ToList()
            Dim punto1AX As Double = elem.X
            Dim punto1AY As Double = -elem.Y

            sw.WriteStartElement("g")
            sw.WriteAttributeString("id", "Conduccion1_" & elemento.CodElemento)

            'NOMBRE
            If CB_NombreElementos.Checked And CB_Conduccion1.Checked Then
                If elem.VerNombre Then
                    sw.WriteStartElement("text")
                    ' The font size scales a 4px base. For example, NombreTamanyo 1.5 gives 6px.
                    Dim tamFactorAjuste As Double = elem.NombreTamanyo
                    sw.WriteAttributeString("style", "font-size:" & 4 * tamFactorAjuste & "px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                    sw.WriteStartElement("tspan")
                    Dim tx As Double = punto1AX
                    Dim ty As Double = punto1AY
                    Dim incrX As Double = elem.NombrePosX
                    Dim incrY As Double = elem.NombrePosY
                    ' Unlike the type-80 label, these offsets are not scaled. For example, a start
                    ' at (50,-20) with offsets (3,1) places the text at (53,-19).
                    tx += incrX
                    ty = ty + 2 - incrY
                    sw.WriteAttributeString("x", tx)
                    sw.WriteAttributeString("y", ty)
                    sw.WriteString(elemento.Nombre)
                    sw.WriteEndElement() 'tspan
                    sw.WriteEndElement() 'text
                End If
            End If

            'Dibujo el elemento
            sw.WriteStartElement("path")
            ' ColorLinea is converted to Integer so it can be checked against -1 and passed to
            ' FromArgb.
            Dim intColor As Integer = CInt(elem.ColorLinea)
            If SalidaTopologia.Checked Then
                If intColor <> -1 Then
                    Dim cColor As System.Drawing.Color = System.Drawing.Color.FromArgb(intColor)
                    ' The marker id embeds the same three channel numbers as the stroke, so the
                    ' arrowhead reference follows the line colour, for example Arrow_10_20_30.
                    sw.WriteAttributeString("style", String.Format("fill:none;stroke:rgb({0},{1},{2})" &
                                                                   ";stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter" &
                                                                   ";stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none" &
                                                                   ";marker-end:url(#Arrow_{3}_{4}_{5})",
                                                                    cColor.B, cColor.G, cColor.R, cColor.B, cColor.G, cColor.R))
                Else
                    sw.WriteAttributeString("style", "fill:none;stroke:#000000" &
                                                     ";stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;" &
                                                     "stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none" &
                                                     ";marker-end:url(#Arrow_0_0_0)")
                End If
            Else
                ' Text replacement fills all six placeholders with the grey level, so both the
                ' stroke and the marker become grey, for example Arrow_128_128_128 when _colorGris
                ' is 128.
                sw.WriteAttributeString("style", ("fill:none;stroke:rgb({0},{1},{2})" & _
                                                  ";stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter" & _
                                                  ";stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none" & _
                                                  ";marker-end:url(#Arrow_{0}_{1}_{2})" _
                                                    ).Replace("{0}", _colorGris).Replace("{1}", _colorGris).Replace("{2}", _colorGris))
            End If

            Dim dx As String
            ' All sorted vertices are used here, regardless of their Trazado value.
            dx = "M " & String.Join(" ", (From u In ptosElem Select String.Format("{0}, {1}", u.X, -u.Y)).ToList())
            sw.WriteAttributeString("d", dx)
            ' The id includes the element code, so each element's path id differs from the others.
            sw.WriteAttributeString("id", "path_" & elemento.CodElemento)
            sw.WriteAttributeString("connector-curvature", "0")

            sw.WriteEndElement() 'path


            'INICIO DIBUJO FUGA INFILTRACION
            If (_verOcultas AndAlso dBdConduccionesSecundarias.ContainsKey(elemento.CodElemento)) Then
                Dim conduccion = dBdConduccionesSecundarias(elemento.CodElemento)

                ' A code of 0 or less means no linked infiltration target, so no arrow is drawn.
                If conduccion.pCodAcuifInfilt > 0 Then 'dibujar flecha de infiltracion
                    Dim acuífero As AQTDataSet.GIS_ElementosRow = _gisElem _
                                                            .Where(Function(o) o.CodElemento = conduccion.pCodAcuifInfilt) _
                                                            .FirstOrDefault()
                    ' A target without a GIS row is skipped quietly.
                    If Not acuífero Is Nothing Then

                        dx = "M " & punto1AX & "," & punto1AY & " " _
                                   & acuífero.X.ToString(Globalization.CultureInfo.InvariantCulture) & "," & -(acuífero.Y.ToString(Globalization.CultureInfo.InvariantCulture))
                        sw.WriteStartElement("path")
                        sw.WriteAttributeString("style", "fill:none;stroke:#000000;stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;" &
                                                         "stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:1,0.5,0.25,0.5" &
                                                         ";marker-end:url(#Arrow_0_0_0)")
                        sw.WriteAttributeString("d", dx)
                        sw.WriteAttributeString("id", "path5587")
                        sw.WriteAttributeString("connector-curvature", "0")
                        sw.WriteEndElement()

                    End If
                End If

            End If
            'FIN DIBUJO FUGA INFILTRACION


            sw.WriteEndElement() 'g

        Next
        ' This closes the "Conducciones1" layer opened by StartCapa.
        sw.WriteEndElement() 'g de capa

    End Sub



#End Region

End Class
