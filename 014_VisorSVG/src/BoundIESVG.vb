Imports System.ComponentModel
Imports System.Windows.Forms
Imports AQTData.Data
Imports System.Security.Permissions
Imports Newtonsoft.Json
Imports System.Runtime.InteropServices

''' <summary>
''' El objeto que la página visorSVG.html alcanza por window.external: le da los elementos del
''' esquema y le pasa al visor lo que el usuario hace en ella (añadir, seleccionar, editar, borrar y
''' mover elementos).
''' </summary>
<PermissionSet(SecurityAction.Demand, Name:="FullTrust")> _
<ComVisible(True)> _
Public Class BoundIESVG

    Event NuevoElemento(ByVal TipoElemento As AQTData.Data.TipoElemento, ByVal CodElemento As Integer, ByVal NombreElemento As String, _
                        ByVal NudoOrigen As Integer, ByVal NudoDestino As Integer, ByVal NumUser As Integer, ByVal posicion As String)

    Event ElementoSeleccionado(ByVal CodElemento As Integer)

    Event EditarElemento(ByVal CodElemento As Integer)

    Event EliminarElemento(ByVal CodElemento As Integer, ByVal TipoElemento As AQTData.Data.TipoElemento, ByRef Resultado As Boolean)

    Event ConexionMovida(ByVal CodElem As Integer, ByVal Path As String)

    Event ElementoMovido(ByVal CodElem As Integer, ByVal posicion As String)


    Private Visor As VisorSVG

    ''' <summary>
    ''' Los elementos que se dibujan, tal como los arma VisorSVG.AbrirArchivo.
    ''' </summary>
    Property elementos As Marker()

    Sub New(ByVal visor As VisorSVG)
        Me.Visor = visor
    End Sub

    Function dameelementos() As String

        If elementos Is Nothing Then Return "[]"
        Return JsonConvert.SerializeObject(elementos)

    End Function

    Public CodElemento As Integer
    Public NumUser As Integer

    ''' <summary>
    ''' La página ha dibujado un elemento nuevo del tipo dado; posicion es un DatosPosicion en JSON
    ''' (X, Y y, en los tramos, Path y Path2 con pares "x,y"). Devuelve su código, número y nombre.
    ''' </summary>
    Function OnAddElemento(ByVal TipoElemento As Integer, ByVal posicion As String) As String

        If Visor.ListaElementos Is Nothing OrElse Visor.ListaElementos.Values.Count = 0 Then
            CodElemento = 1
        Else
            ' Los códigos son únicos entre todos los tipos de elemento.
            CodElemento = Visor.ListaElementos.Values.Max(Function(o) o.CodElemento) + 1
        End If

        Dim Coleccion = From o In Visor.ListaElementos.Values Where o.CodTipoElemento = TipoElemento

        If Coleccion.Count = 0 Then
            NumUser = 1
        Else
            ' NumUser cuenta dentro de un mismo tipo de elemento.
            NumUser = Coleccion.Max(Function(o) o.NumUser) + 1
        End If

        Dim NombreElemento As String = NombreTipoElemento(TipoElemento) & " nº " & CType(NumUser, String)

        Dim pos = JsonConvert.DeserializeObject(Of DatosPosicion)(posicion)

        ' En estos tipos el nudo de origen es el propio elemento nuevo.
        Select Case TipoElemento
            Case enumTipoElemento.TRAMO, enumTipoElemento.CONEXAGUA, enumTipoElemento.VALVULA
                pos.NudoOrigen = CodElemento
        End Select

        RaiseEventSafe(NuevoElementoEvent, New Object() {CType(TipoElemento, AQTData.Data.TipoElemento), CodElemento, NombreElemento, pos.NudoOrigen, pos.NudoDestino, NumUser, posicion})

        Return JsonConvert.SerializeObject(New DatosCodigos(CodElemento, NumUser, NombreElemento, pos.NudoOrigen, pos.NudoDestino, pos.Path, pos.Path2))

    End Function

    ''' <summary>
    ''' La página pide borrar un elemento: True si el visor lo ha borrado.
    ''' </summary>
    Function onDelete(ByVal CodElemento As Integer, ByVal TipoElemento As Integer) As Boolean

        Dim resu As Boolean = True
        RaiseEvent EliminarElemento(CodElemento, CType(TipoElemento, AQTData.Data.TipoElemento), resu)
        Return resu

    End Function

    Sub onElementoSelected(ByVal CodElemento As Integer)
        RaiseEventSafe(ElementoSeleccionadoEvent, New Object() {CodElemento})
    End Sub

    Sub onElementoEditar(ByVal CodElemento As Integer)
        RaiseEventSafe(EditarElementoEvent, New Object() {CodElemento})
    End Sub

    Sub onConexionMovida(ByVal CodElemento As Integer, ByVal path As String)
        RaiseEvent ConexionMovida(CodElemento, path)
    End Sub

    ''' <summary>
    ''' La página ha movido un elemento; posicion es {"X":…, "Y":…} en las coordenadas del esquema.
    ''' </summary>
    Sub onElementoMovido(ByVal CodElemento As Integer, ByVal posicion As String)
        RaiseEvent ElementoMovido(CodElemento, posicion)
    End Sub

    ''' <summary>
    ''' Cada manejador corre en el hilo de su destino cuando este lo pide (BeginInvoke); si no, se
    ''' llama directamente.
    ''' </summary>
    Private Sub RaiseEventSafe(ByVal ev As [Delegate], ByRef args As Object())
        If ev IsNot Nothing Then
            Dim evF As [Delegate]
            For Each evF In ev.GetInvocationList
                Dim invoked As Boolean = False
                Try
                    Dim s As ISynchronizeInvoke = TryCast(evF.Target, ISynchronizeInvoke)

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

    ''' <summary>La página vuelve a pedir los elementos y los dibuja todos.</summary>
    Friend Sub CargaElementos()
        Script("cargaElementos")
    End Sub

    Friend Sub EliminaElemento(ByVal CodElemento As Integer)
        Script("elimina_elemento", CType(CodElemento, String))
    End Sub

    Friend Sub SeleccionarCentrar(ByVal codElemento As Long)
        Script("seleccionar_centrar", CType(codElemento, String))
    End Sub

    ''' <summary>Dibuja un elemento (o lo vuelve a dibujar si ya estaba).</summary>
    Friend Sub CreaElemento(ByVal marker As Marker)
        Script("crea_elemento", JsonConvert.SerializeObject(marker))
    End Sub

    ''' <summary>
    ''' Llama a una función de la página. Sin motor de navegador (Mono) la página no se carga y
    ''' Document es Nothing: entonces no se hace nada. Los errores de la página se ignoran.
    ''' </summary>
    Private Sub Script(ByVal funcion As String, ByVal ParamArray args As Object())
        If Visor.WebBrowser1.Document Is Nothing Then Exit Sub
        Try
            Visor.WebBrowser1.Document.InvokeScript(funcion, args)
        Catch e As Exception

        End Try
    End Sub

End Class
