' Writes the legend layer of an SVG drawing for Inkscape through an XmlWriter that the caller has
' already positioned inside the document. The legend is anchored to the drawing's extent: 80 units
' right of the largest value in _listX and at the largest value in _listY. Entries stack upward
' from there because the Y cursor is lowered after each one. When SalidaTopologia is checked, it
' draws one symbol-and-label entry for each element type whose _ver flag is set, then returns
' early. Otherwise it draws a three-band colour key for the guarantee indicator chosen with the
' RB_ radio buttons, using thresholds typed in the matching V_ and R_ text boxes. Both branches
' finish with a title and a frame whose height comes from the total height of the entries.
Imports System.Xml
Imports AquaTool.Elementos
Imports System.Globalization
Imports System.IO

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "OptimizadorInkscape"

    ''' <summary>
    ''' Expects escarc to be mid-document with the inkscape prefix already in scope, and expects
    ''' both coordinate lists to be filled. The group opened below is ended by neither branch, so
    ''' the caller's next WriteEndElement is what closes it.
    ''' </summary>
    Public Sub Leyenda(ByVal escarc As XmlWriter)
        ' The legend column sits 80 units right of the rightmost point. Symbols are centred near
        ' Xmax and labels start 12 units further right. For example, a largest X of 500 gives Xmax
        ' = 580 and labels at x = 592.
        Dim Xmax = _listX.Max() + 80
        ' Despite its name this is the largest Y, which is the lowest point of the drawing because
        ' SVG y grows downward. It works as a cursor: each entry subtracts its height, so the
        ' legend grows upward from the bottom edge.
        Dim Ymin = _listY.Max()
        'PONER LA LEYENDA
        escarc.WriteStartElement("g")
        ' No namespace URI is passed, so the writer resolves the inkscape prefix from declarations
        ' already in scope. groupmode=layer makes Inkscape show this group as its own layer.
        escarc.WriteAttributeString("inkscape", "label", Nothing, "Leyenda")
        escarc.WriteAttributeString("inkscape", "groupmode", Nothing, "layer")
        escarc.WriteAttributeString("id", "Leyenda")
        ' Running total of entry heights. It always changes by the same amount as Ymin, so Ymin +
        ' leye stays equal to the starting Ymin, and that is what lets the frame height reach back
        ' down to the first entry.
        Dim leye = 0.0
        ' Topology mode writes one entry for each element type that is switched on, then ends with
        ' Exit Sub, so the results key further down is not written in this mode.
        If SalidaTopologia.Checked = True Then
            ' Every entry follows the same pattern: a g holding a symbol drawn around (Xmax,
            ' Ymin), a 4px bold label at x = Xmax + 12, and then the cursor moves up. With only
            ' nodes and demands visible and a start Ymin of 300, the circle is at y 300 and the
            ' demand label at y 287.
            If _verNudos = True Then
                escarc.WriteStartElement("g")
                escarc.WriteAttributeString("id", "NudoL")
                escarc.WriteStartElement("circle")
                escarc.WriteAttributeString("cx", CStr(Xmax))
                escarc.WriteAttributeString("cy", CStr(Ymin))
                ' A radius of 4 centred on the cursor spans Ymin - 4 to Ymin + 4, which fits
                ' inside the 15-unit row.
                escarc.WriteAttributeString("r", CStr(4))
                escarc.WriteAttributeString("stroke", "black")
                escarc.WriteAttributeString("stroke-width", "0.5")
                escarc.WriteAttributeString("fill", "none")
                escarc.WriteEndElement()
                escarc.WriteStartElement("text")
                escarc.WriteAttributeString("style", "font-size:4px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                escarc.WriteStartElement("tspan")
                escarc.WriteAttributeString("x", CStr(Xmax + 12))
                ' The label baseline sits one unit below the symbol centre, so the 4px text lines
                ' up with the middle of the circle.
                escarc.WriteAttributeString("y", CStr(Ymin + 1))
                escarc.WriteString("Nudo")
                escarc.WriteEndElement()
                escarc.WriteEndElement()
                escarc.WriteEndElement()
                Ymin -= 15
                leye += 15
            End If
            If _verDemandas = True Then
                escarc.WriteStartElement("g")
                escarc.WriteAttributeString("id", "DemandaL")
                escarc.WriteStartElement("rect")
                ' The 10x10 square has its top-left corner at (Xmax - 4, Ymin - 4), so its centre
                ' is (Xmax + 1, Ymin + 1). Its label baseline is 2 below the cursor here, not 1.
                escarc.WriteAttributeString("x", CStr(Xmax - 4))
                escarc.WriteAttributeString("y", CStr(Ymin - 4))
                escarc.WriteAttributeString("height", CStr(10))
                escarc.WriteAttributeString("width", CStr(10))
                escarc.WriteAttributeString("id", "CuadradoDEMANDA4")
                escarc.WriteAttributeString("style", "fill:none;stroke:#00ff00;stroke-width:0.60000002;stroke-linecap:square;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none;stroke-dashoffset:0")
                escarc.WriteEndElement()
                escarc.WriteStartElement("text")
                escarc.WriteAttributeString("style", "font-size:" & CStr(4) & "px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                escarc.WriteStartElement("tspan")
                escarc.WriteAttributeString("x", CStr(Xmax + 12))
                escarc.WriteAttributeString("y", CStr(Ymin + 2))
                escarc.WriteString("Demanda")
                escarc.WriteEndElement()
                escarc.WriteEndElement()
                escarc.WriteEndElement()
                Ymin -= 15
                leye += 15
            End If
            If _verEmbalses = True Then
                escarc.WriteStartElement("g")
                escarc.WriteAttributeString("id", "EmbalseL")
                escarc.WriteStartElement("path")
                escarc.WriteAttributeString("id", "path3772")
                ' Closed triangle with two corners 5 units above the cursor and the third 5 units
                ' below it at Xmax, so it points downward on screen. Upper-case M makes all three
                ' points absolute.
                escarc.WriteAttributeString("d", "M " & CStr(Xmax - 5) & "," & CStr(Ymin - 5) & " " &
                                    CStr(Xmax + 5) & "," & CStr(Ymin - 5) & " " &
                                    CStr(Xmax) & "," & CStr(Ymin + 5) & " z")
                escarc.WriteAttributeString("connector-curvature", "0")
                escarc.WriteAttributeString("style", "fill:none;stroke:#ff0000;stroke-width:0.60000002;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none")
                escarc.WriteEndElement()
                escarc.WriteStartElement("text")
                escarc.WriteAttributeString("style", "font-size:" & CStr(4) & "px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                escarc.WriteStartElement("tspan")
                escarc.WriteAttributeString("x", CStr(Xmax + 12))
                escarc.WriteAttributeString("y", CStr(Ymin + 1))
                escarc.WriteString("Embalse")
                escarc.WriteEndElement()
                escarc.WriteEndElement()
                escarc.WriteEndElement()
                Ymin -= 15
                leye += 15
            End If
            If _verSubcuenca = True Then
                escarc.WriteStartElement("g")
                escarc.WriteAttributeString("id", "SubcuencaL")

                ' Scale factor for the relative path offsets below. It is 1 for the box outline,
                ' raised to 1.1 for the curve, and reset to 1 before the label font size, where it
                ' leaves the size at 4px.
                Dim escalatolenx = 1.0

                ' An inner unnamed g wraps only the two paths. The label is written after it
                ' closes, inside SubcuencaL.
                escarc.WriteStartElement("g")
                escarc.WriteStartElement("path")
                escarc.WriteAttributeString("id", "path_i_L")
                escalatolenx = 1
                ' A lower-case m that opens a path is still read as an absolute point. The
                ' following v, h and l steps are relative: down about 7.5, right about 7.1, and
                ' back up, which draws three sides of a box whose top stays open because there is
                ' no z. The start point uses InvariantCulture so it always has a dot separator,
                ' while the offsets go through CStr and follow the current culture.
                escarc.WriteAttributeString("d",
                                            "m " & (Xmax - 3.5).ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & (Ymin - 3).ToString(System.Globalization.CultureInfo.InvariantCulture) &
                                             " v " & CStr(7.516955 * escalatolenx) &
                                             " h " & CStr(7.116052 * escalatolenx) &
                                             " l " & CStr(-0.03341 * escalatolenx) & ", " & CStr(-7.516955 * escalatolenx))
                escarc.WriteAttributeString("connector-curvature", "0")
                escarc.WriteAttributeString("style", "fill:none;stroke:#008080;stroke-width:0.76499999;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-dasharray:none;stroke-opacity:1")

                escarc.WriteEndElement()
                escarc.WriteStartElement("path")
                escarc.WriteAttributeString("id", "path_j_L")
                ' Multiplying by 1.1 enlarges both the curve and its start offset (Ymin + 1.1)
                ' compared with the box drawn above.
                escalatolenx *= 1.1
                ' After the relative c command, the 21 coordinate pairs are read three at a time.
                ' This gives seven chained cubic Bézier segments, each relative to the end of the
                ' previous one, and every pair is scaled by 1.1.
                escarc.WriteAttributeString("d",
                                            "m " & (Xmax - 3.5).ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & (Ymin + 1 * escalatolenx).ToString(System.Globalization.CultureInfo.InvariantCulture) &
                                            " c " & CStr(0.56297 * escalatolenx) & "," & CStr(0.101555 * escalatolenx) &
                                             " " & CStr(1.438345 * escalatolenx) & "," & CStr(-0.05427 * escalatolenx) &
                                             " " & CStr(1.747339 * escalatolenx) & "," & CStr(-0.57547 * escalatolenx) &
                                             " " & CStr(0.143934 * escalatolenx) & "," & CStr(-0.225676 * escalatolenx) &
                                             " " & CStr(0.150312 * escalatolenx) & "," & CStr(-0.49992 * escalatolenx) &
                                             " " & CStr(0.271314 * escalatolenx) & "," & CStr(-0.734374 * escalatolenx) &
                                             " " & CStr(0.145946 * escalatolenx) & "," & CStr(-0.432683 * escalatolenx) &
                                             " " & CStr(0.0932 * escalatolenx) & "," & CStr(-0.913732 * escalatolenx) &
                                             " " & CStr(0.281036 * escalatolenx) & "," & CStr(-1.332742 * escalatolenx) &
                                             " " & CStr(0.05114 * escalatolenx) & "," & CStr(0.07342 * escalatolenx) &
                                             " " & CStr(0.06111 * escalatolenx) & "," & CStr(0.41638 * escalatolenx) &
                                             " " & CStr(0.155777 * escalatolenx) & "," & CStr(0.580246 * escalatolenx) &
                                             " " & CStr(0.174817 * escalatolenx) & "," & CStr(0.467354 * escalatolenx) &
                                             " " & CStr(0.640691 * escalatolenx) & "," & CStr(0.778705 * escalatolenx) &
                                             " " & CStr(1.13098 * escalatolenx) & "," & CStr(0.816508 * escalatolenx) &
                                             " " & CStr(0.499329 * escalatolenx) & "," & CStr(0.163457 * escalatolenx) &
                                             " " & CStr(1.018354 * escalatolenx) & "," & CStr(0.294091 * escalatolenx) &
                                             " " & CStr(1.547995 * escalatolenx) & "," & CStr(0.304163 * escalatolenx) &
                                             " " & CStr(0.477302 * escalatolenx) & "," & CStr(0.032 * escalatolenx) &
                                             " " & CStr(0.94092 * escalatolenx) & "," & CStr(-0.09596 * escalatolenx) &
                                             " " & CStr(1.413659 * escalatolenx) & "," & CStr(-0.127446 * escalatolenx))
                escarc.WriteAttributeString("connector-curvature", "0")
                escarc.WriteAttributeString("style", "fill:none;stroke:#008080;stroke-width:0.465;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-dasharray:none;stroke-opacity:1")
                escarc.WriteEndElement()
                escarc.WriteEndElement()


                escarc.WriteStartElement("text")
                escalatolenx = 1
                ' With escalatolenx back at 1, the font size comes out as 4px, the same as the
                ' other entries.
                escarc.WriteAttributeString("style", "font-size:" & (4 * escalatolenx).ToString(System.Globalization.CultureInfo.InvariantCulture) & "px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                escarc.WriteStartElement("tspan")
                escarc.WriteAttributeString("x", (Xmax + 12).ToString(System.Globalization.CultureInfo.InvariantCulture))
                escarc.WriteAttributeString("y", (Ymin + 1).ToString(System.Globalization.CultureInfo.InvariantCulture))
                escarc.WriteString("Subcuenca")
                escarc.WriteEndElement()
                escarc.WriteEndElement()
                escarc.WriteEndElement()
                Ymin -= 15
                leye += 15
            End If
            If _verAportacion = True Then
                escarc.WriteStartElement("g")
                escarc.WriteAttributeString("id", "AportacionL")
                escarc.WriteStartElement("path")
                escarc.WriteAttributeString("id", "path23790")
                ' After the opening m, further coordinate pairs are implicit relative line-to
                ' steps. The result is six segments starting 3.5 left and 2 below the cursor,
                ' closed back to the start by z.
                escarc.WriteAttributeString("d", "m " & CStr(Xmax - 3.5) & "," & CStr(Ymin + 2) &
                                    " " & CStr(6.0625) & "," & CStr(0) &
                                    " " & CStr(-1.3125) & "," & CStr(-1.624999) &
                                    " " & CStr(8.1875001) & "," & CStr(-7.750001) &
                                    " " & CStr(-3.5) & "," & CStr(-3.25) &
                                    " " & CStr(-7.8750001) & "," & CStr(7.671881) &
                                    " " & CStr(-1.5625) & "," & CStr(-1.29688) & " z")
                escarc.WriteAttributeString("connector-curvature", "0")
                escarc.WriteAttributeString("style", "fill:none;stroke:#ff0000;stroke-width:0.55869073px;stroke-linecap:butt;stroke-linejoin:miter;stroke-opacity:1")
                escarc.WriteEndElement()

                escarc.WriteStartElement("text")
                escarc.WriteAttributeString("style", "font-size:" & CStr(4) & "px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                escarc.WriteStartElement("tspan")
                escarc.WriteAttributeString("x", CStr(Xmax + 12))
                escarc.WriteAttributeString("y", CStr(Ymin + 1))
                escarc.WriteString("Aportación")
                escarc.WriteEndElement()
                escarc.WriteEndElement()
                escarc.WriteEndElement()
                ' This entry moves the cursor 20 instead of 15. leye gets the same 20, so the
                ' frame stays aligned.
                Ymin -= 20
                leye += 20
            End If
            ' The return symbol is an open stroked curve made of two relative cubic segments
            ' starting 4 left of the cursor, plus a separate small filled triangle.
            If _verRetorno = True Then
                escarc.WriteStartElement("g")
                escarc.WriteAttributeString("id", "RetornoL")
                escarc.WriteStartElement("path")
                escarc.WriteAttributeString("id", "path4018")
                escarc.WriteAttributeString("connector-curvature", "0")
                escarc.WriteAttributeString("style", "fill:none;stroke:#000000;stroke-width:0.60000002;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none")
                ' The curve's two segment endpoints add up to about 7.5 right and 4 down, so it
                ' ends near (Xmax + 3.5, Ymin + 4). The filled triangle below starts at (Xmax +
                ' 2.5, Ymin + 5).
                escarc.WriteAttributeString("d", "m " & CStr(Xmax - 4) & "," & CStr(Ymin) &
                                                 " c 0.10181,-4.62763" &
                                                 " 4.154,-6.08198" &
                                                 " 7.0422,-4.89881" &
                                                 " 3.15813,1.29376" &
                                                 " 4.53146,6.43405" &
                                                 " 0.49702,8.92479")
                escarc.WriteEndElement()
                escarc.WriteStartElement("path")
                escarc.WriteAttributeString("id", "path4528")
                escarc.WriteAttributeString("connector-curvature", "0")
                escarc.WriteAttributeString("style", "fill:#000000;stroke:none")
                ' This is a black fill with no stroke, made of two relative line steps closed by
                ' z.
                escarc.WriteAttributeString("d", "m " & CStr(Xmax + 2.5) & "," & CStr(Ymin + 5) &
                                                 " 0.47354,-2.43068" &
                                                 " 2.06765,1.79934 z")
                escarc.WriteEndElement()

                escarc.WriteStartElement("text")
                escarc.WriteAttributeString("style", "font-size:4px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                escarc.WriteStartElement("tspan")
                escarc.WriteAttributeString("x", CStr(Xmax + 12))
                escarc.WriteAttributeString("y", CStr(Ymin + 1))
                escarc.WriteString("Retorno")
                escarc.WriteEndElement()
                escarc.WriteEndElement()
                escarc.WriteEndElement()
                Ymin -= 15
                leye += 15
            End If
            If _verAcuifero = True Then
                escarc.WriteStartElement("g")
                escarc.WriteAttributeString("id", "AcuiferoL")
                escarc.WriteStartElement("path")
                escarc.WriteAttributeString("id", "path2983")
                ' Closed outline of implicit relative line steps, starting 4.5 left and 1.5 above
                ' the cursor. z adds the last side back to the start.
                escarc.WriteAttributeString("d", "m " & CStr(Xmax - 4.5) & "," & CStr(Ymin - 1.5) &
                                    " 0.0446,-2.09822" &
                                    " 3.39286,-3.34821" &
                                    " 4.73214,0" &
                                    " 3.30357,3.4375" &
                                    " -0.0446,4.59821" &
                                    " -3.34822,3.30357" &
                                    " -4.86607,0" &
                                    " -3.21428,-3.34821 z")
                escarc.WriteAttributeString("style", "fill:none;stroke:#808000;stroke-width:0.5px;stroke-linecap:butt;stroke-linejoin:miter;stroke-opacity:1")
                escarc.WriteEndElement()

                escarc.WriteStartElement("text")
                escarc.WriteAttributeString("style", "font-size:4px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                escarc.WriteStartElement("tspan")
                escarc.WriteAttributeString("x", CStr(Xmax + 12))
                escarc.WriteAttributeString("y", CStr(Ymin + 1))
                escarc.WriteString("Acuífero")
                escarc.WriteEndElement()
                escarc.WriteEndElement()
                escarc.WriteEndElement()
                Ymin -= 15
                leye += 15
            End If
            ' A white-filled red circle of radius 4.5 on the cursor. The path below adds a red
            ' wave across it made of two relative cubic segments, running from 3.5 left of the
            ' centre to about 3.5 right of it.
            If _verCentral = True Then
                escarc.WriteStartElement("g")
                escarc.WriteAttributeString("id", "CentralhidroL")
                escarc.WriteStartElement("circle")
                escarc.WriteAttributeString("cx", CStr(Xmax))
                escarc.WriteAttributeString("cy", CStr(Ymin))
                escarc.WriteAttributeString("r", "4.5")
                escarc.WriteAttributeString("stroke", "red")
                escarc.WriteAttributeString("stroke-width", "0.5")
                escarc.WriteAttributeString("fill", "white")
                escarc.WriteEndElement()
                escarc.WriteStartElement("path")
                escarc.WriteAttributeString("style", "fill:none;stroke:#ff0000;stroke-width:0.40000001;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none")
                escarc.WriteAttributeString("id", "path3966")
                escarc.WriteAttributeString("d", "m " & CStr(Xmax - 3.5) & "," & CStr(Ymin) &
                                    " c 1.2484322,-2.36041" &
                                    " 2.6309063,-0.84265" &
                                    " 3.4913403,0.19887" &
                                    " 0.875892,1.06023" &
                                    " 2.085654,3.18656" &
                                    " 3.491339,-0.35357")
                escarc.WriteEndElement()
                escarc.WriteStartElement("text")
                escarc.WriteAttributeString("style", "font-size:4px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                escarc.WriteStartElement("tspan")
                escarc.WriteAttributeString("x", CStr(Xmax + 12))
                escarc.WriteAttributeString("y", CStr(Ymin + 1))
                escarc.WriteString("Central Hidro.")
                escarc.WriteEndElement()
                escarc.WriteEndElement()
                escarc.WriteEndElement()
                Ymin -= 15
                leye += 15
            End If


            ' Heading and frame for topology mode. Ymin now sits one row above the last entry, so
            ' the 8px "Leyenda" title goes on top of the stack.
            escarc.WriteStartElement("g")
            escarc.WriteAttributeString("id", "Legend")
            escarc.WriteStartElement("text")
            escarc.WriteAttributeString("style", "font-size:8px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
            escarc.WriteStartElement("tspan")
            escarc.WriteAttributeString("x", CStr(Xmax))
            escarc.WriteAttributeString("y", CStr(Ymin + 1))
            escarc.WriteString("Leyenda")
            escarc.WriteEndElement()
            escarc.WriteEndElement()

            escarc.WriteStartElement("rect")
            escarc.WriteAttributeString("x", CStr(Xmax - 13))
            escarc.WriteAttributeString("y", CStr(Ymin - 8))
            ' The frame starts 8 above the title line and is leye + 15 high. Because Ymin + leye
            ' equals the starting Ymin, its bottom always lands 7 below the first entry's centre.
            ' For example, two entries from 300 leave Ymin at 270 and leye at 30, so the rect
            ' spans y 262 to 307.
            escarc.WriteAttributeString("height", CStr(leye + 15))
            escarc.WriteAttributeString("width", CStr(59))
            escarc.WriteAttributeString("id", "Cuadradoleye")
            escarc.WriteAttributeString("style", "fill:none;stroke:#000000;stroke-width:0.60000002;stroke-linecap:square;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none;stroke-dashoffset:0")
            escarc.WriteEndElement()
            ' A second rect of the same width but only 12 high boxes the title row inside the
            ' frame. It reuses the outer frame's id.
            escarc.WriteStartElement("rect")
            escarc.WriteAttributeString("x", CStr(Xmax - 13))
            escarc.WriteAttributeString("y", CStr(Ymin - 8))
            escarc.WriteAttributeString("height", CStr(12))
            escarc.WriteAttributeString("width", CStr(59))
            escarc.WriteAttributeString("id", "Cuadradoleye")
            escarc.WriteAttributeString("style", "fill:none;stroke:#000000;stroke-width:0.60000002;stroke-linecap:square;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none;stroke-dashoffset:0")
            escarc.WriteEndElement()
            escarc.WriteEndElement()
            Exit Sub
        End If
        ' Results mode takes the title and two thresholds from whichever indicator radio button is
        ' checked. The Ifs are independent, so if more than one were checked the last one tested
        ' would win. With none checked, all three strings stay empty and the labels show only
        ' their fixed text.
        Dim tit As String = ""
        Dim val1 As String = ""
        Dim val2 As String = ""
        If RB_NFM.Checked = True Then
            tit = "Nº fallos Mes"
            ' val1 and val2 are copied as raw text from the paired V_ and R_ boxes without
            ' parsing, so whatever the user typed appears unchanged in the labels.
            val1 = V_0.Text
            val2 = R_0.Text
        End If
        If RB_MDM1.Checked = True Then
            tit = "Max Déficit Mes"
            val1 = V_1.Text
            val2 = R_1.Text
        End If
        If RB_MDM2.Checked = True Then
            tit = "Max Déficit 2Meses"
            val1 = V_2.Text
            val2 = R_2.Text
        End If
        If RB_NFA.Checked = True Then
            tit = "Nº fallos Año"
            val1 = V_3.Text
            val2 = R_3.Text
        End If
        If RB_MDA1.Checked = True Then
            tit = "Max Déficit Año"
            val1 = V_4.Text
            val2 = R_4.Text
        End If
        If RB_MDA2.Checked = True Then
            tit = "Max Déficit 2Años"
            val1 = V_5.Text
            val2 = R_5.Text
        End If
        If RB_MDA10.Checked = True Then
            tit = "Max Déficit 10Años"
            val1 = V_6.Text
            val2 = R_6.Text
        End If
        If RB_IPH1.Checked = True Then
            tit = "IPH 1Mes"
            val1 = V_7.Text
            val2 = R_7.Text
        End If
        If RB_IPH10.Checked = True Then
            tit = "IPH 10Años"
            val1 = V_8.Text
            val2 = R_8.Text
        End If


        ' Three fixed bands follow, each 15 high, which leaves leye = 45 at the end. They are a
        ' green square for guarantee at or below val1, a gradient-stroked square for the range
        ' between, and a red square for guarantee at or above val2.
        escarc.WriteStartElement("g")
        escarc.WriteAttributeString("id", "DemandaL")
        escarc.WriteStartElement("rect")
        ' These squares start at x = Xmax - 8, four units left of the topology-mode demand square.
        ' The middle label below starts at Xmax + 8, four units left of the other two labels.
        escarc.WriteAttributeString("x", CStr(Xmax - 8))
        escarc.WriteAttributeString("y", CStr(Ymin - 4))
        escarc.WriteAttributeString("height", CStr(10))
        escarc.WriteAttributeString("width", CStr(10))
        escarc.WriteAttributeString("id", "CuadradoDEMANDA4")
        escarc.WriteAttributeString("style", "fill:none;stroke:#00ff00;stroke-width:0.60000002;stroke-linecap:square;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none;stroke-dashoffset:0")
        escarc.WriteEndElement()
        escarc.WriteStartElement("text")
        escarc.WriteAttributeString("style", "font-size:" & CStr(4) & "px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
        escarc.WriteStartElement("tspan")
        escarc.WriteAttributeString("x", CStr(Xmax + 12))
        escarc.WriteAttributeString("y", CStr(Ymin + 2))
        escarc.WriteString("garantía <=" & val1)
        escarc.WriteEndElement()
        escarc.WriteEndElement()
        escarc.WriteEndElement()
        Ymin -= 15
        leye += 15

        escarc.WriteStartElement("g")
        escarc.WriteAttributeString("id", "DemandaL")
        escarc.WriteStartElement("rect")
        escarc.WriteAttributeString("x", CStr(Xmax - 4))
        escarc.WriteAttributeString("y", CStr(Ymin))
        escarc.WriteAttributeString("height", CStr(10))
        escarc.WriteAttributeString("width", CStr(10))
        escarc.WriteAttributeString("id", "CuadradoDEMANDA4")
        ' The stroke refers to a gradient with id linearGradient3755, which this method does not
        ' write. That gradient has to be defined elsewhere in the SVG for the stroke to render.
        escarc.WriteAttributeString("style", "fill:none;stroke:url(#linearGradient3755);stroke-width:0.60000002")
        ' The transform list applies rotate first, mapping (x, y) to (-y, x), and then the
        ' translate. With a = Xmax - 4 and b = Ymin - 4, the rect's x range a..a+10 becomes y
        ' b..b+10, and its y range b+4..b+14 becomes x a-4..a+6. That is the same 10x10 cell at
        ' (Xmax - 8, Ymin - 4) as the other two squares, with the gradient turned 90 degrees.
        escarc.WriteAttributeString("transform", "translate(" & CStr(Xmax - 4 + (Ymin - 4) + 10) & "," & CStr(-(Xmax - 4) + (Ymin - 4)) & ") rotate(90)")
        escarc.WriteEndElement()
        escarc.WriteStartElement("text")
        escarc.WriteAttributeString("style", "font-size:" & CStr(4) & "px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
        escarc.WriteStartElement("tspan")
        escarc.WriteAttributeString("x", CStr(Xmax + 8))
        escarc.WriteAttributeString("y", CStr(Ymin + 2))
        escarc.WriteString(val1 & " < garantía < " & val2)
        escarc.WriteEndElement()
        escarc.WriteEndElement()
        escarc.WriteEndElement()
        Ymin -= 15
        leye += 15

        escarc.WriteStartElement("g")
        escarc.WriteAttributeString("id", "DemandaL")
        escarc.WriteStartElement("rect")
        escarc.WriteAttributeString("x", CStr(Xmax - 8))
        escarc.WriteAttributeString("y", CStr(Ymin - 4))
        escarc.WriteAttributeString("height", CStr(10))
        escarc.WriteAttributeString("width", CStr(10))
        escarc.WriteAttributeString("id", "CuadradoDEMANDA4")
        escarc.WriteAttributeString("style", "fill:none;stroke:#ff0000;stroke-width:0.60000002;stroke-linecap:square;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none;stroke-dashoffset:0")
        escarc.WriteEndElement()
        escarc.WriteStartElement("text")
        escarc.WriteAttributeString("style", "font-size:" & CStr(4) & "px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
        escarc.WriteStartElement("tspan")
        escarc.WriteAttributeString("x", CStr(Xmax + 12))
        escarc.WriteAttributeString("y", CStr(Ymin + 2))
        ' The first and third labels use inclusive bounds, while the middle label uses strict
        ' inequalities. Together they describe the three bands as covering every value.
        escarc.WriteString("garantía >=" & val2)
        escarc.WriteEndElement()
        escarc.WriteEndElement()
        escarc.WriteEndElement()
        Ymin -= 15
        leye += 15


        'TITULO
        escarc.WriteStartElement("g")
        ' The results title is 6px and starts at Xmax - 13 on the row above the three bands. After
        ' the bands, Ymin is 45 above its start, so with a start of 300 the title baseline is at
        ' 256.
        escarc.WriteAttributeString("id", "Legend")
        escarc.WriteStartElement("text")
        escarc.WriteAttributeString("style", "font-size:6px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
        escarc.WriteStartElement("tspan")
        escarc.WriteAttributeString("x", CStr(Xmax - 13))
        escarc.WriteAttributeString("y", CStr(Ymin + 1))
        escarc.WriteString(tit)
        escarc.WriteEndElement()
        escarc.WriteEndElement()

        escarc.WriteStartElement("rect")
        escarc.WriteAttributeString("x", CStr(Xmax - 18))
        escarc.WriteAttributeString("y", CStr(Ymin - 8))
        ' The frame is 70 wide from x = Xmax - 18, starts 8 above the title line, and is leye + 20
        ' = 65 high. With a start of 300 it spans y 247 to 312, reaching 12 below the first band's
        ' cursor, so it encloses the green square that ends at 306.
        escarc.WriteAttributeString("height", CStr(leye + 20))
        escarc.WriteAttributeString("width", CStr(70))
        escarc.WriteAttributeString("id", "Cuadradoleye")
        escarc.WriteAttributeString("style", "fill:none;stroke:#000000;stroke-width:0.60000002;stroke-linecap:square;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none;stroke-dashoffset:0")
        escarc.WriteEndElement()
        ' A rect of the same width, 12 high, boxes the title row, like the header box in topology
        ' mode.
        escarc.WriteStartElement("rect")
        escarc.WriteAttributeString("x", CStr(Xmax - 18))
        escarc.WriteAttributeString("y", CStr(Ymin - 8))
        escarc.WriteAttributeString("height", CStr(12))
        escarc.WriteAttributeString("width", CStr(70))
        escarc.WriteAttributeString("id", "Cuadradoleye")
        escarc.WriteAttributeString("style", "fill:none;stroke:#000000;stroke-width:0.60000002;stroke-linecap:square;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none;stroke-dashoffset:0")
        escarc.WriteEndElement()


        ' Closes the Legend group. As in the topology branch, the outer Leyenda layer is still
        ' open when the method returns.
        escarc.WriteEndElement()
    End Sub
#End Region

End Class
