' Shows a network of elements in an embedded web page, building one marker per element from the
' element list and the GIS element and point tables and handing the markers to the Bound object,
' which the page script reaches as its scripting object. Bound raises events when the page asks to
' create, select, edit, delete or move an element; the handlers here write the matching GIS rows
' and re-raise them as the viewer's events. Any assignment to ListaElementos rebuilds every marker
' through AbrirArchivo. The CargarElementos flag decides whether that rebuild also tells Bound to
' reload everything, or only refreshes the array so that a single element can be added or removed.
Imports System.Runtime.InteropServices
Imports System.Reflection
Imports System.Data
Imports AquaTool.Interfaces
Imports Ver = AquaTool
Imports AquaTool.Elementos
Imports System.IO
Imports Newtonsoft.Json

Public Class VisorSVG
    Implements IVisor

    Public Property Esquema Implements IVisor.Esquema

    ''' <summary>
    ''' Created with this viewer, and set as the browser's ObjectForScripting in the constructor so
    ''' the page script can call it; the constructor handles its events.
    ''' </summary>
    Public Bound As New BoundIESVG(Me)
    ''' <summary>
    ''' The markers built by the last AbrirArchivo that found a non-empty element list.
    ''' ActualizarElementoModificado builds its marker separately and does not update this list.
    ''' </summary>
    Public Markers As Ienumerable(Of Marker)
    ''' <summary>
    ''' One-shot flag. When False, the next AbrirArchivo refreshes Bound.elementos without calling
    ''' Bound.CargaElementos, then sets the flag back to True.
    ''' </summary>
    Dim CargarElementos As Boolean = True

    Public Event EditarElemento(ByVal CodElemento As Integer, ByVal Tooltip As String, ByVal PrimerDato As Integer) Implements IVisor.EditarElemento

    Public Event NuevoElemento(Origen As IVisor, TipoElemento As AQTData.Data.TipoElemento, CodElemento As Integer, NombreElemento As String, _
          ByVal NudoOrigen As Integer, ByVal NudoDestino As Integer, NumUser As Integer) Implements IVisor.NuevoElemento
    Public Event PeticionBorrado(Origen As IVisor, CodElemento As Integer, tipoElemento As Integer) Implements IVisor.PeticionBorrado
    Public Event CerrandoForm() Implements IVisor.CerrandoForm
    Public Event AdjuntarArchivo(CodElemento As Integer, FileName As String) Implements IVisor.AdjuntarArchivo
    Public Event AdjuntarVer(CodElemento As Integer) Implements IVisor.AdjuntarVer
    Public Event Progreso(Valor As Integer, Maximo As Integer) Implements IVisor.Progreso
    Public Event ElementoSeleccionado(Origen As IVisor, CodElemento As Integer, Tooltip As String, PrimerDato As Integer) Implements IVisor.ElementoSeleccionado
    Public Event ElementoModificado(Origen As IVisor, codElemento As Integer) Implements AquaTool.Interfaces.IVisor.ElementoModificado

    Public Sub New()
        InitializeComponent()
        WebBrowser1.Navigate(Path.Combine(My.Application.Info.DirectoryPath, "visorSVG.html"))
        WebBrowser1.ObjectForScripting = Bound
        AddHandler Bound.NuevoElemento, AddressOf Bound_NuevoElemento
        AddHandler Bound.ElementoSeleccionado, Sub(CodElemento As Integer) RaiseEvent ElementoSeleccionado(Me, CodElemento, "", 0)
        AddHandler Bound.EditarElemento, Sub(CodElemento As Integer) RaiseEvent EditarElemento(CodElemento, "", 1)
        ' Resultado is ByRef, so Bound can read back whether the user confirmed the deletion.
        AddHandler Bound.EliminarElemento, Sub(CodElemento As Integer, TipoElemento As AQTData.Data.TipoElemento, ByRef Resultado As Boolean) Resultado = EliminarElemento(CodElemento, TipoElemento)
        AddHandler Bound.ConexionMovida, AddressOf ConexionModificada
        AddHandler Bound.ElementoMovido, AddressOf ElemMovido
    End Sub

    Dim _ListaElementos As Diccionario(Of Integer, IElemento)
    ''' <summary>
    ''' Assigning this property, even the same dictionary again, calls AbrirArchivo and rebuilds all
    ''' markers. BorrarElemento and ElementoAdded rely on this.
    ''' </summary>
    Public Property ListaElementos() As Diccionario(Of Integer, IElemento) Implements IVisor.ListaElementos
        Set(ByVal value As Diccionario(Of Integer, IElemento))
            _ListaElementos = value
            AbrirArchivo("")
        End Set
        Get
            Return _ListaElementos
        End Get
    End Property
    Public Property AqtData As AQTData.Data
    Dim _Main As Object
    Public Property Main() As Object Implements IVisor.Main
        Set(ByVal value As Object)
            _Main = value
            ' Late-bound: whatever object is assigned must expose an aqtdata member. This is the
            ' only place AqtData is set from Main.
            AqtData = _Main.aqtdata
        End Set
        Get
            Return _Main
        End Get
    End Property
    Public Property NombreElemento() As String Implements IVisor.NombreElemento

    Public Sub Repintar() Implements IVisor.Repintar
    End Sub

    Public Sub AbrirArchivo(ByVal NombreArchivo As String) Implements IVisor.AbrirArchivo

        ' With an empty element list nothing is rebuilt, and Markers and Bound.elementos keep
        ' their previous contents.
        If _ListaElementos.Count > 0 AndAlso Not Bound Is Nothing Then
            Dim gis = AqtData.DameGis_Elementos.ToList
            Dim punt = AqtData.DameGis_Puntos.ToList
            ' An inner join, so an element with no GIS row gets no marker and is not drawn.
            ' Colours are stored as ARGB integers and become HTML strings; for example -65536
            ' (0xFFFF0000) becomes "#FF0000", and the alpha channel is lost.
            Markers = (From elem In _ListaElementos.Values _
                      Join ele In gis _
                      On elem.CodElemento Equals ele.CodElemento _
                      Select New Marker With {.CodElemento = elem.CodElemento, _
                        .CodTipoElemento = elem.CodTipoElemento, _
                        .Nombre = elem.Nombre, _
                        .NudoDestino = elem.NudoDestino, _
                        .NudoOrigen = elem.NudoOrigen, _
                        .NumUser = elem.NumUser, _
                        .Color = ColorTranslator.ToHtml(Color.FromArgb(ele.Color)),
                                    .ColorLinea = ColorTranslator.ToHtml(Color.FromArgb(ele.ColorLinea)),
                                            .ConecSec1 = ele.ConecSec1, _
                                        .ConecSec2 = ele.ConecSec2, _
                        .EtiquetaMovida = ele.EtiquetaMovida, _
                        .NombrePosX = ele.NombrePosX, _
                        .NombrePosY = ele.NombrePosY, _
                        .NombreTamanyo = ele.NombreTamanyo, _
                        .NomTamRelativo = ele.NomTamRelativo, _
                        .Tamanyo = ele.Tamanyo, _
                        .TextoGiro = ele.TextoGiro, _
                        .VerNombre = ele.VerNombre, _
                        .X = ele.X, _
                        .Y = ele.Y, _
                        .location = New LatLng(ele.X, ele.Y)}).ToList

            ' Groups all stored points by element, so each marker can collect its own vertices.
            Dim puntos = (From p In punt _
                    Group p By p.CodElemento _
                    Into e = Group _
                    Select CodElemento, e)

            For Each inf In puntos
                ' An element code in the points table with no marker yields Nothing and is
                ' skipped.
                Dim mar As Marker = (From m In Markers _
                                    Where m.CodElemento = inf.CodElemento).FirstOrDefault

                If Not mar Is Nothing Then
                    ' Sorting by Trazado and then Orden puts each path's points in drawing order.
                    ' Points with a Trazado other than 1 or 2 are ignored.
                    For Each elem In inf.e.OrderBy(Function(o) o.Trazado).ThenBy(Function(o) o.Orden)
                        If elem.Trazado = 1 Then
                            mar.Vertices.Add(New LatLng(elem.XNull, elem.YNull))
                        ElseIf elem.Trazado = 2 Then
                            mar.Vertices2.Add(New LatLng(elem.XNull, elem.YNull))
                        End If
                    Next
                    ' M1 and M2 are the vertex lists as space-separated ToXY strings. A path with
                    ' no points gives an empty string.
                    mar.M1 = String.Join(" ", (From o In mar.Vertices Select o.ToXY))
                    mar.M2 = String.Join(" ", (From o In mar.Vertices2 Select o.ToXY))

                End If
            Next

            ' Replaces the whole array that Bound holds; the reload, or a later lookup by
            ' ElementoAdded, reads from it.
            Bound.elementos = Markers.ToArray
            If CargarElementos Then
                Bound.CargaElementos()
            Else
                CargarElementos = True
            End If

        End If

    End Sub

    Public Sub GuardarArchivo() Implements IVisor.GuardarArchivo
    End Sub

    Public Sub BorrarElemento(CodElemento As Integer) Implements IVisor.BorrarElemento
        ' Clearing the flag refreshes Bound.elementos without a full page reload, so only the one
        ' element is removed from the drawing.
        CargarElementos = False
        ListaElementos = _ListaElementos
        Bound.EliminaElemento(CodElemento)
    End Sub

    Public Sub SeleccionarCentrar(CodElemento As Long) Implements IVisor.SeleccionarCentrar
        Bound.SeleccionarCentrar(CodElemento)
    End Sub

    Public Sub ElementoAdded(TipoElemento As AQTData.Data.TipoElemento, CodElemento As Integer) Implements IVisor.ElementoAdded
        ' Refreshes the marker array without reloading the page, then draws only the new element.
        ' If the new element has no GIS row yet, it has no marker and nothing is drawn.
        CargarElementos = False
        ListaElementos = _ListaElementos
        Dim mar = (From m As Marker In Bound.elementos _
                  Where m.CodElemento = CodElemento)
        If Not mar Is Nothing And mar.Count > 0 Then
            Bound.CreaElemento(mar.First)
        End If
    End Sub

    Public Sub ActualizarElementoModificado(codElemento As Integer) Implements IVisor.ActualizarElementoModificado
        ' Erases the drawn element first, so the marker created at the end replaces it rather than
        ' duplicating it.
        Bound.EliminaElemento(codElemento)
        Dim elem = _ListaElementos.Item(codElemento)
        Dim gis = AqtData.DameGis_Elemento(codElemento)(0)
        Dim puntos = AqtData.DameGis_PuntosElemento(codElemento)
        ' Uses the same field mapping as AbrirArchivo, but reads only this element's GIS row and
        ' points. Only the first GIS row returned is used.
        Dim Marker As New Marker With {.CodElemento = elem.CodElemento, _
                                        .CodTipoElemento = elem.CodTipoElemento, _
                                        .Nombre = elem.Nombre, _
                                        .NudoDestino = elem.NudoDestino, _
                                        .NudoOrigen = elem.NudoOrigen, _
                                        .NumUser = elem.NumUser, _
                                        .Color = ColorTranslator.ToHtml(Color.FromArgb(gis.Color)), _
                                        .ColorLinea = ColorTranslator.ToHtml(Color.FromArgb(gis.ColorLinea)), _
                                        .ConecSec1 = gis.ConecSec1, _
                                        .ConecSec2 = gis.ConecSec2, _
                                        .EtiquetaMovida = gis.EtiquetaMovida, _
                                        .NombrePosX = gis.NombrePosX, _
                                        .NombrePosY = gis.NombrePosY, _
                                        .NombreTamanyo = gis.NombreTamanyo, _
                                        .NomTamRelativo = gis.NomTamRelativo, _
                                        .Tamanyo = gis.Tamanyo, _
                                        .TextoGiro = gis.TextoGiro, _
                                        .VerNombre = gis.VerNombre, _
                                        .X = gis.X, _
                                        .Y = gis.Y, _
                                        .location = New LatLng(gis.X, gis.Y)}

        ' The same ordering as in AbrirArchivo: path 1 before path 2, each path in Orden sequence.
        For Each pto In From o In puntos Order By o.Trazado Ascending, o.Orden Ascending
            If pto.Trazado = 1 Then
                Marker.Vertices.Add(New LatLng(pto.XNull, pto.YNull))
            ElseIf pto.Trazado = 2 Then
                Marker.Vertices2.Add(New LatLng(pto.XNull, pto.YNull))
            End If
        Next
        Marker.M1 = String.Join(" ", (From o In Marker.Vertices Select o.ToXY))
        Marker.M2 = String.Join(" ", (From o In Marker.Vertices2 Select o.ToXY))
        Bound.CreaElemento(Marker)
    End Sub

    Public Function DameImage() As Image Implements IVisor.DameImage
        Return Nothing
    End Function

    Private Sub InsertarGIS_Elemento(ByVal CodElemento As Integer, ByVal XPos As Decimal, ByVal YPos As Decimal)
        ' Inserts a GIS row at the given position, with fixed values for every other column; these
        ' also replace any earlier styling for the element.
        AqtData.NewGis_ElementosRow(CodElemento, XPos, YPos, 5, 4, -1, 0.0, 1.0, _
                                    1, True, -1, False, -1, -1, 0)
        ' Sets SinCambios to False once the row is added.
        AqtData.SinCambios = False
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Bound.CargaElementos()
    End Sub

    Private Sub Bound_NuevoElemento(TipoElemento As AQTData.Data.TipoElemento, CodElemento As Integer, NombreElemento As String, _
        ByVal NudoOrigen As Integer, ByVal NudoDestino As Integer, NumUser As Integer, posicion As String)
        Select Case TipoElemento
            Case Global.AQTData.Data.TipoElemento.Pozo, Global.AQTData.Data.TipoElemento.Registro, Global.AQTData.Data.TipoElemento.DEAcumulacion, Global.AQTData.Data.TipoElemento.CasaBomba
                ' posicion is JSON from the page that holds the element's X and Y and, for linear
                ' types, its paths.
                Dim pos = JsonConvert.DeserializeObject(Of DatosPosicion)(posicion)
                InsertarGIS_Elemento(CodElemento, pos.X, pos.Y)

            Case Global.AQTData.Data.TipoElemento.Arqueta, Global.AQTData.Data.TipoElemento.Bifurcacion, Global.AQTData.Data.TipoElemento.Cambio_Diametro, Global.AQTData.Data.TipoElemento.Valvula
                Dim pos = JsonConvert.DeserializeObject(Of DatosPosicion)(posicion)
                InsertarGIS_Elemento(CodElemento, pos.X, pos.Y)
                ' Path holds "x,y" pairs separated by single spaces, and each pair becomes a
                ' Trazado 1 point whose index is its Orden. Y is negated, so "10,20 30,40" gives
                ' (10,-20) with Orden 0 and (30,-40) with Orden 1. Val reads only a leading
                ' number, so a malformed value gives 0.
                Dim v = pos.Path.Split(" "c)
                For i = 0 To v.Length - 1
                    Dim p = v(i).Split(","c)
                    AqtData.NewGis_PuntosRow(CodElemento, Val(p(0)), -Val(p(1)), i, 1)
                Next

            Case Global.AQTData.Data.TipoElemento.Punto
                Dim pos = JsonConvert.DeserializeObject(Of DatosPosicion)(posicion)
                InsertarGIS_Elemento(CodElemento, pos.X, pos.Y)
                Dim v = pos.Path.Split(" "c)
                For i = 0 To v.Length - 1
                    Dim p = v(i).Split(","c)
                    AqtData.NewGis_PuntosRow(CodElemento, Val(p(0)), -Val(p(1)), i, 1)
                Next
                ' A Punto element also has a second path, stored with Trazado 2. Its Orden
                ' numbering starts again at 0.
                v = pos.Path2.Split(" "c)
                For i = 0 To v.Length - 1
                    Dim p = v(i).Split(","c)
                    AqtData.NewGis_PuntosRow(CodElemento, Val(p(0)), -Val(p(1)), i, 2)
                Next

        End Select
        ' Raised for every type, including those in no Case above, which get no GIS rows.
        ' Main.RelSecundarias is late-bound.
        RaiseEvent NuevoElemento(Me, TipoElemento, CodElemento, NombreElemento, NudoOrigen, NudoDestino, NumUser)
        Main.RelSecundarias(-1)
    End Sub


    Private Function EliminarElemento(ByVal codElemento As Integer, ByVal tipoElemento As AQTData.Data.TipoElemento) As Boolean
        ' Connection rules: Cambio_Diametro is blocked only when it has a destination node. Pozo,
        ' Registro and Punto are never blocked. Every other type is blocked if it has either node.
        Select Case tipoElemento
            Case Global.AQTData.Data.TipoElemento.Cambio_Diametro
                If Me.Main.AqtData.DameNudoDestino(codElemento) > 0 Then
                    MsgBox("Imposible eliminar elemento conectado", MsgBoxStyle.Exclamation)
                    Return False
                End If
            Case Global.AQTData.Data.TipoElemento.Pozo, Global.AQTData.Data.TipoElemento.Registro, Global.AQTData.Data.TipoElemento.Punto
            Case Else
                If Me.Main.AqtData.DameNudoOrigen(codElemento) > 0 Or Me.Main.AqtData.DameNudoDestino(codElemento) > 0 Then
                    MsgBox("Imposible eliminar elemento conectado", MsgBoxStyle.Exclamation)
                    Return False
                End If
        End Select

        ' DefaultButton2 makes No the default, so pressing Enter does not delete.
        Select Case MsgBox("¿Está seguro que desea eliminar el elemento?", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Question)
            Case MsgBoxResult.Yes
                ' Invoke runs the table deletion and the PeticionBorrado event on the control's UI
                ' thread, because this code runs from a page callback. The method returns True
                ' only after that delegate has finished.
                Me.Invoke(New MethodInvoker(Sub()
                                                Me.AqtData.SinCambios = False
                                                Me.AqtData.BorrarGIS_ElementosByCodElem(codElemento)
                                                Me.AqtData.BorrarGIS_PuntosByCodElem(codElemento)
                                                RaiseEvent PeticionBorrado(Me, codElemento, tipoElemento)
                                            End Sub))
                Return True
            Case Else
                Return False
        End Select

    End Function

    Private Sub ConexionModificada(CodElem As Integer, posicion As String)
    End Sub

    ''' <summary>
    ''' Returns the point on the segment from pA toward pB at distance tam*5 from pA. For pA (0,0),
    ''' pB (30,40) and tam 1, the distance is 5 and escalar is 50, so X = 30*5/50 = 3 and Y =
    ''' 3*40/30 = 4, giving (3,4). If the points coincide, pA is returned.
    ''' </summary>
    Function PtoContorno(pA As PointF, pB As PointF, tam As Integer) As PointF
        'Este procedimiento determina la coord. del extremo final del elemento dirigido
        'acortando su longitud para que se pueda visualizar la punta correctamente.
        'Variables de paso
        Dim dx As Single
        Dim dy As Single
        Dim pc As New PointF

        tam = tam * 5

        'Obtenemos las componentes vectoriales del elemento
        dx = pB.X - pA.X
        dy = pB.Y - pA.Y

        'Obtenemos el valor escalar de las componentes
        Dim escalar As Double

        escalar = Math.Sqrt(dx ^ 2 + dy ^ 2)

        If escalar = 0 Then
            pc.X = pA.X
            pc.Y = pA.Y
        ElseIf pA.X = pB.X Then
            pc.X = pA.X
            pc.Y = pA.Y + tam * Math.Sign(pB.Y - pA.Y)
        Else
            'Acortamos el elemento proporcionalmente.
            pc.X = pA.X + (pB.X - pA.X) * tam / escalar
            ' Y is found by moving along the segment's slope from the new X, so the point stays on
            ' the line through pA and pB.
            pc.Y = pA.Y + (pc.X - pA.X) * (pB.Y - pA.Y) / (pB.X - pA.X)
        End If

        Return pc

    End Function

    Private Sub ElemMovido(CodElem As Integer, Posicion As String)
        ' Only connected elements whose NudoDestino is the moved element are adjusted; elements
        ' that only start at it keep their points.
        Dim listaPuntos = AqtData.DameListaElementosConectados(CodElem)
        'Recuperamos los puntos anteriores.
        Dim gis = AqtData.DameGis_Elementos.ToList.AsQueryable
        Dim punt = AqtData.DameGis_Puntos.ToList.AsQueryable
        Dim obj As LatLng = JsonConvert.DeserializeObject(Of LatLng)(Posicion)

        For Each row In listaPuntos
            If row.NudoDestino = CodElem Then
                'Es un tramo que acaba en el pozo movido.
                Bound.EliminaElemento(row.CodElemento)
                ' The points are filtered by element only and kept in table order, so the last two
                ' entries are used as the final vertex and the one before it.
                Dim ele = (From o In punt
                         Where o.CodElemento = row.CodElemento).ToList
                If Not ele Is Nothing AndAlso ele.Count > 0 Then
                    Dim npuntos = ele.Count
                    Dim pAnt = ele.Item(npuntos - 2)
                    ' The new end point lies 5 units from the moved element's new position, toward
                    ' the previous vertex, so the end stops short of the element's symbol.
                    Dim npA = PtoContorno(New PointF(obj.X, obj.Y), New PointF(pAnt.X, pAnt.Y), 1)
                    Dim pB = ele.Last

                    pB.X = npA.X
                    pB.Y = npA.Y
                    ' pB is changed in place and then saved with UpdateGIS_PuntosRow.
                    ' ActualizarElementoModificado rereads the tables afterwards, so the saved
                    ' value is what gets drawn.
                    AqtData.UpdateGIS_PuntosRow(pB)
                    'borramos el elemento del visor
                    ActualizarElementoModificado(row.CodElemento)
                    RaiseEvent ElementoModificado(Me, row.CodElemento)
                End If
            End If
        Next

        ' The moved element's GIS row and points are deleted and a fresh row is written at the new
        ' position. The stored styling is therefore reset to the defaults in InsertarGIS_Elemento,
        ' and the element's stored points are not rewritten.
        AqtData.BorrarGIS_ElementosByCodElem(CodElem)
        AqtData.BorrarGIS_PuntosByCodElem(CodElem)

        InsertarGIS_Elemento(CodElem, obj.X, obj.Y)
        ' Called after the tables are updated, so the redrawn marker uses the new position.
        ActualizarElementoModificado(CodElem)
        RaiseEvent ElementoModificado(Me, CodElem)
    End Sub


End Class
