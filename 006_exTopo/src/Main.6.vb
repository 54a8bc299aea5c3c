' Writes three SVG layers (contributions, returns and aquifers) into an Inkscape-style drawing,
' reading each element list from _lectXml and emitting XML through the XmlWriter passed in. Each
' method wraps its section in a root tag, parses it with a LectorComandos, and re-parses every
' Elemento on its own to read coordinates, colours and label options. All three share the same
' pattern: the layer group opens only when at least one element exists, and each element gets its
' own nested group. Every element raises _numElementos and reports it through _safedelegate, and
' every coordinate written is also appended to _listX/_listY. Y values are negated throughout, so
' source coordinates with Y growing upward map onto SVG's downward Y axis.
Imports System.Windows.Forms
Imports System.Xml
Imports System.Math
Imports AquaTool.Elementos
Imports AqtData

Partial Public Class Main
    Inherits Form


#Region "SAFEDELEGATE CAMBIO DE TEXTOS EN FORMULARIO"


#End Region


    ''' <summary>
    ''' Emits the contributions layer: a dashed polyline with an arrow marker for each element, an
    ''' icon scaled by Tamanyo, an optional name and the NumUser label. The caller must already have
    ''' the writer positioned inside an open element, because the layer group is written as a child.
    ''' </summary>
    Public Sub EscrituraAportacion(ByVal escarc As XmlWriter)
        ' The section text is wrapped in a root tag so LectorComandos can parse a fragment that
        ' may hold several sibling Elemento nodes.
        Dim aportaciones As String = _lectXml.DameValor("Aportacion")
        Dim lect As New LectorComandos
        lect.Lee("<Aportacion>" + aportaciones + "</Aportacion>")

        Dim cuantos As Integer = lect.DimeCuantos("Elemento")
        ' With no elements nothing at all is written: no empty layer, and _verAportacion keeps its
        ' current value.
        If cuantos > 0 Then
            _verAportacion = True
            escarc.WriteStartElement("g")
            ' No namespace URI is passed, so the inkscape prefix has to be bound on an enclosing
            ' element already written by the caller.
            escarc.WriteAttributeString("inkscape", "label", Nothing, "Aportaciones")
            escarc.WriteAttributeString("inkscape", "groupmode", Nothing, "layer")
            escarc.WriteAttributeString("id", "Aportaciones")
        End If
        For i As Integer = 0 To cuantos - 1
            _numElementos += 1
            ' Control.Invoke runs the delegate on the form's UI thread and waits for it, so the
            ' running count reaches the form while this writer loop may run on another thread.
            Invoke(_safedelegate, "", False, _numElementos, -1)
            Dim aportacion As String = lect.DameValor("Elemento", i)
            Dim lect1 As New LectorComandos
            lect1.Lee("<Elemento>" + aportacion + "</Elemento>")
            escarc.WriteStartElement("g")
            ' The group id uses the zero-based index within this section, so the first
            ' contribution becomes Aportacion0.
            escarc.WriteAttributeString("id", "Aportacion" + CStr(i))
            'buscar esa aportacion en la entidad geografica
            'dibujar la poligonal con sus puntos
            Dim x As String = lect1.DameValor("posX")
            Dim posx As Double = CDbl(x)
            Dim y As String = lect1.DameValor("posY")
            ' Negated to flip the Y axis for SVG, e.g. posY 12.5 becomes -12.5; the same sign
            ' change is applied to every point below.
            Dim posy As Double = -Convert.ToDouble(y)
            ' The icon position and every polyline point are collected in the shared lists,
            ' together with the coordinates the other writers add.
            _listX.Add(posx)
            _listY.Add(posy)
            ' At least one Punto is required: with zero points the arrays are declared empty and
            ' reading pX(0) for the move command fails.
            Dim puntos As Integer = lect1.DimeCuantos("Punto")
            Dim pX(puntos - 1) As Double
            Dim pY(puntos - 1) As Double
            For j As Integer = 0 To puntos - 1
                pX(j) = CDbl(lect1.DameValor("X", j))
                pY(j) = -Convert.ToDouble(lect1.DameValor("Y", j))
                _listX.Add(pX(j))
                _listY.Add(pY(j))
            Next
            'path5509
            escarc.WriteStartElement("path")
            ' The stroke is dashed 0.5 on, 1 off and always ends in the black Arrow_0_0_0 marker,
            ' whatever the icon colour.
            escarc.WriteAttributeString("style", "fill:none;stroke:#000000;stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:0.5,1;marker-end:url(#Arrow_0_0_0)")
            ' Upper-case M makes every pair absolute, so points (1,-2) and (3,-4) yield "M 1,-2
            ' 3,-4", an open polyline through the points in order.
            Dim d As String = "M " + CStr(pX(0)) + "," + CStr(pY(0))
            For j As Integer = 1 To puntos - 1
                d = d + " " + CStr(pX(j)) + "," + CStr(pY(j))
            Next
            escarc.WriteAttributeString("d", d)
            ' The id is a fixed literal, so it repeats for every element; each element is told
            ' apart by its enclosing group id.
            escarc.WriteAttributeString("id", "path5509")
            escarc.WriteAttributeString("connector-curvature", "0")
            escarc.WriteEndElement()
            Dim tam As String = lect1.DameValor("Tamanyo")
            Dim Tamanyo As Double = CDbl(tam)
            escarc.WriteStartElement("path")
            escarc.WriteAttributeString("id", "path23790")
            ' Lower-case m makes the first pair the absolute start at (posx-2, posy+2) and the
            ' rest relative steps; only the steps are scaled, so Tamanyo 2 turns the first step
            ' into 12.125,0 while the start point stays put, and z closes the shape.
            escarc.WriteAttributeString("d", "m " + CStr(posx - 2) + "," + CStr(posy + 2) + " " + CStr(6.0625 * Tamanyo) + "," + CStr(0) + " " + CStr(-1.3125 * Tamanyo) + "," + CStr(-1.624999 * Tamanyo) + " " + CStr(8.1875001 * Tamanyo) + "," + CStr(-7.750001 * Tamanyo) + " " + CStr(-3.5 * Tamanyo) + "," + CStr(-3.25 * Tamanyo) + " " + CStr(-7.8750001 * Tamanyo) + "," + CStr(7.671881 * Tamanyo) + " " + CStr(-1.5625 * Tamanyo) + "," + CStr(-1.29688 * Tamanyo) + " z")
            escarc.WriteAttributeString("connector-curvature", "0")
            Dim colorIcono As String = lect1.DameValor("ColorIcono")
            ' ColorIcono holds a packed integer colour; -1 selects the default red stroke instead
            ' of converting.
            Dim color As Integer = CInt(colorIcono)
            If SalidaTopologia.Checked Then
                If color <> -1 Then
                    ' RgB is read as a three-entry array, with indices 0, 1 and 2 used as the red,
                    ' green and blue channels.
                    Dim numeros As Integer() = RgB(color)
                    escarc.WriteAttributeString("style", "fill:none;stroke:rgb(" + CStr(numeros(0)) + "," + CStr(numeros(1)) + "," + CStr(numeros(2)) + ");stroke-width:0.55869073px;stroke-linecap:butt;stroke-linejoin:miter;stroke-opacity:1")
                Else
                    escarc.WriteAttributeString("style", "fill:none;stroke:#ff0000;stroke-width:0.55869073px;stroke-linecap:butt;stroke-linejoin:miter;stroke-opacity:1")
                End If
            Else
                ' Outside topology output every icon is drawn in the shared grey, using _colorGris
                ' for all three channels.
                escarc.WriteAttributeString("style", "fill:none;stroke:rgb(" + CStr(_colorGris) + "," + CStr(_colorGris) + "," + CStr(_colorGris) + ");stroke-width:0.55869073px;stroke-linecap:butt;stroke-linejoin:miter;stroke-opacity:1")
            End If
            escarc.WriteEndElement()
            'mostrar el nombre del elemento
            If CB_NombreElementos.Checked And CB_Aportacion.Checked Then
                If CDbl(lect1.DameValor("VerNombre")) = 1 Then
                    escarc.WriteStartElement("text")
                    Dim strTamFuente As String = lect1.DameValor("NombreTamanyo")
                    Dim TamFuente As Double = CDbl(strTamFuente)
                    ' Font size scales with NombreTamanyo, e.g. 1.5 gives "font-size:6px".
                    escarc.WriteAttributeString("style", "font-size:" + CStr(4 * TamFuente) + "px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                    escarc.WriteStartElement("tspan")
                    Dim strDistX As String = lect1.DameValor("NombrePosX")
                    Dim DistX As Double = CDbl(strDistX)
                    Dim strDistY As String = lect1.DameValor("NombrePosY")
                    Dim DistY As Double = CDbl(strDistY)
                    ' Offsets are scaled by 1.4 and shifted past the icon, e.g. posx 10 and
                    ' NombrePosX 2 give x 17.8; with posy -5 and NombrePosY 1, y is -5-3.6-1.4 =
                    ' -10.
                    escarc.WriteAttributeString("x", CStr(posx + DistX * 1.4 + 5))
                    escarc.WriteAttributeString("y", CStr(posy - 3.6 - DistY * 1.4))
                    ' The label position is stored too, so the shared lists also cover the text
                    ' placement and not just the icon.
                    _listX.Add(posx + DistX * 1.4 + 5)
                    _listY.Add(posy - 3.6 - DistY * 1.4)
                    escarc.WriteString(lect1.DameValor("Nombre"))
                    escarc.WriteEndElement()
                    escarc.WriteEndElement()
                End If
            End If


            ' The NumUser label is written for every element, regardless of the name checkboxes.
            escarc.WriteStartElement("text")
            escarc.WriteAttributeString("style", "font-size:4px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
            escarc.WriteStartElement("tspan")
            ' A single-digit number is nudged right by 1 to sit more centred, e.g. posx 20 gives x
            ' 21 for 7 but x 20 for 12.
            If CInt(lect1.DameValor("NumUser")) < 10 Then
                escarc.WriteAttributeString("x", CStr(posx + 1))
            Else
                escarc.WriteAttributeString("x", CStr(posx))
            End If
            escarc.WriteAttributeString("y", CStr(posy - 1))
            escarc.WriteString(lect1.DameValor("NumUser"))
            ' Closes tspan, then text, then the element group, in that order, so every element
            ' stays self-contained inside its Aportacion group.
            escarc.WriteEndElement()
            escarc.WriteEndElement()
            escarc.WriteEndElement()
        Next
        ' Closes the layer under the same condition that opened it, keeping the writer's element
        ' stack balanced.
        If cuantos > 0 Then
            escarc.WriteEndElement()
        End If


    End Sub

    ''' <summary>
    ''' Emits the returns layer: for each element, a dash-dot polyline whose arrow marker matches
    ''' the line colour, a fixed-size curved-arrow icon, an optional name and the NumUser label. It
    ''' follows the same parse, count and layer pattern as EscrituraAportacion.
    ''' </summary>
    Public Sub EscrituraRetorno(ByVal escarc As XmlWriter)
        Dim retornos As String = _lectXml.DameValor("Retorno")
        Dim lect As New LectorComandos
        lect.Lee("<Retorno>" + retornos + "</Retorno>")

        Dim cuantos As Integer = lect.DimeCuantos("Elemento")

        If cuantos > 0 Then
            _verRetorno = True
            escarc.WriteStartElement("g")
            escarc.WriteAttributeString("inkscape", "label", Nothing, "Retornos")
            escarc.WriteAttributeString("inkscape", "groupmode", Nothing, "layer")
            escarc.WriteAttributeString("id", "Retornos")

        End If
        For i As Integer = 0 To cuantos - 1
            _numElementos += 1
            ' Shares _numElementos with the other writers, so the reported count keeps rising
            ' across sections and does not restart here.
            Invoke(_safedelegate, "", False, _numElementos, -1)
            Dim retorno As String = lect.DameValor("Elemento", i)
            Dim lect1 As New LectorComandos
            lect1.Lee("<Elemento>" + retorno + "</Elemento>")
            escarc.WriteStartElement("g")
            escarc.WriteAttributeString("id", "Retorno" + CStr(i))
            'buscar ese retorno en la entidad geografica
            'dibujar la poligonal con sus puntos
            Dim x As String = lect1.DameValor("posX")
            Dim posx As Double = CDbl(x)
            Dim y As String = lect1.DameValor("posY")
            ' Same Y flip as the contributions: posY 8 is drawn at -8.
            Dim posy As Double = -Convert.ToDouble(y)
            _listX.Add(posx)
            _listY.Add(posy)
            ' As with contributions, at least one Punto must exist, because the path data starts
            ' from pX(0).
            Dim puntos As Integer = lect1.DimeCuantos("Punto")
            Dim pX(puntos - 1) As Double
            Dim pY(puntos - 1) As Double
            For j As Integer = 0 To puntos - 1
                pX(j) = CDbl(lect1.DameValor("X", j))
                pY(j) = -Convert.ToDouble(lect1.DameValor("Y", j))
                _listX.Add(pX(j))
                _listY.Add(pY(j))
            Next
            ' path5509
            escarc.WriteStartElement("path")
            ' Here the line itself takes a colour from ColorLinea, kept separate from the icon
            ' colour read later from ColorIcono.
            Dim colorLinea As String = lect1.DameValor("ColorLinea")
            Dim colorLin As Integer = CInt(colorLinea)
            If SalidaTopologia.Checked Then
                If colorLin <> -1 Then
                    Dim numeros As Integer() = RgB(colorLin)
                    ' The marker id is built from the same channels, e.g. rgb(255,0,0) references
                    ' #Arrow_255_0_0, so a marker with that id has to exist in the drawing for the
                    ' arrowhead to show.
                    escarc.WriteAttributeString("style", "fill:none;stroke:rgb(" + CStr(numeros(0)) + "," + CStr(numeros(1)) + "," + CStr(numeros(2)) + ");stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:4, 1, 0.5, 1;marker-end:url(#Arrow_" + CStr(numeros(0)) + "_" + CStr(numeros(1)) + "_" + CStr(numeros(2)) + ")")
                Else
                    escarc.WriteAttributeString("style", "fill:none;stroke:#000000;stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:4, 1, 0.5, 1;marker-end:url(#Arrow_0_0_0)")
                End If
            Else
                ' In grey mode the marker id repeats _colorGris three times, e.g. a grey of 128
                ' points to #Arrow_128_128_128.
                escarc.WriteAttributeString("style", "fill:none;stroke:rgb(" + CStr(_colorGris) + "," + CStr(_colorGris) + "," + CStr(_colorGris) + ");stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:4, 1, 0.5, 1;marker-end:url(#Arrow_" + CStr(_colorGris) + "_" + CStr(_colorGris) + "_" + CStr(_colorGris) + ")")
            End If
            ' Written after the style attribute; attribute order does not affect SVG rendering.
            Dim d As String = "M " + CStr(pX(0)) + "," + CStr(pY(0))
            For j As Integer = 1 To puntos - 1
                d = d + " " + CStr(pX(j)) + "," + CStr(pY(j))
            Next
            escarc.WriteAttributeString("d", d)
            escarc.WriteAttributeString("id", "path5509")
            escarc.WriteAttributeString("connector-curvature", "0")
            escarc.WriteEndElement()
            Dim colorIcono As String = lect1.DameValor("ColorIcono")
            Dim color As Integer = CInt(colorIcono)
            ' Each of the three branches writes the same two icon paths and differs only in
            ' colour: the chosen RGB, black when ColorIcono is -1, or grey outside topology
            ' output.
            If SalidaTopologia.Checked Then
                If color <> -1 Then
                    Dim numeros As Integer() = RgB(color)
                    escarc.WriteStartElement("path")
                    escarc.WriteAttributeString("id", "path4018")
                    escarc.WriteAttributeString("connector-curvature", "0")
                    escarc.WriteAttributeString("style", "fill:none;stroke:rgb(" + CStr(numeros(0)) + "," + CStr(numeros(1)) + "," + CStr(numeros(2)) + ");stroke-width:0.60000002;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none")
                    ' An open cubic arc starting at (posx-4, posy); its relative control offsets
                    ' are fixed, so this icon does not scale with any size field.
                    escarc.WriteAttributeString("d", "m " + CStr(posx - 4) + "," + CStr(posy) + " c 0.10181,-4.62763 4.154,-6.08198 7.0422,-4.89881 3.15813,1.29376 4.53146,6.43405 0.49702,8.92479")
                    escarc.WriteEndElement()
                    escarc.WriteStartElement("path")
                    escarc.WriteAttributeString("id", "path4528")
                    escarc.WriteAttributeString("connector-curvature", "0")
                    escarc.WriteAttributeString("style", "fill:rgb(" + CStr(numeros(0)) + "," + CStr(numeros(1)) + "," + CStr(numeros(2)) + ");stroke:none")
                    ' A small filled triangle near (posx+2.5, posy+5), drawn as the arrowhead at
                    ' the end of the arc above.
                    escarc.WriteAttributeString("d", "m " + CStr(posx + 2.5) + "," + CStr(posy + 5) + " 0.47354,-2.43068 2.06765,1.79934 z")
                    escarc.WriteEndElement()
                Else
                    escarc.WriteStartElement("path")
                    escarc.WriteAttributeString("id", "path4018")
                    escarc.WriteAttributeString("connector-curvature", "0")
                    escarc.WriteAttributeString("style", "fill:none;stroke:#000000;stroke-width:0.60000002;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none")
                    escarc.WriteAttributeString("d", "m " + CStr(posx - 4) + "," + CStr(posy) + " c 0.10181,-4.62763 4.154,-6.08198 7.0422,-4.89881 3.15813,1.29376 4.53146,6.43405 0.49702,8.92479")
                    escarc.WriteEndElement()
                    escarc.WriteStartElement("path")
                    escarc.WriteAttributeString("id", "path4528")
                    escarc.WriteAttributeString("connector-curvature", "0")
                    escarc.WriteAttributeString("style", "fill:#000000;stroke:none")
                    escarc.WriteAttributeString("d", "m " + CStr(posx + 2.5) + "," + CStr(posy + 5) + " 0.47354,-2.43068 2.06765,1.79934 z")
                    escarc.WriteEndElement()
                End If
            Else
                ' Grey mode fills the arrowhead with the same grey used for the arc stroke.
                escarc.WriteStartElement("path")
                escarc.WriteAttributeString("id", "path4018")
                escarc.WriteAttributeString("connector-curvature", "0")
                escarc.WriteAttributeString("style", "fill:none;stroke:rgb(" + CStr(_colorGris) + "," + CStr(_colorGris) + "," + CStr(_colorGris) + ");stroke-width:0.60000002;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none")
                escarc.WriteAttributeString("d", "m " + CStr(posx - 4) + "," + CStr(posy) + " c 0.10181,-4.62763 4.154,-6.08198 7.0422,-4.89881 3.15813,1.29376 4.53146,6.43405 0.49702,8.92479")
                escarc.WriteEndElement()
                escarc.WriteStartElement("path")
                escarc.WriteAttributeString("id", "path4528")
                escarc.WriteAttributeString("connector-curvature", "0")
                escarc.WriteAttributeString("style", "fill:rgb(" + CStr(_colorGris) + "," + CStr(_colorGris) + "," + CStr(_colorGris) + ");stroke:none")
                escarc.WriteAttributeString("d", "m " + CStr(posx + 2.5) + "," + CStr(posy + 5) + " 0.47354,-2.43068 2.06765,1.79934 z")
                escarc.WriteEndElement()
            End If

            'Mostrar el nombre del elemento
            If CB_NombreElementos.Checked And CB_Retorno.Checked Then
                ' Gated like the other writers: both checkboxes checked, and VerNombre parsed as
                ' 1.
                If CDbl(lect1.DameValor("VerNombre")) = 1 Then
                    escarc.WriteStartElement("text")
                    escarc.WriteAttributeString("style", "font-size:4px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                    escarc.WriteStartElement("tspan")
                    Dim strDistX As String = lect1.DameValor("NombrePosX")
                    Dim DistX As Double = CDbl(strDistX)
                    Dim strDistY As String = lect1.DameValor("NombrePosY")
                    Dim DistY As Double = CDbl(strDistY)
                    ' Position is taken again from the raw posX/posY strings, with Y negated
                    ' inline, e.g. posY 10 and NombrePosY 1 give y -10+5.6-1.4 = -5.8.
                    escarc.WriteAttributeString("x", CStr(Convert.ToDouble(lect1.DameValor("posX")) + DistX * 1.4 + 0.72))
                    escarc.WriteAttributeString("y", CStr(-Convert.ToDouble(lect1.DameValor("posY")) + 5.6 - DistY * 1.4))
                    escarc.WriteString(lect1.DameValor("Nombre"))
                    escarc.WriteEndElement()
                    escarc.WriteEndElement()
                End If
            End If
            'Mostrar texto de que retorno es
            escarc.WriteStartElement("text")
            escarc.WriteAttributeString("style", "font-size:4px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
            escarc.WriteStartElement("tspan")
            escarc.WriteAttributeString("x", CStr(posx))
            escarc.WriteAttributeString("y", CStr(posy))
            escarc.WriteString(lect1.DameValor("NumUser"))
            escarc.WriteEndElement()
            escarc.WriteEndElement()
            ' Closes the Retorno group opened for this element; the layer itself is closed after
            ' the loop.
            escarc.WriteEndElement()
        Next
        If cuantos > 0 Then
            ' Balances the layer group, which was opened only when cuantos was greater than zero.
            escarc.WriteEndElement()
        End If

    End Sub


    ''' <summary>
    ''' Emits the aquifers layer: for each element, a fixed-size closed outline around its position,
    ''' an optional name and the NumUser label. There is no polyline here, so only posX/posY are
    ''' read for geometry.
    ''' </summary>
    Public Sub EscrituraAcuifero(ByVal escarc As XmlWriter)
        Dim acuiferos As String = _lectXml.DameValor("Acuifero")
        Dim lect As New LectorComandos
        lect.Lee("<Acuifero>" + acuiferos + "</Acuifero>")

        Dim cuantos As Integer = lect.DimeCuantos("Elemento")
        If cuantos > 0 Then
            _verAcuifero = True
            escarc.WriteStartElement("g")
            escarc.WriteAttributeString("inkscape", "label", Nothing, "Acuiferos")
            escarc.WriteAttributeString("inkscape", "groupmode", Nothing, "layer")
            escarc.WriteAttributeString("id", "Acuiferos")
        End If

        For i As Integer = 0 To cuantos - 1
            _numElementos += 1
            Invoke(_safedelegate, "", False, _numElementos, -1)
            Dim acuifero As String = lect.DameValor("Elemento", i)
            Dim lect1 As New LectorComandos
            lect1.Lee("<Elemento>" + acuifero + "</Elemento>")
            Dim x As String = lect1.DameValor("posX")
            Dim posx As Double = CDbl(x)
            Dim y As String = lect1.DameValor("posY")
            Dim posy As Double = -Convert.ToDouble(y)
            _listX.Add(posx)
            _listY.Add(posy)
            ' Unlike the other two writers, the group is opened after the coordinates are read; no
            ' other XML sits between them, so the output is the same.
            escarc.WriteStartElement("g")
            escarc.WriteAttributeString("id", "Acuifero" + CStr(i))
            escarc.WriteStartElement("path")
            escarc.WriteAttributeString("id", "path2983")
            ' Starts at (posx-4.5, posy-1.5) and walks a closed eight-sided outline with fixed
            ' relative steps, so every aquifer icon has the same size.
            escarc.WriteAttributeString("d", "m " + CStr(posx - 4.5) + "," + CStr(posy - 1.5) + " 0.0446,-2.09822 3.39286,-3.34821 4.73214,0 3.30357,3.4375 -0.0446,4.59821 -3.34822,3.30357 -4.86607,0 -3.21428,-3.34821 z")
            Dim colorIcono As String = lect1.DameValor("ColorIcono")
            Dim color As Integer = CInt(colorIcono)
            If SalidaTopologia.Checked Then
                If color <> -1 Then
                    Dim numeros As Integer() = RgB(color)
                    escarc.WriteAttributeString("style", "fill:none;stroke:rgb(" + CStr(numeros(0)) + "," + CStr(numeros(1)) + "," + CStr(numeros(2)) + ");stroke-width:0.5px;stroke-linecap:butt;stroke-linejoin:miter;stroke-opacity:1")
                Else
                    ' ColorIcono -1 falls back to the fixed default stroke #808000 instead of
                    ' converting a packed colour.
                    escarc.WriteAttributeString("style", "fill:none;stroke:#808000;stroke-width:0.5px;stroke-linecap:butt;stroke-linejoin:miter;stroke-opacity:1")
                End If
            Else
                escarc.WriteAttributeString("style", "fill:none;stroke:rgb(" + CStr(_colorGris) + "," + CStr(_colorGris) + "," + CStr(_colorGris) + ");stroke-width:0.5px;stroke-linecap:butt;stroke-linejoin:miter;stroke-opacity:1")
            End If
            escarc.WriteEndElement()
            'Mostrar el nombre del elemento
            If CB_NombreElementos.Checked And CB_Acuifero.Checked Then
                ' Here the name's position is added to the shared lists only after its text
                ' elements are closed; the order does not change what is collected.
                If CDbl(lect1.DameValor("VerNombre")) = 1 Then
                    escarc.WriteStartElement("text")
                    escarc.WriteAttributeString("style", "font-size:4px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                    escarc.WriteStartElement("tspan")
                    Dim strDistX As String = lect1.DameValor("NombrePosX")
                    Dim DistX As Double = CDbl(strDistX)
                    Dim strDistY As String = lect1.DameValor("NombrePosY")
                    Dim DistY As Double = CDbl(strDistY)
                    ' For example, posx 10 and NombrePosX 2 give x 14.8; posy -5 and NombrePosY 1
                    ' give y -5+3.6-1.4 = -2.8.
                    escarc.WriteAttributeString("x", CStr(posx + DistX * 1.4 + 2))
                    escarc.WriteAttributeString("y", CStr(posy + 3.6 - DistY * 1.4))
                    escarc.WriteString(lect1.DameValor("Nombre"))
                    escarc.WriteEndElement()
                    escarc.WriteEndElement()
                    _listX.Add(posx + DistX * 1.4 + 2)
                    _listY.Add(posy + 3.6 - DistY * 1.4)
                End If
            End If

            escarc.WriteStartElement("text")
            escarc.WriteAttributeString("style", "font-size:4px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
            escarc.WriteStartElement("tspan")
            ' Parsed once as an integer and written back with CStr, so a value such as "07" is
            ' written as 7.
            Dim numUser As Integer = CInt(lect1.DameValor("NumUser"))
            ' Two-digit numbers move 1.5 to the left, e.g. posx 20 gives x 18.5 for 12, while a
            ' single digit stays at 20.
            If numUser < 10 Then
                escarc.WriteAttributeString("x", CStr(posx))
            Else
                escarc.WriteAttributeString("x", CStr(posx - 1.5))
            End If
            escarc.WriteAttributeString("y", CStr(posy))
            escarc.WriteString(CStr(numUser))
            escarc.WriteEndElement()
            escarc.WriteEndElement()

            ' Ends this aquifer's group; the tspan and text were closed just above.
            escarc.WriteEndElement()
        Next
        ' Closes the Acuiferos layer only if it was opened, so an empty section leaves the writer
        ' unchanged.
        If cuantos > 0 Then
            escarc.WriteEndElement()
        End If

    End Sub

End Class
