Option Strict On
Option Explicit On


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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("AquaTool.Elementos.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Reemplaza la propiedad CurrentUICulture del subproceso actual para todas las
        '''  búsquedas de recursos mediante esta clase de recurso fuertemente tipado.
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
        
        Friend ReadOnly Property Acuifero_AlfaEvaporacion() As String
            Get
                Return ResourceManager.GetString("Acuifero_AlfaEvaporacion", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Acuifero_AlfaEvaporacion_Desc() As String
            Get
                Return ResourceManager.GetString("Acuifero_AlfaEvaporacion_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Acuifero_AlfaRio() As String
            Get
                Return ResourceManager.GetString("Acuifero_AlfaRio", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Acuifero_AlfaRio_Desc() As String
            Get
                Return ResourceManager.GetString("Acuifero_AlfaRio_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Acuifero_CoeficienteAlmacenamiento() As String
            Get
                Return ResourceManager.GetString("Acuifero_CoeficienteAlmacenamiento", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Acuifero_CoeficienteAlmacenamiento_Desc() As String
            Get
                Return ResourceManager.GetString("Acuifero_CoeficienteAlmacenamiento_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Acuifero_DSemiancho() As String
            Get
                Return ResourceManager.GetString("Acuifero_DSemiancho", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Acuifero_DSemiancho_Desc() As String
            Get
                Return ResourceManager.GetString("Acuifero_DSemiancho_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Acuifero_LFondo() As String
            Get
                Return ResourceManager.GetString("Acuifero_LFondo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Acuifero_LFondo_Desc() As String
            Get
                Return ResourceManager.GetString("Acuifero_LFondo_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Acuifero_Parametro() As String
            Get
                Return ResourceManager.GetString("Acuifero_Parametro", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Acuifero_Parametro_Desc() As String
            Get
                Return ResourceManager.GetString("Acuifero_Parametro_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Acuifero_RecargaHistorica() As String
            Get
                Return ResourceManager.GetString("Acuifero_RecargaHistorica", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Acuifero_RecargaHistorica_Desc() As String
            Get
                Return ResourceManager.GetString("Acuifero_RecargaHistorica_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Acuifero_TransX() As String
            Get
                Return ResourceManager.GetString("Acuifero_TransX", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Acuifero_TransX_Desc() As String
            Get
                Return ResourceManager.GetString("Acuifero_TransX_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Acuifero_TransY() As String
            Get
                Return ResourceManager.GetString("Acuifero_TransY", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Acuifero_TransY_Desc() As String
            Get
                Return ResourceManager.GetString("Acuifero_TransY_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Acuifero_ValorDeAlfa() As String
            Get
                Return ResourceManager.GetString("Acuifero_ValorDeAlfa", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Acuifero_ValorDeAlfa_Desc() As String
            Get
                Return ResourceManager.GetString("Acuifero_ValorDeAlfa_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Acuifero_ValorUmbral() As String
            Get
                Return ResourceManager.GetString("Acuifero_ValorUmbral", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Acuifero_ValorUmbral_Desc() As String
            Get
                Return ResourceManager.GetString("Acuifero_ValorUmbral_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Acuifero_VolumenInicial() As String
            Get
                Return ResourceManager.GetString("Acuifero_VolumenInicial", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Acuifero_VolumenInicial_Desc() As String
            Get
                Return ResourceManager.GetString("Acuifero_VolumenInicial_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Acuifero11_VolumenAzarbeEvaporacion() As String
            Get
                Return ResourceManager.GetString("Acuifero11_VolumenAzarbeEvaporacion", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Acuifero11_VolumenAzarbeEvaporacion_Desc() As String
            Get
                Return ResourceManager.GetString("Acuifero11_VolumenAzarbeEvaporacion_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Acuifero11_VolumenRioAzarbe() As String
            Get
                Return ResourceManager.GetString("Acuifero11_VolumenRioAzarbe", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Acuifero11_VolumenRioAzarbe_Desc() As String
            Get
                Return ResourceManager.GetString("Acuifero11_VolumenRioAzarbe_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Acuifero4_Recarga() As String
            Get
                Return ResourceManager.GetString("Acuifero4_Recarga", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Acuifero4_Recarga_Desc() As String
            Get
                Return ResourceManager.GetString("Acuifero4_Recarga_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Aportacion_MensualHistorico() As String
            Get
                Return ResourceManager.GetString("Aportacion_MensualHistorico", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Aportacion_MensualHistorico_Desc() As String
            Get
                Return ResourceManager.GetString("Aportacion_MensualHistorico_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Aportacion_MensualMedio() As String
            Get
                Return ResourceManager.GetString("Aportacion_MensualMedio", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Aportacion_MensualMedio_Desc() As String
            Get
                Return ResourceManager.GetString("Aportacion_MensualMedio_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Aportacion_TipoDatosCalidad() As String
            Get
                Return ResourceManager.GetString("Aportacion_TipoDatosCalidad", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Aportacion_TipoDatosCalidad_Desc() As String
            Get
                Return ResourceManager.GetString("Aportacion_TipoDatosCalidad_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Aportacion_TipoDatosCalidadToxicos() As String
            Get
                Return ResourceManager.GetString("Aportacion_TipoDatosCalidadToxicos", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Aportacion_TipoDatosCalidadToxicos_Desc() As String
            Get
                Return ResourceManager.GetString("Aportacion_TipoDatosCalidadToxicos_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Aportacion_TipoDatosSimGes() As String
            Get
                Return ResourceManager.GetString("Aportacion_TipoDatosSimGes", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Aportacion_TipoDatosSimGes_Desc() As String
            Get
                Return ResourceManager.GetString("Aportacion_TipoDatosSimGes_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BombeoAdicional_AccionElemental() As String
            Get
                Return ResourceManager.GetString("BombeoAdicional_AccionElemental", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BombeoAdicional_AccionElemental_Desc() As String
            Get
                Return ResourceManager.GetString("BombeoAdicional_AccionElemental_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BombeoAdicional_CaudalMaxBombeo() As String
            Get
                Return ResourceManager.GetString("BombeoAdicional_CaudalMaxBombeo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BombeoAdicional_CaudalMaxBombeo_Desc() As String
            Get
                Return ResourceManager.GetString("BombeoAdicional_CaudalMaxBombeo_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BombeoAdicional_NivelDemanda() As String
            Get
                Return ResourceManager.GetString("BombeoAdicional_NivelDemanda", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BombeoAdicional_NivelDemanda_Desc() As String
            Get
                Return ResourceManager.GetString("BombeoAdicional_NivelDemanda_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BombeoAdicional_NivelSuministroMaximo() As String
            Get
                Return ResourceManager.GetString("BombeoAdicional_NivelSuministroMaximo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BombeoAdicional_NivelSuministroMaximo_Desc() As String
            Get
                Return ResourceManager.GetString("BombeoAdicional_NivelSuministroMaximo_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BombeoAdicional_NumeroPrioridad() As String
            Get
                Return ResourceManager.GetString("BombeoAdicional_NumeroPrioridad", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BombeoAdicional_NumeroPrioridad_Desc() As String
            Get
                Return ResourceManager.GetString("BombeoAdicional_NumeroPrioridad_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BombeoAdicional_ParametroControl() As String
            Get
                Return ResourceManager.GetString("BombeoAdicional_ParametroControl", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BombeoAdicional_ParametroControl_Desc() As String
            Get
                Return ResourceManager.GetString("BombeoAdicional_ParametroControl_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BombeoAdicional_ValorUmbral() As String
            Get
                Return ResourceManager.GetString("BombeoAdicional_ValorUmbral", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BombeoAdicional_ValorUmbral_Desc() As String
            Get
                Return ResourceManager.GetString("BombeoAdicional_ValorUmbral_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CentralHidro_CaudalMaximo() As String
            Get
                Return ResourceManager.GetString("CentralHidro_CaudalMaximo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CentralHidro_CaudalMaximo_Desc() As String
            Get
                Return ResourceManager.GetString("CentralHidro_CaudalMaximo_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CentralHidro_CaudalMinimoTurbinado() As String
            Get
                Return ResourceManager.GetString("CentralHidro_CaudalMinimoTurbinado", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CentralHidro_CaudalMinimoTurbinado_Desc() As String
            Get
                Return ResourceManager.GetString("CentralHidro_CaudalMinimoTurbinado_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CentralHidro_CaudalObjetivo() As String
            Get
                Return ResourceManager.GetString("CentralHidro_CaudalObjetivo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CentralHidro_CaudalObjetivo_Desc() As String
            Get
                Return ResourceManager.GetString("CentralHidro_CaudalObjetivo_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CentralHidro_CoefEnergia() As String
            Get
                Return ResourceManager.GetString("CentralHidro_CoefEnergia", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CentralHidro_CoefEnergia_Desc() As String
            Get
                Return ResourceManager.GetString("CentralHidro_CoefEnergia_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CentralHidro_CotaMinimaTurbinado() As String
            Get
                Return ResourceManager.GetString("CentralHidro_CotaMinimaTurbinado", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CentralHidro_CotaMinimaTurbinado_Desc() As String
            Get
                Return ResourceManager.GetString("CentralHidro_CotaMinimaTurbinado_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CentralHidro_EmbalseAPie() As String
            Get
                Return ResourceManager.GetString("CentralHidro_EmbalseAPie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CentralHidro_EmbalseAPie_Desc() As String
            Get
                Return ResourceManager.GetString("CentralHidro_EmbalseAPie_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CentralHidro_NumeroPrioridad() As String
            Get
                Return ResourceManager.GetString("CentralHidro_NumeroPrioridad", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CentralHidro_NumeroPrioridad_Desc() As String
            Get
                Return ResourceManager.GetString("CentralHidro_NumeroPrioridad_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CentralHidro_ReglaOperacion() As String
            Get
                Return ResourceManager.GetString("CentralHidro_ReglaOperacion", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CentralHidro_ReglaOperacion_Desc() As String
            Get
                Return ResourceManager.GetString("CentralHidro_ReglaOperacion_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CentralHidro_SaltoBruto() As String
            Get
                Return ResourceManager.GetString("CentralHidro_SaltoBruto", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CentralHidro_SaltoBruto_Desc() As String
            Get
                Return ResourceManager.GetString("CentralHidro_SaltoBruto_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_AccionElementalInfiltracion() As String
            Get
                Return ResourceManager.GetString("Conduccion_AccionElementalInfiltracion", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_AccionElementalInfiltracion_Desc() As String
            Get
                Return ResourceManager.GetString("Conduccion_AccionElementalInfiltracion_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_AccionRegla() As String
            Get
                Return ResourceManager.GetString("Conduccion_AccionRegla", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_AccionRegla_Desc() As String
            Get
                Return ResourceManager.GetString("Conduccion_AccionRegla_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_AcuiferoInfiltracion() As String
            Get
                Return ResourceManager.GetString("Conduccion_AcuiferoInfiltracion", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_AcuiferoInfiltracion_Desc() As String
            Get
                Return ResourceManager.GetString("Conduccion_AcuiferoInfiltracion_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_CaudalMaximo() As String
            Get
                Return ResourceManager.GetString("Conduccion_CaudalMaximo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_CaudalMaximo_Desc() As String
            Get
                Return ResourceManager.GetString("Conduccion_CaudalMaximo_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_CaudalMinimo() As String
            Get
                Return ResourceManager.GetString("Conduccion_CaudalMinimo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_CaudalMinimo_Desc() As String
            Get
                Return ResourceManager.GetString("Conduccion_CaudalMinimo_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_CoeficienteReparto() As String
            Get
                Return ResourceManager.GetString("Conduccion_CoeficienteReparto", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_CoeficienteReparto_Desc() As String
            Get
                Return ResourceManager.GetString("Conduccion_CoeficienteReparto_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_CosteDelFlujo() As String
            Get
                Return ResourceManager.GetString("Conduccion_CosteDelFlujo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_CosteDelFlujo_Desc() As String
            Get
                Return ResourceManager.GetString("Conduccion_CosteDelFlujo_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_CotaEntrada() As String
            Get
                Return ResourceManager.GetString("Conduccion_CotaEntrada", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_CotaEntrada_Desc() As String
            Get
                Return ResourceManager.GetString("Conduccion_CotaEntrada_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_CotaSalida() As String
            Get
                Return ResourceManager.GetString("Conduccion_CotaSalida", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_CotaSalida_Desc() As String
            Get
                Return ResourceManager.GetString("Conduccion_CotaSalida_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_DemandaNivel1() As String
            Get
                Return ResourceManager.GetString("Conduccion_DemandaNivel1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_DemandaNivel1_Desc() As String
            Get
                Return ResourceManager.GetString("Conduccion_DemandaNivel1_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_DemandaNivel2() As String
            Get
                Return ResourceManager.GetString("Conduccion_DemandaNivel2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_DemandaNivel2_Desc() As String
            Get
                Return ResourceManager.GetString("Conduccion_DemandaNivel2_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_DemandaNivel3() As String
            Get
                Return ResourceManager.GetString("Conduccion_DemandaNivel3", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_DemandaNivel3_Desc() As String
            Get
                Return ResourceManager.GetString("Conduccion_DemandaNivel3_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_IndicadorCosteFlujo() As String
            Get
                Return ResourceManager.GetString("Conduccion_IndicadorCosteFlujo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_IndicadorCosteFlujo_Desc() As String
            Get
                Return ResourceManager.GetString("Conduccion_IndicadorCosteFlujo_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_InfiltracionCoefA() As String
            Get
                Return ResourceManager.GetString("Conduccion_InfiltracionCoefA", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_InfiltracionCoefA_Desc() As String
            Get
                Return ResourceManager.GetString("Conduccion_InfiltracionCoefA_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_InfiltracionCoefB() As String
            Get
                Return ResourceManager.GetString("Conduccion_InfiltracionCoefB", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_InfiltracionCoefB_Desc() As String
            Get
                Return ResourceManager.GetString("Conduccion_InfiltracionCoefB_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_InfiltracionCoefC() As String
            Get
                Return ResourceManager.GetString("Conduccion_InfiltracionCoefC", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_InfiltracionCoefC_Desc() As String
            Get
                Return ResourceManager.GetString("Conduccion_InfiltracionCoefC_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_NivelFallo() As String
            Get
                Return ResourceManager.GetString("Conduccion_NivelFallo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_NivelFallo_Desc() As String
            Get
                Return ResourceManager.GetString("Conduccion_NivelFallo_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_ParametroControl() As String
            Get
                Return ResourceManager.GetString("Conduccion_ParametroControl", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_ParametroControl_Desc() As String
            Get
                Return ResourceManager.GetString("Conduccion_ParametroControl_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_PrioridadCaudalMinimo() As String
            Get
                Return ResourceManager.GetString("Conduccion_PrioridadCaudalMinimo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_PrioridadCaudalMinimo_Desc() As String
            Get
                Return ResourceManager.GetString("Conduccion_PrioridadCaudalMinimo_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_ReglaDeOperacion() As String
            Get
                Return ResourceManager.GetString("Conduccion_ReglaDeOperacion", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_ReglaDeOperacion_Desc() As String
            Get
                Return ResourceManager.GetString("Conduccion_ReglaDeOperacion_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_VolumenMaximoAnual() As String
            Get
                Return ResourceManager.GetString("Conduccion_VolumenMaximoAnual", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Conduccion_VolumenMaximoAnual_Desc() As String
            Get
                Return ResourceManager.GetString("Conduccion_VolumenMaximoAnual_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_AccionElementalBombeo() As String
            Get
                Return ResourceManager.GetString("Demanda_AccionElementalBombeo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_AccionElementalBombeo_Desc() As String
            Get
                Return ResourceManager.GetString("Demanda_AccionElementalBombeo_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_AccionElementalRecarga() As String
            Get
                Return ResourceManager.GetString("Demanda_AccionElementalRecarga", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_AccionElementalRecarga_Desc() As String
            Get
                Return ResourceManager.GetString("Demanda_AccionElementalRecarga_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_AcuiferoBombeo() As String
            Get
                Return ResourceManager.GetString("Demanda_AcuiferoBombeo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_AcuiferoBombeo_Desc() As String
            Get
                Return ResourceManager.GetString("Demanda_AcuiferoBombeo_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_AcuiferoRecarga() As String
            Get
                Return ResourceManager.GetString("Demanda_AcuiferoRecarga", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_AcuiferoRecarga_Desc() As String
            Get
                Return ResourceManager.GetString("Demanda_AcuiferoRecarga_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_CaudalMaximoBombeo() As String
            Get
                Return ResourceManager.GetString("Demanda_CaudalMaximoBombeo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_CaudalMaximoBombeo_Desc() As String
            Get
                Return ResourceManager.GetString("Demanda_CaudalMaximoBombeo_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_CoeficienteDeRetorno() As String
            Get
                Return ResourceManager.GetString("Demanda_CoeficienteDeRetorno", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_CoeficienteDeRetorno_Desc() As String
            Get
                Return ResourceManager.GetString("Demanda_CoeficienteDeRetorno_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_CoeficienteRestriccion() As String
            Get
                Return ResourceManager.GetString("Demanda_CoeficienteRestriccion", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_CoeficienteRestriccion_Desc() As String
            Get
                Return ResourceManager.GetString("Demanda_CoeficienteRestriccion_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_CriterioGarantiaUrbanas10Anyos() As String
            Get
                Return ResourceManager.GetString("Demanda_CriterioGarantiaUrbanas10Anyos", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_CriterioGarantiaUrbanas10Anyos_Desc() As String
            Get
                Return ResourceManager.GetString("Demanda_CriterioGarantiaUrbanas10Anyos_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_CriterioGarantiaUrbanasMensual() As String
            Get
                Return ResourceManager.GetString("Demanda_CriterioGarantiaUrbanasMensual", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_CriterioGarantiaUrbanasMensual_Desc() As String
            Get
                Return ResourceManager.GetString("Demanda_CriterioGarantiaUrbanasMensual_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_DatosHistoricos() As String
            Get
                Return ResourceManager.GetString("Demanda_DatosHistoricos", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_DatosHistoricos_Desc() As String
            Get
                Return ResourceManager.GetString("Demanda_DatosHistoricos_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_DemandaNivel1() As String
            Get
                Return ResourceManager.GetString("Demanda_DemandaNivel1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_DemandaNivel1_Desc() As String
            Get
                Return ResourceManager.GetString("Demanda_DemandaNivel1_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_DemandaNivel2() As String
            Get
                Return ResourceManager.GetString("Demanda_DemandaNivel2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_DemandaNivel2_Desc() As String
            Get
                Return ResourceManager.GetString("Demanda_DemandaNivel2_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_DemandaNivel3() As String
            Get
                Return ResourceManager.GetString("Demanda_DemandaNivel3", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_DemandaNivel3_Desc() As String
            Get
                Return ResourceManager.GetString("Demanda_DemandaNivel3_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_DemandaTotal() As String
            Get
                Return ResourceManager.GetString("Demanda_DemandaTotal", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_DemandaTotal_Desc() As String
            Get
                Return ResourceManager.GetString("Demanda_DemandaTotal_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_ElementoDeRetorno() As String
            Get
                Return ResourceManager.GetString("Demanda_ElementoDeRetorno", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_ElementoDeRetorno_Desc() As String
            Get
                Return ResourceManager.GetString("Demanda_ElementoDeRetorno_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_Fallo10Anyos() As String
            Get
                Return ResourceManager.GetString("Demanda_Fallo10Anyos", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_Fallo10Anyos_Desc() As String
            Get
                Return ResourceManager.GetString("Demanda_Fallo10Anyos_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_Fallo2Anyos() As String
            Get
                Return ResourceManager.GetString("Demanda_Fallo2Anyos", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_Fallo2Anyos_Desc() As String
            Get
                Return ResourceManager.GetString("Demanda_Fallo2Anyos_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_FalloAnual() As String
            Get
                Return ResourceManager.GetString("Demanda_FalloAnual", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_FalloAnual_Desc() As String
            Get
                Return ResourceManager.GetString("Demanda_FalloAnual_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_FalloAnualGA() As String
            Get
                Return ResourceManager.GetString("Demanda_FalloAnualGA", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_FalloAnualGA_Desc() As String
            Get
                Return ResourceManager.GetString("Demanda_FalloAnualGA_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_FalloMensualGA() As String
            Get
                Return ResourceManager.GetString("Demanda_FalloMensualGA", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_FalloMensualGA_Desc() As String
            Get
                Return ResourceManager.GetString("Demanda_FalloMensualGA_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_FalloMensualGM() As String
            Get
                Return ResourceManager.GetString("Demanda_FalloMensualGM", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_FalloMensualGM_Desc() As String
            Get
                Return ResourceManager.GetString("Demanda_FalloMensualGM_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_NivelDemandaBombeo() As String
            Get
                Return ResourceManager.GetString("Demanda_NivelDemandaBombeo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_NivelDemandaBombeo_Desc() As String
            Get
                Return ResourceManager.GetString("Demanda_NivelDemandaBombeo_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_NumeroDePrioridad() As String
            Get
                Return ResourceManager.GetString("Demanda_NumeroDePrioridad", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_NumeroDePrioridad_Desc() As String
            Get
                Return ResourceManager.GetString("Demanda_NumeroDePrioridad_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_ParametroControlBombeo() As String
            Get
                Return ResourceManager.GetString("Demanda_ParametroControlBombeo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_ParametroControlBombeo_Desc() As String
            Get
                Return ResourceManager.GetString("Demanda_ParametroControlBombeo_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_PrioridadBombeo() As String
            Get
                Return ResourceManager.GetString("Demanda_PrioridadBombeo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_PrioridadBombeo_Desc() As String
            Get
                Return ResourceManager.GetString("Demanda_PrioridadBombeo_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_ReglaDeOperacion() As String
            Get
                Return ResourceManager.GetString("Demanda_ReglaDeOperacion", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_ReglaDeOperacion_Desc() As String
            Get
                Return ResourceManager.GetString("Demanda_ReglaDeOperacion_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_ValorUmbralParametroControl() As String
            Get
                Return ResourceManager.GetString("Demanda_ValorUmbralParametroControl", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda_ValorUmbralParametroControl_Desc() As String
            Get
                Return ResourceManager.GetString("Demanda_ValorUmbralParametroControl_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Embalse_AccionElemental() As String
            Get
                Return ResourceManager.GetString("Embalse_AccionElemental", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Embalse_AccionElemental_Desc() As String
            Get
                Return ResourceManager.GetString("Embalse_AccionElemental_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Embalse_Acuifero() As String
            Get
                Return ResourceManager.GetString("Embalse_Acuifero", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Embalse_Acuifero_Desc() As String
            Get
                Return ResourceManager.GetString("Embalse_Acuifero_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Embalse_CaudalMaxSueltas() As String
            Get
                Return ResourceManager.GetString("Embalse_CaudalMaxSueltas", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Embalse_CaudalMaxSueltas_Desc() As String
            Get
                Return ResourceManager.GetString("Embalse_CaudalMaxSueltas_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Embalse_CoeficienteA() As String
            Get
                Return ResourceManager.GetString("Embalse_CoeficienteA", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Embalse_CoeficienteA_Desc() As String
            Get
                Return ResourceManager.GetString("Embalse_CoeficienteA_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Embalse_CoeficienteB() As String
            Get
                Return ResourceManager.GetString("Embalse_CoeficienteB", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Embalse_CoeficienteB_Desc() As String
            Get
                Return ResourceManager.GetString("Embalse_CoeficienteB_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Embalse_CoeficienteC() As String
            Get
                Return ResourceManager.GetString("Embalse_CoeficienteC", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Embalse_CoeficienteC_Desc() As String
            Get
                Return ResourceManager.GetString("Embalse_CoeficienteC_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Embalse_ColumnaAportacion() As String
            Get
                Return ResourceManager.GetString("Embalse_ColumnaAportacion", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Embalse_GeometriaEmbalse() As String
            Get
                Return ResourceManager.GetString("Embalse_GeometriaEmbalse", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Embalse_GeometriaEmbalse_Desc() As String
            Get
                Return ResourceManager.GetString("Embalse_GeometriaEmbalse_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Embalse_NudoVertidos() As String
            Get
                Return ResourceManager.GetString("Embalse_NudoVertidos", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Embalse_NudoVertidos_Desc() As String
            Get
                Return ResourceManager.GetString("Embalse_NudoVertidos_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Embalse_NumPrioridad() As String
            Get
                Return ResourceManager.GetString("Embalse_NumPrioridad", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Embalse_NumPrioridad_Desc() As String
            Get
                Return ResourceManager.GetString("Embalse_NumPrioridad_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Embalse_TasaEvaporacion() As String
            Get
                Return ResourceManager.GetString("Embalse_TasaEvaporacion", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Embalse_TasaEvaporacion_Desc() As String
            Get
                Return ResourceManager.GetString("Embalse_TasaEvaporacion_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Embalse_VolumenInicial() As String
            Get
                Return ResourceManager.GetString("Embalse_VolumenInicial", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Embalse_VolumenInicial_Desc() As String
            Get
                Return ResourceManager.GetString("Embalse_VolumenInicial_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Embalse_VolumenMaximo() As String
            Get
                Return ResourceManager.GetString("Embalse_VolumenMaximo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Embalse_VolumenMaximo_Desc() As String
            Get
                Return ResourceManager.GetString("Embalse_VolumenMaximo_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Embalse_VolumenMinimo() As String
            Get
                Return ResourceManager.GetString("Embalse_VolumenMinimo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Embalse_VolumenMinimo_Desc() As String
            Get
                Return ResourceManager.GetString("Embalse_VolumenMinimo_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Embalse_VolumenObjetivo() As String
            Get
                Return ResourceManager.GetString("Embalse_VolumenObjetivo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Embalse_VolumenObjetivo_Desc() As String
            Get
                Return ResourceManager.GetString("Embalse_VolumenObjetivo_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property itemPorDeterminar() As String
            Get
                Return ResourceManager.GetString("itemPorDeterminar", resourceCulture)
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
        
        Friend ReadOnly Property msgCargandoElem() As String
            Get
                Return ResourceManager.GetString("msgCargandoElem", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgGuardandoModelo() As String
            Get
                Return ResourceManager.GetString("msgGuardandoModelo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Recarga_AccionElemental() As String
            Get
                Return ResourceManager.GetString("Recarga_AccionElemental", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Recarga_AccionElemental_Desc() As String
            Get
                Return ResourceManager.GetString("Recarga_AccionElemental_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Recarga_CaudalMaxRecarga() As String
            Get
                Return ResourceManager.GetString("Recarga_CaudalMaxRecarga", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Recarga_CaudalMaxRecarga_Desc() As String
            Get
                Return ResourceManager.GetString("Recarga_CaudalMaxRecarga_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SubCuenca_AcuDest() As String
            Get
                Return ResourceManager.GetString("SubCuenca_AcuDest", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SubCuenca_AcuDest_Desc() As String
            Get
                Return ResourceManager.GetString("SubCuenca_AcuDest_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SubCuenca_AcuDestAE() As String
            Get
                Return ResourceManager.GetString("SubCuenca_AcuDestAE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SubCuenca_AcuDestAE_Desc() As String
            Get
                Return ResourceManager.GetString("SubCuenca_AcuDestAE_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SubCuenca_AjustETP() As String
            Get
                Return ResourceManager.GetString("SubCuenca_AjustETP", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SubCuenca_AjustETP_Desc() As String
            Get
                Return ResourceManager.GetString("SubCuenca_AjustETP_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SubCuenca_AjustPre() As String
            Get
                Return ResourceManager.GetString("SubCuenca_AjustPre", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SubCuenca_AjustPre_Desc() As String
            Get
                Return ResourceManager.GetString("SubCuenca_AjustPre_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SubCuenca_AjustTem() As String
            Get
                Return ResourceManager.GetString("SubCuenca_AjustTem", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SubCuenca_AjustTem_Desc() As String
            Get
                Return ResourceManager.GetString("SubCuenca_AjustTem_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SubCuenca_ParametrosCca() As String
            Get
                Return ResourceManager.GetString("SubCuenca_ParametrosCca", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SubCuenca_ParametrosCca_Desc() As String
            Get
                Return ResourceManager.GetString("SubCuenca_ParametrosCca_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SubCuenca_ParametrosNieve() As String
            Get
                Return ResourceManager.GetString("SubCuenca_ParametrosNieve", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SubCuenca_ParametrosNieve_Desc() As String
            Get
                Return ResourceManager.GetString("SubCuenca_ParametrosNieve_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SubCuenca_ResultParciales() As String
            Get
                Return ResourceManager.GetString("SubCuenca_ResultParciales", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SubCuenca_ResultParciales_Desc() As String
            Get
                Return ResourceManager.GetString("SubCuenca_ResultParciales_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SubCuenca_Superficie() As String
            Get
                Return ResourceManager.GetString("SubCuenca_Superficie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SubCuenca_Superficie_Desc() As String
            Get
                Return ResourceManager.GetString("SubCuenca_Superficie_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SubCuenca_TipoModeloCca() As String
            Get
                Return ResourceManager.GetString("SubCuenca_TipoModeloCca", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SubCuenca_TipoModeloCca_Desc() As String
            Get
                Return ResourceManager.GetString("SubCuenca_TipoModeloCca_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SubCuenca_TipoModeloNieve() As String
            Get
                Return ResourceManager.GetString("SubCuenca_TipoModeloNieve", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SubCuenca_TipoModeloNieve_Desc() As String
            Get
                Return ResourceManager.GetString("SubCuenca_TipoModeloNieve_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SubCuenca_VarEstadoCca() As String
            Get
                Return ResourceManager.GetString("SubCuenca_VarEstadoCca", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SubCuenca_VarEstadoCca_Desc() As String
            Get
                Return ResourceManager.GetString("SubCuenca_VarEstadoCca_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SubCuenca_VarEstadoNieve() As String
            Get
                Return ResourceManager.GetString("SubCuenca_VarEstadoNieve", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SubCuenca_VarEstadoNieve_Desc() As String
            Get
                Return ResourceManager.GetString("SubCuenca_VarEstadoNieve_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Toma_CoefDeRetorno() As String
            Get
                Return ResourceManager.GetString("Toma_CoefDeRetorno", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Toma_CoefDeRetorno_Desc() As String
            Get
                Return ResourceManager.GetString("Toma_CoefDeRetorno_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Toma_CoeficienteDeConsumo() As String
            Get
                Return ResourceManager.GetString("Toma_CoeficienteDeConsumo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Toma_CoeficienteDeConsumo_Desc() As String
            Get
                Return ResourceManager.GetString("Toma_CoeficienteDeConsumo_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Toma_CoeficienteDeRestriccion() As String
            Get
                Return ResourceManager.GetString("Toma_CoeficienteDeRestriccion", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Toma_CoeficienteDeRestriccion_Desc() As String
            Get
                Return ResourceManager.GetString("Toma_CoeficienteDeRestriccion_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Toma_CosteDelTramo() As String
            Get
                Return ResourceManager.GetString("Toma_CosteDelTramo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Toma_CosteDelTramo_Desc() As String
            Get
                Return ResourceManager.GetString("Toma_CosteDelTramo_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Toma_CotaDeToma() As String
            Get
                Return ResourceManager.GetString("Toma_CotaDeToma", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Toma_CotaDeToma_Desc() As String
            Get
                Return ResourceManager.GetString("Toma_CotaDeToma_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Toma_DotacionAnual() As String
            Get
                Return ResourceManager.GetString("Toma_DotacionAnual", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Toma_DotacionAnual_Desc() As String
            Get
                Return ResourceManager.GetString("Toma_DotacionAnual_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Toma_ElementoRetorno() As String
            Get
                Return ResourceManager.GetString("Toma_ElementoRetorno", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Toma_ElementoRetorno_Desc() As String
            Get
                Return ResourceManager.GetString("Toma_ElementoRetorno_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Toma_NivelDeFallo() As String
            Get
                Return ResourceManager.GetString("Toma_NivelDeFallo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Toma_NivelDeFallo_Desc() As String
            Get
                Return ResourceManager.GetString("Toma_NivelDeFallo_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Toma_NumeroDePrioridad() As String
            Get
                Return ResourceManager.GetString("Toma_NumeroDePrioridad", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Toma_NumeroDePrioridad_Desc() As String
            Get
                Return ResourceManager.GetString("Toma_NumeroDePrioridad_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Toma_PuntaMensual() As String
            Get
                Return ResourceManager.GetString("Toma_PuntaMensual", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Toma_PuntaMensual_Desc() As String
            Get
                Return ResourceManager.GetString("Toma_PuntaMensual_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Toma_ReglaDeOperacion() As String
            Get
                Return ResourceManager.GetString("Toma_ReglaDeOperacion", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Toma_ReglaDeOperacion_Desc() As String
            Get
                Return ResourceManager.GetString("Toma_ReglaDeOperacion_Desc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Toma_ReglaDeOperacionCaudal() As String
            Get
                Return ResourceManager.GetString("Toma_ReglaDeOperacionCaudal", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Toma_ReglaDeOperacionCaudal_Desc() As String
            Get
                Return ResourceManager.GetString("Toma_ReglaDeOperacionCaudal_Desc", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
