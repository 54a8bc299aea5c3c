Namespace My.Resources

    '''<summary>
    '''  Clase de recurso fuertemente tipado, para buscar cadenas traducidas, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Devuelve la instancia de ResourceManager almacenada en caché utilizada por esta clase.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("DraveZa.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Invalida la propiedad CurrentUICulture del subproceso actual para todas las
        '''  búsquedas de recursos mediante esta clase de recurso fuertemente tipado.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property cl_anyo() As String
            Get
                Return ResourceManager.GetString("cl_anyo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cl_faltandatos() As String
            Get
                Return ResourceManager.GetString("cl_faltandatos", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cl_mes() As String
            Get
                Return ResourceManager.GetString("cl_mes", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ehd_ArchivoEntrada() As String
            Get
                Return ResourceManager.GetString("Ehd_ArchivoEntrada", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ehd_columnaSimgesFuera() As String
            Get
                Return ResourceManager.GetString("Ehd_columnaSimgesFuera", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ehd_columnasPrecip() As String
            Get
                Return ResourceManager.GetString("Ehd_columnasPrecip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ehd_EvalhidMasCorto() As String
            Get
                Return ResourceManager.GetString("Ehd_EvalhidMasCorto", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ehd_EvalhidMasLargo() As String
            Get
                Return ResourceManager.GetString("Ehd_EvalhidMasLargo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ehd_FaltaArchivo() As String
            Get
                Return ResourceManager.GetString("Ehd_FaltaArchivo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ehd_FaltaEtiquetas() As String
            Get
                Return ResourceManager.GetString("Ehd_FaltaEtiquetas", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ehd_faltanAportaciones() As String
            Get
                Return ResourceManager.GetString("Ehd_faltanAportaciones", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ehd_fechaFinal() As String
            Get
                Return ResourceManager.GetString("Ehd_fechaFinal", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ehd_fechaIni() As String
            Get
                Return ResourceManager.GetString("Ehd_fechaIni", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ehd_fechaIniPostFinal() As String
            Get
                Return ResourceManager.GetString("Ehd_fechaIniPostFinal", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ehd_periodo() As String
            Get
                Return ResourceManager.GetString("Ehd_periodo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ehd_VersionAqt() As String
            Get
                Return ResourceManager.GetString("Ehd_VersionAqt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Err4001() As String
            Get
                Return ResourceManager.GetString("Err4001", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Err4002() As String
            Get
                Return ResourceManager.GetString("Err4002", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Err4003() As String
            Get
                Return ResourceManager.GetString("Err4003", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Err4004() As String
            Get
                Return ResourceManager.GetString("Err4004", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Err4005() As String
            Get
                Return ResourceManager.GetString("Err4005", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Err_AbriendArchi() As String
            Get
                Return ResourceManager.GetString("Err_AbriendArchi", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Err_BD_Aquatool() As String
            Get
                Return ResourceManager.GetString("Err_BD_Aquatool", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Err_EnlazarTabla() As String
            Get
                Return ResourceManager.GetString("Err_EnlazarTabla", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Err_EscrDatosGenCalidad() As String
            Get
                Return ResourceManager.GetString("Err_EscrDatosGenCalidad", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Err_EscrDatosSerie() As String
            Get
                Return ResourceManager.GetString("Err_EscrDatosSerie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Err_EscrDats() As String
            Get
                Return ResourceManager.GetString("Err_EscrDats", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Err_GC_archCoef() As String
            Get
                Return ResourceManager.GetString("Err_GC_archCoef", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property err_mctx1() As String
            Get
                Return ResourceManager.GetString("err_mctx1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Err_NoEscen() As String
            Get
                Return ResourceManager.GetString("Err_NoEscen", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Err_SuperaColumnasDato() As String
            Get
                Return ResourceManager.GetString("Err_SuperaColumnasDato", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Err_TablaAportac() As String
            Get
                Return ResourceManager.GetString("Err_TablaAportac", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Error_superaNumContamAport() As String
            Get
                Return ResourceManager.GetString("Error_superaNumContamAport", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Etiq_ERROR() As String
            Get
                Return ResourceManager.GetString("Etiq_ERROR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Etiq_Meses() As String
            Get
                Return ResourceManager.GetString("Etiq_Meses", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Etiq_Version() As String
            Get
                Return ResourceManager.GetString("Etiq_Version", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EVH_Err_archModelos() As String
            Get
                Return ResourceManager.GetString("EVH_Err_archModelos", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EVH_err_cambiaTipoModelo() As String
            Get
                Return ResourceManager.GetString("EVH_err_cambiaTipoModelo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EVH_Err_datosNoMes() As String
            Get
                Return ResourceManager.GetString("EVH_Err_datosNoMes", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EVH_Err_escenario() As String
            Get
                Return ResourceManager.GetString("EVH_Err_escenario", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EVH_Err_faltaApoSimges() As String
            Get
                Return ResourceManager.GetString("EVH_Err_faltaApoSimges", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EVH_Err_faltaArchivo13() As String
            Get
                Return ResourceManager.GetString("EVH_Err_faltaArchivo13", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EVH_ERR_faltaCCA() As String
            Get
                Return ResourceManager.GetString("EVH_ERR_faltaCCA", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EVH_Err_No() As String
            Get
                Return ResourceManager.GetString("EVH_Err_No", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EVH_err_params() As String
            Get
                Return ResourceManager.GetString("EVH_err_params", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EVH_Err_proyEHD13vacio() As String
            Get
                Return ResourceManager.GetString("EVH_Err_proyEHD13vacio", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EVH_Err_Resultados() As String
            Get
                Return ResourceManager.GetString("EVH_Err_Resultados", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EVH_err_SinDatos() As String
            Get
                Return ResourceManager.GetString("EVH_err_SinDatos", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EVH_Err_Tablas() As String
            Get
                Return ResourceManager.GetString("EVH_Err_Tablas", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EVH_err_VarsEstado() As String
            Get
                Return ResourceManager.GetString("EVH_err_VarsEstado", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ges_errCondIni() As String
            Get
                Return ResourceManager.GetString("Ges_errCondIni", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ges_errDatosInic() As String
            Get
                Return ResourceManager.GetString("Ges_errDatosInic", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ges_errEscribiendoDatos() As String
            Get
                Return ResourceManager.GetString("Ges_errEscribiendoDatos", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ges_errEscrituraConcentraciones() As String
            Get
                Return ResourceManager.GetString("Ges_errEscrituraConcentraciones", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ges_errEscrituraDatosCalidadAporta() As String
            Get
                Return ResourceManager.GetString("Ges_errEscrituraDatosCalidadAporta", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gesc_Acuif() As String
            Get
                Return ResourceManager.GetString("Gesc_Acuif", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gesc_archCoef() As String
            Get
                Return ResourceManager.GetString("Gesc_archCoef", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gesc_ArchivErrores() As String
            Get
                Return ResourceManager.GetString("Gesc_ArchivErrores", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gesc_Calibracion() As String
            Get
                Return ResourceManager.GetString("Gesc_Calibracion", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gesc_CO2() As String
            Get
                Return ResourceManager.GetString("Gesc_CO2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gesc_CoefCorrTemp() As String
            Get
                Return ResourceManager.GetString("Gesc_CoefCorrTemp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gesc_ConcHipo() As String
            Get
                Return ResourceManager.GetString("Gesc_ConcHipo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gesc_Conducc() As String
            Get
                Return ResourceManager.GetString("Gesc_Conducc", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gesc_Cont1rOr() As String
            Get
                Return ResourceManager.GetString("Gesc_Cont1rOr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gesc_ContArbitr() As String
            Get
                Return ResourceManager.GetString("Gesc_ContArbitr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gesc_ContDegrad() As String
            Get
                Return ResourceManager.GetString("Gesc_ContDegrad", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gesc_ContToxicos() As String
            Get
                Return ResourceManager.GetString("Gesc_ContToxicos", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gesc_CurvMod() As String
            Get
                Return ResourceManager.GetString("Gesc_CurvMod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gesc_DatDifusos() As String
            Get
                Return ResourceManager.GetString("Gesc_DatDifusos", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gesc_DatGenContam() As String
            Get
                Return ResourceManager.GetString("Gesc_DatGenContam", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gesc_DatGenerElem() As String
            Get
                Return ResourceManager.GetString("Gesc_DatGenerElem", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gesc_DatoCondInic() As String
            Get
                Return ResourceManager.GetString("Gesc_DatoCondInic", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gesc_DescrIndicadores() As String
            Get
                Return ResourceManager.GetString("Gesc_DescrIndicadores", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gesc_ElemDepurCont() As String
            Get
                Return ResourceManager.GetString("Gesc_ElemDepurCont", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gesc_ElemRetorno() As String
            Get
                Return ResourceManager.GetString("Gesc_ElemRetorno", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gesc_Emb() As String
            Get
                Return ResourceManager.GetString("Gesc_Emb", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gesc_Error_Difusa() As String
            Get
                Return ResourceManager.GetString("Gesc_Error_Difusa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gesc_EscrDatos() As String
            Get
                Return ResourceManager.GetString("Gesc_EscrDatos", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gesc_Etiq_Temp() As String
            Get
                Return ResourceManager.GetString("Gesc_Etiq_Temp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gesc_FlujoSedEmb() As String
            Get
                Return ResourceManager.GetString("Gesc_FlujoSedEmb", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gesc_IndicAlarmCalidad() As String
            Get
                Return ResourceManager.GetString("Gesc_IndicAlarmCalidad", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gesc_NomArcDatCalidad() As String
            Get
                Return ResourceManager.GetString("Gesc_NomArcDatCalidad", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gesc_NomArcResult() As String
            Get
                Return ResourceManager.GetString("Gesc_NomArcResult", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gesc_NomArFisic() As String
            Get
                Return ResourceManager.GetString("Gesc_NomArFisic", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gesc_NumConducc() As String
            Get
                Return ResourceManager.GetString("Gesc_NumConducc", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gesc_NumEmb() As String
            Get
                Return ResourceManager.GetString("Gesc_NumEmb", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gesc_OpcAltitud() As String
            Get
                Return ResourceManager.GetString("Gesc_OpcAltitud", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gesc_OxDis() As String
            Get
                Return ResourceManager.GetString("Gesc_OxDis", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gesc_Temp() As String
            Get
                Return ResourceManager.GetString("Gesc_Temp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gesc_Tomas() As String
            Get
                Return ResourceManager.GetString("Gesc_Tomas", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gesc_VelSed() As String
            Get
                Return ResourceManager.GetString("Gesc_VelSed", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Lic_Acciones() As String
            Get
                Return ResourceManager.GetString("Lic_Acciones", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Lic_Acuiferos() As String
            Get
                Return ResourceManager.GetString("Lic_Acuiferos", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Lic_Autovalores() As String
            Get
                Return ResourceManager.GetString("Lic_Autovalores", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Lic_Centrales() As String
            Get
                Return ResourceManager.GetString("Lic_Centrales", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Lic_CondAcuif() As String
            Get
                Return ResourceManager.GetString("Lic_CondAcuif", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Lic_CondFiltr() As String
            Get
                Return ResourceManager.GetString("Lic_CondFiltr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Lic_Condu() As String
            Get
                Return ResourceManager.GetString("Lic_Condu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Lic_Demandas() As String
            Get
                Return ResourceManager.GetString("Lic_Demandas", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Lic_Embalses() As String
            Get
                Return ResourceManager.GetString("Lic_Embalses", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Lic_Encontrada() As String
            Get
                Return ResourceManager.GetString("Lic_Encontrada", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Lic_Expirada() As String
            Get
                Return ResourceManager.GetString("Lic_Expirada", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Lic_MaxElementos() As String
            Get
                Return ResourceManager.GetString("Lic_MaxElementos", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Lic_NoLicencia() As String
            Get
                Return ResourceManager.GetString("Lic_NoLicencia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Lic_Recarga() As String
            Get
                Return ResourceManager.GetString("Lic_Recarga", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Lic_Tomas() As String
            Get
                Return ResourceManager.GetString("Lic_Tomas", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Limites() As String
            Get
                Return ResourceManager.GetString("Limites", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Opt_Aport() As String
            Get
                Return ResourceManager.GetString("Opt_Aport", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Opt_ErrAprt() As String
            Get
                Return ResourceManager.GetString("Opt_ErrAprt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Opt_Etiq_en() As String
            Get
                Return ResourceManager.GetString("Opt_Etiq_en", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Opt_Meses() As String
            Get
                Return ResourceManager.GetString("Opt_Meses", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Sim_DatosSimulacion() As String
            Get
                Return ResourceManager.GetString("Sim_DatosSimulacion", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SRK_cosas() As String
            Get
                Return ResourceManager.GetString("SRK_cosas", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SRK_datosHisto() As String
            Get
                Return ResourceManager.GetString("SRK_datosHisto", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SRK_isoprioritarios() As String
            Get
                Return ResourceManager.GetString("SRK_isoprioritarios", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SRK_numSerieEnOrden() As String
            Get
                Return ResourceManager.GetString("SRK_numSerieEnOrden", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SRK_numSeries() As String
            Get
                Return ResourceManager.GetString("SRK_numSeries", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SRK_Version() As String
            Get
                Return ResourceManager.GetString("SRK_Version", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
