''' <summary>
''' Un visor del esquema (topología, lista, SIG, SVG…). Sus eventos llevan los argumentos que
''' reciben los manejadores de la ventana principal.
''' </summary>
Public Interface IVisor
    Inherits IEditorSinc

    ''' <summary>Abrir la ventana de edición del elemento (Ventana: la pestaña o vista pedida).</summary>
    Event EditarElemento(ByVal CodElemento As Integer, ByVal gfCodSig As String, ByVal Ventana As Integer)
    ''' <summary>El usuario ha seleccionado un elemento en el visor Sender.</summary>
    Event ElementoSeleccionado(ByVal Sender As IVisor, ByVal CodElemento As Integer, ByVal gfCodSig As String, ByVal Ventana As Integer)
    ''' <summary>El usuario ha dibujado un elemento nuevo en el visor Sender.</summary>
    Event NuevoElemento(ByVal Sender As IVisor, ByVal TipoElemento As AQTData.Data.TipoElemento, ByVal CodElemento As Integer, ByVal NombreElemento As String, ByVal NudoOrigen As Integer, ByVal NudoDestino As Integer, ByVal NumUser As Integer)
    ''' <summary>El usuario pide borrar un elemento en el visor Sender.</summary>
    Event PeticionBorrado(ByVal Sender As IVisor, ByVal CodElemento As Integer, ByVal TipoElemento As Integer)
    ''' <summary>Se cierra la ventana del visor.</summary>
    Event CerrandoForm()
    ''' <summary>Adjuntar un archivo al elemento.</summary>
    Event AdjuntarArchivo(ByVal CodElemento As Integer, ByVal FileName As String)
    ''' <summary>Ver los archivos adjuntos del elemento.</summary>
    Event AdjuntarVer(ByVal CodElemento As Integer)
    ''' <summary>Progreso de una tarea del visor: Valor -1 la termina.</summary>
    Event Progreso(ByVal Valor As Integer, ByVal Maximo As Integer)
    ''' <summary>El visor Sender ha cambiado un elemento (nombre, posición, conexiones…).</summary>
    Event ElementoModificado(ByVal Sender As IVisor, ByVal CodElemento As Integer)

    Sub Repintar()
    Sub SeleccionarCentrar(ByVal CodElemento As Long)
    Sub ActualizarElementoModificado(ByVal CodElemento As Integer)

End Interface
