' Validates the export options, starts the background export and writes SVG fragments for it
' through an XmlWriter. The marker definitions come in two variants: ColorFlechas reads line
' colours from the shared reader _lectXml, and ColorFlechasBd reads them from the _gisElem
' collection. The background image layer likewise comes from either _lectXml or the
' pathImagenFondo text. These helpers share _lectXml, _rutaEscenario and _colorGris with the rest
' of the form, and only append elements, so the caller owns the document's root element and its
' namespace declarations.
Imports System.ComponentModel
Imports System.IO
Imports System.Xml
Imports AQTData
Imports GestorDeDatos
Imports AquaTool.Elementos

Partial Public Class Main
    Inherits Form

    'Tareas a realizar antes de exportar
    Private Sub BT_Exportar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BT_Exportar.Click
        'Comprobamos que hay topologia en la pantalla (caso de llamarlo a traves de archivo XML
        If TB_Topologia.Visible Then
            If TB_Topologia.Text = "" Then
                LB_Results.Text = "Debe cargar la topología primero."
                Exit Sub
            End If
        End If

        If TB_NomFile.Text = "" Then
            LB_Results.Text = "Debe indicar un nombre para el archivo."
            Exit Sub
        End If

        If (CB_PDF.Checked = False) And (CB_PNG.Checked = False) And (CB_SVG.Checked = False) Then
            LB_Results.Text = "Debes indicar al menos un tipo de archivo de salida."
            Exit Sub
        End If

        ' The width is only checked when PNG output is chosen, matching CB_PNG_CheckedChanged,
        ' which shows the width fields only in that case. IsNumeric accepts decimals and
        ' negatives, so no range or integer check happens here.
        If CB_PNG.Checked Then
            If TB_ancho.Text = "" Then
                LB_Results.Text = "Debes indicar el ancho para la imagen PNG."
                Exit Sub
            End If
            Dim ancho As String = TB_ancho.Text
            If IsNumeric(ancho) = False Then
                LB_Results.Text = "El ancho del PNG no es un valor válido."
                Exit Sub
            End If
        End If

        ' Disabling the button before RunWorkerAsync keeps a second click from starting the worker
        ' while it is busy, which BackgroundWorker rejects with an InvalidOperationException.
        BT_Exportar.Enabled = False


        _bgworker.RunWorkerAsync()
    End Sub

    Private Sub BT_Folder_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BT_Folder.Click
        ' Process.Start on a folder path opens it in the shell; nothing happens if the scenario
        ' folder does not exist.
        If Directory.Exists(_rutaEscenario) Then
            Process.Start(_rutaEscenario)
        End If
    End Sub


    Private Sub CB_PNG_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CB_PNG.CheckedChanged
        If CB_PNG.Checked Then
            LB_ancho.Visible = True
            TB_ancho.Visible = True
        Else
            LB_ancho.Visible = False
            TB_ancho.Visible = False
        End If
    End Sub

    Private Sub BT_Ayuda_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BT_Ayuda.Click
        ' The help PDF is expected next to the executable and is opened with whatever program the
        ' system associates with PDF files.
        Dim rutaFile As String = System.IO.Path.Combine(My.Application.Info.DirectoryPath, "exTopo_v2.pdf")
        If File.Exists(rutaFile) Then
            Process.Start(rutaFile)
        Else
            MsgBox("No dispone del archivo de ayuda. Disculpe las molestias.")
        End If
    End Sub

    ''' <summary>
    ''' Gathers coordinates from both the posX/posY entries and the X/Y entries of _lectXml into
    ''' local lists, negating every Y value as ImgFondo does for the image offset.
    ''' </summary>
    Sub BuscaLimites()
        Dim cuantos As Integer = _lectXml.DimeCuantos("posX")
        Dim posx As New List(Of Double)
        Dim posy As New List(Of Double)
        For i As Integer = 0 To cuantos - 1
            posx.Add(_lectXml.DameValor("posX", i))
            posy.Add(-(_lectXml.DameValor("posY", i)))
        Next

        cuantos = _lectXml.DimeCuantos("X")
        For i As Integer = 0 To cuantos - 1
            posx.Add(_lectXml.DameValor("X", i))
            posy.Add(-(_lectXml.DameValor("Y", i)))
        Next
    End Sub

    ''' <summary>
    ''' Writes one arrow marker per distinct colour, plus a fixed gradient definition. Colours are
    ''' kept as a 3 x n array whose first index is the channel and second is the colour, because
    ''' ReDim Preserve can only grow the last dimension.
    ''' </summary>
    Sub ColorFlechas(ByVal sw As XmlWriter)
        ' Bounds (2, 3) give three channels by four fixed colours: black, (0,255,0), (255,0,0) and
        ' (0,0,128).
        Dim coloressalida(2, 3) As Integer
        coloressalida(0, 0) = 0
        coloressalida(1, 0) = 0
        coloressalida(2, 0) = 0
        coloressalida(0, 1) = 0
        coloressalida(1, 1) = 255
        coloressalida(2, 1) = 0
        coloressalida(0, 2) = 255
        coloressalida(1, 2) = 0
        coloressalida(2, 2) = 0
        coloressalida(0, 3) = 0
        coloressalida(1, 3) = 0
        coloressalida(2, 3) = 128


        If MapasGarantias.Checked Then
            ' The new upper bound equals the old column count, so this adds exactly one column;
            ' from four columns, ReDim (2, 4) gives five and the new colour lands in index 4.
            ReDim Preserve coloressalida(2, coloressalida.GetLength(1))
            coloressalida(0, coloressalida.GetLength(1) - 1) = _colorGris
            coloressalida(1, coloressalida.GetLength(1) - 1) = _colorGris
            coloressalida(2, coloressalida.GetLength(1) - 1) = _colorGris
        Else

            ' With guarantee maps off, every ColorLinea entry is scanned instead, skipping -1 and
            ' adding each colour not already in the array. The count is held as a String and
            ' converted back with CDbl for the loop.
            Dim cuantos As String = _lectXml.DimeCuantos("ColorLinea")
            Dim puntos As String = "."
            For i As Double = 0 To CDbl(cuantos) - 1
                Dim colorLinea As String = _lectXml.DameValor("ColorLinea", CInt(i))
                If CDbl(colorLinea) = -1 Then Continue For

                Dim colorgen() As Integer = RgB(CInt(colorLinea))

                Dim encontrado As Boolean = False

                ' Linear search over all three channels, so a colour repeated in many lines still
                ' yields one marker.
                For j As Integer = 0 To coloressalida.GetLength(1) - 1
                    If coloressalida(0, j) = colorgen(0) And coloressalida(1, j) = colorgen(1) And coloressalida(2, j) = colorgen(2) Then
                        encontrado = True
                        Exit For
                    End If
                Next
                If encontrado = False Then
                    ReDim Preserve coloressalida(2, coloressalida.GetLength(1))
                    coloressalida(0, coloressalida.GetLength(1) - 1) = colorgen(0)
                    coloressalida(1, coloressalida.GetLength(1) - 1) = colorgen(1)
                    coloressalida(2, coloressalida.GetLength(1) - 1) = colorgen(2)

                    ' The progress suffix cycles through 2, 4 and then 1 dot: "." doubles to "..",
                    ' then to "....", and a length above 2 resets it to ".".
                    If puntos.Length > 2 Then
                        puntos = "."
                    Else
                        puntos += puntos
                    End If

                    ' Invoke runs the progress delegate on the thread that owns the form's handle,
                    ' since this routine can run off the UI thread. It fires only when a new
                    ' colour is found.
                    Me.Invoke(_safedelegate, "Sacándote los colores" + puntos, False, _numElementos, _lectXml.DimeCuantos("Elemento"))
                End If
            Next
        End If


        ' Each colour gets its own defs holding a marker whose id is "Arrow_R_G_B", for example
        ' "Arrow_0_0_128". The path fill uses the same three values, so the id and the arrow
        ' colour always agree.
        For i = 0 To coloressalida.GetLength(1) - 1
            sw.WriteStartElement("defs")
            sw.WriteAttributeString("id", "defs5894")
            sw.WriteStartElement("marker")
            sw.WriteAttributeString("stockid", "Arrow_" & coloressalida(0, i) & "_" & coloressalida(1, i) & "_" & coloressalida(2, i))
            sw.WriteAttributeString("orient", "auto")
            sw.WriteAttributeString("refY", "0")
            sw.WriteAttributeString("refX", "0")
            sw.WriteAttributeString("id", "Arrow_" & coloressalida(0, i) & "_" & coloressalida(1, i) & "_" & coloressalida(2, i))
            sw.WriteAttributeString("style", "overflow:visible")
            sw.WriteStartElement("path")
            sw.WriteAttributeString("connector-curvature", "0")
            sw.WriteAttributeString("id", "path4184")
            sw.WriteAttributeString("style", "fill:rgb(" & coloressalida(0, i) & "," & coloressalida(1, i) & "," & coloressalida(2, i) & ");fill-rule:evenodd;stroke-width:0.625;stroke-linejoin:round")
            sw.WriteAttributeString("d", "M 8.7185878,4.0337352 -2.2072895,0.01601326 8.7185884,-4.0017078 c -1.7454984,2.3720609 -1.7354408,5.6174519 -6e-7,8.035443 z")
            sw.WriteAttributeString("transform", "scale(-0.6,-0.6)")
            sw.WriteEndElement()
            sw.WriteEndElement()
            sw.WriteEndElement()
        Next
        ' A single red (offset 0) to yellow (0.5) to green (1) gradient is written after the
        ' markers, whatever colours were found.
        sw.WriteStartElement("defs")
        sw.WriteAttributeString("id", "defs4789")
        sw.WriteStartElement("linearGradient")
        sw.WriteAttributeString("id", "linearGradient3755")
        sw.WriteStartElement("stop")
        sw.WriteAttributeString("style", "stop-color:#ff0000;stop-opacity:1;")
        sw.WriteAttributeString("offset", "0")
        sw.WriteAttributeString("id", "stop3757")
        sw.WriteEndElement()
        sw.WriteStartElement("stop")
        sw.WriteAttributeString("style", "stop-color:#ffff00;stop-opacity:1;")
        sw.WriteAttributeString("offset", "0.5")
        sw.WriteAttributeString("id", "stop3765")
        sw.WriteEndElement()
        sw.WriteStartElement("stop")
        sw.WriteAttributeString("style", "stop-color:#00ff00;stop-opacity:1;")
        sw.WriteAttributeString("offset", "1")
        sw.WriteAttributeString("id", "stop3763")
        sw.WriteEndElement()
        sw.WriteEndElement()
        sw.WriteEndElement()
    End Sub

    Sub ColorFlechasBd(ByVal sw As XmlWriter)

        ' Entries with ColorLinea = -1 are excluded, as in ColorFlechas. Color.FromArgb(Integer)
        ' takes the int's bytes as A, R, G, B from high to low.
        Dim listacolores As List(Of Drawing.Color) = (From o In _gisElem Where o.ColorLinea <> -1 Select Drawing.Color.FromArgb(o.ColorLinea)).Distinct.ToList
        ' Arguments are (A, R, G, B), so these fixed colours give ids Arrow_0_0_0, Arrow_255_0_0,
        ' Arrow_0_255_0 and Arrow_0_0_128, the same fixed set ColorFlechas starts with. The gray
        ' entry is added unconditionally here.
        listacolores.Add(Drawing.Color.FromArgb(0, 0, 0, 0))
        listacolores.Add(Drawing.Color.FromArgb(0, 0, 0, 255))
        listacolores.Add(Drawing.Color.FromArgb(0, 0, 255, 0))
        listacolores.Add(Drawing.Color.FromArgb(0, 128, 0, 0))
        listacolores.Add(Drawing.Color.FromArgb(0, _colorGris, _colorGris, _colorGris))

        ' Distinct compares all four components including alpha, which is zero for the fixed
        ' entries.
        listacolores = listacolores.Distinct.ToList

        For Each colbucle As Drawing.Color In listacolores
            sw.WriteStartElement("defs")
            sw.WriteAttributeString("id", "defs5894")
            sw.WriteStartElement("marker")
            ' Components are written B, G, R, so the id lists the colour integer's bytes from
            ' lowest to highest. For the fixed entry FromArgb(0, 0, 0, 255), B = 255 gives
            ' Arrow_255_0_0.
            sw.WriteAttributeString("stockid", "Arrow_" & colbucle.B.ToString & "_" & colbucle.G.ToString & "_" & colbucle.R.ToString)
            sw.WriteAttributeString("orient", "auto")
            sw.WriteAttributeString("refY", "0")
            sw.WriteAttributeString("refX", "0")
            sw.WriteAttributeString("id", "Arrow_" & colbucle.B.ToString & "_" & colbucle.G.ToString & "_" & colbucle.R.ToString)
            sw.WriteAttributeString("style", "overflow:visible")
            sw.WriteStartElement("path")
            sw.WriteAttributeString("connector-curvature", "0")
            sw.WriteAttributeString("id", "path4184")
            sw.WriteAttributeString("style", "fill:rgb(" & colbucle.B.ToString & "," & colbucle.G.ToString & "," & colbucle.R.ToString & ");fill-rule:evenodd;stroke-width:0.625;stroke-linejoin:round")
            sw.WriteAttributeString("d", "M 8.7185878,4.0337352 -2.2072895,0.01601326 8.7185884,-4.0017078 c -1.7454984,2.3720609 -1.7354408,5.6174519 -6e-7,8.035443 z")
            sw.WriteAttributeString("transform", "scale(-0.6,-0.6)")
            sw.WriteEndElement()
            sw.WriteEndElement()
            sw.WriteEndElement()
        Next

        sw.WriteStartElement("defs")
        sw.WriteAttributeString("id", "defs4789")
        sw.WriteStartElement("linearGradient")
        sw.WriteAttributeString("id", "linearGradient3755")
        sw.WriteStartElement("stop")
        sw.WriteAttributeString("style", "stop-color:#ff0000;stop-opacity:1;")
        sw.WriteAttributeString("offset", "0")
        sw.WriteAttributeString("id", "stop3757")
        sw.WriteEndElement()
        sw.WriteStartElement("stop")
        sw.WriteAttributeString("style", "stop-color:#ffff00;stop-opacity:1;")
        sw.WriteAttributeString("offset", "0.5")
        sw.WriteAttributeString("id", "stop3765")
        sw.WriteEndElement()
        sw.WriteStartElement("stop")
        sw.WriteAttributeString("style", "stop-color:#00ff00;stop-opacity:1;")
        sw.WriteAttributeString("offset", "1")
        sw.WriteAttributeString("id", "stop3763")
        sw.WriteEndElement()
        sw.WriteEndElement()
        sw.WriteEndElement()
    End Sub

    Sub ImgFondo(ByVal escarc As XmlWriter)
        ' The ImagenFondo value is itself markup. Wrapping it in one element gives the reader a
        ' single root to parse Archivo, Oculta, X0, Y0, LX and LY from.
        Dim dataval As String = _lectXml.DameValor("ImagenFondo", 0)

        Dim glx As New LectorComandos
        glx.Lee("<ImagenFondo>" & dataval & "</ImagenFondo>")

        Dim isimagen As Boolean = (glx.DimeCuantos("Archivo") > 0)


        ' The layer is written only when an Archivo entry exists and Oculta is exactly "False"
        ' (case-sensitive string comparison).
        If isimagen And glx.DameValor("Oculta", 0) = "False" Then
            escarc.WriteStartElement("g")
            ' Passing Nothing as the namespace makes the writer resolve the inkscape and xlink
            ' prefixes from declarations already in scope, so an enclosing element must have
            ' declared them.
            escarc.WriteAttributeString("inkscape", "label", Nothing, "ImagenFondo")
            escarc.WriteAttributeString("inkscape", "groupmode", Nothing, "layer")
            escarc.WriteAttributeString("id", "ImagenFondo")

            'Agregamos la imagen de fondo al archivo SVG
            escarc.WriteStartElement("image")
            ' Y0 is negated to place the image in the flipped y axis.
            escarc.WriteAttributeString("y", CStr(-(Convert.ToDouble(glx.DameValor("Y0", 0)))))
            escarc.WriteAttributeString("x", glx.DameValor("X0", 0))
            escarc.WriteAttributeString("id", "image2993")

            Dim rutaarc As String = _rutaEscenario & "\" & glx.DameValor("Archivo", 0)
            ' Height is LX multiplied by LY; for example LX = 200 and LY = 0.75 give a height of
            ' 150, while the width is LX as read.
            Dim y As Double = CDbl(glx.DameValor("LX", 0)) * CDbl(glx.DameValor("LY", 0))

            escarc.WriteAttributeString("height", CStr(y))
            escarc.WriteAttributeString("width", glx.DameValor("LX", 0))

            rutaarc = rutaarc.Replace("\", "/")   'Para que sea compatible con Windows

            escarc.WriteAttributeString("xlink", "href", Nothing, "file:///" & rutaarc)
            escarc.WriteEndElement()
            escarc.WriteEndElement()
        End If
    End Sub

    Sub ImgFondoBd(ByVal sw As XmlWriter)
        ' pathImagenFondo is parsed only when it contains markup; a plain path or an empty value
        ' writes no image layer at all.
        If pathImagenFondo.Contains("<") Then
            Dim glx As New LectorComandos
            glx.Lee("<imagen>" & pathImagenFondo & "</imagen>")

            If glx.DameValor("Oculta", 0).Equals("False") Then
                Dim X0 As String = glx.DameValor("X0", 0)
                Dim Y0 As String = glx.DameValor("Y0", 0)
                Dim LX As Double = CDbl(glx.DameValor("LX", 0))
                Dim LY As Double = CDbl(glx.DameValor("LY", 0))

                sw.WriteStartElement("g")
                sw.WriteAttributeString("inkscape", "label", Nothing, "ImagenFondo")
                sw.WriteAttributeString("inkscape", "groupmode", Nothing, "layer")
                sw.WriteAttributeString("id", "ImagenFondo")

                'Agregamos la imagen de fondo al archivo SVG
                sw.WriteStartElement("image")
                sw.WriteAttributeString("y", (-(Convert.ToDouble(Y0))).ToString)
                sw.WriteAttributeString("x", X0)
                sw.WriteAttributeString("id", "image2993")

                ' Path.Combine joins the scenario folder and file name without doubling a
                ' separator; the result is then slash-converted exactly as in ImgFondo.
                Dim rutaarc As String = Path.Combine(_rutaEscenario, glx.DameValor("Archivo", 0))
                ' Same sizing rule as ImgFondo: height = LX × LY. Here both are parsed to Double
                ' first, so the width is written from the parsed number rather than the original
                ' text.
                Dim y As Double = LX * LY

                sw.WriteAttributeString("height", y.ToString)
                sw.WriteAttributeString("width", LX.ToString)

                rutaarc = rutaarc.Replace("\", "/")   'Para que sea compatible con Windows

                sw.WriteAttributeString("xlink", "href", Nothing, "file:///" & rutaarc)
                sw.WriteEndElement()
                sw.WriteEndElement()
            End If
        End If


    End Sub


End Class
