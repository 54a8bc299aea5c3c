' Connects a map page shown in the viewer's WebBrowser with the host form. The class is
' COM-visible, and its public methods take and return JSON strings. Calls coming from the page
' become .NET events for the host to handle. The Friend methods go the other way and run named
' script functions on the loaded document. OnAddElemento assigns codes by reading
' Visor.ListaElementos, and it writes GIS offsets through Visor.AqtData when the first element is
' placed.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports AquaTool.Interfaces
Imports AQTData.Data
Imports AQTData.AQTDataSet
Imports System.Security.Permissions
Imports Newtonsoft.Json
Imports System.Runtime.InteropServices

''' <summary>
''' A class used to hook into our HTML document
''' </summary>
<PermissionSet(SecurityAction.Demand, Name:="FullTrust")> _
<ComVisible(True)> _
Public Class BoundIE

    Event NuevoElemento(ByVal TipoElemento As Integer, ByVal CodElemento As Integer, ByVal NombreElemento As String, _
                        ByVal NudoOrigen As Integer, ByVal NudoDestino As Integer, ByVal NumUser As Integer, ByVal posicion As String)

    Event ElementoSeleccionado(ByVal CodElemento As Integer)

    Event EditarElemento(ByVal CodElemento As Integer)

    ''' <summary>
    ''' Resultado is passed ByRef so a handler can refuse. onDelete sets it to True first, so with
    ''' no handler attached the delete is reported as allowed.
    ''' </summary>
    Event EliminarElemento(ByVal CodElemento As Integer, ByVal TipoElemento As Integer, ByRef Resultado As Boolean)

    Event Reproyectar(ByRef Resultado As Boolean)

    Event ConexionMovida(ByVal CodElem As Integer, ByVal Path As String)

    Event ElementoMovido(ByVal CodElem As Integer, ByVal posicion As String)


    Private Visor As VisorMaps

    ''' <summary>
    ''' When this is Nothing, dameelementos replaces it with a one-slot array holding a default
    ''' entry before serializing.
    ''' </summary>
    Property elementos As Marker()

    Sub New(ByVal visor As VisorMaps)
        Me.Visor = visor
    End Sub
    Function dameelementos() As String

        If elementos IsNot Nothing Then
            Return JsonConvert.SerializeObject(elementos.ToArray)
        Else
            ReDim elementos(0)
            Return JsonConvert.SerializeObject(elementos.ToArray)
        End If

    End Function

    ''' <summary>
    ''' Each OnAddElemento call overwrites both fields, so they hold the values from the most recent
    ''' add.
    ''' </summary>
    Public CodElemento As Integer
    Public NumUser As Integer

    Function OnAddElemento(ByVal TipoElemento As Integer, posicion As String) As String

        ' The new code is one above the highest existing code. For example, existing codes 3 and 7
        ' give 8, and an empty list gives 1. Gaps are not reused.
        If Visor.ListaElementos.Values.Count = 0 Then
            CodElemento = 1
        Else

            CodElemento = Visor.ListaElementos.Values.Max(Function(o) o.CodElemento) + 1

        End If

        ' NumUser is counted per element type. If two elements of this type have NumUser 1 and 4,
        ' the new one gets 5 and is named with " nº 5".
        Dim Coleccion = From o In Visor.ListaElementos.Values Where o.CodTipoElemento = TipoElemento

        If Coleccion.Count = 0 Then
            NumUser = 1
        Else
            NumUser = Coleccion.Max(Function(o) o.NumUser) + 1
        End If

        Dim NombreElemento As String = NombreTipoElemento(TipoElemento) & " nº " & CType(NumUser, String)


        Dim pcenter = JsonConvert.DeserializeObject(Of DatosPosicion)(posicion)

        ' Only the first element placed on an empty list sets the GIS reference, and longitude is
        ' passed before latitude. If a coordinates row already exists, only SumaX and SumaY change
        ' and the other columns keep their values.
        If Visor.ListaElementos.Values.Count = 0 Then
            LatLng.PrimerPunto(Convert.ToDouble(pcenter.Center.lng), Convert.ToDouble(pcenter.Center.lat))
            Dim Info = LatLng.GetInfoGis
            Dim dtgis As AQTData.AQTDataSet.GISCoordenadasDataTable = Visor.AqtData.DameGisCoordenadas
            If dtgis.Rows.Count = 0 Then
                Visor.AqtData.NewGis_CoordenadasRow(Convert.ToSingle(Info.despX), Convert.ToSingle(Info.despY), Convert.ToSingle(Info.porX), Convert.ToSingle(Info.porY))
            Else
                With dtgis.Rows(0)
                    .Item("SumaX") = Info.despX
                    .Item("SumaY") = Info.despY
                    Visor.AqtData.UpdateGisCoordenadas(CType(dtgis.Rows(0), AQTData.AQTDataSet.GISCoordenadasRow))
                End With
            End If

            Visor.AqtData.SinCambios = False


        End If


        ' For these types, the origin node sent by the page is replaced with the new element's own
        ' code.
        Select Case TipoElemento
            Case enumTipoElemento.TRAMO, enumTipoElemento.CONEXAGUA, enumTipoElemento.VALVULA
                pcenter.NudoOrigen = CodElemento
        End Select

        RaiseEventSafe(NuevoElementoEvent, New Object() {TipoElemento, CodElemento, NombreElemento, pcenter.NudoOrigen, pcenter.NudoDestino, NumUser, posicion})
        Return JsonConvert.SerializeObject(New DatosCodigos(CodElemento, NumUser, NombreElemento))

    End Function

    Function onDelete(ByVal CodElemento As Integer, TipoElemento As Integer) As Boolean

        Dim resu As Boolean = True
        RaiseEvent EliminarElemento(CodElemento, TipoElemento, resu)
        Return resu

    End Function

    ''' <summary>
    ''' No return type is declared, so the Boolean comes back as Object. It stays True unless a
    ''' handler clears it.
    ''' </summary>
    Function onReproyectar()
        Dim resu As Boolean = True
        RaiseEvent Reproyectar(resu)
        Return resu
    End Function

    Sub onElementoSelected(CodElemento As Integer)
        RaiseEventSafe(ElementoSeleccionadoEvent, New Object() {CodElemento})
    End Sub

    Sub onElementoEditar(CodElemento As Integer)
        RaiseEventSafe(EditarElementoEvent, New Object() {CodElemento})
    End Sub

    Sub onConexionMovida(CodElemento As Integer, path As String)
        RaiseEvent ConexionMovida(CodElemento, path)
    End Sub

    Sub onElementoMovido(CodElemento As Integer, posicion As String)
        RaiseEvent ElementoMovido(CodElemento, posicion)
    End Sub

    Sub Mensaje(ByVal msj As String)

    End Sub

    ''' <summary>
    ''' Each handler is called separately. When its target needs marshalling, BeginInvoke queues the
    ''' call and does not wait, so the args can't carry results back; the events with ByRef results
    ''' use RaiseEvent instead. If the target is not an ISynchronizeInvoke, DirectCast throws before
    ''' invoked is set, and the catch calls the handler directly. An exception thrown by the handler
    ''' itself is swallowed, and the loop moves on.
    ''' </summary>
    Private Sub RaiseEventSafe(ByVal ev As [Delegate], ByRef args As Object())
        If ev IsNot Nothing Then
            Dim evF As [Delegate]
            For Each evF In ev.GetInvocationList
                Dim invoked As Boolean = False
                Try
                    Dim s As ISynchronizeInvoke = DirectCast(evF.Target, ISynchronizeInvoke)

                    If s IsNot Nothing AndAlso s.InvokeRequired Then
                        invoked = True
                        s.BeginInvoke(evF, args)
                    Else
                        invoked = True
                        evF.DynamicInvoke(args)
                    End If
                Catch ex As Exception

                    If invoked = False Then evF.DynamicInvoke(args)

                End Try
            Next
        End If

    End Sub

    Friend Sub CargaElementos()

        ' Sin motor de navegador (Mono) la página no se carga y Document es Nothing.
        If Visor.WebBrowser1.Document Is Nothing Then Exit Sub
        Visor.WebBrowser1.Document.InvokeScript("cargaElementos")

    End Sub
    Friend Sub ReCargaElementos()

        If Visor.WebBrowser1.Document Is Nothing Then Exit Sub
        ' The markers are cleared before they are reloaded so none are duplicated, and the zoom is
        ' then fitted to the new set.
        Visor.WebBrowser1.Document.InvokeScript("limpiaElementos")

        Visor.WebBrowser1.Document.InvokeScript("cargaElementos")
        Visor.WebBrowser1.Document.InvokeScript("setAjustarZoom")

    End Sub

    Friend Sub SeleccionarCentrar(codElemento As Long)

        Try
            ' This has no Document check. Any failure, including a missing page, is silently
            ' ignored.
            Visor.WebBrowser1.Document.InvokeScript("seleccionar_centrar", {CType(codElemento, String)})
        Catch e As Exception

        End Try
    End Sub
    Friend Sub LimpiaElementos()

        If Visor.WebBrowser1.Document Is Nothing Then Exit Sub
        Visor.WebBrowser1.Document.InvokeScript("limpiaElementos")

    End Sub
    Friend Sub ElementoModificado(marker As Marker)

        ' The whole marker goes to the page as a single JSON string argument.
        Dim json = JsonConvert.SerializeObject(marker)

        Try
            Visor.WebBrowser1.Document.InvokeScript("elemento_modificado", {json})
        Catch e As Exception

        End Try


    End Sub



    Friend Sub AjustarZoom()
        If Visor.WebBrowser1.Document Is Nothing Then Exit Sub
        Visor.WebBrowser1.Document.InvokeScript("setAjustarZoom")
    End Sub



End Class
''' <summary>
''' Clase para leer los codigos de los inputx
''' </summary>
''' <remarks></remarks>
Public Class DatosCodigos
    ''' <summary>
    ''' Json.NET's default settings keep these lowercase names as they are, and the page reads those
    ''' keys.
    ''' </summary>
    Public Property codElemento As Integer
    Public Property nombre As String
    Public Property numUser As Integer

    Sub New(ByVal codElemento As Integer, numUser As Integer, nombre As String)
        Me.codElemento = codElemento
        Me.numUser = numUser
        Me.nombre = nombre
    End Sub

End Class
