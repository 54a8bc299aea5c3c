' Turns the Centralhidro, Conduccion1 and Conduccion2 sections read through _lectXml into SVG
' written to one shared XmlWriter, and each non-empty section becomes one Inkscape layer. Each
' method works the same way. It wraps the section text in its tag, lets a LectorComandos count and
' pull out each Elemento, and parses each element again with a fresh LectorComandos to read its
' points, colours and label settings. All three methods share form state: _numElementos grows by
' one per element and is reported through Invoke with _safedelegate, and every point or label
' anchor they write is also appended to _listX and _listY. Y values are negated on output, so
' positive input Y points up in the drawing, and the checkboxes decide colours and whether names
' appear.
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports GestorDeDatos
Imports AquaTool.Elementos
Imports AquaTool.Interfaces

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "ESCRIBE SECCIONES CONTENIDO"

    ''' <summary>
    ''' Escritura XML de la seccion central
    ''' </summary>
    ''' <param name="escarc">Stream de salida del XML</param>
    Public Sub EscrituraCentral(ByVal escarc As Xml.XmlWriter)
        ' The section arrives as inner text, so it is wrapped in a Centralhidro tag before
        ' LectorComandos parses it and counts its Elemento children.
        Dim dato As String = _lectXml.DameValor("Centralhidro", 0)
        Dim lectorCentrales As New LectorComandos()
        lectorCentrales.Lee("<Centralhidro>" & dato & "</Centralhidro>")
        Dim nCentrales As Integer = lectorCentrales.DimeCuantos("Elemento")
        ' The layer group is opened only when at least one element exists, and the closing call
        ' after the loop uses the same test, so an empty section writes nothing. _verCentral is
        ' raised only in this case.
        If nCentrales > 0 Then
            _verCentral = True
            escarc.WriteStartElement("g")
            escarc.WriteAttributeString("inkscape", "label", vbNullString, "Centralhidros")
            escarc.WriteAttributeString("inkscape", "groupmode", vbNullString, "layer")
            escarc.WriteAttributeString("id", "Centralhidros")
        End If
        For nCentral As Integer = 0 To nCentrales - 1
            _numElementos += 1
            ' Progress is reported once per element, and Invoke runs the delegate on the form's
            ' thread and waits until it returns.
            Invoke(_safedelegate, "", False, _numElementos, -1)
            dato = lectorCentrales.DameValor("Elemento", nCentral)
            Dim centralHidro As New LectorComandos
            centralHidro.Lee("<Elemento>" & dato & "</Elemento>")
            Dim posX As Double = centralHidro.DameValor("posX", 0)
            ' Y is negated because SVG's Y axis grows downwards, so a posY of 20 is written as
            ' -20. The plant position goes into _listX and _listY like every other point this code
            ' writes.
            Dim posY As Double = -Convert.ToDouble(centralHidro.DameValor("posY", 0))
            _listX.Add(posX)
            _listY.Add(posY)
            ' Each element gets its own group holding its lines, icon and optional label, and the
            ' group is closed after the label block.
            escarc.WriteStartElement("g")
            escarc.WriteAttributeString("id", "Centralhidro" & nCentral)
            ' Every Linea of the element is drawn as a separate dashed path before the icon.
            Dim nConducciones As Integer = centralHidro.DimeCuantos("Linea")
            For nConduccion As Integer = 0 To nConducciones - 1
                dato = centralHidro.DameValor("Linea", nConduccion)
                Dim lector As New LectorComandos
                lector.Lee("<Linea>" & dato & "</Linea>")
                Dim puntosConduccionX(), puntosConduccionY() As Double
                Dim nPuntos As Integer = lector.DimeCuantos("Punto")
                ' The arrays are sized from the Punto count, so a line with n points fills indices
                ' 0 to n-1.
                ReDim puntosConduccionX(nPuntos - 1)
                ReDim puntosConduccionY(nPuntos - 1)
                For nPunto As Integer = 0 To nPuntos - 1
                    puntosConduccionX(nPunto) = lector.DameValor("X", nPunto)
                    puntosConduccionY(nPunto) = -Convert.ToDouble(lector.DameValor("Y", nPunto))
                    _listX.Add(puntosConduccionX(nPunto))
                    _listY.Add(puntosConduccionY(nPunto))
                Next
                escarc.WriteStartElement("path")
                ' Lines leaving the element are dashed black with the Arrow_0_0_0 end marker,
                ' whatever the checkboxes say.
                escarc.WriteAttributeString("style", "fill:none;stroke:#000000;stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:3,1;marker-end:url(#Arrow_0_0_0)")
                ' The path data is one moveto followed by implicit linetos: points (0,0) and
                ' (5,-2) give "M 0,0 5,-2".
                Dim curva As String = "M " & puntosConduccionX(0) & "," & puntosConduccionY(0)
                For nPunto As Integer = 1 To nPuntos - 1
                    curva = curva & " " & puntosConduccionX(nPunto) & "," & puntosConduccionY(nPunto)
                Next
                escarc.WriteAttributeString("d", curva)
                escarc.WriteAttributeString("id", "path5509")
                escarc.WriteAttributeString("connector-curvature", "0")
                escarc.WriteEndElement()
            Next
            ' The circle is written after the lines, so in SVG painting order its white fill
            ' covers the line ends at the element's position.
            escarc.WriteStartElement("circle")
            escarc.WriteAttributeString("cx", posX)
            escarc.WriteAttributeString("cy", posY)
            escarc.WriteAttributeString("r", "4.5")
            ' With SalidaTopologia checked, the icon takes the element's ColorIcono split into
            ' components by RgB, and a ColorIcono of -1 falls back to red. Otherwise all three
            ' components are _colorGris, which gives a grey icon.
            If SalidaTopologia.Checked Then
                Dim elColor As Integer = centralHidro.DameValor("ColorIcono", 0)
                If elColor <> -1 Then
                    Dim color() As Integer = RgB(elColor)
                    escarc.WriteAttributeString("style", "stroke:rgb(" & color(0) & "," & color(1) & "," & color(2) & ")")
                Else
                    escarc.WriteAttributeString("stroke", "red")
                End If
            Else
                escarc.WriteAttributeString("style", "stroke:rgb(" & _colorGris & "," & _colorGris & "," & _colorGris & ")")
            End If
            escarc.WriteAttributeString("stroke-width", "0.5")
            escarc.WriteAttributeString("fill", "white")
            escarc.WriteEndElement()
            ' The second path draws a small wave inside the circle and picks its stroke colour the
            ' same way the circle does.
            escarc.WriteStartElement("path")
            If SalidaTopologia.Checked Then
                Dim elColor As Integer = centralHidro.DameValor("ColorIcono", 0)
                If elColor <> -1 Then
                    Dim color() As Integer = RgB(elColor)
                    escarc.WriteAttributeString("style", "fill:none;stroke:rgb(" & color(0) & "," & color(1) & "," & color(2) & ");stroke-width:0.40000001;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none")
                Else
                    escarc.WriteAttributeString("style", "fill:none;stroke:#ff0000;stroke-width:0.40000001;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none")
                End If
            Else
                escarc.WriteAttributeString("style", "fill:none;stroke:rgb(" & _colorGris & "," & _colorGris & "," & _colorGris & ");stroke-width:0.40000001;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none")
            End If
            escarc.WriteAttributeString("id", "path3966")
            ' The relative curve starts 3.5 units left of the centre, so for posX 10 it begins at
            ' x 6.5 and stays about the circle's width.
            escarc.WriteAttributeString("d", "m " & CStr(posX - 3.5) & "," & posY & " c 1.2484322,-2.36041 2.6309063,-0.84265 3.4913403,0.19887 0.875892,1.06023 2.085654,3.18656 3.491339,-0.35357")
            escarc.WriteEndElement()
            ' A name is written only when CB_NombreElementos and CB_Central are both checked and
            ' the element's VerNombre is 1.
            If CB_NombreElementos.Checked And CB_Central.Checked Then
                If centralHidro.DameValor("VerNombre", 0) = 1 Then
                    escarc.WriteStartElement("text")
                    escarc.WriteAttributeString("style", "font-size:4px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                    escarc.WriteStartElement("tspan")
                    Dim posXNombre As Double = centralHidro.DameValor("NombrePosX", 0)
                    Dim posYNombre As Double = centralHidro.DameValor("NombrePosY", 0)
                    ' The label offset is scaled by 1.4 and shifted. With posX 10, posY -20,
                    ' NombrePosX 2 and NombrePosY 1, the label lands at x 13.8 and y -15.8.
                    ' NombrePosY is subtracted because Y has already been flipped.
                    escarc.WriteAttributeString("x", posX + posXNombre * 1.4 + 1)
                    escarc.WriteAttributeString("y", posY + 5.6 - posYNombre * 1.4)
                    escarc.WriteString(centralHidro.DameValor("Nombre", 0))
                    escarc.WriteEndElement()
                    escarc.WriteEndElement()
                    ' The label anchor is recorded as well, so _listX and _listY cover text as
                    ' well as geometry.
                    _listX.Add(posX + posXNombre * 1.4 + 1)
                    _listY.Add(posY + 5.6 - posYNombre * 1.4)
                End If
            End If
            escarc.WriteEndElement()

        Next
        ' Closes the layer opened before the loop, under the same count test.
        If nCentrales > 0 Then escarc.WriteEndElement()
    End Sub
    ''' <summary>
    ''' Escritura XML de la seccion conduccion 1
    ''' </summary>
    ''' <param name="escarc">Stream de salida del XML</param>
    Public Sub EscrituraConduccion1(ByVal escarc As Xml.XmlWriter)
        'conducciones 1
        Dim dato As String = _lectXml.DameValor("Conduccion1", 0)
        ' Same parsing scheme as the Centralhidro section: wrap the text, count Elemento, then
        ' parse each element on its own.
        Dim lectorConduccion As New LectorComandos()
        lectorConduccion.Lee("<Conduccion1>" & dato & "</Conduccion1>")
        Dim nConducciones As Integer = lectorConduccion.DimeCuantos("Elemento")
        If nConducciones > 0 Then
            escarc.WriteStartElement("g")
            escarc.WriteAttributeString("inkscape", "label", vbNullString, "Conducciones1")
            escarc.WriteAttributeString("inkscape", "groupmode", vbNullString, "layer")
            escarc.WriteAttributeString("id", "Conducciones1")
        End If
        For nConduccion As Integer = 0 To nConducciones - 1
            _numElementos += 1
            Invoke(_safedelegate, "", False, _numElementos, -1)
            dato = lectorConduccion.DameValor("Elemento", nConduccion)
            Dim conduccion As New LectorComandos
            conduccion.Lee("<Elemento>" & dato & "</Elemento>")
            ' Each element gets a group whose id is Conduccion1_ followed by its index, holding
            ' its optional label and its path.
            escarc.WriteStartElement("g")
            escarc.WriteAttributeString("id", "Conduccion1_" & nConduccion)
            Dim nPuntos As Integer = conduccion.DimeCuantos("Punto")
            ' The points are read into arrays sized by the Punto count, and each one is also
            ' appended to the shared coordinate lists.
            Dim puntosX(nPuntos - 1), puntosY(nPuntos - 1) As Double
            For nPunto As Integer = 0 To nPuntos - 1
                puntosX(nPunto) = conduccion.DameValor("X", nPunto)
                puntosY(nPunto) = -Convert.ToDouble(conduccion.DameValor("Y", nPunto))
                _listX.Add(puntosX(nPunto))
                _listY.Add(puntosY(nPunto))
            Next
            ' A label needs both CB_NombreElementos and CB_Conduccion1 checked and VerNombre equal
            ' to 1.
            If CB_NombreElementos.Checked And CB_Conduccion1.Checked Then
                If conduccion.DameValor("VerNombre", 0) = 1 Then
                    escarc.WriteStartElement("text")
                    Dim tamaño As Double = conduccion.DameValor("NombreTamanyo", 0)
                    ' The font size scales a 4px base by NombreTamanyo, so a size of 1.5 gives
                    ' 6px.
                    escarc.WriteAttributeString("style", "font-size:" & 4 * tamaño & "px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                    escarc.WriteStartElement("tspan")
                    ' The label is anchored at the element's own posX and posY, not at any of its
                    ' points, and then moved by NombrePosX and NombrePosY. With posY 5 and
                    ' NombrePosY 1, the label y is -5 + 2 - 1 = -4.
                    Dim posXNombre As Double = conduccion.DameValor("posX", 0)
                    posXNombre += conduccion.DameValor("NombrePosX", 0)
                    Dim posYNombre As Double = -conduccion.DameValor("posY", 0)
                    posYNombre += 2
                    posYNombre -= conduccion.DameValor("NombrePosY", 0)
                    escarc.WriteAttributeString("x", posXNombre)
                    escarc.WriteAttributeString("y", posYNombre)
                    _listX.Add(posXNombre)
                    _listY.Add(posYNombre)
                    escarc.WriteString(conduccion.DameValor("Nombre", 0))
                    escarc.WriteEndElement()
                    escarc.WriteEndElement()
                End If
            End If
            ' The label is written before the path, so the line paints over it.
            escarc.WriteStartElement("path")
            ' ColorLinea sets both the stroke colour and the end marker id. A colour r,g,b points
            ' to a marker named Arrow_r_g_b, so that marker must exist in the document for the
            ' arrowhead to show. A value of -1 gives black with Arrow_0_0_0, and an unchecked
            ' SalidaTopologia gives the grey marker.
            Dim elColor As Integer = conduccion.DameValor("ColorLinea", 0)
            If SalidaTopologia.Checked Then
                If elColor <> -1 Then
                    Dim color() As Integer = RgB(elColor)
                    escarc.WriteAttributeString("style", "fill:none;stroke:rgb(" & color(0) & "," & color(1) & "," & color(2) & ");stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none;marker-end:url(#Arrow_" & color(0) & "_" & color(1) & "_" & color(2) & ")")
                Else
                    escarc.WriteAttributeString("style", "fill:none;stroke:#000000;stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none;marker-end:url(#Arrow_0_0_0)")
                End If
            Else
                escarc.WriteAttributeString("style", "fill:none;stroke:rgb(" & _colorGris & "," & _colorGris & "," & _colorGris & ");stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none;marker-end:url(#Arrow_" & _colorGris & "_" & _colorGris & "_" & _colorGris & ")")
            End If
            ' Path data is built as in the Centralhidro lines, one moveto followed by the
            ' remaining points.
            Dim curva As String = "M " & puntosX(0) & "," & puntosY(0)
            For nPunto As Integer = 1 To nPuntos - 1
                curva = curva & " " & puntosX(nPunto) & "," & puntosY(nPunto)
            Next
            escarc.WriteAttributeString("d", curva)
            escarc.WriteAttributeString("id", "path5509")
            escarc.WriteAttributeString("connector-curvature", "0")
            escarc.WriteEndElement()

            ' Closes this element's group, which holds its label and path.
            escarc.WriteEndElement()
        Next
        If nConducciones > 0 Then escarc.WriteEndElement()
    End Sub
    ''' <summary>
    ''' Escritura XML de la seccion conduccion 2
    ''' </summary>
    ''' <param name="escarc">Stream de salida del XML</param>
    Public Sub EscrituraConduccion2(ByVal escarc As Xml.XmlWriter)
        'conducciones 2 y conexion conducciones con balsas/acuiferos
        Dim dato As String = _lectXml.DameValor("Conduccion2", 0)
        ' Reads and lays out Conduccion2 like Conduccion1. The differences are the CB_Conduccion2
        ' checkbox, a red fallback with Arrow_255_0_0 when ColorLinea is -1, and the aquifer
        ' connectors drawn after the path.
        Dim lectorConduccion As New LectorComandos()
        lectorConduccion.Lee("<Conduccion2>" & dato & "</Conduccion2>")
        Dim nConducciones As Integer = lectorConduccion.DimeCuantos("Elemento")
        If nConducciones > 0 Then
            escarc.WriteStartElement("g")
            escarc.WriteAttributeString("inkscape", "label", vbNullString, "Conducciones2")
            escarc.WriteAttributeString("inkscape", "groupmode", vbNullString, "layer")
            escarc.WriteAttributeString("id", "Conducciones2")
        End If
        For nConduccion As Integer = 0 To nConducciones - 1
            _numElementos += 1
            Invoke(_safedelegate, "", False, _numElementos, -1)
            dato = lectorConduccion.DameValor("Elemento", nConduccion)
            Dim conduccion As New LectorComandos()
            conduccion.Lee("<Elemento>" & dato & "</Elemento>")
            escarc.WriteStartElement("g")
            ' Group ids use the Conduccion2_ prefix plus the element index.
            escarc.WriteAttributeString("id", "Conduccion2_" & nConduccion)
            Dim nPuntos As Integer = conduccion.DimeCuantos("Punto")
            Dim puntosX(nPuntos - 1), puntosY(nPuntos - 1) As Double
            For nPunto As Integer = 0 To nPuntos - 1
                puntosX(nPunto) = conduccion.DameValor("X", nPunto)
                puntosY(nPunto) = -Convert.ToDouble(conduccion.DameValor("Y", nPunto))
                _listX.Add(puntosX(nPunto))
                _listY.Add(puntosY(nPunto))
            Next
            If CB_NombreElementos.Checked And CB_Conduccion2.Checked Then
                If conduccion.DameValor("VerNombre", 0) = 1 Then
                    escarc.WriteStartElement("text")
                    Dim tamaño As Double = conduccion.DameValor("NombreTamanyo", 0)
                    escarc.WriteAttributeString("style", "font-size:" & 4 * tamaño & "px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                    escarc.WriteStartElement("tspan")
                    Dim posXNombre As Double = conduccion.DameValor("posX", 0)
                    posXNombre += conduccion.DameValor("NombrePosX", 0)
                    Dim posYNombre As Double = -conduccion.DameValor("posY", 0)
                    posYNombre += 2
                    posYNombre -= conduccion.DameValor("NombrePosY", 0)
                    escarc.WriteAttributeString("x", posXNombre)
                    escarc.WriteAttributeString("y", posYNombre)
                    _listX.Add(posXNombre)
                    _listY.Add(posYNombre)
                    escarc.WriteString(conduccion.DameValor("Nombre", 0))
                    escarc.WriteEndElement()
                    escarc.WriteEndElement()
                End If
            End If
            escarc.WriteStartElement("path")
            Dim elColor As Integer = conduccion.DameValor("ColorLinea", 0)
            If SalidaTopologia.Checked Then
                If elColor <> -1 Then
                    Dim color() As Integer = RgB(elColor)
                    escarc.WriteAttributeString("style", "fill:none;stroke:rgb(" & color(0) & "," & color(1) & "," & color(2) & ");stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none;marker-end:url(#Arrow_" & color(0) & "_" & color(1) & "_" & color(2) & ")")
                Else
                    ' Unlike Conduccion1, an unset colour here falls back to red, and the marker
                    ' id matches that red.
                    escarc.WriteAttributeString("style", "fill:none;stroke:#ff0000;stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none;marker-end:url(#Arrow_255_0_0)")
                End If
            Else
                escarc.WriteAttributeString("style", "fill:none;stroke:rgb(" & _colorGris & "," & _colorGris & "," & _colorGris & ");stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none;marker-end:url(#Arrow_" & _colorGris & "_" & _colorGris & "_" & _colorGris & ")")
            End If
            Dim curva As String = "M " & puntosX(0) & "," & puntosY(0)
            For nPunto As Integer = 1 To nPuntos - 1
                curva = curva & " " & puntosX(nPunto) & "," & puntosY(nPunto)
            Next
            escarc.WriteAttributeString("d", curva)
            escarc.WriteAttributeString("id", "path5509")
            escarc.WriteAttributeString("connector-curvature", "0")
            escarc.WriteEndElement()
            ' When _verOcultas is set and ConecSec1 is not -1, ConecSec1 is compared with each
            ' Acuifero element's gfCodSig. Every match gets a dash-dot connector inside this
            ' element's group, and the loop does not stop at the first match.
            If _verOcultas Then
                Dim sec1gf As Integer = conduccion.DameValor("ConecSec1", 0)
                If sec1gf <> -1 Then
                    ' The Acuifero section is read and parsed again for each element of this
                    ' section that has a link.
                    dato = _lectXml.DameValor("Acuifero", 0)
                    Dim lectorAcuifero As New LectorComandos()
                    lectorAcuifero.Lee("<Acuifero>" & dato & "</Acuifero>")
                    For datoo As Integer = 0 To lectorAcuifero.DimeCuantos("Elemento") - 1
                        If sec1gf = CInt(lectorAcuifero.DameValor("gfCodSig", datoo)) Then
                            ' With more than two points the connector starts at the second point
                            ' of the line; otherwise it starts at the midpoint of the first
                            ' segment.
                            If nPuntos > 2 Then
                                curva = "M "
                                curva = curva & puntosX(1) & "," & puntosY(1) & " "
                                ' The target is the aquifer position moved one unit right and,
                                ' after the Y flip, one unit down: posX 20 and posY 8 give (21,
                                ' -9).
                                Dim ptoX As Double = lectorAcuifero.DameValor("posX", datoo) + 1
                                Dim ptoY As Double = -lectorAcuifero.DameValor("posY", datoo) - 1
                                ' Reducc2 receives the start point, the target and 7 before the
                                ' target goes into the path, so whatever it leaves in ptoX and
                                ' ptoY is what is drawn and recorded.
                                Reducc2(puntosX(1), ptoX, puntosY(1), ptoY, 7)
                                curva = curva & ptoX & "," & ptoY
                                _listX.Add(ptoX)
                                _listY.Add(ptoY)
                            Else
                                curva = "M "
                                ' Midpoint example: points (0,0) and (10,-4) give a start of
                                ' (5,-2).
                                Dim antX As Double = puntosX(0) + (puntosX(1) - puntosX(0)) / 2
                                Dim antY As Double = puntosY(0) + (puntosY(1) - puntosY(0)) / 2
                                Dim ptoX As Double = lectorAcuifero.DameValor("posX", datoo) + 1
                                Dim ptoY As Double = -lectorAcuifero.DameValor("posY", datoo) - 1
                                ' In this branch the start point is also written after the Reducc2
                                ' call. In the branch above, the second point goes into the path
                                ' before the call.
                                Reducc2(antX, ptoX, antY, ptoY, 7)
                                curva = curva & antX & "," & antY & " "
                                curva = curva & ptoX & "," & ptoY
                                _listX.Add(ptoX)
                                _listY.Add(ptoY)
                            End If
                            escarc.WriteStartElement("path")
                            ' Connectors are always black with a dash-dot pattern and Arrow_0_0_0,
                            ' whatever SalidaTopologia says.
                            escarc.WriteAttributeString("style", "fill:none;stroke:#000000;stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:1,0.5,0.25,0.5;marker-end:url(#Arrow_0_0_0)")
                            escarc.WriteAttributeString("d", curva)
                            escarc.WriteAttributeString("id", "path5587")
                            escarc.WriteAttributeString("connector-curvature", "0")
                            escarc.WriteEndElement()
                        End If
                    Next
                End If
            End If
            ' The element group is closed only after its connectors, so they belong to the same
            ' group as the line.
            escarc.WriteEndElement()
        Next
        ' Closes the Conducciones2 layer, again only when it was opened.
        If nConducciones > 0 Then escarc.WriteEndElement()
    End Sub

#End Region

End Class
