' Writes two layers of an SVG drawing through an XmlWriter, one for elements of type
' TipoElemento.Embalse and one for elements of type TipoElemento.Aportacion. Each element becomes
' a "g" group that holds a scaled outline icon, an optional name label and a label with its
' NumUser number. Reservoir groups can also hold dashed arrows to linked elements. Positions,
' sizes, colours and label offsets come from the matching row in _gisElem, and contribution paths
' come from _gisPuntos. Both writers increment the shared _numElementos counter, set a _ver flag
' when they write their layer, and read form checkboxes to choose colours and labels.
Imports AQTData.AQTDataSet
Imports AQTData.AQTDataSetTableAdapters
Imports AquaTool.Interfaces
Imports System.IO
Imports System.Globalization
Imports System.Xml


Partial Public Class Main
    Inherits Form


#Region "Propiedades"

#End Region


#Region "Crear svg bd"

    ''' <summary>
    ''' The layer is written only when at least one reservoir exists. Each group needs exactly one
    ''' GIS_ElementosRow in _gisElem; First throws if it is missing. The last WriteEndElement
    ''' assumes StartCapa leaves exactly one element open.
    ''' </summary>
    Private Sub EscrituraEmbalseBd(ByVal sw As XmlWriter)
        'si hay embalses
        If _modelo.ElementosDelModelo.Values.Any(Function(o) o.CodTipoElemento = TipoElemento.Embalse) Then
            _verEmbalses = True
            ' Looks up the secondary links drawn later when hidden elements are shown.
            ' ToDictionary throws if two rows share a CodElemento.
            Dim embalsesConSecundarias As Dictionary(Of Integer, EmbalsesRow) = _modelo.AqtData.DameEmbalsesConSecundarias.ToDictionary(Function(o) o.CodElemento)

            StartCapa(sw, "Embalses")

            For Each e As IElemento In _modelo.ElementosDelModelo.Values.Where(Function(o) o.CodTipoElemento = TipoElemento.Embalse)
                Dim elemento As Integer = e.CodElemento
                ' Each element increments _numElementos, and the new count goes to _safedelegate.
                ' Control.Invoke runs that delegate on the form's UI thread and waits for it to
                ' finish, so writing pauses at each element.
                _numElementos += 1
                Invoke(_safedelegate, "", False, _numElementos, -1)
                Dim us As GIS_ElementosRow = (From b As GIS_ElementosRow In _gisElem
                                              Where b.CodElemento = elemento).First

                Dim x As Double = us.X
                ' GIS Y is negated because SVG's y axis points down. Every coordinate in the group
                ' is built from this flipped y.
                Dim y As Double = -us.Y
                Dim tama As Double
                sw.WriteStartElement("g")
                ' <g
                '    id = "EmbalseSalida_1" >         '

                sw.WriteAttributeString("id", "Embalse" & e.CodElemento)
                sw.WriteStartElement("path")
                '<path
                'd = "M 45.178571,138.0961 43.928571,135.8761 C 43.928571,135.8761 43.146202,137.31357 42.589286,138.0961"
                'style = "fill:none;stroke:#000000;stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none"
                'id = "path3330"
                '    class="subelemento"
                'inkscape:connector-curvature="0" />
                sw.WriteAttributeString("class", "subelemento")
                sw.WriteAttributeString("id", "path" & e.CodElemento)
                tama = CDbl(us.Tamanyo.ToString(CultureInfo.InvariantCulture))
                ' Draws a closed triangle with half-width 5*tama. Its third vertex is at y+5*tama,
                ' so in SVG it points downward. Example: x=10, y=-20, tama=1 gives "M 5,-25 15,-25
                ' 10,-15 z".
                sw.WriteAttributeString("d", "M " & (x - 5 * tama).ToString(CultureInfo.InvariantCulture) & "," & (y - 5 * tama).ToString(CultureInfo.InvariantCulture) & " " & (x + 5 * tama).ToString(CultureInfo.InvariantCulture) & "," & (y - 5 * tama).ToString(CultureInfo.InvariantCulture) & " " & x.ToString(CultureInfo.InvariantCulture) & "," & (y + 5 * tama).ToString(CultureInfo.InvariantCulture) & " z") 'pinto un triángulo

                sw.WriteAttributeString("connector-curvature", "0")

                ' The stored colour is an Integer, and -1 means no colour set. In topology mode an
                ' unset colour is drawn red, and otherwise the stored value is used. With the
                ' checkbox off, every icon uses the same grey from _colorGris.
                Dim c As Integer = CInt(us.Color)
                If SalidaTopologia.Checked Then
                    If c <> -1 Then
                        Dim co As Color = Color.FromArgb(c)
                        ' The components are written in B,G,R order, so the stored value keeps red
                        ' in its lowest byte. Example: c=255 gives FromArgb B=255, G=0, R=0, which
                        ' is written as rgb(255,0,0), i.e. red.
                        sw.WriteAttributeString("style", String.Format("fill:none;stroke:rgb({0},{1},{2});stroke-width:0.60000002;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none", co.B.ToString, co.G.ToString, co.R.ToString))
                    Else
                        sw.WriteAttributeString("style", "fill:none;stroke:#ff0000;stroke-width:0.60000002;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none")
                    End If
                Else
                    sw.WriteAttributeString("style", "fill:none;stroke:rgb(" & CStr(_colorGris) & "," & CStr(_colorGris) & "," & CStr(_colorGris) & ");stroke-width:0.60000002;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none")
                End If
                sw.WriteEndElement()
                ' The name label appears only when the global name checkbox, the reservoir
                ' checkbox and the row's own VerNombre flag are all true.
                If CB_NombreElementos.Checked And CB_Embalse.Checked Then
                    If us.VerNombre Then
                        ' En el SVG
                        ' <text
                        '   id ="text7692"
                        '       y ="140.10509"
                        '                 x ="42.16572"
                        '                           style ="font-size:4px;font-style:normal;font-variant:normal;font-weight:bold;
                        'font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold">
                        '        <tspan
                        '        id ="tspan7694"
                        '        x ="42.16572"
                        '        y ="140.10509">419</tspan>
                        '</text>


                        sw.WriteStartElement("text")
                        ' The label font scales with the icon size: 4px times tama.
                        sw.WriteAttributeString("style", "font-size:" & (4 * tama).ToString(CultureInfo.InvariantCulture) & "px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                        sw.WriteStartElement("tspan")
                        Dim posX As Double = CDbl(us.NombrePosX.ToString(CultureInfo.InvariantCulture))
                        Dim posy As Double = CDbl((us.NombrePosY * -1).ToString(CultureInfo.InvariantCulture))
                        sw.WriteAttributeString("x", (us.X + (posX) * 1.3 - 0.5).ToString(CultureInfo.InvariantCulture))
                        ' The offsets place the label relative to the icon using
                        ' NombrePosX/NombrePosY scaled by 1.3. Example: X=10, Y=20, NombrePosX=2,
                        ' NombrePosY=1 gives x=10+2.6-0.5=12.1 and y=-20+5.2-1.3=-16.1.
                        sw.WriteAttributeString("y", (us.Y * -1 + 5.2 - (posy * -1) * 1.3).ToString(CultureInfo.InvariantCulture))
                        sw.WriteString(e.Nombre)
                        sw.WriteEndElement() 'tspan
                        sw.WriteEndElement()

                    End If

                End If

                ' The NumUser number is always written inside the icon, whatever the checkboxes
                ' say.
                sw.WriteStartElement("text")
                ' <text
                '    id ="text8508"

                '    y ="-1.1578097"                7.3732882
                '       x ="33.274101"              34.671414
                '      style ="font-size:12px;font-style:normal;font-variant:normal;font-weight:bold;
                'font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold">
                '      <tspan
                '            id ="tspan8510"
                '            y ="-1.1578097"
                '            x ="33.274101">7</tspan>
                '              </text>
                sw.WriteAttributeString("style", "font-size:4px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                sw.WriteStartElement("tspan")
                Dim conta As Integer = e.NumUser
                ' One-digit numbers shift left by 1, and longer ones by 2.5, so the text sits
                ' roughly centred on x.
                If conta < 10 Then
                    sw.WriteAttributeString("x", (x - 1).ToString(CultureInfo.InvariantCulture))
                Else
                    sw.WriteAttributeString("x", (x - 2.5).ToString(CultureInfo.InvariantCulture))
                End If

                sw.WriteAttributeString("y", y.ToString(CultureInfo.InvariantCulture))
                sw.WriteString(conta)
                sw.WriteEndElement() 'tspan
                sw.WriteEndElement() 'text
                ' Link arrows are drawn only when _verOcultas is set and the reservoir has an
                ' entry in embalsesConSecundarias.
                If _verOcultas Then
                    If embalsesConSecundarias.ContainsKey(e.CodElemento) Then
                        Dim embalseS As EmbalsesRow = embalsesConSecundarias(e.CodElemento)
                        ' A link to the element in pNVertidos is drawn only for a positive code
                        ' that differs from the reservoir itself. If that element has no GIS row,
                        ' FirstOrDefault returns Nothing and no arrow is written.
                        If embalseS.pNVertidos > 0 And embalseS.pNVertidos <> e.CodElemento Then
                            Dim sal As GIS_ElementosRow = _gisElem.FirstOrDefault(Function(o) o.CodElemento = embalseS.pNVertidos)
                            If sal IsNot Nothing Then
                                Dim dira As String = ("M " & CStr(x) & "," & CStr(y) & " " & sal.X.ToString(CultureInfo.InvariantCulture) & "," & -( _
                                                   CStr(sal.Y.ToString(CultureInfo.InvariantCulture))))
                                sw.WriteStartElement("path")
                                '<path
                                'style = "fill:none;stroke:#000000;stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:1,0.5,0.25,0.5;marker-end:url(#Arrow_0_0_0)"
                                'd = "M 52.830357,134.59524 48.541667,125.66667"
                                'id = "path5587"
                                'inkscape:connector-curvature = "0" />
                                sw.WriteAttributeString("style", "fill:none;stroke:#000000;stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:1,0.5,0.25,0.5;marker-end:url(#Arrow_0_0_0)")
                                ' The arrow runs from the reservoir centre to the linked element's
                                ' flipped position. The dashed stroke and Arrow_0_0_0 end marker
                                ' put the arrowhead at the linked element.
                                sw.WriteAttributeString("d", dira)
                                sw.WriteAttributeString("id", "path5587")
                                sw.WriteAttributeString("connector-curvature", "0")
                                sw.WriteEndElement() 'path
                            End If
                        End If
                        ' The link to pCodAcuifInfilt is checked on its own, so a reservoir can
                        ' get zero, one or two arrows inside its group.
                        If embalseS.pCodAcuifInfilt > 0 Then
                            Dim acui As GIS_ElementosRow = _gisElem.FirstOrDefault(Function(o) o.CodElemento = embalseS.pCodAcuifInfilt)
                            If acui IsNot Nothing Then
                                Dim dira As String = ("M " & CStr(x) & "," & CStr(y) & " " & acui.X.ToString(CultureInfo.InvariantCulture) & "," & -( _
                                                   CStr(acui.Y.ToString(CultureInfo.InvariantCulture))))
                                sw.WriteStartElement("path")
                                '<path
                                'style = "fill:none;stroke:#000000;stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:1,0.5,0.25,0.5;marker-end:url(#Arrow_0_0_0)"
                                'd = "M 52.830357,134.59524 48.541667,125.66667"
                                'id = "path5587"
                                'inkscape:connector-curvature = "0" />
                                sw.WriteAttributeString("style", "fill:none;stroke:#000000;stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:1,0.5,0.25,0.5;marker-end:url(#Arrow_0_0_0)")
                                sw.WriteAttributeString("d", dira)
                                sw.WriteAttributeString("id", "path5587")
                                sw.WriteAttributeString("connector-curvature", "0")
                                sw.WriteEndElement() 'path 
                            End If
                        End If
                    End If

                End If
                ' Closes this reservoir's group, including any arrows, before the next element
                ' starts.
                sw.WriteEndElement() 'g
            Next
            sw.WriteEndElement() 'g fin de la capa
        End If

    End Sub

    ''' <summary>
    ''' Same structure as EscrituraEmbalseBd, but each element also gets a polyline from its
    ''' GIS_PuntosRow points. It sets _verAportacion and has no link arrows.
    ''' </summary>
    Private Sub EscrituraAportacionBd(ByVal sw As XmlWriter)
        'si hay enlaces que son aportaciones
        If _modelo.ElementosDelModelo.Values.Any(Function(o) o.CodTipoElemento = TipoElemento.Aportacion) Then
            _verAportacion = True
            StartCapa(sw, "Aportaciones")
            For Each e As IElemento In _modelo.ElementosDelModelo.Values.Where(Function(o) o.CodTipoElemento = TipoElemento.Aportacion)
                Dim elemento As Integer = e.CodElemento
                _numElementos += 1
                Invoke(_safedelegate, "", False, _numElementos, -1)

                Dim us As GIS_ElementosRow = (From b As GIS_ElementosRow In _gisElem
                                              Where b.CodElemento = elemento).First
                ' The path points are ordered by Orden, so the order of the drawn line follows
                ' that column and not row order in _gisPuntos.
                Dim puntos As List(Of GIS_PuntosRow) =
                    (From p As GIS_PuntosRow In _gisPuntos
                     Where p.CodElemento = elemento Order By p.Orden).ToList

                Dim x As Double = us.X
                Dim y As Double = -us.Y
                Dim tama As Double
                sw.WriteStartElement("g")
                ' <g
                ' id="Aportacion_44982">         '
                sw.WriteAttributeString("id", "Aportacion_" & e.CodElemento)

                sw.WriteStartElement("path")
                ' <path
                'style="fill:none;stroke:#000000;stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:0.5,1;marker-end:url(#Arrow_0_0_0)"
                'd="M 6.5952381,4.4346459 C 10.089286,2.6815561 12.916667,7.0088858 14.821429,11.80917 C 16.726191,16.609453 12.738095,16.916667 12.738095,16.916667"
                'id="path_44982"
                'inkscape:connector-curvature="0" />
                sw.WriteAttributeString("style", "fill:none;stroke:#000000;stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:0.5,1;marker-end:url(#Arrow_0_0_0)")
                ' Builds "M x1, -y1 x2, -y2 ..." with every Y flipped. The end marker puts the
                ' arrowhead on the point with the highest Orden.
                Dim d As String = "M " & String.Join(" ", (From po As GIS_PuntosRow In puntos
                                                            Select String.Format("{0}, {1}", po.X, -po.Y)).ToList)
                sw.WriteAttributeString("d", d)
                sw.WriteAttributeString("id", "path_" & CStr(e.CodElemento))
                sw.WriteAttributeString("connector-curvature", "0")
                sw.WriteEndElement() 'path
                ' Second path: the icon drawn at the element's position, separate from the flow
                ' line.
                sw.WriteStartElement("path")
                'id="path_i_44982"
                'd="m 10.345238,45.394841 -2.097619,0 0.761905,5.895238 -1.3125,1.624999 2.821428,3.25 8.1875001,-7.750001 -3.5,-3.25 -7.8750001,7.671881 -1.5625,-1.29688 z"
                'inkscape:connector-curvature="0"
                'style="fill:none;stroke:#000000;stroke-width:0.53869073px;stroke-linecap:butt;stroke-linejoin:miter;stroke-opacity:1" />
                sw.WriteAttributeString("id", "path_i_" & CStr(e.CodElemento))
                tama = CDbl(us.Tamanyo.ToString(CultureInfo.InvariantCulture))
                ' A lowercase "m" makes every pair after the first a relative offset. Only the
                ' offsets scale with tama; the start point (x-2, y+2) does not. Example: x=0, y=0,
                ' tama=1 starts at (-2,2), then goes to (4.0625,2), then to (2.75,0.375001).
                sw.WriteAttributeString("d",
                          "m " & (x - 2).ToString(CultureInfo.InvariantCulture) & "," & (y + 2).ToString(CultureInfo.InvariantCulture) & " " & (6.0625 * tama).ToString(CultureInfo.InvariantCulture) & "," &
                           0 & " " & (-1.3125 * tama).ToString(CultureInfo.InvariantCulture) & "," & (-1.624999 * tama).ToString(CultureInfo.InvariantCulture) & " " & (8.1875001 * tama).ToString(CultureInfo.InvariantCulture) & "," & (-7.750001 * tama).ToString(
                                     CultureInfo.InvariantCulture) & " " & (-3.5 * tama).ToString(CultureInfo.InvariantCulture) & "," & (-3.25 * tama).ToString(CultureInfo.InvariantCulture) & " " & (-7.8750001 * tama).ToString(CultureInfo.InvariantCulture) & "," & (7.671881 * tama).ToString(CultureInfo.InvariantCulture) & " " & (-1.5625 * tama).ToString(CultureInfo.InvariantCulture) & "," & (-1.29688 * tama).ToString(CultureInfo.InvariantCulture) & " z")
                sw.WriteAttributeString("connector-curvature", "0")

                ' Same colour rule as the reservoir icon: -1 draws red in topology mode,
                ' components are written B,G,R, and grey is used when topology output is off.
                Dim c As Integer = CInt(us.Color)
                If SalidaTopologia.Checked Then
                    If c <> -1 Then
                        Dim co As Color = Color.FromArgb(c)
                        sw.WriteAttributeString("style", String.Format("fill:none;stroke:rgb({0},{1},{2});stroke-width:0.55869073px;stroke-linecap:butt;stroke-linejoin:miter;stroke-opacity:1", co.B.ToString, co.G.ToString, co.R.ToString))
                    Else
                        sw.WriteAttributeString("style", "fill:none;stroke:#ff0000;stroke-width:0.55869073px;stroke-linecap:butt;stroke-linejoin:miter;stroke-opacity:1")
                    End If
                Else
                    sw.WriteAttributeString("style", "fill:none;stroke:rgb(" & CStr(_colorGris) & "," & CStr(_colorGris) & "," & CStr(_colorGris) & ");stroke-width:0.55869073px;stroke-linecap:butt;stroke-linejoin:miter;stroke-opacity:1")
                End If
                sw.WriteEndElement() 'path

                ' Needs the global name checkbox, the contribution checkbox and the row's
                ' VerNombre flag, all true.
                If CB_NombreElementos.Checked And CB_Aportacion.Checked Then
                    If us.VerNombre Then
                        ' <text
                        '   id ="text7692"
                        '       y ="140.10509"
                        '                 x ="42.16572"
                        '                           style ="font-size:4px;font-style:normal;font-variant:normal;font-weight:bold;
                        'font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold">
                        '        <tspan
                        '        id ="tspan7694"
                        '        x ="42.16572"
                        '        y ="140.10509">419</tspan>
                        '</text>

                        sw.WriteStartElement("text")
                        ' Unlike the reservoir label, the font size here comes from NombreTamanyo,
                        ' not from the icon's Tamanyo.
                        Dim sizet As Double = us.NombreTamanyo
                        sw.WriteAttributeString("style", "font-size:" & (4 * sizet).ToString(CultureInfo.InvariantCulture) & "px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                        sw.WriteStartElement("tspan")
                        Dim posX As Double = us.NombrePosX
                        Dim posy As Double = us.NombrePosY * -1
                        sw.WriteAttributeString("x", (x + (posX) * 1.4 + 5).ToString(CultureInfo.InvariantCulture))
                        ' Because posy is the negated NombrePosY, y works out to -Y - 3.6 +
                        ' NombrePosY*1.4. Example: X=10, Y=20, both offsets 0 gives the label at
                        ' (15, -23.6).
                        sw.WriteAttributeString("y", (y - 3.6 - posy * 1.4).ToString(CultureInfo.InvariantCulture))
                        sw.WriteString(e.Nombre)
                        sw.WriteEndElement() 'tspan
                        sw.WriteEndElement() 'text
                    End If
                End If

                sw.WriteStartElement("text")
                ' <text
                '    id ="text8508"
                '   y ="-1.1578097""

                '          x ="33.274101"

                '             style ="font-size:12px;font-style:normal;font-variant:normal;font-weight:bold;
                'font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold">
                '      <tspan
                '            id ="tspan8510"
                '            y ="-1.1578097"
                '            x ="33.274101">7</tspan>
                '              </text>
                sw.WriteAttributeString("style", "font-size:4px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                sw.WriteStartElement("tspan")
                ' One-digit numbers move right by 1 and longer ones stay at x. The text sits 1
                ' unit above the anchor.
                If e.NumUser < 10 Then
                    sw.WriteAttributeString("x", (x + 1).ToString(CultureInfo.InvariantCulture))
                Else
                    sw.WriteAttributeString("x", x.ToString(CultureInfo.InvariantCulture))
                End If

                sw.WriteAttributeString("y", (y - 1).ToString(CultureInfo.InvariantCulture))
                sw.WriteString(e.NumUser)
                sw.WriteEndElement() 'tspan
                sw.WriteEndElement() 'text
                ' Closes this element's group; the next WriteEndElement closes the layer begun by
                ' StartCapa.
                sw.WriteEndElement() 'g
            Next
            sw.WriteEndElement() ' fin de la capa
        End If


    End Sub

#End Region


End Class
