' Writes two layers of an SVG drawing of the model into an XmlWriter: one for node elements (type
' code 10) and one for demand elements (type code 30). Each element becomes a "g" group holding
' its shape, an optional name label and a label with its user number. Both methods take elements
' from _modelo.ElementosDelModelo, look up each element's drawing row in _gisElem by CodElemento,
' and negate Y so that model coordinates growing upward also point upward in SVG. Both advance the
' shared _numElementos counter and report it through _safedelegate. Each layer is opened with
' StartCapa and closed by the single WriteEndElement after its loop.
Imports System.Globalization
Imports System.Xml
Imports AquaTool.Elementos
Imports System.IO
Imports AquaTool.Interfaces
Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Escritura Capas"
    ''' <summary>
    ''' Writes nothing and leaves _verNudos untouched when the model has no type-10 element, so no
    ''' empty layer is produced.
    ''' </summary>
    Private Sub EscrituraNudoBd(ByVal sw As XmlWriter)
        'busca si hay algún elemento de tipo nudo definido
        If (_modelo.ElementosDelModelo.Values.Any(Function(o) o.CodTipoElemento = 10)) = True Then
            _verNudos = True
            StartCapa(sw, "Nudos")
            For Each nudo In (From o In _modelo.ElementosDelModelo.Values Where o.CodTipoElemento = 10)
                Dim pElem = nudo.CodElemento

                _numElementos += 1
                ' Invoke runs the delegate on the form's UI thread, so the progress count can be
                ' shown while the SVG is being written.
                Invoke(_safedelegate, "", False, _numElementos, -1)
                'DIBUJO
                Dim gisRows = (From o In _gisElem Where o.CodElemento = pElem).First
                sw.WriteStartElement("g")
                sw.WriteAttributeString("id", "Nudo" & pElem)
                sw.WriteStartElement("circle")
                sw.WriteAttributeString("class", "subelemento")
                sw.WriteAttributeString("cx", gisRows.X.ToString(CultureInfo.InvariantCulture))
                ' SVG y grows downward, so the model Y is negated here and in every other y
                ' written below.
                sw.WriteAttributeString("cy", (gisRows.Y * -1).ToString(CultureInfo.InvariantCulture))
                ' The radius scales with Tamanyo: a size of 1 gives r=4 and a size of 1.5 gives
                ' r=6.
                sw.WriteAttributeString("r", (4 * gisRows.Tamanyo).ToString(CultureInfo.InvariantCulture))

                Dim colorEsc As Integer = CInt(gisRows.Color)
                If SalidaTopologia.Checked = True Then
                    ' A stored colour of -1 means none is set, and the circle falls back to black.
                    If colorEsc <> -1 Then
                        Dim col As Color = Color.FromArgb(colorEsc)
                        ' The channels are written as B,G,R, so the stored integer holds red in
                        ' its low byte. For example, a stored 255 gives col.B=255 and is written
                        ' rgb(255,0,0).
                        sw.WriteAttributeString("stroke", String.Format("rgb({0},{1},{2})", col.B.ToString(), col.G.ToString(), col.R.ToString()))
                    Else
                        sw.WriteAttributeString("stroke", "black")
                    End If
                Else
                    ' Outside topology output, every node is drawn in the same grey.
                    sw.WriteAttributeString("stroke", "rgb(" & _colorGris & "," & _colorGris & "," & _colorGris & ")")
                End If

                sw.WriteAttributeString("stroke-width", "0.5")
                sw.WriteAttributeString("fill", "none")
                sw.WriteEndElement()

                ' The name is drawn only when both checkboxes are ticked and the element's own
                ' VerNombre flag is set.
                If CB_NombreElementos.Checked = True And CB_Nudo.Checked = True Then
                    If gisRows.VerNombre Then
                        sw.WriteStartElement("text")
                        sw.WriteAttributeString("style", "font-size:4px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                        sw.WriteStartElement("tspan")
                        Dim px = CDbl(gisRows.NombrePosX.ToString(CultureInfo.InvariantCulture))
                        Dim py = CDbl((gisRows.NombrePosY * -1).ToString(CultureInfo.InvariantCulture))
                        ' The label offset is scaled by 1.3 and shifted left by 0.5. With X=100
                        ' and NombrePosX=2, x = 100+2.6-0.5 = 102.1.
                        sw.WriteAttributeString("x", (gisRows.X + px * 1.3 - 0.5).ToString(CultureInfo.InvariantCulture))
                        ' py is already negated, so a positive NombrePosY moves the label up. With
                        ' Y=50 and NombrePosY=1, y = -50+5.2-1.3 = -46.1.
                        sw.WriteAttributeString("y", ((gisRows.Y * -1) + 5.2 + (py * 1.3)).ToString(CultureInfo.InvariantCulture))
                        sw.WriteString(nudo.Nombre)
                        sw.WriteEndElement()
                        sw.WriteEndElement()
                    End If
                End If

                sw.WriteStartElement("text")
                Dim pnum = nudo.NumUser
                sw.WriteAttributeString("style", "font-size:4px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                ' Shifts the number left by its digit count so it stays roughly centred on the
                ' circle. NumUser 42 starts at X-2.2, and anything of 100 or more starts at X-3.2.
                If pnum < 10 Then
                    sw.WriteStartElement("tspan")
                    sw.WriteAttributeString("x", (gisRows.X - 1.2).ToString(CultureInfo.InvariantCulture))
                ElseIf pnum < 100 Then
                    sw.WriteStartElement("tspan")
                    sw.WriteAttributeString("x", (gisRows.X - 2.2).ToString(CultureInfo.InvariantCulture))
                Else
                    sw.WriteStartElement("tspan")
                    sw.WriteAttributeString("x", (gisRows.X - 3.2).ToString(CultureInfo.InvariantCulture))
                End If

                ' Lowers the baseline 1.5 below the centre so the 4px digits sit inside the
                ' circle.
                sw.WriteAttributeString("y", ((gisRows.Y * -1) + 1.5).ToString(CultureInfo.InvariantCulture))
                sw.WriteString(nudo.NumUser.ToString())
                sw.WriteEndElement()
                sw.WriteEndElement()

                ' Closes the node's "g" group; the two closes above end the tspan and the text.
                sw.WriteEndElement()
            Next
            ' Closes the layer opened by StartCapa.
            sw.WriteEndElement()
        End If
    End Sub

    ''' <summary>
    ''' Draws each type-30 element as a square. The stroke colour comes from the element's stored
    ''' colour in topology output, or otherwise from its value in the selected guarantee row. When
    ''' _verOcultas is set, the square is followed by dashed arrows to linked elements.
    ''' </summary>
    Private Sub EscrituraDemandaBd(ByVal sw As XmlWriter)
        If (_modelo.ElementosDelModelo.Values.Any(Function(o) o.CodTipoElemento = 30)) = True Then

            ''CAPA DEMANDA
            _verDemandas = True
            ' Keyed by CodElemento, so ToDictionary throws if the secondary-demand list repeats an
            ' element code.
            Dim demandasOcultas = _
                _modelo.AqtData.DameDemandasConSecundarias().ToDictionary(Function(o) o.CodElemento)

            StartCapa(sw, "Demandas")
            For Each dem In (From o In _modelo.ElementosDelModelo.Values Where o.CodTipoElemento = 30)

                'DIBUJO

                Dim pElem = dem.CodElemento

                _numElementos += 1
                Invoke(_safedelegate, "", False, _numElementos, -1)
                Dim gisRows = (From o In _gisElem Where o.CodElemento = pElem).First
                ' y is negated once here and reused for the square, the labels and the arrows.
                Dim x, y As Double
                x = gisRows.X
                y = -gisRows.Y
                sw.WriteStartElement("g")
                sw.WriteAttributeString("id", "Demanda" & pElem)

                sw.WriteStartElement("rect")
                Dim tam As Double = gisRows.Tamanyo
                ' The square has side 10*tam, with its corner 4*tam above and left of the point.
                ' With tam=1 and x=100, it spans 96 to 106 horizontally.
                sw.WriteAttributeString("x", CStr(x - 4.0 * tam))
                sw.WriteAttributeString("y", CStr(y - 4.0 * tam))
                sw.WriteAttributeString("height", CStr(10.0 * tam))
                sw.WriteAttributeString("width", CStr(10.0 * tam))
                sw.WriteAttributeString("id", "CuadradoDEMANDA4")

                Dim colorEsc As Integer = CInt(gisRows.Color)
                If SalidaTopologia.Checked = True Then
                    If colorEsc <> -1 Then
                        Dim col As Color = Color.FromArgb(colorEsc)
                        sw.WriteAttributeString("style", "fill:none;stroke:rgb(" & col.B.ToString() & "," & col.G.ToString() & "," & col.R.ToString() & ");" & "stroke-width:0.60000002;stroke-linecap:square;stroke-linejoin:miter;" & "stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none;stroke-dashoffset:0")
                    Else
                        ' Without a stored colour, the square is stroked green.
                        sw.WriteAttributeString("style", "fill:none;stroke:" & "#00ff00" & ";" & "stroke-width:0.60000002;stroke-linecap:square;stroke-linejoin:miter;" & "stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none;stroke-dashoffset:0")
                    End If
                    ' The rect is closed inside each branch, after its style attribute, because
                    ' attributes cannot be written once the element is closed.
                    sw.WriteEndElement() 'cierra rect
                Else

                    ' _filaGarantia picks both the row of _dtGarantias and the V_n/R_n text box
                    ' pair. The element's column, named by its code, is rescaled to
                    ' (value-V)/(R-V): a value of 0.8 with V=0.5 and R=1 gives 0.6. Rows outside 0
                    ' to 8 leave the raw value. If R equals V, the Double division yields Infinity
                    ' or NaN rather than an error.
                    Dim row = _dtGarantias.Rows(_filaGarantia)
                    Dim pres As Double = CDbl(row(dem.CodElemento.ToString))
                    Select Case _filaGarantia
                        Case 0
                            pres = (pres - CDbl(V_0.Text)) / (CDbl(R_0.Text) - CDbl(V_0.Text))
                        Case 1
                            pres = (pres - CDbl(V_1.Text)) / (CDbl(R_1.Text) - CDbl(V_1.Text))
                        Case 2
                            pres = (pres - CDbl(V_2.Text)) / (CDbl(R_2.Text) - CDbl(V_2.Text))
                        Case 3
                            pres = (pres - CDbl(V_3.Text)) / (CDbl(R_3.Text) - CDbl(V_3.Text))
                        Case 4
                            pres = (pres - CDbl(V_4.Text)) / (CDbl(R_4.Text) - CDbl(V_4.Text))
                        Case 5
                            pres = (pres - CDbl(V_5.Text)) / (CDbl(R_5.Text) - CDbl(V_5.Text))
                        Case 6
                            pres = (pres - CDbl(V_6.Text)) / (CDbl(R_6.Text) - CDbl(V_6.Text))
                        Case 7
                            pres = (pres - CDbl(V_7.Text)) / (CDbl(R_7.Text) - CDbl(V_7.Text))
                        Case 8
                            pres = (pres - CDbl(V_8.Text)) / (CDbl(R_8.Text) - CDbl(V_8.Text))
                    End Select

                    ' The components returned by ColorRg are written in reverse index order,
                    ' 2,1,0, matching the B,G,R channel order used for stored colours.
                    Dim rgbColor = ColorRg(pres)

                    sw.WriteAttributeString("style", "fill:none;stroke:" & "rgb(" & rgbColor(2) & "," & rgbColor(1) & "," & rgbColor(0) & ");" & "stroke-width:0.60000002;stroke-linecap:square;stroke-linejoin:miter;" & "stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none;stroke-dashoffset:0")
                    sw.WriteEndElement() 'cierra rect
                End If

                ' The name's font size scales with the element size: tam=1.5 gives 6px.
                If CB_NombreElementos.Checked = True And CB_Demanda.Checked = True Then
                    If gisRows.VerNombre Then
                        sw.WriteStartElement("text")
                        sw.WriteAttributeString("style", "font-size:" & CStr(4.0 * tam) & "px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;" & "-inkscape-font-specification:Arial Bold")
                        sw.WriteStartElement("tspan")
                        sw.WriteAttributeString("x", CStr(x + gisRows.NombrePosX * 1.4 + 0.72))
                        sw.WriteAttributeString("y", CStr(y + 4.6 - gisRows.NombrePosY * 1.4))
                        ' Each drawn demand name's position is appended to _listX and _listY, in
                        ' drawing order.
                        _listX.Add(x + gisRows.NombrePosX * 1.4 + 0.72)
                        _listY.Add(y + 4.6 - gisRows.NombrePosY * 1.4)

                        sw.WriteString(dem.Nombre)
                        sw.WriteEndElement() 'tspan
                        sw.WriteEndElement() 'text
                    End If
                End If
                sw.WriteStartElement("text")
                sw.WriteAttributeString("style", "font-size:4px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                sw.WriteStartElement("tspan")
                Dim pnum As Long = dem.NumUser
                ' The offset for one digit does not depend on size. For 10 to 99 it is 1.2*tam+1,
                ' so tam=1 and NumUser 57 give x-2.2. Three or more digits use 2.4*tam and drop
                ' the extra 0.5 on y.
                If pnum < 10 Then
                    sw.WriteAttributeString("x", CStr(x - 1))
                    sw.WriteAttributeString("y", CStr(y + 2.5 * tam + 0.5))
                    sw.WriteString(CStr(pnum))
                    sw.WriteEndElement()
                    sw.WriteEndElement()
                ElseIf pnum < 100 Then
                    sw.WriteAttributeString("x", CStr(x - 1.2 * tam - 1))
                    sw.WriteAttributeString("y", CStr(y + 2.5 * tam + 0.5))
                    sw.WriteString(CStr(pnum))
                    sw.WriteEndElement()
                    sw.WriteEndElement()
                Else
                    sw.WriteAttributeString("x", CStr(x - 2.4 * tam))
                    sw.WriteAttributeString("y", CStr(y + 2.5 * tam))
                    sw.WriteString(CStr(pnum))
                    sw.WriteEndElement()
                    sw.WriteEndElement()
                End If

                'dibuja las demandas secundarias clicar elemento
                'y ver en capa oculta
                If _verOcultas = True Then

                    ' Only demands listed with secondary data get arrows; any other demand is
                    ' skipped.
                    If demandasOcultas.ContainsKey(dem.CodElemento) Then
                        Dim demandaOculta = demandasOcultas(dem.CodElemento)
                        ' A positive pAcuRecarga is treated as an element code. The arrow is drawn
                        ' from this demand toward that element, and skipped if the element has no
                        ' drawing row.
                        If demandaOculta.pAcuRecarga > 0 Then
                            Dim gisReturn = _gisElem.FirstOrDefault(Function(o) o.CodElemento = demandaOculta.pAcuRecarga)
                            If gisReturn IsNot Nothing Then
                                Dim x1 = CDbl(gisReturn.X.ToString(CultureInfo.InvariantCulture))
                                Dim y1 = -CDbl(gisReturn.Y.ToString(CultureInfo.InvariantCulture))
                                ' Copies are passed so that x and y keep the square's position for
                                ' the pumping arrow below, whatever Reducc does with its
                                ' arguments.
                                Dim x0 As Double = x
                                Dim y0 As Double = y
                                Reducc(x0, x1, y0, y1)

                                Dim path = "M " & x0 & "," & y0 & " " & x1 & "," & y1
                                sw.WriteStartElement("path")
                                ' A dashed black line whose end is drawn with the marker
                                ' referenced as Arrow_0_0_0.
                                sw.WriteAttributeString("style", "fill:none;stroke:#000000;stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:1,0.5,0.25,0.5;marker-end:url(#Arrow_0_0_0)")
                                sw.WriteAttributeString("d", path)
                                sw.WriteAttributeString("id", "path5587")
                                sw.WriteAttributeString("connector-curvature", "0")
                                sw.WriteEndElement()
                            End If
                        End If
                        ' Same arrow as above, drawn toward the element whose code is in
                        ' pAcuBombeo.
                        If demandaOculta.pAcuBombeo > 0 Then
                            Dim gisReturn = _gisElem.FirstOrDefault(Function(o) o.CodElemento = demandaOculta.pAcuBombeo)
                            If gisReturn IsNot Nothing Then
                                Dim x1 = CDbl(gisReturn.X.ToString(CultureInfo.InvariantCulture))
                                Dim y1 = -CDbl(gisReturn.Y.ToString(CultureInfo.InvariantCulture))
                                Reducc(x, x1, y, y1)
                                Dim path = "M " & x & "," & y & " " & x1 & "," & y1
                                sw.WriteStartElement("path")
                                sw.WriteAttributeString("style", "fill:none;stroke:#000000;stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:1,0.5,0.25,0.5;marker-end:url(#Arrow_0_0_0)")
                                sw.WriteAttributeString("d", path)
                                sw.WriteAttributeString("id", "path5587")
                                sw.WriteAttributeString("connector-curvature", "0")
                                sw.WriteEndElement()
                            End If
                        End If

                    End If
                End If
                ' Closes this demand's "g" group, which contains the square, the labels and any
                ' arrows.
                sw.WriteEndElement()
            Next
            ' Closes the Demandas layer opened by StartCapa.
            sw.WriteEndElement()
        End If
    End Sub
#End Region

End Class
