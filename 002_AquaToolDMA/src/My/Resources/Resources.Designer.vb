Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("AquaToolDMA.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend ReadOnly Property btnAceptar() As String
            Get
                Return ResourceManager.GetString("btnAceptar", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property btnCerrar() As String
            Get
                Return ResourceManager.GetString("btnCerrar", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property btnFicha() As String
            Get
                Return ResourceManager.GetString("btnFicha", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property btnGrafico() As String
            Get
                Return ResourceManager.GetString("btnGrafico", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property dataError1() As String
            Get
                Return ResourceManager.GetString("dataError1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property dataError2() As String
            Get
                Return ResourceManager.GetString("dataError2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property dataError21() As String
            Get
                Return ResourceManager.GetString("dataError21", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property dialogHerramientasExternas() As String
            Get
                Return ResourceManager.GetString("dialogHerramientasExternas", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property errArchivoSinEscenarios() As String
            Get
                Return ResourceManager.GetString("errArchivoSinEscenarios", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property errElContaminanteYaEstaDefinido() As String
            Get
                Return ResourceManager.GetString("errElContaminanteYaEstaDefinido", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property errEliminarCeldasAcuifero() As String
            Get
                Return ResourceManager.GetString("errEliminarCeldasAcuifero", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property errElProyectoNoEstaAberto() As String
            Get
                Return ResourceManager.GetString("errElProyectoNoEstaAberto", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property errNoCampoEtiqueta() As String
            Get
                Return ResourceManager.GetString("errNoCampoEtiqueta", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property errNoCampoIDGis() As String
            Get
                Return ResourceManager.GetString("errNoCampoIDGis", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property errNoExisteElArchivoTopologia() As String
            Get
                Return ResourceManager.GetString("errNoExisteElArchivoTopologia", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property errNoNombreCapaGis() As String
            Get
                Return ResourceManager.GetString("errNoNombreCapaGis", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property errSeleccionarModelo() As String
            Get
                Return ResourceManager.GetString("errSeleccionarModelo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property errShapefileSinCampos() As String
            Get
                Return ResourceManager.GetString("errShapefileSinCampos", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property errYaExisteLaCapaGis() As String
            Get
                Return ResourceManager.GetString("errYaExisteLaCapaGis", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property headerAnyo() As String
            Get
                Return ResourceManager.GetString("headerAnyo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property headerTotal() As String
            Get
                Return ResourceManager.GetString("headerTotal", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property headQaforado() As String
            Get
                Return ResourceManager.GetString("headQaforado", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property headRecarga() As String
            Get
                Return ResourceManager.GetString("headRecarga", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property itemSinEspecificar() As String
            Get
                Return ResourceManager.GetString("itemSinEspecificar", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lbAbril() As String
            Get
                Return ResourceManager.GetString("lbAbril", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lbAgosto() As String
            Get
                Return ResourceManager.GetString("lbAgosto", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lbDiciembre() As String
            Get
                Return ResourceManager.GetString("lbDiciembre", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lbEnero() As String
            Get
                Return ResourceManager.GetString("lbEnero", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lbFebrero() As String
            Get
                Return ResourceManager.GetString("lbFebrero", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lbJulio() As String
            Get
                Return ResourceManager.GetString("lbJulio", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lbJunio() As String
            Get
                Return ResourceManager.GetString("lbJunio", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblAcuifAutovalores() As String
            Get
                Return ResourceManager.GetString("lblAcuifAutovalores", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblAcuiferoDeposito() As String
            Get
                Return ResourceManager.GetString("lblAcuiferoDeposito", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblAcuiferoManantial() As String
            Get
                Return ResourceManager.GetString("lblAcuiferoManantial", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblAcuifPluri() As String
            Get
                Return ResourceManager.GetString("lblAcuifPluri", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblAlfa() As String
            Get
                Return ResourceManager.GetString("lblAlfa", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblAnual() As String
            Get
                Return ResourceManager.GetString("lblAnual", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblAutovalores() As String
            Get
                Return ResourceManager.GetString("lblAutovalores", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblCeldas() As String
            Get
                Return ResourceManager.GetString("lblCeldas", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblCerrar() As String
            Get
                Return ResourceManager.GetString("lblCerrar", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblCotaBase() As String
            Get
                Return ResourceManager.GetString("lblCotaBase", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblDiaria() As String
            Get
                Return ResourceManager.GetString("lblDiaria", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblEditaApo() As String
            Get
                Return ResourceManager.GetString("lblEditaApo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblEditaApoAnyoMedio() As String
            Get
                Return ResourceManager.GetString("lblEditaApoAnyoMedio", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblEjecutar() As String
            Get
                Return ResourceManager.GetString("lblEjecutar", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblEntrey() As String
            Get
                Return ResourceManager.GetString("lblEntrey", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblMensual() As String
            Get
                Return ResourceManager.GetString("lblMensual", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblNively() As String
            Get
                Return ResourceManager.GetString("lblNively", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblNumAutovalores() As String
            Get
                Return ResourceManager.GetString("lblNumAutovalores", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblSaltoBruto() As String
            Get
                Return ResourceManager.GetString("lblSaltoBruto", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblVectorEstadoIni() As String
            Get
                Return ResourceManager.GetString("lblVectorEstadoIni", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblVersion() As String
            Get
                Return ResourceManager.GetString("lblVersion", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblVolIni() As String
            Get
                Return ResourceManager.GetString("lblVolIni", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lbMarzo() As String
            Get
                Return ResourceManager.GetString("lbMarzo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lbMayo() As String
            Get
                Return ResourceManager.GetString("lbMayo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lbNoviembre() As String
            Get
                Return ResourceManager.GetString("lbNoviembre", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lbOctubre() As String
            Get
                Return ResourceManager.GetString("lbOctubre", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lbSeptiembre() As String
            Get
                Return ResourceManager.GetString("lbSeptiembre", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property mgbAceptarCambiosCurvasModulacion() As String
            Get
                Return ResourceManager.GetString("mgbAceptarCambiosCurvasModulacion", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msg_ImportarEvalHidErrores() As String
            Get
                Return ResourceManager.GetString("msg_ImportarEvalHidErrores", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msg_ImportarEvalHidOk() As String
            Get
                Return ResourceManager.GetString("msg_ImportarEvalHidOk", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msg_ImportarEvaliHidGuardar() As String
            Get
                Return ResourceManager.GetString("msg_ImportarEvaliHidGuardar", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgActualizarConEvalHid() As String
            Get
                Return ResourceManager.GetString("msgActualizarConEvalHid", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgAcutualizarDatosConEvalHid() As String
            Get
                Return ResourceManager.GetString("msgAcutualizarDatosConEvalHid", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgAgnioInicial() As String
            Get
                Return ResourceManager.GetString("msgAgnioInicial", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgAnyoInicialSimula() As String
            Get
                Return ResourceManager.GetString("msgAnyoInicialSimula", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgAsignacionParamCorrecta() As String
            Get
                Return ResourceManager.GetString("msgAsignacionParamCorrecta", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgBorrarContaminante() As String
            Get
                Return ResourceManager.GetString("msgBorrarContaminante", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgBorrarContaminanteSS() As String
            Get
                Return ResourceManager.GetString("msgBorrarContaminanteSS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgBorrarElemento() As String
            Get
                Return ResourceManager.GetString("msgBorrarElemento", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgCambiarParametrosGESCAL() As String
            Get
                Return ResourceManager.GetString("msgCambiarParametrosGESCAL", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgCargarAqiVal() As String
            Get
                Return ResourceManager.GetString("msgCargarAqiVal", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgCarpetaEscenario() As String
            Get
                Return ResourceManager.GetString("msgCarpetaEscenario", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgCurvaUnidad() As String
            Get
                Return ResourceManager.GetString("msgCurvaUnidad", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgCurvaUsada() As String
            Get
                Return ResourceManager.GetString("msgCurvaUsada", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgDatoExiste() As String
            Get
                Return ResourceManager.GetString("msgDatoExiste", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgDatosCorrectos() As String
            Get
                Return ResourceManager.GetString("msgDatosCorrectos", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgDebeReiniciarAplicacion() As String
            Get
                Return ResourceManager.GetString("msgDebeReiniciarAplicacion", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgDebeSeleccionarUnContaminanteDeLaLista() As String
            Get
                Return ResourceManager.GetString("msgDebeSeleccionarUnContaminanteDeLaLista", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgDebeSeleccionarUnElemento() As String
            Get
                Return ResourceManager.GetString("msgDebeSeleccionarUnElemento", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgDescargarLeaf() As String
            Get
                Return ResourceManager.GetString("msgDescargarLeaf", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgDescargarMaps() As String
            Get
                Return ResourceManager.GetString("msgDescargarMaps", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgDescargarSVG() As String
            Get
                Return ResourceManager.GetString("msgDescargarSVG", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgDeseaMostrarElEscenarioSeleccionado() As String
            Get
                Return ResourceManager.GetString("msgDeseaMostrarElEscenarioSeleccionado", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgElemenNoCargado() As String
            Get
                Return ResourceManager.GetString("msgElemenNoCargado", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgElementoNoEditableOptiGes() As String
            Get
                Return ResourceManager.GetString("msgElementoNoEditableOptiGes", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgElemNoBBDD() As String
            Get
                Return ResourceManager.GetString("msgElemNoBBDD", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgEliminarCapa() As String
            Get
                Return ResourceManager.GetString("msgEliminarCapa", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgEliminarEscenario() As String
            Get
                Return ResourceManager.GetString("msgEliminarEscenario", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgEliminarIndicadorAlarma() As String
            Get
                Return ResourceManager.GetString("msgEliminarIndicadorAlarma", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgErrorDescargando() As String
            Get
                Return ResourceManager.GetString("msgErrorDescargando", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgErrorInicioAQT() As String
            Get
                Return ResourceManager.GetString("msgErrorInicioAQT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgErrorLecturaAcuif() As String
            Get
                Return ResourceManager.GetString("msgErrorLecturaAcuif", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgEsquemaCorrecto() As String
            Get
                Return ResourceManager.GetString("msgEsquemaCorrecto", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgFinalizadoCorrecto() As String
            Get
                Return ResourceManager.GetString("msgFinalizadoCorrecto", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgFinalizadoErrores() As String
            Get
                Return ResourceManager.GetString("msgFinalizadoErrores", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgGuardarCambios() As String
            Get
                Return ResourceManager.GetString("msgGuardarCambios", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgGuardarCurva() As String
            Get
                Return ResourceManager.GetString("msgGuardarCurva", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgImplementando() As String
            Get
                Return ResourceManager.GetString("msgImplementando", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgImposibleBorrarConectado() As String
            Get
                Return ResourceManager.GetString("msgImposibleBorrarConectado", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgImposibleCerrarMientrasCarga() As String
            Get
                Return ResourceManager.GetString("msgImposibleCerrarMientrasCarga", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgIndicadorBorrarElementos() As String
            Get
                Return ResourceManager.GetString("msgIndicadorBorrarElementos", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgLicenciaActivada() As String
            Get
                Return ResourceManager.GetString("msgLicenciaActivada", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgLicenciaNoEncontrada() As String
            Get
                Return ResourceManager.GetString("msgLicenciaNoEncontrada", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgLicenciaNoPermisos() As String
            Get
                Return ResourceManager.GetString("msgLicenciaNoPermisos", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgMesInicialSimula() As String
            Get
                Return ResourceManager.GetString("msgMesInicialSimula", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgModelarGESCAL() As String
            Get
                Return ResourceManager.GetString("msgModelarGESCAL", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgNoAñadirMientrasCarga() As String
            Get
                Return ResourceManager.GetString("msgNoAñadirMientrasCarga", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgNoEliminarMientrasCarga() As String
            Get
                Return ResourceManager.GetString("msgNoEliminarMientrasCarga", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgNoHayAdjunto() As String
            Get
                Return ResourceManager.GetString("msgNoHayAdjunto", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgNombreCurva() As String
            Get
                Return ResourceManager.GetString("msgNombreCurva", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgNombreEscenario() As String
            Get
                Return ResourceManager.GetString("msgNombreEscenario", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgNombreModelo() As String
            Get
                Return ResourceManager.GetString("msgNombreModelo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgNoResultadosGescal() As String
            Get
                Return ResourceManager.GetString("msgNoResultadosGescal", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgNoResultadosSimges() As String
            Get
                Return ResourceManager.GetString("msgNoResultadosSimges", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgNoSeHaEncontradoelProyecto() As String
            Get
                Return ResourceManager.GetString("msgNoSeHaEncontradoelProyecto", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgNoSeHaEspecificadoComando() As String
            Get
                Return ResourceManager.GetString("msgNoSeHaEspecificadoComando", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgNoSeHaSeleccionadoElemento() As String
            Get
                Return ResourceManager.GetString("msgNoSeHaSeleccionadoElemento", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgNudoFinalNoValido() As String
            Get
                Return ResourceManager.GetString("msgNudoFinalNoValido", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgNuevaVersion() As String
            Get
                Return ResourceManager.GetString("msgNuevaVersion", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgNumAgnios() As String
            Get
                Return ResourceManager.GetString("msgNumAgnios", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgOptiGes() As String
            Get
                Return ResourceManager.GetString("msgOptiGes", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgPatata() As String
            Get
                Return ResourceManager.GetString("msgPatata", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgSeleccionarReglaOperacion() As String
            Get
                Return ResourceManager.GetString("msgSeleccionarReglaOperacion", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgSoloSiEvalHid() As String
            Get
                Return ResourceManager.GetString("msgSoloSiEvalHid", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgSoloUnEscenario() As String
            Get
                Return ResourceManager.GetString("msgSoloUnEscenario", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgTipoAcuifErroneo() As String
            Get
                Return ResourceManager.GetString("msgTipoAcuifErroneo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgTipoCondNoImplementada() As String
            Get
                Return ResourceManager.GetString("msgTipoCondNoImplementada", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgValorNoValido() As String
            Get
                Return ResourceManager.GetString("msgValorNoValido", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgYaExisteUnModelo() As String
            Get
                Return ResourceManager.GetString("msgYaExisteUnModelo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NudoFinal() As String
            Get
                Return ResourceManager.GetString("NudoFinal", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NudoNum() As String
            Get
                Return ResourceManager.GetString("NudoNum", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property pgr_LoadingInfoNecesaria() As String
            Get
                Return ResourceManager.GetString("pgr_LoadingInfoNecesaria", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property reproy1() As String
            Get
                Return ResourceManager.GetString("reproy1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property reproy2() As String
            Get
                Return ResourceManager.GetString("reproy2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property reproy3() As String
            Get
                Return ResourceManager.GetString("reproy3", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property reproy4() As String
            Get
                Return ResourceManager.GetString("reproy4", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property srkErrorPunteo() As String
            Get
                Return ResourceManager.GetString("srkErrorPunteo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property strSalidasTotalesBordes() As String
            Get
                Return ResourceManager.GetString("strSalidasTotalesBordes", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property strTituloAcuiferoRectangular1Rio() As String
            Get
                Return ResourceManager.GetString("strTituloAcuiferoRectangular1Rio", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property strTituloAcuiferoRectangular2Rios() As String
            Get
                Return ResourceManager.GetString("strTituloAcuiferoRectangular2Rios", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property tbt_ReglaOperacion() As String
            Get
                Return ResourceManager.GetString("tbt_ReglaOperacion", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property TipoAccionElementalDistribuida() As String
            Get
                Return ResourceManager.GetString("TipoAccionElementalDistribuida", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property TipoAccionElementalPuntual() As String
            Get
                Return ResourceManager.GetString("TipoAccionElementalPuntual", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtCargandoAportacionesGescal() As String
            Get
                Return ResourceManager.GetString("txtCargandoAportacionesGescal", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtCargandoAportacionesSimges() As String
            Get
                Return ResourceManager.GetString("txtCargandoAportacionesSimges", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtImportandoEsquema() As String
            Get
                Return ResourceManager.GetString("txtImportandoEsquema", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property win_Renumerar() As String
            Get
                Return ResourceManager.GetString("win_Renumerar", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property winBuscar() As String
            Get
                Return ResourceManager.GetString("winBuscar", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
