' Writes two SVG layers of the map export, one per conduction element type, into an XmlWriter
' shared with the rest of the export. Both methods take the same path. They skip the layer when
' the model has no element of that type, open it with StartCapa, and look up each element's GIS
' record and vertices in _gisElem and _gisPuntos. For each element they emit a group with an
' optional label and the polyline, plus a dashed arrow to its infiltration aquifer when
' _verOcultas is set. Every element also advances the shared _numElementos counter and reports it
' through _safedelegate. Model Y is negated throughout because the SVG y axis points down.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Globalization
Imports Microsoft.VisualBasic.CompilerServices
Imports System.Xml
Imports AQTData
Imports AquaTool.Elementos
Imports AquaTool.Interfaces

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "GISFeatures"

#End Region

#Region "Escritura"

    ''' <summary>
    ''' Emits the "Conducciones2" layer, whose default stroke is red. _gisElem must already hold a
    ''' record for every element of this type, because First throws when one is missing.
    ''' </summary>
    Private Sub EscrituraConduccion2Bd(ByVal sw As XmlWriter)

        ' Si no hay elementos no hacemos esta capa

        If (Not _
            _modelo.ElementosDelModelo.Values.Any(Function(o) o.CodTipoElemento = TipoElemento.EConduccion2)) Then Return

        ' The Any check runs before StartCapa, so a type with no elements produces no layer and
        ' leaves nothing for the closing WriteEndElement to pair with.
        StartCapa(sw, "Conducciones2")

        ' Keyed by CodElemento so each conduction's secondary data can be fetched per element
        ' inside the loop. ToDictionary throws if two entries share a code.
        Dim condus = _modelo.AqtData.DameConduccionesConSecundarias().ToDictionary(Function(o) o.CodElemento)

        For Each cond In _
            _modelo.ElementosDelModelo.Values.Where(Function(o) o.CodTipoElemento = TipoElemento.EConduccion2)

            Dim idelem = cond.CodElemento
            ' The counter is not reset per layer, so progress keeps counting across every layer of
            ' the export.
            _numElementos += 1
            ' Invoke runs the delegate synchronously on the form's UI thread, so the progress
            ' update happens before the element is written.
            Invoke(_safedelegate, "", False, _numElementos, -1)


            ' A conduction without a GIS element ends the export with an exception rather than
            ' being skipped.
            Dim elemGis = _gisElem.First(Function(oo) _
                                                       oo.CodElemento = idelem)
            ' Sorting by Orden fixes the drawing order of the polyline vertices. An element with
            ' no points gives an empty list and a bare "M " path.
            Dim ptosGis = (From p In _gisPuntos Where _
                           p.CodElemento = idelem Order By p.Orden).ToList()


            ' a and b form the element's anchor in SVG space. They position the label and start
            ' the aquifer link.
            Dim a = elemGis.X
            Dim b = -elemGis.Y


            ' The group keeps one element's label, line and aquifer link together under an id
            ' built from its code.
            sw.WriteStartElement("g")
            sw.WriteAttributeString("id", "Conduccion2_" & cond.CodElemento)


            'nombre 
            If CB_NombreElementos.Checked And CB_Conduccion2.Checked Then
                If elemGis.VerNombre Then
                    sw.WriteStartElement("text")
                    Dim tamanyo As Double = elemGis.NombreTamanyo
                    ' The label size scales with NombreTamanyo, so a value of 2 gives 8px.
                    sw.WriteAttributeString("style", "font-size:" & 4 * tamanyo & "px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                    sw.WriteStartElement("tspan")
                    Dim posX As Double = a
                    posX += elemGis.NombrePosX
                    Dim posY As Double = b
                    ' With anchor (100, -50), NombrePosX 5 and NombrePosY 3, the label lands at x
                    ' 105, y -51. A positive NombrePosY moves it up, and the +2 nudges the
                    ' baseline down.
                    posY = posY + 2 - elemGis.NombrePosY
                    sw.WriteAttributeString("x", CStr(posX))
                    sw.WriteAttributeString("y", CStr(posY))
                    sw.WriteString(cond.Nombre)
                    sw.WriteEndElement()
                    sw.WriteEndElement()
                End If
            End If
            sw.WriteStartElement("path")


            Dim iColor As Integer = elemGis.ColorLinea
            ' When SalidaTopologia is unchecked, the element's own colour is ignored and every
            ' conduction is drawn in grey.
            If SalidaTopologia.Checked Then
                ' A ColorLinea of -1 means no colour was stored, so the type's default stroke and
                ' marker are used.
                If iColor <> -1 Then
                    ' The channels are written in B, G, R order, so the integer's low byte becomes
                    ' red. For example, 255 gives rgb(255,0,0) and marker Arrow_255_0_0.
                    Dim colorLinea As Color = Color.FromArgb(iColor)
                    sw.WriteAttributeString("style", _
                                            String.Format( _
                                                          "fill:none;stroke:rgb({0},{1},{2});stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none;marker-end:url(#Arrow_{3}_{4}_{5})", _
                                                          colorLinea.B, _
                                                          colorLinea.G, _
                                                          colorLinea.R, _
                                                          colorLinea.B, _
                                                          colorLinea.G, _
                                                          colorLinea.R))
                Else
                    'Color por defecto conducción 2
                    sw.WriteAttributeString("style", _
                                            "fill:none;stroke:#ff0000;stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none;marker-end:url(#Arrow_255_0_0)")
                End If
            Else
                ' With _colorGris 128, the stroke is rgb(128,128,128) and the marker
                ' Arrow_128_128_128. In every branch the marker id repeats the stroke's three
                ' numbers.
                sw.WriteAttributeString("style", _
                                        "fill:none;stroke:rgb(" & _colorGris & "," & _colorGris & "," & _colorGris & _
                                        ");stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none;marker-end:url(#Arrow_" & _colorGris & "_" & _
                                        _colorGris & "_" & _colorGris & ")")
            End If

            Dim trazado As String = "M "
            Dim unionPuntos As String = " "


            ' Pairs after the first "M" pair are implicit line-to commands in SVG. Points (10,20)
            ' and (30,40) give "M 10, -20 30, -40".
            Dim trazadoFinal = trazado & _
                               String.Join(unionPuntos, _
                                           (From p In ptosGis Select String.Format("{0}, {1}", p.X, -p.Y)).ToList())
            sw.WriteAttributeString("d", trazadoFinal)
            sw.WriteAttributeString("id", "path_" & cond.CodElemento)
            sw.WriteAttributeString("connector-curvature", "0")
            sw.WriteEndElement()

            'Si hay Acuífero, drenaje, se genera una línea 
            If _verOcultas Then
                ' The link is drawn only if the conduction is in condus, has a positive
                ' pCodAcuifInfilt, and that aquifer has a GIS record. Otherwise nothing extra is
                ' written.
                If condus.ContainsKey(cond.CodElemento) Then
                    Dim cc = condus(cond.CodElemento)
                    If cc.pCodAcuifInfilt > 0 Then
                        Dim elemAcuif = _gisElem.FirstOrDefault( _
                                                                Function(oo) _
                                                                    ( _
                                                                     oo.CodElemento = cc.pCodAcuifInfilt))

                        If elemAcuif IsNot Nothing Then
                            ' The aquifer coordinates go through invariant text and CDbl, and Y is
                            ' negated like every other coordinate.
                            Dim c As Double = CDbl(elemAcuif.X.ToString(CultureInfo.InvariantCulture))
                            Dim d As Double = -CDbl(elemAcuif.Y.ToString(CultureInfo.InvariantCulture))

                            ' The parentheses around a and b pass copies. Even if Reducc takes its
                            ' arguments ByRef, only c and d can change, and the anchor stays
                            ' intact.
                            Reducc((a), c, (b), d)

                            ' This is a straight two-point segment from the conduction anchor to
                            ' the adjusted aquifer point, e.g. "M 100,-50 200,-80".
                            Dim trazadoAc As String = "M " & a & "," & b & " " & c & "," & d

                            sw.WriteStartElement("path")
                            ' The dashed black stroke and black arrow set the aquifer link apart
                            ' from the coloured conduction line.
                            sw.WriteAttributeString("style", _
                                                "fill:none;stroke:#000000;stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:1,0.5,0.25,0.5;marker-end:url(#Arrow_0_0_0)")
                            sw.WriteAttributeString("d", trazadoAc)
                            sw.WriteAttributeString("id", "path5587")
                            sw.WriteAttributeString("connector-curvature", "0")
                            sw.WriteEndElement()
                        End If
                    End If
                End If
            End If


            ' Closes this element's group, so the next element starts a sibling group inside the
            ' layer.
            sw.WriteEndElement()

        Next

        ' Pairs with StartCapa and closes the layer after the last element.
        sw.WriteEndElement()
    End Sub

    ''' <summary>
    ''' Emits the "Conducciones3" layer for EConduccion3 elements, whose default stroke is green. It
    ''' differs from EscrituraConduccion2Bd only in type, layer name, id prefix, label checkbox and
    ''' default colour, so an edit to one usually belongs in both.
    ''' </summary>
    Private Sub EscrituraConduccion3Bd(ByVal sw As XmlWriter)

        ' Si no hay elementos no hacemos esta capa

        If (Not _
           _modelo.ElementosDelModelo.Values.Any(Function(o) o.CodTipoElemento = TipoElemento.EConduccion3)) Then Return

        StartCapa(sw, "Conducciones3")
        Dim condus = _modelo.AqtData.DameConduccionesConSecundarias().ToDictionary(Function(o) o.CodElemento)

        For Each cond In _
            _modelo.ElementosDelModelo.Values.Where(Function(o) o.CodTipoElemento = TipoElemento.EConduccion3)

            Dim idelem = cond.CodElemento
            _numElementos += 1
            ' Continues the same running count as the other layers, so the value passed reflects
            ' every element written so far in the export.
            Invoke(_safedelegate, "", False, _numElementos, -1)


            ' As in the other layer, a missing GIS record throws and stops the export.
            Dim elemGis = _gisElem.First(Function(oo) _
                                                       oo.CodElemento = idelem)
            Dim ptosGis = (From p In _gisPuntos Where _
                           p.CodElemento = idelem Order By p.Orden).ToList()


            Dim a = elemGis.X
            Dim b = -elemGis.Y


            sw.WriteStartElement("g")
            sw.WriteAttributeString("id", "Conduccion3_" & cond.CodElemento)
            'nombre 
            If CB_NombreElementos.Checked And CB_Conduccion3.Checked Then
                If elemGis.VerNombre Then
                    sw.WriteStartElement("text")
                    Dim tamanyo As Double = elemGis.NombreTamanyo
                    sw.WriteAttributeString("style", "font-size:" & 4 * tamanyo & "px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                    sw.WriteStartElement("tspan")
                    Dim posX As Double = a
                    posX += elemGis.NombrePosX
                    Dim posY As Double = b
                    posY = posY + 2 - elemGis.NombrePosY
                    sw.WriteAttributeString("x", CStr(posX))
                    sw.WriteAttributeString("y", CStr(posY))
                    sw.WriteString(cond.Nombre)
                    sw.WriteEndElement()
                    sw.WriteEndElement()
                End If
            End If
            sw.WriteStartElement("path")

            Dim iColor As Integer = elemGis.ColorLinea
            If SalidaTopologia.Checked Then
                ' Any stored colour other than -1 is decoded with the same B, G, R swap. With -1,
                ' the green default and Arrow_0_255_0 marker are used.
                If iColor <> -1 Then
                    Dim colorLinea As Color = Color.FromArgb(iColor)
                    sw.WriteAttributeString("style", _
                                            String.Format( _
                                                          "fill:none;stroke:rgb({0},{1},{2});stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none;marker-end:url(#Arrow_{3}_{4}_{5})", _
                                                          colorLinea.B, _
                                                          colorLinea.G, _
                                                          colorLinea.R, _
                                                          colorLinea.B, _
                                                          colorLinea.G, _
                                                          colorLinea.R))

                Else
                    'Color por defecto conducción 3
                    sw.WriteAttributeString("style", _
                                            "fill:none;stroke:#00ff00;stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none;marker-end:url(#Arrow_0_255_0)")

                End If
            Else
                sw.WriteAttributeString("style", _
                                        "fill:none;stroke:rgb(" & _colorGris & "," & _colorGris & "," & _colorGris & _
                                        ");stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none;marker-end:url(#Arrow_" & _colorGris & "_" & _
                                        _colorGris & "_" & _colorGris & ")")
            End If

            Dim trazado As String = "M "
            Dim unionPuntos As String = " "


            ' The coordinates are formatted with the current culture, the same as the label
            ' positions.
            Dim trazadoFinal = trazado & _
                               String.Join(unionPuntos, _
                                           (From p In ptosGis Select String.Format("{0}, {1}", p.X, -p.Y)).ToList())
            sw.WriteAttributeString("d", trazadoFinal)
            sw.WriteAttributeString("id", "path_" & cond.CodElemento)
            sw.WriteAttributeString("connector-curvature", "0")


            sw.WriteEndElement()


            'Si hay Acuífero, drenaje, se genera una línea 
            If _verOcultas Then

                If condus.ContainsKey(cond.CodElemento) Then
                    Dim cc = condus(cond.CodElemento)
                    If cc.pCodAcuifInfilt > 0 Then
                        Dim elemAcuif = _gisElem.FirstOrDefault( _
                                                                Function(oo) _
                                                                    ( _
                                                                     oo.CodElemento = cc.pCodAcuifInfilt))

                        If elemAcuif IsNot Nothing Then
                            Dim c As Double = CDbl(elemAcuif.X.ToString(CultureInfo.InvariantCulture))
                            Dim d As Double = -CDbl(elemAcuif.Y.ToString(CultureInfo.InvariantCulture))

                            ' Only c and d can be altered here, because a and b are passed as
                            ' copies.
                            Reducc((a), c, (b), d)

                            Dim trazadoAc As String = "M " & a & "," & b & " " & c & "," & d

                            sw.WriteStartElement("path")
                            sw.WriteAttributeString("style", _
                                                "fill:none;stroke:#000000;stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:1,0.5,0.25,0.5;marker-end:url(#Arrow_0_0_0)")
                            sw.WriteAttributeString("d", trazadoAc)
                            sw.WriteAttributeString("id", "path5587")
                            sw.WriteAttributeString("connector-curvature", "0")
                            sw.WriteEndElement()
                        End If

                    End If
                End If
            End If

            ' Closes the group for this EConduccion3 element.
            sw.WriteEndElement()
        Next
        ' Closes the "Conducciones3" layer opened by StartCapa.
        sw.WriteEndElement()
    End Sub

#End Region

End Class
