Imports System.Xml
Imports System.IO
Imports System.Text
Imports AqtData

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region " Variables / Objetos"

#End Region

#Region "   Métodos de exportación"

    ''' <summary>
    ''' Da el color que se utiliza para definir los distintos elementos del sistema en formato RBG.
    ''' </summary>
    Public Function RgB(ByVal decRgb As Integer) As Integer() '_Int32
        ' Splits a packed integer into bytes: index 0 gets the low byte, 1 the middle one and 2
        ' the high one. Example: 33023 gives (255, 128, 0). Meant for 0 to 16777215; larger values
        ' give index 2 above 255, and negative ones give negative parts.
        Dim rgbArray(2) As Integer
        rgbArray(2) = decRgb \ 65536
        rgbArray(1) = (decRgb - rgbArray(2) * 65536) \ 256
        rgbArray(0) = decRgb - rgbArray(2) * 65536 - rgbArray(1) * 256
        Return rgbArray
    End Function

    ''' <summary>
    ''' Da el color que se utiliza para definir los distintos elementos del sistema en formato RBG.
    ''' </summary>
    Public Function ColorRg(ByVal percent As Double) As Integer() '_Int32
        Dim valor As Double
        Dim rgbArray(2) As Integer
        ' percent is a fraction, clamped to 0 to 1 after inverting, and index 0 is always 0.
        ' percent 1 gives (0, 0, 255), 0.5 gives (0, 255, 255) and 0 gives (0, 255, 0). For 0.75,
        ' index 1 is CInt(127.5) = 128, since CInt rounds halves to even.
        valor = 1 - percent
        If valor > 1 Then
            valor = 1
        ElseIf valor < 0 Then
            valor = 0
        End If
        If valor < 0.5 Then
            rgbArray(2) = 255
            rgbArray(1) = CInt(510 * valor)
            rgbArray(0) = 0
        Else
            rgbArray(2) = CInt(255 - 510 * (valor - 0.5))
            rgbArray(1) = 255
            rgbArray(0) = 0
        End If
        Return rgbArray
    End Function

    ''' <summary>
    ''' Método que acorta un segmento en los extremos. Para con dicha reducción mejorar el aspecto 
    ''' de dibujo en los casos en que se representa un punto del sistema con una flecha.
    ''' </summary>
    ''' <param name="x1"> Nuevo valor de x inicio del segmento. </param>
    ''' <param name="x2"> Nuevo valor de x del final del segmento.</param>
    ''' <param name="y1"> Buevo valor de y en el inicio del segmento.</param>
    ''' <param name="y2"> Nuevo valor de y en el final del segmento. </param>
    Public Sub Reducc(ByRef x1 As Double, ByRef x2 As Double, ByRef y1 As Double, ByRef y2 As Double)
        ' Each end moves 7 units along the segment toward the other, so the drawn line is 14 units
        ' shorter. roun is the x part of that move and roun * mdte the y part. Example:
        ' (0,0)-(30,40) becomes (4.2,5.6)-(25.8,34.4). Segments shorter than 14 come out reversed.
        Dim red As Double = 7
        ' Vertical segments are handled apart because the slope would divide by zero.
        If x2 - x1 = 0 Then
            If y2 > y1 Then
                y2 = y2 - red
                y1 = y1 + red
            Else
                y2 = y2 + red
                y1 = y1 - red
            End If
        Else
            ' mdte is the absolute slope; the branches below apply the signs so that each end
            ' moves toward the other.
            Dim mdte As Double = Math.Abs((y2 - y1) / (x2 - x1))
            Dim roun As Double = Math.Sqrt(Math.Pow(red, 2) / (Math.Pow(mdte, 2) + 1))
            If x2 > x1 Then
                x1 = x1 + roun
                x2 = x2 - roun
                If y2 > y1 Then
                    y1 = y1 + roun * mdte
                    y2 = y2 - roun * mdte
                Else
                    y1 = y1 - roun * mdte
                    y2 = y2 + roun * mdte
                End If
            Else
                x1 = x1 - roun
                x2 = x2 + roun
                If y2 > y1 Then
                    y1 = y1 + roun * mdte
                    y2 = y2 - roun * mdte
                Else
                    y1 = y1 - roun * mdte
                    y2 = y2 + roun * mdte
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Método que acorta un segmento en los extremos. Para con dicha reducción mejorar el aspecto 
    ''' de dibujo en los casos en que se representa un punto del sistema con una flecha.
    ''' </summary>
    ''' <param name="x1"> Nuevo valor de x inicio del segmento. </param>
    ''' <param name="x2"> Nuevo valor de x del final del segmento.</param>
    ''' <param name="y1"> Buevo valor de y en el inicio del segmento.</param>
    ''' <param name="y2"> Nuevo valor de y en el final del segmento. </param>
    ''' <param name="red"></param>
    Public Sub Reducc2(ByRef x1 As Double, ByRef x2 As Double, ByRef y1 As Double, ByRef y2 As Double, ByVal red As Double)
        ' Like Reducc, but only the end (x2, y2) moves, by red units toward (x1, y1); the start
        ' point is left as it is. Example: (0,0)-(30,40) with red 10 ends at (24,32).
        If x2 - x1 = 0 Then
            If y2 > y1 Then
                y2 = y2 - red
            Else
                y2 = y2 + red
            End If
        Else
            Dim mdte As Double = Math.Abs((y2 - y1) / (x2 - x1))
            Dim roun As Double = Math.Sqrt(Math.Pow(red, 2) / (Math.Pow(mdte, 2) + 1))
            If x2 > x1 Then
                x2 = x2 - roun
                If y2 > y1 Then
                    y2 = y2 - roun * mdte
                Else
                    y2 = y2 + roun * mdte
                End If
            Else
                x2 = x2 + roun
                If y2 > y1 Then
                    y2 = y2 - roun * mdte
                Else
                    y2 = y2 + roun * mdte
                End If
            End If
        End If
    End Sub

#End Region

#Region "Exportación"

    ''' <summary>
    ''' Exportación de G8 a SVG
    ''' </summary>
    Private Sub Exportacion()

        _numElementos = 0
        ProgressBar1.Value = 0

        _verOcultas = CB_LineasOcultas.Checked
        ' Reliability rows are chosen only when simges.info exists in the scenario folder.
        ' Otherwise _dtGarantias and _filaGarantia keep whatever a previous run left. The row
        ' index follows the buttons below, 0 to 8 in order; if several are checked the last one
        ' wins, and if none is checked the old index stays.
        If MapasGarantias.Checked Then
            Dim rutaResult As String = Path.Combine(_rutaEscenario, "simges.info")
            If File.Exists(rutaResult) Then
                _resultSimges.RutaArchivResult(0) = rutaResult
                _dtGarantias = _resultSimges.DameGarantias
                If RB_NFM.Checked Then
                    _filaGarantia = 0
                End If
                If RB_MDM1.Checked Then
                    _filaGarantia = 1
                End If
                If RB_MDM2.Checked Then
                    _filaGarantia = 2
                End If
                If RB_NFA.Checked Then
                    _filaGarantia = 3
                End If
                If RB_MDA1.Checked Then
                    _filaGarantia = 4
                End If
                If RB_MDA2.Checked Then
                    _filaGarantia = 5
                End If
                If RB_MDA10.Checked Then
                    _filaGarantia = 6
                End If
                If RB_IPH1.Checked Then
                    _filaGarantia = 7
                End If
                If RB_IPH10.Checked Then
                    _filaGarantia = 8
                End If

            End If
        End If

        ' Bounds from a previous run must not widen this drawing.
        _listX.Clear()
        _listY.Clear()

        ' The SVG always goes to the scenario folder, named from the text box plus ".svg", and
        ' overwrites any file of that name.
        Dim nombreArchivo As String = Path.Combine(_rutaEscenario, TB_NomFile.Text & ".svg")
        ' UTF-8 without a byte order mark.
        Dim usEncoding As New UTF8Encoding(False)
        Dim settings As New XmlWriterSettings() With {.Encoding = usEncoding, .Indent = True}

        ' The document is built in memory and written to disk only once complete, so a run that
        ' stops while drawing leaves any earlier file untouched.
        Using memStream As New MemoryStream()

            Using writer As XmlWriter = XmlWriter.Create(memStream, settings)

                writer.WriteStartDocument()
                writer.WriteStartElement("svg", "http://www.w3.org/2000/svg")

                If _isGisBd Then
                    'Largo y Ancho de la imagen (Pixels).
                    If _modelo Is Nothing Then

                        ' Invoke waits until the UI thread has run the status delegate.
                        Invoke(_safedelegate, "Cargando información del modelo.", False, _numElementos, -1)
                        Dim datos As New AQTData.Data With {.SysFileName = _msArchProy, .praBaseDatos = _msArchProy}

                        datos.ConnectString()

                        datos.dsEscenarios = datos.dtEscenarios.GetData
                        Dim existe As Boolean = False
                        ' The first scenario row with the chosen code is used, and only that row
                        ' sets the background image path.
                        For Each esc As AQTData.AQTDataSet.EscenarioRow In datos.dsEscenarios.Rows
                            If esc.CodEscenario = _miEscenario Then
                                datos.praCodEscenario = _miEscenario
                                datos.praPathEscenario = esc.PathEscenario
                                pathImagenFondo = esc.ImagenFondo
                                existe = True
                                Exit For
                            End If
                        Next

                        ' Returning here leaves both Using blocks, so nothing is written to disk,
                        ' no final status is sent and _modelo stays Nothing.
                        If Not existe Then
                            Return
                        End If

                        _modelo = New AquaTool.Elementos.Modelo(datos)

                        _modelo.CargaListaElementos(-1)

                        _gisElem = datos.DameGis_Elementos.AsQueryable.ToList
                        _gisPuntos = datos.DameGis_Puntos.AsQueryable.ToList
                    End If

                    Invoke(_safedelegate, "Inicio del proceso de exportación de la topología.", False, _numElementos, _modelo.ElementosDelModelo.Count)

                    'Valores mínimos
                    Dim minX As Double = If(_gisPuntos.Any, Math.Min(_gisElem.Min(Function(o) o.X), _gisPuntos.Min(Function(o) o.X)), _gisElem.Min(Function(o) o.X))
                    Dim maxY As Double = -If(_gisPuntos.Any, Math.Max(_gisElem.Max(Function(o) o.Y), _gisPuntos.Max(Function(o) o.Y)), _gisElem.Max(Function(o) o.Y))

                    'Valores máximos
                    Dim maxX As Double = If(_gisPuntos.Any, Math.Max(_gisElem.Max(Function(o) o.X), _gisPuntos.Max(Function(o) o.X)), _gisElem.Max(Function(o) o.X))
                    Dim minY As Double = -If(_gisPuntos.Any, Math.Min(_gisElem.Min(Function(o) o.Y), _gisPuntos.Min(Function(o) o.Y)), _gisElem.Min(Function(o) o.Y))

                    'Ancho de la imagen
                    Dim widthImag As Double

                    ' Leaves 15 units of left margin and 35 of right margin, plus 100 more when
                    ' the logo or legend is drawn. Example: X from 200 to 1200 gives a width of
                    ' 1050, or 1150 with logo or legend.
                    If CB_Logo.Checked Or CB_Leyenda.Checked Then
                        widthImag = maxX - minX + 150
                    Else
                        widthImag = maxX - minX + 50
                    End If

                    'Alto de la imagen
                    Dim heightImag As Double = 50 + minY - maxY

                    _listX.Add(maxX)
                    _listY.Add(maxY)
                    _listY.Add(minY)

                    ' This branch sizes the drawing by viewBox only, with no width or height. The
                    ' height is the Y range plus 50: Y from 100 to 400 gives 350, drawn from 35
                    ' down to 335 after the translate.
                    writer.WriteAttributeString("viewBox", "0 0 " & widthImag & " " & heightImag)
                    writer.WriteAttributeString("xmlns", "xlink", "", "http://www.w3.org/1999/xlink")
                    writer.WriteAttributeString("xmlns", "inkscape", Nothing, "http://www.inkscape.org/namespaces/inkscape")
                    writer.WriteAttributeString("id", "svg")

                    'Funcion para poder guardar el color de las flechas
                    ColorFlechasBd(writer)

                    ' This group is closed by the first of the two closing calls at the end, so
                    ' the logo and legend are written inside it and are shifted by its translate
                    ' as well.
                    writer.WriteStartElement("g")
                    writer.WriteAttributeString("inkscape", "label", Nothing, "Esquema")
                    writer.WriteAttributeString("inkscape", "groupmode", Nothing, "layer")
                    writer.WriteAttributeString("id", "Esquema")
                    writer.WriteAttributeString("transform", "translate(" & (-minX + 15) & "," & (-maxY + 35) & ")")

                    'Extraemos la imagen como JPEG
                    If CB_Fondo.Checked Then
                        ImgFondoBd(writer)
                    End If

                    ' Each later call paints over the earlier ones, so reservoirs end up on top.
                    ' Both branches keep the same order.
                    Invoke(_safedelegate, "Inicio del proceso de escritura de los distintos elementos.", False, _numElementos, -1)
                    'Dibujamos primero los tramos del río que llevan marcador
                    EscrituraConduccion1Bd(writer)

                    EscrituraConduccion2Bd(writer)

                    EscrituraConduccion3Bd(writer)

                    ' las tomas se dibujan lo primero porque las líneas y los puntos se sobreescriben,
                    ' por lo tanto si las tomas se sobreescriben quedan anuladas y se ven muy mal.
                    EscrituraTomaBd(writer)

                    EscrituraBombeoBd(writer)

                    'Dibujamos los tramos del río que no llevan marcador
                    EscrituraRecargaBd(writer)

                    EscrituraSubcuencaBd(writer)

                    EscrituraAportacionBd(writer)

                    EscrituraRetornoBd(writer)

                    EscrituraAcuiferoBd(writer)

                    EscrituraCentralBd(writer)

                    EscrituraNudoBd(writer)

                    EscrituraDemandaBd(writer)

                    EscrituraEmbalseBd(writer)

                Else

                    ' The file is read with the ANSI code page (1252). Every comma becomes a dot,
                    ' in text content as well as in numbers, so that decimal commas parse as dots.
                    Dim archInfo As String = My.Computer.FileSystem.ReadAllText(_rutaTpa, Encoding.GetEncoding(1252))
                    archInfo = archInfo.Replace(",", ".")
                    If _lectXml.Lee(archInfo) Then

                        ' DimeCuantos answers the string "False" when it has no count. Any other
                        ' non-numeric answer makes Convert.ToInt64 throw below.
                        Dim Count As String = _lectXml.DimeCuantos("Elemento")
                        If Count.Equals("False") Then
                            Count = _numElementos
                        End If

                        Invoke(_safedelegate, "Inicio del proceso de exportación de la topología.", False, _numElementos, Convert.ToInt64(Count))

                        ' The size here and the translate below are placeholders; once the file is
                        ' saved they are replaced from the collected bounds.
                        writer.WriteAttributeString("width", 1000)
                        writer.WriteAttributeString("height", 1000)
                        writer.WriteAttributeString("xmlns", "xlink", "", "http://www.w3.org/1999/xlink")
                        writer.WriteAttributeString("xmlns", "inkscape", Nothing, "http://www.inkscape.org/namespaces/inkscape")

                        ColorFlechas(writer)

                        writer.WriteStartElement("g")
                        writer.WriteAttributeString("inkscape", "label", Nothing, "Esquema")
                        writer.WriteAttributeString("inkscape", "groupmode", Nothing, "layer")
                        writer.WriteAttributeString("id", "Esquema")
                        writer.WriteAttributeString("transform", "translate(0,0)")

                        'Extraemos la imagen como JPEG
                        If CB_Fondo.Checked Then
                            ImgFondo(writer)
                        End If

                        Invoke(_safedelegate, "Inicio del proceso de escritura de los distintos elementos.", False, _numElementos, -1)
                        'Definir los elementos.
                        'Dibujamos primero los tramos del río que llevan marcador
                        EscrituraConduccion1(writer)

                        EscrituraConduccion2(writer)

                        EscrituraConduccion3(writer)

                        ' las tomas se dibujan lo primero porque las líneas y los puntos se sobreescriben,
                        ' por lo tanto si las tomas se sobreescriben quedan anuladas y se ven muy mal.
                        EscrituraToma(writer)

                        EscrituraBombeo(writer)

                        EscrituraAportacion(writer)

                        EscrituraRetorno(writer)

                        EscrituraAcuifero(writer)

                        EscrituraCentral(writer)

                        EscrituraNudo(writer)

                        EscrituraDemanda(writer)

                        EscrituraEmbalse(writer)

                    Else

                        Invoke(_safedelegate, "Error: Se ha producido un error o no se ha podido leer el archivo de topología.", True, _numElementos, -1)
                        Return

                    End If

                End If

                If CB_Logo.Checked Then
                    Logo(writer)
                End If

                If CB_Leyenda.Checked Then
                    Leyenda(writer)
                End If

                writer.WriteEndElement()
                writer.WriteEndElement()
                writer.WriteEndDocument()

            End Using

            ' Cuando ya el archivo tiene forma definitiva se calcula el tamaño de la imagen.
            ' No hay que modificar el tamaño y demás cosas, una vez guardado el archivo.
            File.WriteAllText(nombreArchivo, Encoding.UTF8.GetString(memStream.ToArray))

        End Using

        ' The layout-file branch learns its bounds only while drawing, so the saved file is
        ' reopened and patched. Y is not negated here, unlike in the database branch. Example: X
        ' from 100 to 900 and Y from 50 to 650, without logo, give width 850, height 650 and
        ' translate(-85,-15). Min and Max throw if the drawing added no coordinates.
        If Not _isGisBd Then

            Dim minX As Double = _listX.Min
            Dim minY As Double = _listY.Min
            Dim maxX As Double = _listX.Max
            Dim maxY As Double = _listY.Max
            Dim widthImag As Double

            If CB_Logo.Checked Or CB_Leyenda.Checked Then
                widthImag = maxX - minX + 150
            Else
                widthImag = maxX - minX + 50
            End If

            Dim doc2 As New XmlDocument()
            doc2.Load(nombreArchivo)

            doc2.DocumentElement.Attributes("width").Value = widthImag
            doc2.DocumentElement.Attributes("height").Value = maxY - minY + 50
            ' Item("g") takes the first child named g, so the layer group must stay the first g
            ' directly under the root element.
            doc2.DocumentElement.Item("g").Attributes("transform").Value = "translate(" & (-minX + 15) & "," & (-minY + 35) & ")"
            doc2.Save(nombreArchivo)

        End If

        Invoke(_safedelegate, "Finalizado la escritura del archivo vectorial (.svg).", False, _numElementos, -1)
        Dim rutaAplicacion As String = My.Application.Info.DirectoryPath
        ' This changes the working directory of the whole process and is not restored afterwards.
        ' The converters get only the bare name from the text box, so they find the SVG through
        ' this directory.
        Directory.SetCurrentDirectory(_rutaEscenario)

        If CB_PDF.Checked Then
            Invoke(_safedelegate, "Guardando en PDF...", False, _numElementos, -1)
            Try
                Dim procesoPdf As New Process
                With procesoPdf.StartInfo
                    .WindowStyle = ProcessWindowStyle.Hidden
                    ' A .jar file is started through its file association, because UseShellExecute
                    ' defaults to True here. Without an association, Start throws and the catch
                    ' reports the failure. WaitForExit blocks until the conversion ends, so PNG
                    ' starts only after PDF is done, and both finish before the SVG may be
                    ' deleted.
                    .FileName = rutaAplicacion & "\svg2pdf\svg2pdf.jar"
                    .Arguments = Chr(34) & TB_NomFile.Text & Chr(34) & " pdf 1"
                End With
                procesoPdf.Start()
                procesoPdf.WaitForExit()
                Invoke(_safedelegate, "Guardado en PDF.", False, _numElementos, -1)
            Catch ex As Exception
                Invoke(_safedelegate, "No se ha podido guardar en PDF.", False, _numElementos, -1)
            End Try
        End If

        If CB_PNG.Checked Then
            Invoke(_safedelegate, "Guardando en PNG...", False, _numElementos, -1)
            Try
                Dim procesoPng As New Process
                With procesoPng.StartInfo
                    .WindowStyle = ProcessWindowStyle.Hidden
                    .FileName = rutaAplicacion & "\svg2pdf\svg2pdf.jar"
                    .Arguments = Chr(34) & TB_NomFile.Text & Chr(34) & " png " & Chr(34) & TB_ancho.Text & Chr(34)
                End With
                procesoPng.Start()
                procesoPng.WaitForExit()
                Invoke(_safedelegate, "Guardado en PNG.", False, _numElementos, -1)
            Catch ex As Exception
                Invoke(_safedelegate, "No se ha podido guardar en PNG.", False, _numElementos, -1)
            End Try
        End If

        ' Deletion must stay after the conversions, which read this file. Failures to delete are
        ' ignored.
        If CB_SVG.Checked = False Then
            Try
                File.Delete(nombreArchivo)
            Catch ex As Exception

            End Try
        Else
            ' Hidden runs never open a viewer. The paths are tried in this order and only the
            ' first one found is used; if none exists, nothing opens and no error is shown.
            If _lanzaOculto = False Then
                'SE ACONSEJA SEGUIR UN CIERTO ORDEN, PUES SE ENTIENDE QUE CHROME ESTÁ AÚN MÁS ACTUALIZADO
                If File.Exists("C:\Program Files\Google\Chrome\Application\Chrome.exe") Then
                    Process.Start("C:\Program Files\Google\Chrome\Application\Chrome.exe", Chr(34) & nombreArchivo & Chr(34))
                ElseIf File.Exists("C:\Program Files (x86)\Google\Chrome\Application\Chrome.exe") Then
                    Process.Start("C:\Program Files (x86)\Google\Chrome\Application\Chrome.exe", Chr(34) & nombreArchivo & Chr(34))
                ElseIf File.Exists("C:\Archivos de programa\Google\Chrome\Application\Chrome.exe") Then
                    Process.Start("C:\Archivos de programa\Google\Chrome\Application\Chrome.exe", Chr(34) & nombreArchivo & Chr(34))

                ElseIf File.Exists("C:\Program Files\Internet Explorer\iexplore.exe") Then
                    Process.Start("C:\Program Files\Internet Explorer\iexplore.exe", Chr(34) & nombreArchivo & Chr(34))
                ElseIf File.Exists("C:\Program Files (x86)\Internet Explorer\iexplore.exe") Then
                    Process.Start("C:\Program Files (x86)\Internet Explorer\iexplore.exe", Chr(34) & nombreArchivo & Chr(34))
                ElseIf File.Exists("C:\Program Files (x64)\Internet Explorer\iexplore.exe") Then
                    Process.Start("C:\Program Files (x64)\Internet Explorer\iexplore.exe", Chr(34) & nombreArchivo & Chr(34))
                End If
            End If
        End If
        Invoke(_safedelegate, "Proceso finalizado correctamente.", True, _numElementos, -1)

    End Sub

#End Region

End Class
