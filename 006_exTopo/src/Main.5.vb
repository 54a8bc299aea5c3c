' Exports three kinds of network element into an SVG drawing with Inkscape layers: nodes as
' circles, demands as squares and reservoirs as triangles. Each method reads its section from
' _lectXml, parses it again through LectorComandos and opens one layer group for the section. Each
' element then gets its own group holding the shape, an optional name and its numeric code. The
' three methods share the _numElementos progress counter, the _listX/_listY position lists and the
' colour and checkbox settings of the form. They only write groups into whatever element is
' already open on the writer passed in.
Imports System.IO
Imports System.Xml
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports AquaTool.Interfaces
Imports AquaTool.Elements
Imports AquaTool.Herramientas
Imports AquaTool.Drawing
Imports AquaTool.Gestores

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the nodes layer: one circle per node, with an optional name label and its NumUser
    ''' code drawn inside.
    ''' </summary>
    Public Sub EscrituraNudo(ByVal escarc As XmlWriter)
        Dim tokens As String = _lectXml.DameValor("Nudo", 0)
        'Los nudos son singenesis, por lo tanto, debemos formatear un poco la cadena que hemos recibido
        Dim lectorNudos As New LectorComandos
        ' Wrapping the raw section text in a Nudo root gives LectorComandos one enclosing element
        ' to parse, so its Elemento children can be counted and then read by index.
        lectorNudos.Lee("<Nudo>" & tokens & "</Nudo>")
        'Ahora obtenemos el numero de elementos a guardar
        Dim num As Integer = lectorNudos.DimeCuantos("Elemento")
        ' The layer is opened only when at least one element exists, and the closing call at the
        ' end of the method is guarded by the same test. Both checks must change together or the
        ' writer's nesting breaks.
        If num > 0 Then
            _verNudos = True
            escarc.WriteStartElement("g") 'Abrimos el WriteStarElement
            escarc.WriteAttributeString("inkscape", "label", Nothing, "Nudos")
            escarc.WriteAttributeString("inkscape", "groupmode", Nothing, "layer")
            escarc.WriteAttributeString("id", "Nudos")
        End If
        For k As Integer = 0 To num - 1
            _numElementos += 1
            ' The running count is shared by all three export methods, so it keeps growing across
            ' sections. Invoke runs _safedelegate on the form's thread with that count.
            Invoke(_safedelegate, "", False, _numElementos, -1)
            Dim tokenElementos As String = lectorNudos.DameValor("Elemento", k)
            Dim lectorElementos As New LectorComandos
            lectorElementos.Lee("<Elemento>" & tokenElementos & "</Elemento>")
            Dim posX As Double = lectorElementos.DameValor("posX", 0)
            ' Y is negated because SVG's y axis grows downward. A stored posY of 20 becomes -20 in
            ' the drawing.
            Dim posY As Double = -Convert.ToDouble(lectorElementos.DameValor("posY", 0))
            ' Every shape anchor and every label position is appended to _listX and _listY
            ' together, so the two lists always stay the same length and index-aligned.
            _listX.Add(posX)
            _listY.Add(posY)
            escarc.WriteStartElement("g")
            escarc.WriteAttributeString("id", "Nudo" & CStr(k))
            escarc.WriteStartElement("circle")
            escarc.WriteAttributeString("cx", CStr(posX))
            escarc.WriteAttributeString("cy", CStr(posY))
            Dim tam As Double = lectorElementos.DameValor("Tamanyo", 0)
            ' The radius scales with the element size. For example, Tamanyo 1.5 gives r = 6.
            escarc.WriteAttributeString("r", CStr((4 * tam)))
            Dim finit As Integer = lectorElementos.DameValor("ColorIcono", 0)
            ' With SalidaTopologia checked, each node keeps its own icon colour, and ColorIcono -1
            ' means no colour was set, which falls back to black. Otherwise every node is drawn in
            ' the same grey from _colorGris.
            If SalidaTopologia.Checked Then
                If finit <> -1 Then
                    Dim rgb() As Integer = Me.RgB(finit)
                    escarc.WriteAttributeString("stroke", "rgb(" & CStr(rgb(0)) & "," & CStr(rgb(1)) & "," & CStr(rgb(2)) & ")")
                Else
                    escarc.WriteAttributeString("stroke", "black")
                End If
            Else
                escarc.WriteAttributeString("stroke", "rgb(" & CStr(_colorGris) & "," & CStr(_colorGris) & "," & CStr(_colorGris) & ")")
            End If
            escarc.WriteAttributeString("stroke-width", "0.5")
            escarc.WriteAttributeString("fill", "none")
            escarc.WriteEndElement()
            ' The plain And always evaluates both checkboxes. AndAlso then reads VerNombre only
            ' when both are ticked, and the label is drawn only when VerNombre equals 1.
            If CB_NombreElementos.Checked And CB_Nudo.Checked AndAlso CDbl(lectorElementos.DameValor("VerNombre", 0)) = 1 Then
                escarc.WriteStartElement("text")
                escarc.WriteAttributeString("style", "font-size:4px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                escarc.WriteStartElement("tspan")
                Dim nomPosX As Double = lectorElementos.DameValor("NombrePosX", 0)
                Dim nomPosY As Double = lectorElementos.DameValor("NombrePosY", 0)
                ' The name offsets are scaled by 1.3, and nomPosY is subtracted because the axis
                ' is flipped. For posX 10, posY -20, NombrePosX 2 and NombrePosY 1, the label
                ' lands at x 12.1 and y -16.1.
                escarc.WriteAttributeString("x", CStr(posX + (nomPosX * 1.3) - 0.5))
                escarc.WriteAttributeString("y", CStr(posY + 5.2 - (nomPosY * 1.3)))
                _listX.Add(posX + (nomPosX * 1.3) - 0.5)
                _listY.Add(posY + 5.2 - (nomPosY * 1.3))
                escarc.WriteString(lectorElementos.DameValor("Nombre", 0))
                escarc.WriteEndElement()
                escarc.WriteEndElement()
            End If
            Dim scodigo As Integer
            escarc.WriteStartElement("text")
            scodigo = lectorElementos.DameValor("NumUser", 0)
            ' The code is shifted left by an amount that depends on its digit count so it sits
            ' roughly centred in the circle. A code of 7 starts at posX-1.2, 42 at posX-2.2 and
            ' 123 at posX-3.2. Negative codes take the first branch.
            If scodigo < 10 Then
                escarc.WriteAttributeString("style", "font-size:4px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                escarc.WriteStartElement("tspan")
                escarc.WriteAttributeString("x", CStr(posX - 1.2))
            ElseIf scodigo < 100 Then
                escarc.WriteAttributeString("style", "font-size:4px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                escarc.WriteStartElement("tspan")
                escarc.WriteAttributeString("x", CStr(posX - 2.2))
            Else
                escarc.WriteAttributeString("style", "font-size:4px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                escarc.WriteStartElement("tspan")
                escarc.WriteAttributeString("x", CStr(posX - 3.2))
            End If
            escarc.WriteAttributeString("y", CStr(posY + 1.5))
            escarc.WriteString(CStr(scodigo))
            escarc.WriteEndElement()
            ' These three calls close the tspan, the text and the per-node group, in the reverse
            ' order of opening.
            escarc.WriteEndElement()
            escarc.WriteEndElement()
        Next
        If num > 0 Then escarc.WriteEndElement() 'Cerramos el writeStartElement
    End Sub

    ''' <summary>
    ''' Writes the demands layer: one square per demand. In the non-topology view, each square is
    ''' coloured by a normalised guarantee value, and it can carry an optional dashed arrow to a
    ''' linked aquifer.
    ''' </summary>
    Public Sub EscrituraDemanda(ByVal escarc As XmlWriter)
        Dim tokens As String = _lectXml.DameValor("Demanda", 0)
        'formatear un poco la cadena que hemos recibido
        Dim lectorDemandas As New LectorComandos
        lectorDemandas.Lee("<Demanda>" & tokens & "</Demanda>")
        'Ahora obtenemos el numero de elementos a guardar
        Dim num As Integer = lectorDemandas.DimeCuantos("Elemento")
        If num > 0 Then
            _verDemandas = True
            escarc.WriteStartElement("g") 'Abrimos el WriteStarElement
            escarc.WriteAttributeString("inkscape", "label", Nothing, "Demandas")
            escarc.WriteAttributeString("inkscape", "groupmode", Nothing, "layer")
            escarc.WriteAttributeString("id", "Demandas")
        End If
        For k As Integer = 0 To num - 1
            _numElementos += 1
            Invoke(_safedelegate, "", False, _numElementos, -1)
            Dim tokenElementos As String = lectorDemandas.DameValor("Elemento", k)
            Dim lectorElementos As New LectorComandos
            lectorElementos.Lee("<Elemento>" & tokenElementos & "</Elemento>")
            Dim posX As Double = lectorElementos.DameValor("posX", 0)
            Dim posY As Double = -Convert.ToDouble(lectorElementos.DameValor("posY", 0))
            _listX.Add(posX)
            _listY.Add(posY)
            escarc.WriteStartElement("g")
            escarc.WriteAttributeString("id", "Demanda" & CStr(k))
            escarc.WriteStartElement("rect")
            Dim tam As Double = lectorElementos.DameValor("Tamanyo", 0)
            ' The square's corner sits 4*tam up and left of the anchor, while its side is 10*tam.
            ' With tam 1 and posX 10, it spans x 6 to 16.
            escarc.WriteAttributeString("x", CStr((posX - (tam * 4))))
            escarc.WriteAttributeString("y", CStr((posY - (tam * 4))))
            escarc.WriteAttributeString("height", CStr((10 * tam)))
            escarc.WriteAttributeString("width", CStr((10 * tam)))
            escarc.WriteAttributeString("id", "CuadradoDEMANDA4")
            Dim finit As Integer = lectorElementos.DameValor("ColorIcono", 0)
            If SalidaTopologia.Checked Then
                If finit <> -1 Then
                    Dim rgb() As Integer = Me.RgB(finit)
                    escarc.WriteAttributeString("style", "fill:none;stroke:rgb(" & CStr(rgb(0)) & "," & CStr(rgb(1)) & "," & CStr(rgb(2)) & ");stroke-width:0.60000002;stroke-linecap:square;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none;stroke-dashoffset:0")
                Else
                    escarc.WriteAttributeString("style", "fill:none;stroke:#00ff00;stroke-width:0.60000002;stroke-linecap:square;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none;stroke-dashoffset:0")
                End If
                escarc.WriteEndElement()
            Else
                Dim dr As DataRow
                ' The row chosen by _filaGarantia is read from _dtGarantias, and the cell is
                ' picked using the element's gfCodSig value as the column key.
                dr = _dtGarantias.Rows(_filaGarantia)
                Dim g As Double = dr(lectorElementos.DameValor("gfCodSig", 0))
                ' The raw value is scaled against the V_n and R_n text boxes of the selected row.
                ' For example, g 0.8 with V 0.5 and R 1 gives 0.6. Rows above 8 leave g unscaled.
                ' Non-numeric box text makes CDbl throw, and R equal to V gives Infinity or NaN
                ' from the Double division.
                Select Case _filaGarantia
                    Case 0
                        g = (g - CDbl(V_0.Text)) / (CDbl(R_0.Text) - CDbl(V_0.Text))
                    Case 1
                        g = (g - CDbl(V_1.Text)) / (CDbl(R_1.Text) - CDbl(V_1.Text))
                    Case 2
                        g = (g - CDbl(V_2.Text)) / (CDbl(R_2.Text) - CDbl(V_2.Text))
                    Case 3
                        g = (g - CDbl(V_3.Text)) / (CDbl(R_3.Text) - CDbl(V_3.Text))
                    Case 4
                        g = (g - CDbl(V_4.Text)) / (CDbl(R_4.Text) - CDbl(V_4.Text))
                    Case 5
                        g = (g - CDbl(V_5.Text)) / (CDbl(R_5.Text) - CDbl(V_5.Text))
                    Case 6
                        g = (g - CDbl(V_6.Text)) / (CDbl(R_6.Text) - CDbl(V_6.Text))
                    Case 7
                        g = (g - CDbl(V_7.Text)) / (CDbl(R_7.Text) - CDbl(V_7.Text))
                    Case 8
                        g = (g - CDbl(V_8.Text)) / (CDbl(R_8.Text) - CDbl(V_8.Text))
                End Select
                Dim rgb() As Integer = ColorRg(g)
                ' The components returned by ColorRg are written in index order 2, 1, 0. The rect
                ' is closed in both colour branches, so the text that follows is a sibling of the
                ' square inside the element group.
                escarc.WriteAttributeString("style", "fill:none;stroke:rgb(" & CStr(rgb(2)) & "," & CStr(rgb(1)) & "," & CStr(rgb(0)) & ");stroke-width:0.60000002;stroke-linecap:square;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none;stroke-dashoffset:0")
                escarc.WriteEndElement()
            End If

            ' Unlike node labels, the font size here scales with Tamanyo. The label offsets use a
            ' factor of 1.4 and shift right by 0.72.
            If CB_NombreElementos.Checked And CB_Demanda.Checked Then
                If CDbl(lectorElementos.DameValor("VerNombre", 0)) = 1 Then
                    escarc.WriteStartElement("text")
                    escarc.WriteAttributeString("style", "font-size:" & CStr(4 * tam) & "px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                    escarc.WriteStartElement("tspan")
                    Dim nomPosX As Double = lectorElementos.DameValor("NombrePosX", 0)
                    Dim nomPosY As Double = lectorElementos.DameValor("NombrePosY", 0)
                    escarc.WriteAttributeString("x", CStr(posX + (nomPosX * 1.4) + 0.72))
                    escarc.WriteAttributeString("y", CStr(posY + 4.6 - (nomPosY * 1.4)))
                    _listX.Add(posX + (nomPosX * 1.4) + 0.72)
                    _listY.Add(posY + 4.6 - (nomPosY * 1.4))
                    escarc.WriteString(lectorElementos.DameValor("Nombre", 0))
                    escarc.WriteEndElement()
                    escarc.WriteEndElement()
                End If
            End If
            ' The code is read as Int64, and each branch closes its own tspan and text. With tam 1
            ' and posX 10, a code of 42 goes to x 7.8 and y posY+3, while codes of 100 or more
            ' drop the extra 0.5 on y.
            Dim scodigo As Int64
            escarc.WriteStartElement("text")
            escarc.WriteAttributeString("style", "font-size:4px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
            escarc.WriteStartElement("tspan")
            scodigo = lectorElementos.DameValor("NumUser", 0)
            If scodigo < 10 Then
                escarc.WriteAttributeString("x", CStr(posX - 1))
                escarc.WriteAttributeString("y", CStr(posY + (2.5 * tam) + 0.5))
                escarc.WriteString(CStr(scodigo))
                escarc.WriteEndElement()
                escarc.WriteEndElement()
            ElseIf scodigo < 100 Then
                escarc.WriteAttributeString("x", CStr(posX - (1.2 * tam) - 1))
                escarc.WriteAttributeString("y", CStr(posY + (2.5 * tam) + 0.5))
                escarc.WriteString(CStr(scodigo))
                escarc.WriteEndElement()
                escarc.WriteEndElement()
            Else
                escarc.WriteAttributeString("x", CStr(posX - (2.4 * tam)))
                escarc.WriteAttributeString("y", CStr(posY + (2.5 * tam)))
                escarc.WriteString(CStr(scodigo))
                escarc.WriteEndElement()
                escarc.WriteEndElement()
            End If
            ' Arrows are drawn only when _verOcultas is set, and ConecSec1 -1 means no link. The
            ' Acuifero section is re-read and re-parsed for every demand, and every aquifer whose
            ' gfCodSig matches gets its own arrow.
            If _verOcultas Then
                Dim sec As Integer = lectorElementos.DameValor("ConecSec1", 0)
                If sec <> -1 Then
                    Dim tokeAcu As String = _lectXml.DameValor("Acuifero", 0)
                    Dim lectorAcu As New LectorComandos
                    lectorAcu.Lee("<Acuifero>" & tokeAcu & "</Acuifero>")
                    For indice As Integer = 0 To lectorAcu.DimeCuantos("Elemento") - 1
                        Dim sel As Integer = lectorAcu.DameValor("gfCodSig", indice)
                        If sec = sel Then
                            Dim selx As Double = lectorAcu.DameValor("posX", indice)
                            Dim sely As Double = -CDbl(lectorAcu.DameValor("posY", indice))
                            ' Both endpoints pass through Reducc before the path string is built
                            ' from them.
                            Reducc(posX, selx, posY, sely)
                            ' The line runs from one unit right and below the demand anchor to one
                            ' unit right and above the aquifer. For example, (10,-20) to (30,-40)
                            ' gives "M 11,-19 31,-41".
                            Dim xMLd As String = "M " & CStr((posX + 1)) & "," & CStr((posY + 1)) & " " & CStr((selx + 1)) & "," & CStr((sely - 1))
                            escarc.WriteStartElement("path")
                            ' The arrow head comes from the marker referenced by the id
                            ' Arrow_0_0_0. Under SVG rules, the line renders without a head if no
                            ' marker with that id is defined in the drawing.
                            escarc.WriteAttributeString("style", "fill:none;stroke:#000000;stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:1,0.5,0.25,0.5;marker-end:url(#Arrow_0_0_0)")
                            escarc.WriteAttributeString("d", xMLd)
                            escarc.WriteAttributeString("id", "path5587")
                            escarc.WriteAttributeString("connector-curvature", "0") 'Para evitar las curvas en las lineas
                            escarc.WriteEndElement()
                        End If
                    Next
                End If
            End If
            ' This closes the per-demand group, so any arrows stay grouped with their square.
            escarc.WriteEndElement()
        Next
        If num > 0 Then escarc.WriteEndElement() 'Cerramos el writeStartElement
    End Sub

    ''' <summary>
    ''' Writes the reservoirs layer: one triangle per reservoir, a name and code, and an arrow to
    ''' any linked aquifer.
    ''' </summary>
    Public Sub EscrituraEmbalse(ByVal escarc As XmlWriter)
        Dim tokens As String = _lectXml.DameValor("Embalse", 0)
        'formatear un poco la cadena que hemos recibido
        Dim lectorEmbalses As New LectorComandos
        lectorEmbalses.Lee("<Embalse>" & tokens & "</Embalse>")
        'Ahora obtenemos el numero de elementos a guardar
        Dim num As Integer = lectorEmbalses.DimeCuantos("Elemento")
        If num > 0 Then
            _verEmbalses = True
            escarc.WriteStartElement("g") 'Abrimos el WriteStarElement
            escarc.WriteAttributeString("inkscape", "label", Nothing, "Embalses")
            escarc.WriteAttributeString("inkscape", "groupmode", Nothing, "layer")
            escarc.WriteAttributeString("id", "Embalses")
        End If
        For k As Integer = 0 To num - 1
            _numElementos += 1
            Invoke(_safedelegate, "", False, _numElementos, -1)
            Dim tokenElementos As String = lectorEmbalses.DameValor("Elemento", k)
            Dim lectorElementos As New LectorComandos
            lectorElementos.Lee("<Elemento>" & tokenElementos & "</Elemento>")
            Dim posX As Double = lectorElementos.DameValor("posX", 0)
            Dim posY As Double = -Convert.ToDouble(lectorElementos.DameValor("posY", 0))
            _listX.Add(posX)
            _listY.Add(posY)
            escarc.WriteStartElement("g")
            escarc.WriteAttributeString("id", "Embalse" & CStr(k))
            escarc.WriteStartElement("path")
            escarc.WriteAttributeString("id", "path3772")
            Dim tam As Double = lectorElementos.DameValor("Tamanyo", 0)
            ' Two top corners sit 5*tam left and right of the anchor, and the apex is 5*tam below
            ' it on screen. For tam 1 at (10,-20), the vertices are (5,-25), (15,-25) and
            ' (10,-15).
            escarc.WriteAttributeString("d", "M " & CStr((posX - (5 * tam))) & "," & CStr((posY - (5 * tam))) & " " & CStr((posX + (5 * tam))) & "," & CStr((posY - (5 * tam))) & " " & CStr(posX) & "," & CStr((posY + (5 * tam))) & " z")
            escarc.WriteAttributeString("connector-curvature", "0")
            Dim finit As Integer = lectorElementos.DameValor("ColorIcono", 0)
            ' In topology view, a reservoir with no icon colour falls back to red. Otherwise all
            ' reservoirs are drawn in the shared grey.
            If SalidaTopologia.Checked Then
                If finit <> -1 Then
                    Dim rgb() As Integer = Me.RgB(finit)
                    escarc.WriteAttributeString("style", "fill:none;stroke:rgb(" & CStr(rgb(0)) & "," & CStr(rgb(1)) & "," & CStr(rgb(2)) & ");stroke-width:0.60000002;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none")
                Else
                    escarc.WriteAttributeString("style", "fill:none;stroke:#ff0000;stroke-width:0.60000002;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none")
                End If
            Else
                escarc.WriteAttributeString("style", "fill:none;stroke:rgb(" & CStr(_colorGris) & "," & CStr(_colorGris) & "," & CStr(_colorGris) & ");stroke-width:0.60000002;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none")
            End If
            escarc.WriteEndElement()
            If CB_NombreElementos.Checked And CB_Embalse.Checked AndAlso CDbl(lectorElementos.DameValor("VerNombre", 0)) = 1 Then
                escarc.WriteStartElement("text")
                escarc.WriteAttributeString("style", "font-size:" & CStr(4 * tam) & "px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                escarc.WriteStartElement("tspan")
                Dim nomPosX As Double = lectorElementos.DameValor("NombrePosX", 0)
                Dim nomPosY As Double = lectorElementos.DameValor("NombrePosY", 0)
                ' The label is offset with the 1.4 factor, one unit to the right and 5.6 units
                ' down, before the flipped NombrePosY is applied.
                escarc.WriteAttributeString("x", CStr(posX + (nomPosX * 1.4) + 1))
                escarc.WriteAttributeString("y", CStr(posY + 5.6 - (nomPosY * 1.4)))
                _listX.Add(posX + (nomPosX * 1.4) + 1)
                _listY.Add(posY + 5.6 - (nomPosY * 1.4))
                escarc.WriteString(lectorElementos.DameValor("Nombre", 0))
                escarc.WriteEndElement()
                escarc.WriteEndElement()
            End If
            Dim scodigo As Integer
            escarc.WriteStartElement("text")
            escarc.WriteAttributeString("style", "font-size:4px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
            escarc.WriteStartElement("tspan")
            scodigo = lectorElementos.DameValor("NumUser", 0)
            ' Only two widths are handled here: single-digit codes start one unit left of the
            ' anchor, and all others start 2.5 units left. The code is drawn at the anchor's y.
            If scodigo < 10 Then
                escarc.WriteAttributeString("x", CStr(posX - 1))
            Else
                escarc.WriteAttributeString("x", CStr(posX - 2.5))
            End If
            escarc.WriteAttributeString("y", CStr(posY))
            escarc.WriteString(CStr(scodigo))
            escarc.WriteEndElement()
            escarc.WriteEndElement()
            ' Unlike the demand arrows, these arrows do not depend on _verOcultas. They run
            ' straight from the reservoir anchor to the aquifer, with no Reducc step or offsets.
            ' The aquifer's posX is inserted as read, and only its posY is negated.
            Dim sec As Integer = lectorElementos.DameValor("ConecSec1", 0)
            If sec <> -1 Then
                Dim tokeAcu As String = _lectXml.DameValor("Acuifero", 0)
                Dim lectorAcu As New LectorComandos
                lectorAcu.Lee("<Acuifero>" & tokeAcu & "</Acuifero>")
                For indice As Integer = 0 To lectorAcu.DimeCuantos("Elemento") - 1
                    Dim sel As Integer = lectorAcu.DameValor("gfCodSig", indice)
                    If sec = sel Then
                        Dim xMLd As String = "M " & CStr(posX) & "," & CStr(posY) & " " & lectorAcu.DameValor("posX", indice) & "," & CStr(-CDbl(lectorAcu.DameValor("posY", indice)))
                        escarc.WriteStartElement("path")
                        escarc.WriteAttributeString("style", "fill:none;stroke:#000000;stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:1,0.5,0.25,0.5;marker-end:url(#Arrow_0_0_0)")
                        escarc.WriteAttributeString("d", xMLd)
                        escarc.WriteAttributeString("id", "path5587")
                        escarc.WriteAttributeString("connector-curvature", "0") 'Para evitar las curvas en las lineas
                        escarc.WriteEndElement()
                    End If
                Next
            End If
            ' This closes the per-reservoir group that holds the triangle, the texts and any
            ' arrows.
            escarc.WriteEndElement()
        Next
        ' This closes the reservoirs layer, guarded by the same count test that opened it.
        If num > 0 Then escarc.WriteEndElement() 'Cerramos el writeStartElement
    End Sub

End Class
