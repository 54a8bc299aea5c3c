' Writes three SVG layers into an XmlWriter: one for elements of type code 40 (Tomas), one for 60
' (Bombeos) and one for 70 (Recargas). Each method skips its layer when the model has no element
' of that type. Otherwise it opens the layer with StartCapa, writes one group per element with an
' optional name label and a dashed polyline built from that element's ordered GIS points, and
' closes the layer. All three share the _numElementos counter and report it through Invoke for
' progress, so the count grows across calls.
Imports AquaTool.Elementos
Imports AQTData.AQTDataSet
Imports System.Globalization
Imports AquaTool.Interfaces
Imports System.Xml

Partial Public Class Main
    Inherits Form

#Region "Variables privadas del formulario"

    'contador de elementos exportados
    
    'color gris ara redes pasivas

    'Actualización de información en la aplicación desde otro hilo
#End Region




#Region "Tomas"

    ''' <summary>
    ''' Besides the polyline, a toma listed with secondaries gets a second arrow straight to its
    ''' return element, but only when hidden items are shown.
    ''' </summary>
    Private Sub EscrituraTomaBd(ByVal sw As XmlWriter)

        ' The Any guard keeps an empty Tomas layer out of the SVG; the loop below repeats the same
        ' filter.
        If _modelo.ElementosDelModelo.Values.Any(Function(o As IElemento) o.CodTipoElemento = 40) Then

            StartCapa(sw, "Tomas")

            ' Built once before the loop so each toma needs only a dictionary lookup; ToDictionary
            ' throws if two entries share a CodElemento.
            Dim dicTomasSec = _modelo.AqtData.DameTomasConSecundarias.ToDictionary(Function(o) o.CodElemento)

            For Each uElem As IElemento In _modelo.ElementosDelModelo.Values.Where(Function(o) o.CodTipoElemento = 40)

                _numElementos += 1
                ' Control.Invoke runs the delegate on the form's UI thread and waits for it, so
                ' the value shown is the count just incremented.
                Invoke(_safedelegate, "", False, _numElementos, -1)

                ' First throws InvalidOperationException when no row matches, so every element of
                ' this type needs a row in _gisElem.
                Dim rowElem = _gisElem.First(Function(o) o.CodElemento = uElem.CodElemento)


                ' Points are sorted by Orden because the path follows them in that order; each
                ' becomes "X, -Y" after "M ", so points (0,0) and (10,5) give d="M 0, 0 10, -5".
                ' An element with no points still gets a path whose d is just "M ".
                Dim rowsPtos As List(Of GIS_PuntosRow) = (From a In _gisPuntos Where a.CodElemento = uElem.CodElemento Order By a.Orden).ToList()


                'escribimos la linea
                Dim x As Double = rowElem.X
                ' Y is negated here, as for every coordinate written in this file, because SVG's Y
                ' axis grows downward.
                Dim y As Double = -rowElem.Y
                sw.WriteStartElement("g")
                sw.WriteAttributeString("id", "Toma" & uElem.CodElemento)

                'añadimos texto
                If CB_NombreElementos.Checked And CB_Toma.Checked AndAlso rowElem.VerNombre Then
                    ' Because And and AndAlso evaluate left to right, both checkboxes are read and
                    ' VerNombre is checked only when both are on.
                    sw.WriteStartElement("text")

                    Dim sTamanyo As Double = rowElem.NombreTamanyo

                    ' Font size is four times NombreTamanyo; for example, 1.5 gives font-size:6px.
                    sw.WriteAttributeString("style", "font-size:" & 4 * sTamanyo &
                    "px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                    sw.WriteStartElement("tspan")

                    Dim xNombre As Double = x
                    Dim yNombre As Double = y

                    xNombre += rowElem.NombrePosX
                    ' The label sits at the element's position, shifted by NombrePosX and
                    ' NombrePosY and moved 2 down. For example, X=5, Y=10, NombrePosX=1 and
                    ' NombrePosY=3 give x=6 and y=-10+2-3=-11.
                    yNombre = yNombre + 2 - rowElem.NombrePosY


                    sw.WriteAttributeString("x", xNombre)
                    sw.WriteAttributeString("y", yNombre)
                    sw.WriteString(uElem.Nombre)
                    sw.WriteEndElement()
                    ' Ends tspan and then text, leaving the group open for the path.
                    sw.WriteEndElement()
                End If
                'linea
                sw.WriteStartElement("path")
                Dim iColor As Integer = rowElem.ColorLinea


                ' With topology on, the row's ColorLinea colours the stroke, and -1 falls back to
                ' black. With it off, every toma is drawn in _colorGris.
                If SalidaTopologia.Checked Then
                    'con topología 
                    'calculamos color
                    If iColor <> -1 Then
                        Dim c As Color = Color.FromArgb(iColor)

                        ' The marker-end id is built from the same three channel values in the
                        ' same order as the stroke, so the arrowhead carries the line's colour.
                        sw.WriteAttributeString("style", "fill:none;stroke:rgb(" & c.B.ToString & "," &
                         c.G.ToString & "," &
                         c.R.ToString & ");stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:3,1;marker-end:url(#Arrow_" &
                         c.B.ToString & "_" & c.G.ToString & "_" & c.R.ToString & ")")
                    Else
                        sw.WriteAttributeString("style", "fill:none;stroke:#000000;stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:3,1;marker-end:url(#Arrow_0_0_0)")

                    End If
                Else
                    'sin topología
                    sw.WriteAttributeString("style", "fill:none;stroke:rgb(" & _colorGris & "," & _colorGris & "," & _colorGris & ");stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:3,1;marker-end:url(#Arrow_" &
                    _colorGris & "_" & _colorGris & "_" & _colorGris & ")")

                End If




                'calculamos el vector para WKT
                'seguimos el orden de las cadenas y calculamos el wkt

                Dim sWktSalida As String = "M " & String.Join(" ", (From b As GIS_PuntosRow In rowsPtos Select String.Format("{0}, {1}", b.X, -b.Y)).ToList)

                'escribimos el WKT
                sw.WriteAttributeString("d", sWktSalida)


                '#5509
                sw.WriteAttributeString("id", "path5509")
                sw.WriteAttributeString("connector-curvature", "0")


                ' The path is closed before the optional return line so that line becomes a
                ' sibling path inside the same group.
                sw.WriteEndElement() '<path


                ' The return line is drawn only when hidden items are shown and this toma appears
                ' among those with secondaries.
                If _verOcultas AndAlso dicTomasSec.ContainsKey(uElem.CodElemento) Then

                    Dim elemertoma = dicTomasSec(uElem.CodElemento)
                    ' A pElemRetorno of zero or less means there is no return element to point at.
                    If elemertoma.pElemRetorno > 0 Then

                        ' Unlike the lookup above, FirstOrDefault lets a missing return row simply
                        ' skip the line instead of throwing.
                        Dim elemretorno = _gisElem.FirstOrDefault(Function(o) o.CodElemento = elemertoma.pElemRetorno)

                        If Not elemretorno Is Nothing Then

                            Dim xt As Double = CDbl(elemretorno.X.ToString(CultureInfo.InvariantCulture))
                            Dim yt As Double = -CDbl(elemretorno.Y.ToString(CultureInfo.InvariantCulture))

                            ' The parentheses pass copies of x and y, so they keep the toma's own
                            ' position for the line below whatever Reducc does; xt and yt are
                            ' passed as variables.
                            Reducc((x), xt, (y), yt)
                            ' Two-point path from the toma to the return element; for example,
                            ' x=5, y=-10, xt=20, yt=-4 gives "M 5,-10 20,-4".
                            sWktSalida = "M " & x & "," & y & " " & xt & "," & yt

                            sw.WriteStartElement("path")

                            ' A dash-dot pattern and a fixed black arrow set the return link apart
                            ' from the main line, whatever the topology setting.
                            sw.WriteAttributeString("style", "fill:none;stroke:#000000;stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:1,0.5,0.25,0.5;marker-end:url(#Arrow_0_0_0)")
                            sw.WriteAttributeString("d", sWktSalida)
                            sw.WriteAttributeString("id", "path5587")
                            sw.WriteAttributeString("connector-curvature", "0")
                            sw.WriteEndElement() '</path
                        End If
                    End If


                End If

                ' Closes the element's group after its one or two paths.
                sw.WriteEndElement() '</g

            Next

            ' Closes the layer StartCapa opened; every element started inside the loop has already
            ' been ended.
            sw.WriteEndElement() 'Cerrar Capa
        End If


    End Sub

#End Region

#Region "Bombeos"

    ''' <summary>
    ''' Same layout as the Tomas layer but for type code 60, with 0.8-wide lines, a 9.6/0.8 dash, a
    ''' navy default and no return line.
    ''' </summary>
    Private Sub EscrituraBombeoBd(ByVal sw As XmlWriter)

        If _modelo.ElementosDelModelo.Values.Any(Function(o As IElemento) o.CodTipoElemento = 60) Then

            StartCapa(sw, "Bombeos")

            For Each uElem As IElemento In _modelo.ElementosDelModelo.Values.Where(Function(o As IElemento) o.CodTipoElemento = 60)

                ' Same progress step as the other layers, continuing the shared counter.
                _numElementos += 1 : Invoke(_safedelegate, "", False, _numElementos, -1)

                ' Throws if the element has no row in _gisElem.
                Dim rowElem = _gisElem.First(Function(o) o.CodElemento = uElem.CodElemento)


                Dim rowsPtos As List(Of GIS_PuntosRow) = (From a In _gisPuntos Where a.CodElemento = uElem.CodElemento Order By a.Orden).ToList()

                'escribimos la linea
                Dim x As Double = rowElem.X
                Dim y As Double = -rowElem.Y
                sw.WriteStartElement("g")
                sw.WriteAttributeString("id", "Bombeo" & uElem.CodElemento)

                'añadimos texto
                If CB_NombreElementos.Checked And CB_Bombeo.Checked AndAlso rowElem.VerNombre Then
                    sw.WriteStartElement("text")
                    ' The font size here is four times Tamanyo; for example, 2 gives
                    ' font-size:8px.
                    Dim sTamanyo As Double = rowElem.Tamanyo
                    sw.WriteAttributeString("style", "font-size:" & 4 * sTamanyo &
                    "px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                    sw.WriteStartElement("tspan")

                    Dim xNombre As Double = x
                    Dim yNombre As Double = y

                    xNombre += rowElem.NombrePosX
                    ' Same label offset rule as for tomas: NombrePosX is added to X, and Y is
                    ' moved 2 down minus NombrePosY.
                    yNombre = yNombre + 2 - rowElem.NombrePosY

                    sw.WriteAttributeString("x", xNombre)
                    sw.WriteAttributeString("y", yNombre)
                    sw.WriteString(uElem.Nombre)
                    sw.WriteEndElement()
                    sw.WriteEndElement()
                End If
                'linea
                sw.WriteStartElement("path")
                Dim iColor As Integer = rowElem.ColorLinea


                ' With topology on, ColorLinea -1 selects #000080 with the matching Arrow_0_0_128
                ' marker; with it off, _colorGris is used.
                If SalidaTopologia.Checked Then
                    'con topología 
                    'calculamos color
                    If iColor <> -1 Then
                        Dim c As Color = Color.FromArgb(iColor)

                        sw.WriteAttributeString("style", "fill:none;stroke:rgb(" & c.B.ToString & "," &
                         c.G.ToString & "," &
                         c.R.ToString & ");stroke-width:0.8;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:9.6, 0.8;marker-end:url(#Arrow_" &
                         c.B.ToString & "_" & c.G.ToString & "_" & c.R.ToString & ")")
                    Else
                        sw.WriteAttributeString("style", "fill:none;stroke:#000080;stroke-width:0.8;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:9.6, 0.8;marker-end:url(#Arrow_0_0_128)")
                    End If
                Else
                    'sin topología
                    sw.WriteAttributeString("style", "fill:none;stroke:rgb(" & _colorGris & "," & _colorGris & "," & _colorGris & ");stroke-width:0.8;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:9.6, 0.8;marker-end:url(#Arrow_" &
                    _colorGris & "_" & _colorGris & "_" & _colorGris & ")")

                End If




                'calculamos el vector para WKT
                'seguimos el orden de las cadenas y calculamos el wkt

                Dim sWktSalida As String = "M " & String.Join(" ", (From b As GIS_PuntosRow In rowsPtos Select String.Format("{0}, {1}", b.X, -b.Y)).ToList)

                'escribimos el WKT
                sw.WriteAttributeString("d", sWktSalida)


                '#5509
                sw.WriteAttributeString("id", "path5509")
                sw.WriteAttributeString("connector-curvature", "0")


                sw.WriteEndElement() '<path
                ' The path and the group are closed back to back because bombeos carry only one
                ' path.
                sw.WriteEndElement() '</g


            Next

            ' Closes the Bombeos layer opened by StartCapa.
            sw.WriteEndElement() 'Cerrar Capa
        End If


    End Sub

#End Region

#Region "Recargas"

    ''' <summary>
    ''' Same structure as the bombeo layer but for type code 70, with red as the default colour.
    ''' </summary>
    Private Sub EscrituraRecargaBd(ByVal sw As XmlWriter)

        If _modelo.ElementosDelModelo.Values.Any(Function(o As IElemento) o.CodTipoElemento = 70) Then

            StartCapa(sw, "Recargas")

            For Each uElem As IElemento In _modelo.ElementosDelModelo.Values.Where(Function(o As IElemento) o.CodTipoElemento = 70)

                _numElementos += 1 : Invoke(_safedelegate, "", False, _numElementos, -1)

                ' Where followed by First throws like First with a predicate when no row matches.
                Dim rowElem = _gisElem.Where(Function(o) o.CodElemento = uElem.CodElemento).First()

                Dim rowsPtos As List(Of GIS_PuntosRow) = (From a In _gisPuntos Where a.CodElemento = uElem.CodElemento Order By a.Orden).ToList()

                'escribimos la linea
                Dim x As Double = rowElem.X
                Dim y As Double = -rowElem.Y
                sw.WriteStartElement("g")
                sw.WriteAttributeString("id", "Recarga" & uElem.CodElemento)

                'añadimos texto
                If CB_NombreElementos.Checked And CB_Bombeo.Checked AndAlso rowElem.VerNombre Then
                    sw.WriteStartElement("text")
                    Dim sTamanyo As Double = rowElem.Tamanyo
                    sw.WriteAttributeString("style", "font-size:" & 4 * sTamanyo &
                    "px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                    sw.WriteStartElement("tspan")

                    Dim xNombre As Double = x
                    Dim yNombre As Double = y

                    xNombre += rowElem.NombrePosX
                    ' The label lands at the element's position plus NombrePosX, and 2 minus
                    ' NombrePosY on the flipped Y.
                    yNombre = yNombre + 2 - rowElem.NombrePosY

                    sw.WriteAttributeString("x", xNombre)
                    sw.WriteAttributeString("y", yNombre)
                    sw.WriteString(uElem.Nombre)
                    sw.WriteEndElement()
                    sw.WriteEndElement()
                End If
                'linea
                sw.WriteStartElement("path")
                Dim iColor As Integer = rowElem.ColorLinea


                ' With topology on, the row colour is used unless it is -1; with it off, the
                ' stroke and marker use _colorGris.
                If SalidaTopologia.Checked Then
                    'con topología 
                    'calculamos color
                    If iColor <> -1 Then
                        Dim c As Color = Color.FromArgb(iColor)

                        sw.WriteAttributeString("style", "fill:none;stroke:rgb(" & c.B.ToString & "," &
                         c.G.ToString & "," &
                         c.R.ToString & ");stroke-width:0.8;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:9.6, 0.8;marker-end:url(#Arrow_" &
                         c.B.ToString & "_" & c.G.ToString & "_" & c.R.ToString & ")")
                    Else
                        ' The default stroke is rgb(255,0,0), paired with marker Arrow_255_0_0 so
                        ' the arrow matches.
                        sw.WriteAttributeString("style", "fill:none;stroke:rgb(255,0,0);stroke-width:0.8;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:9.6, 0.8;marker-end:url(#Arrow_255_0_0)")
                    End If
                Else
                    'sin topología
                    sw.WriteAttributeString("style", "fill:none;stroke:rgb(" & _colorGris & "," & _colorGris & "," & _colorGris & ");stroke-width:0.8;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:9.6, 0.8;marker-end:url(#Arrow_" &
                    _colorGris & "_" & _colorGris & "_" & _colorGris & ")")

                End If




                'calculamos el vector para WKT
                'seguimos el orden de las cadenas y calculamos el wkt

                Dim sWktSalida As String = "M " & String.Join(" ", (From b As GIS_PuntosRow In rowsPtos Select String.Format("{0}, {1}", b.X, -b.Y)).ToList)

                'escribimos el WKT
                sw.WriteAttributeString("d", sWktSalida)


                '#5509
                sw.WriteAttributeString("id", "path5509")
                sw.WriteAttributeString("connector-curvature", "0")


                sw.WriteEndElement() '<path
                ' Ends the path and then the group, keeping the writer balanced for the next
                ' element.
                sw.WriteEndElement() '</g


            Next

            ' Closes the Recargas layer opened by StartCapa.
            sw.WriteEndElement() 'Cerrar Capa
        End If


    End Sub

#End Region

End Class
