' Writes three kinds of network elements (third-type conduits, intakes and pumpings) as SVG layers
' through an XmlWriter, reading each section's XML text from _lectXml and parsing it with
' LectorComandos. Each writer opens one Inkscape layer group for a non-empty section, then one
' group per element. That group holds an optional name label and a polyline path whose colour,
' width and dash pattern depend on the element type, SalidaTopologia and the checkboxes. Every
' coordinate written is also appended to the shared _listX/_listY lists, and _numElementos
' advances once per element for progress reporting through _safedelegate. Y values are negated
' throughout, and each method closes every element it opens.
Option Strict On
Imports AquaTool.Elementos
Imports AquaTool.Coneccion
Imports AquaTool.Interfaces

Partial Public Class Main
  Inherits System.Windows.Forms.Form

#Region "Atributos"
  '##########################################################################
  '###################=======ATRIBUTOS=======################################
  '##########################################################################

#End Region

#Region "Conducciones 3"

  ''' <summary>
  ''' Emits the "Conducciones3" layer. When _verOcultas is set, it also draws a dashed black link
  ''' from each conduit to the Acuifero element whose gfCodSig equals the conduit's ConecSec1.
  ''' </summary>
  Public Sub EscrituraConduccion3(ByVal escarc As Xml.XmlWriter)

    Dim stnIcarXml As String
    Dim lc As LectorComandos
    'Conducciones 3
    stnIcarXml = _lectXml.DameValor("Conduccion3", 0)
    lc = New LectorComandos
    ' The section text is wrapped in a root tag so LectorComandos parses it as one document; each
    ' element below is wrapped the same way.
    lc.Lee("<Conduccion3>" & stnIcarXml & "</Conduccion3>")

    Dim nel As Integer = lc.DimeCuantos("Elemento")
    ' The layer group is opened only for a non-empty section. The matching close at the end uses
    ' the same nel > 0 test, so the two must stay in step or the writer's nesting breaks.
    If nel > 0 Then
      escarc.WriteStartElement("g") 'Capa
      ' Nothing as namespace makes the writer resolve the inkscape prefix from namespaces already
      ' in scope. The label and groupmode="layer" make the group show as a layer in Inkscape.
      escarc.WriteAttributeString("inkscape", "label", Nothing, "Conducciones3")
      escarc.WriteAttributeString("inkscape", "groupmode", Nothing, "layer")
      escarc.WriteAttributeString("id", "Conducciones3")
    End If
    For i As Integer = 0 To nel - 1
      ' The counter is shared with the other section writers, so it keeps climbing across sections
      ' instead of restarting here.
      _numElementos += 1
      ' Invoke runs _safedelegate on the thread that owns the form, passing the running element
      ' count.
      Invoke(_safedelegate, "", False, _numElementos, -1)
      stnIcarXml = lc.DameValor("Elemento", i)
      Dim lcTomas As New LectorComandos
      lcTomas.Lee("<Elemento>" & stnIcarXml & "</Elemento>")
      escarc.WriteStartElement("g")
      ' The index i gives each element group an id unique within this layer.
      escarc.WriteAttributeString("id", "Conduccion3_" & i)

      '<path
      'd="m 359.57991,428.13197 26.31219,0"
      'id="path3835"
      'inkscape:connector-curvature="0"
      'style="fill:none;stroke:#000000;stroke-width:2;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none;marker-start:url(#Arrow1Mend);marker-end:none" />

      Dim nPuntos As Integer = lcTomas.DimeCuantos("Punto")
      'Leo las coordenadas del contorno punto a punto
      Dim arX(nPuntos - 1) As Double
      Dim arY(nPuntos - 1) As Double
      For j As Integer = 0 To nPuntos - 1
        arX(j) = CDbl(lcTomas.DameValor("X", j))
        ' Y is negated because SVG's y axis grows downward; a stored Y of 250 is written as -250.
        ' Every point also goes into _listX/_listY, the lists shared with the other writers.
        arY(j) = -Convert.ToDouble(lcTomas.DameValor("Y", j))
        _listX.Add(arX(j))
        _listY.Add(arY(j))
      Next
      'Se determina si hay que escribir el nombre del elemento
      If (CB_NombreElementos.Checked And CB_Conduccion3.Checked) Then
        ' VerNombre is stored per element, and only the value 1 enables its label.
        If CDbl(lcTomas.DameValor("VerNombre", 0)) = 1 Then
          '<text
          '    style="font-size:10px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold"
          '    <tspan
          '      x="356.35989"
          '      y="495.83948">conducc 1</tspan>
          '  </text>
          escarc.WriteStartElement("text")
          Dim tam As Double = CDbl(lcTomas.DameValor("NombreTamanyo", 0))
          ' Font size is four times NombreTamanyo, so a size of 2.5 gives 10px.
          escarc.WriteAttributeString("style", "font-size:" & (4 * tam) & "px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
          escarc.WriteStartElement("tspan")
          Dim nombrex As Double = CDbl(lcTomas.DameValor("posX", 0))
          nombrex = nombrex + CDbl(lcTomas.DameValor("NombrePosX", 0))
          ' The label anchors at the element's posX/posY, not at its first point. Y is negated
          ' like the geometry, moved by +2, then reduced by NombrePosY; for example posY 100 and
          ' NombrePosY 5 give -100 + 2 - 5 = -103.
          Dim nombrey As Double = -CDbl(lcTomas.DameValor("posY", 0)) + 2
          nombrey = nombrey - CDbl(lcTomas.DameValor("NombrePosY", 0))
          escarc.WriteAttributeString("x", CStr(nombrex))
          escarc.WriteAttributeString("y", CStr(nombrey))
          ' The label anchor is recorded in the shared coordinate lists too, alongside the path
          ' points.
          _listX.Add(nombrex)
          _listY.Add(nombrey)
          escarc.WriteString(lcTomas.DameValor("Nombre", 0))
          escarc.WriteEndElement() 'Tspan
          escarc.WriteEndElement() 'Text
        End If
      End If

      'Disenyo signos
      escarc.WriteStartElement("path")

      ' ColorLinea -1 means the element has no colour of its own; any other value is split by RgB
      ' into three channel values.
      Dim colOR As Integer = CInt(lcTomas.DameValor("ColorLinea", 0))

      ' With SalidaTopologia on, the element colour is used, or green when it is -1. Otherwise
      ' every conduit is grey, with _colorGris used for all three channels.
      If SalidaTopologia.Checked Then

        If colOR <> -1 Then
          Dim colores As Integer() = RgB(colOR)
          ' The arrowhead marker id is built from the same three channel values as the stroke, so
          ' colour 255,0,0 gives marker Arrow_255_0_0 and the arrow matches its line.
          escarc.WriteAttributeString("style", "fill:none;stroke:rgb(" & colores(0) & "," & colores(1) & "," & colores(2) & ");stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none;" &
            "marker-end:url(#Arrow_" & colores(0) & "_" & colores(1) & "_" & colores(2) & ")")

        Else
          escarc.WriteAttributeString("style", "fill:none;stroke:#00ff00;stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none;" &
            "marker-end:url(#Arrow_0_255_0)")
        End If

      Else
        escarc.WriteAttributeString("style", "fill:none;stroke:rgb(" & _colorGris & "," & _colorGris & "," & _colorGris & ");stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none;" &
                  "marker-end:url(#Arrow_" & _colorGris & "_" & _colorGris & "_" & _colorGris & ")")
      End If
      ' SVG draws the coordinate pairs after M as straight segments, so points
      ' (0,0),(10,-5),(20,-5) become "M 0,0 10,-5 20,-5". Building starts from arX(0), so at least
      ' one Punto is required.
      Dim linea As String = "M " & arX(0) & "," & arY(0)
      For j As Integer = 1 To nPuntos - 1
        linea &= " " & arX(j) & "," & arY(j)
      Next
      escarc.WriteAttributeString("d", linea)
      escarc.WriteAttributeString("id", "path5509")
      escarc.WriteAttributeString("connector-curvature", "0")
      escarc.WriteEndElement() 'path

      ' _verOcultas adds the dashed links to connected elements. ConecSec1 holds the target's
      ' code, and -1 means no link.
      If _verOcultas Then
        '<path
        '      style="fill:none;stroke:#000000;stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:1,0.5,0.25,0.5;marker-end:url(#Arrow_0_0_0)"
        '      d="m 141.81586,333.05444 28.25,86.00001"
        '      id="path5587"
        '      inkscape:connector-curvature="0" />

        Dim conecaguas As Integer = CInt(lcTomas.DameValor("ConecSec1", 0))
        If conecaguas <> -1 Then
          ' The Acuifero section is read and parsed again for each connected conduit.
          Dim stnIcarAcuXml As String = _lectXml.DameValor("Acuifero", 0)
          Dim lcAcu As New LectorComandos
          lcAcu.Lee("<Acuifero>" & stnIcarAcuXml & "</Acuifero>")
          Dim numacue As Integer = lcAcu.DimeCuantos("Elemento")
          ' Every Acuifero element whose gfCodSig matches gets its own link path; the loop does
          ' not stop after the first match.
          For k As Integer = 0 To numacue - 1
            Dim codigo As Integer = CInt(lcAcu.DameValor("gfCodSig", k))
            If conecaguas = codigo Then
              Dim Xi As Double
              Dim Yi As Double
              ' With more than two points the link starts at the second point; with two it starts
              ' at the midpoint of the single segment. Both branches read arX(1), so a connected
              ' conduit needs at least two points.
              If nPuntos > 2 Then
                linea = "M "
                linea &= arX(1) & "," & arY(1) & " "
                ' The target is the aquifer position shifted +1 in X and, after negation, -1 in Y.
                Xi = CDbl(lcAcu.DameValor("posX", k)) + 1
                Yi = -CDbl(lcAcu.DameValor("posY", k)) - 1
                ' In this branch the start point is already in linea before Reducc2 runs. Only the
                ' values Reducc2 leaves in Xi and Yi reach the string.
                Reducc2(arX(1), Xi, arY(1), Yi, 7)
                linea &= Xi & "," & Yi
                _listX.Add(Xi)
                _listY.Add(Yi)
              Else
                linea = "M "
                ' Midpoint example: points (0,0) and (10,-20) give Xi 5 and Yi -10.
                Xi = arX(0) + (arX(1) - arX(0)) / 2
                Yi = arY(0) + (arY(1) - arY(0)) / 2
                Dim Xf As Double = CDbl(lcAcu.DameValor("posX", k)) + 1
                Dim Yf As Double = -CDbl(lcAcu.DameValor("posY", k)) - 1
                ' Here both start and end are appended after Reducc2, so whatever it leaves in
                ' either pair ends up in the path.
                Reducc2(Xi, Xf, Yi, Yf, 7)

                linea &= Xi & "," & Yi & " "
                linea &= Xf & "," & Yf
                ' Only the link's end point is recorded in the shared lists here.
                _listX.Add(Xf)
                _listY.Add(Yf)
              End If
              escarc.WriteStartElement("path")
              ' Hidden links are black with a dash-dot pattern and an Arrow_0_0_0 marker, whatever
              ' the element colour or SalidaTopologia.
              escarc.WriteAttributeString("style", "fill:none;stroke:#000000;stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:1,0.5,0.25,0.5;" &
                "marker-end:url(#Arrow_0_0_0)")
              escarc.WriteAttributeString("d", linea)
              escarc.WriteAttributeString("id", "path5587")
              escarc.WriteAttributeString("connector-curvature", "0")
              escarc.WriteEndElement() 'path
            End If
          Next
        End If
      End If

      ' Closes this element's group. Every element opened inside it is already closed, so each
      ' iteration leaves the writer back at layer level.
      escarc.WriteEndElement() 'g
    Next
    If nel > 0 Then
      escarc.WriteEndElement() 'capa  g
    End If

  End Sub

#End Region

#Region "Tomas"

  ''' <summary>
  ''' Emits the "Tomas" layer with the same structure as the conduit writer, but with 3,1 dashed
  ''' strokes and black as the default colour. Its hidden links go to matching elements of the
  ''' Retorno section.
  ''' </summary>
  Public Sub EscrituraToma(ByVal escarc As Xml.XmlWriter)

    Dim stnIcarXml As String
    Dim lc As LectorComandos
    'Tomas
    stnIcarXml = _lectXml.DameValor("Toma", 0)
    lc = New LectorComandos
    lc.Lee("<Toma>" & stnIcarXml & "</Toma>")

    Dim nel As Integer = lc.DimeCuantos("Elemento")
    If nel > 0 Then
      escarc.WriteStartElement("g") 'Capa
      escarc.WriteAttributeString("inkscape", "label", Nothing, "Tomas")
      escarc.WriteAttributeString("inkscape", "groupmode", Nothing, "layer")
      escarc.WriteAttributeString("id", "Tomas")
    End If
    For i As Integer = 0 To nel - 1
      _numElementos += 1
      Invoke(_safedelegate, "", False, _numElementos, -1)
      stnIcarXml = lc.DameValor("Elemento", i)
      Dim lcTomas As New LectorComandos
      lcTomas.Lee("<Elemento>" & stnIcarXml & "</Elemento>")
      escarc.WriteStartElement("g")
      ' Ids here are "Toma0", "Toma1" and so on, with no underscore.
      escarc.WriteAttributeString("id", "Toma" & i)

      '<path
      'd="m 359.57991,428.13197 26.31219,0"
      'id="path3835"
      'inkscape:connector-curvature="0"
      'style="fill:none;stroke:#000000;stroke-width:2;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none;marker-start:url(#Arrow1Mend);marker-end:none" />

      Dim nPuntos As Integer = lcTomas.DimeCuantos("Punto")
      'Leo las coordenadas del contorno punto a punto
      Dim arX(nPuntos - 1) As Double
      Dim arY(nPuntos - 1) As Double
      For j As Integer = 0 To nPuntos - 1
        arX(j) = CDbl(lcTomas.DameValor("X", j))
        arY(j) = -Convert.ToDouble(lcTomas.DameValor("Y", j))
        _listX.Add(arX(j))
        _listY.Add(arY(j))
      Next
      'Se determina si hay que escribir el nombre del elemento
      If (CB_NombreElementos.Checked And CB_Toma.Checked) Then
        If CDbl(lcTomas.DameValor("VerNombre", 0)) = 1 Then
          '<text
          '    style="font-size:10px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold"
          '    <tspan
          '      x="356.35989"
          '      y="495.83948">conducc 1</tspan>
          '  </text>
          escarc.WriteStartElement("text")
          Dim tam As Double = CDbl(lcTomas.DameValor("NombreTamanyo", 0))
          escarc.WriteAttributeString("style", "font-size:" & (4 * tam) & "px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
          escarc.WriteStartElement("tspan")
          Dim nombrex As Double = CDbl(lcTomas.DameValor("posX", 0))
          nombrex = nombrex + CDbl(lcTomas.DameValor("NombrePosX", 0))
          Dim nombrey As Double = -CDbl(lcTomas.DameValor("posY", 0)) + 2
          nombrey = nombrey - CDbl(lcTomas.DameValor("NombrePosY", 0))
          escarc.WriteAttributeString("x", CStr(nombrex))
          escarc.WriteAttributeString("y", CStr(nombrey))
          _listX.Add(nombrex)
          _listY.Add(nombrey)
          escarc.WriteString(lcTomas.DameValor("Nombre", 0))
          escarc.WriteEndElement() 'Tspan
          escarc.WriteEndElement() 'Text
        End If
      End If

      'Disenyo signos
      escarc.WriteStartElement("path")

      Dim colOR As Integer = CInt(lcTomas.DameValor("ColorLinea", 0))

      ' The colour choice mirrors the conduit writer: the element colour, black for -1, or grey
      ' when SalidaTopologia is off. All three use the 3,1 dash pattern.
      If SalidaTopologia.Checked Then

        If colOR <> -1 Then
          Dim colores As Integer() = RgB(colOR)
          escarc.WriteAttributeString("style", "fill:none;stroke:rgb(" & colores(0) & "," & colores(1) & "," & colores(2) & ");stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:3,1;marker-end:url(#Arrow_" & colores(0) & "_" & colores(1) & "_" & colores(2) & ")")
        Else
          escarc.WriteAttributeString("style", "fill:none;stroke:#000000;stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:3,1;marker-end:url(#Arrow_0_0_0)")

        End If

      Else
        escarc.WriteAttributeString("style", "fill:none;stroke:rgb(" & _colorGris & "," & _colorGris & "," & _colorGris & ");stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:3,1;marker-end:url(#Arrow_" & _colorGris & "_" & _colorGris & "_" & _colorGris & ")")
      End If
      Dim linea As String = "M " & arX(0) & "," & arY(0)
      For j As Integer = 1 To nPuntos - 1
        linea &= " " & arX(j) & "," & arY(j)
      Next
      escarc.WriteAttributeString("d", linea)
      escarc.WriteAttributeString("id", "path5509")
      escarc.WriteAttributeString("connector-curvature", "0")
      escarc.WriteEndElement() 'path

      If _verOcultas Then
        '<path
        '      style="fill:none;stroke:#000000;stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:1,0.5,0.25,0.5;marker-end:url(#Arrow_0_0_0)"
        '      d="m 141.81586,333.05444 28.25,86.00001"
        '      id="path5587"
        '      inkscape:connector-curvature="0" />

        Dim conecaguas As Integer = CInt(lcTomas.DameValor("ConecSec1", 0))
        If conecaguas <> -1 Then
          ' Links from intakes look up the Retorno section rather than Acuifero, re-read for each
          ' connected intake.
          Dim stnIcarAcuXml As String = _lectXml.DameValor("Retorno", 0)
          Dim lcAcu As New LectorComandos

          lcAcu.Lee("<Retorno>" & stnIcarAcuXml & "</Retorno>")
          Dim numacue As Integer = lcAcu.DimeCuantos("Elemento")
          For k As Integer = 0 To numacue - 1
            Dim codigo As Integer = CInt(lcAcu.DameValor("gfCodSig", k))
            If conecaguas = codigo Then
              ' The start point is chosen as in the conduit writer: the second point, or the first
              ' segment's midpoint when there are only two points.
              If nPuntos > 2 Then
                linea = "M "
                linea &= arX(1) & "," & arY(1) & " "
              Else
                linea = "M "
                linea &= (arX(0) + (arX(1) - arX(0)) / 2) & "," & (arY(0) + (arY(1) - arY(0)) / 2) & " "
              End If

              ' Unlike the conduit links, the end point is the plain Retorno position with Y
              ' negated, with no offset and no Reducc2 step.
              Dim Xf As Double = CDbl(lcAcu.DameValor("posX", k))
              Dim Yf As Double = -CDbl(lcAcu.DameValor("posY", k))
              linea &= Xf & "," & Yf
              _listX.Add(Xf)
              _listY.Add(Yf)
              'Disenyo signos
              escarc.WriteStartElement("path")

              ' The link reuses the intake's own colour, or black for -1, with a 4,1,0.5,1 dash
              ' pattern. SalidaTopologia is not consulted here, so links keep their colour even
              ' when the main path is grey.
              If colOR <> -1 Then
                Dim colores As Integer() = RgB(colOR)
                escarc.WriteAttributeString("style", "fill:none;stroke:rgb(" & colores(0) & "," & colores(1) & "," & colores(2) & ");stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:4, 1, 0.5, 1;marker-end:url(#Arrow_" & colores(0) & "_" & colores(1) & "_" & colores(2) & ")")
              Else
                escarc.WriteAttributeString("style", "fill:none;stroke:#000000;stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:4, 1, 0.5, 1;marker-end:url(#Arrow_0_0_0)")

              End If

              escarc.WriteAttributeString("d", linea)
              escarc.WriteAttributeString("id", "path5587")
              escarc.WriteAttributeString("connector-curvature", "0")
              escarc.WriteEndElement() 'path
            End If
          Next
        End If
      End If

      escarc.WriteEndElement() 'g
    Next
    If nel > 0 Then
      escarc.WriteEndElement() 'capa  g
    End If

  End Sub

#End Region

#Region "Bombeos"

  ''' <summary>
  ''' Emits the "Bombeos" layer using the same reading and label logic. It has no hidden-link step
  ''' and uses a thicker 0.8 stroke with long dashes.
  ''' </summary>
  Public Sub EscrituraBombeo(ByVal escarc As Xml.XmlWriter)

    Dim stnIcarXml As String
    Dim lc As LectorComandos
    'Bombeos
    stnIcarXml = _lectXml.DameValor("Bombeo", 0)
    lc = New LectorComandos
    lc.Lee("<Bombeo>" & stnIcarXml & "</Bombeo>")

    Dim nel As Integer = lc.DimeCuantos("Elemento")
    If nel > 0 Then
      escarc.WriteStartElement("g") 'Capa
      escarc.WriteAttributeString("inkscape", "label", Nothing, "Bombeos")
      escarc.WriteAttributeString("inkscape", "groupmode", Nothing, "layer")
      escarc.WriteAttributeString("id", "Bombeos")
    End If
    For i As Integer = 0 To nel - 1
      _numElementos += 1
      Invoke(_safedelegate, "", False, _numElementos, -1)
      stnIcarXml = lc.DameValor("Elemento", i)
      Dim lcTomas As New LectorComandos
      lcTomas.Lee("<Elemento>" & stnIcarXml & "</Elemento>")
      escarc.WriteStartElement("g")
      escarc.WriteAttributeString("id", "Bombeo" & i)

      '<path
      'd="m 359.57991,428.13197 26.31219,0"
      'id="path3835"
      'inkscape:connector-curvature="0"
      'style="fill:none;stroke:#000000;stroke-width:2;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:none;marker-start:url(#Arrow1Mend);marker-end:none" />

      Dim nPuntos As Integer = lcTomas.DimeCuantos("Punto")
      'Leo las coordenadas del contorno punto a punto
      Dim arX(nPuntos - 1) As Double
      Dim arY(nPuntos - 1) As Double
      For j As Integer = 0 To nPuntos - 1
        arX(j) = CDbl(lcTomas.DameValor("X", j))
        arY(j) = -Convert.ToDouble(lcTomas.DameValor("Y", j))
        _listX.Add(arX(j))
        _listY.Add(arY(j))
      Next
      'Se determina si hay que escribir el nombre del elemento
      If (CB_NombreElementos.Checked And CB_Bombeo.Checked) Then
        If CDbl(lcTomas.DameValor("VerNombre", 0)) = 1 Then
          '<text
          '    style="font-size:10px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold"
          '    <tspan
          '      x="356.35989"
          '      y="495.83948">conducc 1</tspan>
          '  </text>
          escarc.WriteStartElement("text")
          Dim tam As Double = CDbl(lcTomas.DameValor("NombreTamanyo", 0))
          escarc.WriteAttributeString("style", "font-size:" & (4 * tam) & "px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
          escarc.WriteStartElement("tspan")
          Dim nombrex As Double = CDbl(lcTomas.DameValor("posX", 0))
          nombrex = nombrex + CDbl(lcTomas.DameValor("NombrePosX", 0))
          Dim nombrey As Double = -CDbl(lcTomas.DameValor("posY", 0)) + 2
          nombrey = nombrey - CDbl(lcTomas.DameValor("NombrePosY", 0))
          escarc.WriteAttributeString("x", CStr(nombrex))
          escarc.WriteAttributeString("y", CStr(nombrey))
          _listX.Add(nombrex)
          _listY.Add(nombrey)
          escarc.WriteString(lcTomas.DameValor("Nombre", 0))
          escarc.WriteEndElement() 'Tspan
          escarc.WriteEndElement() 'Text
        End If
      End If

      'Disenyo signos
      escarc.WriteStartElement("path")

      Dim colOR As Integer = CInt(lcTomas.DameValor("ColorLinea", 0))

      If SalidaTopologia.Checked Then

        If colOR <> -1 Then
          Dim colores As Integer() = RgB(colOR)
          ' The marker id again repeats the stroke's three channels so arrow and line share a
          ' colour.
          escarc.WriteAttributeString("style", "fill:none;stroke:rgb(" & colores(0) & "," & colores(1) & "," & colores(2) & ");stroke-width:0.8;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:9.6, 0.8;marker-end:url(#Arrow_" & colores(0) & "_" & colores(1) & "_" & colores(2) & ")")
        Else
          ' The default navy stroke #000080 pairs with marker Arrow_0_0_128, the same colour
          ' written as decimal channels.
          escarc.WriteAttributeString("style", "fill:none;stroke:#000080;stroke-width:0.8;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:9.6, 0.8;marker-end:url(#Arrow_0_0_128)")

        End If

      Else
        ' Grey mode keeps the 0.8 width and 9.6,0.8 dash pattern; only the colour changes.
        escarc.WriteAttributeString("style", "fill:none;stroke:rgb(" & _colorGris & "," & _colorGris & "," & _colorGris & ");stroke-width:0.8;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:9.6, 0.8;marker-end:url(#Arrow_" & _colorGris & "_" & _colorGris & "_" & _colorGris & ")")

      End If
      Dim linea As String = "M " & arX(0) & "," & arY(0)
      For j As Integer = 1 To nPuntos - 1
        linea &= " " & arX(j) & "," & arY(j)
      Next
      escarc.WriteAttributeString("d", linea)
      escarc.WriteAttributeString("id", "path5509")
      escarc.WriteAttributeString("connector-curvature", "0")
      escarc.WriteEndElement() 'path

      ' Closes the element group; the layer itself closes after the loop under the same nel > 0
      ' test that opened it.
      escarc.WriteEndElement() 'g
    Next
    If nel > 0 Then
      escarc.WriteEndElement() 'capa  g
    End If

  End Sub

  ''' <summary>
  ''' Writes the same layer opening as the inline blocks in the writers above, labelled and
  ''' identified by nombreCapa. The caller must close it with WriteEndElement.
  ''' </summary>
  Private Shared Sub StartCapa(ByVal sw As Xml.XmlWriter, ByVal nombreCapa As String)
    sw.WriteStartElement("g")
    sw.WriteAttributeString("inkscape", "label", Nothing, nombreCapa)
    sw.WriteAttributeString("inkscape", "groupmode", Nothing, "layer")
    sw.WriteAttributeString("id", nombreCapa)
  End Sub

#End Region

End Class
