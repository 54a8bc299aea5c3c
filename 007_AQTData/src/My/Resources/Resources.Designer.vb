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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("AQTData.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property AccElemRecargaCercaManantial() As String
            Get
                Return ResourceManager.GetString("AccElemRecargaCercaManantial", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AccElemRecargaLejosManantial() As String
            Get
                Return ResourceManager.GetString("AccElemRecargaLejosManantial", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AccElemRecargaLluvia() As String
            Get
                Return ResourceManager.GetString("AccElemRecargaLluvia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AccElemRecargaNeta() As String
            Get
                Return ResourceManager.GetString("AccElemRecargaNeta", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorElemNoEncontrado() As String
            Get
                Return ResourceManager.GetString("ErrorElemNoEncontrado", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property escEscenario() As String
            Get
                Return ResourceManager.GetString("escEscenario", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property escTitulo() As String
            Get
                Return ResourceManager.GetString("escTitulo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property itemNinguno() As String
            Get
                Return ResourceManager.GetString("itemNinguno", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property itemPorDeterminar() As String
            Get
                Return ResourceManager.GetString("itemPorDeterminar", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property itemSinAsignar() As String
            Get
                Return ResourceManager.GetString("itemSinAsignar", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property itemSinEspecificar() As String
            Get
                Return ResourceManager.GetString("itemSinEspecificar", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property itemUnidad() As String
            Get
                Return ResourceManager.GetString("itemUnidad", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property msgCopiando() As String
            Get
                Return ResourceManager.GetString("msgCopiando", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property msgNoArchivoAport() As String
            Get
                Return ResourceManager.GetString("msgNoArchivoAport", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property msgVersionMasNueva() As String
            Get
                Return ResourceManager.GetString("msgVersionMasNueva", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NomElem1() As String
            Get
                Return ResourceManager.GetString("NomElem1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NomElem10() As String
            Get
                Return ResourceManager.GetString("NomElem10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NomElem11() As String
            Get
                Return ResourceManager.GetString("NomElem11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NomElem12() As String
            Get
                Return ResourceManager.GetString("NomElem12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NomElem13() As String
            Get
                Return ResourceManager.GetString("NomElem13", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NomElem14() As String
            Get
                Return ResourceManager.GetString("NomElem14", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NomElem15() As String
            Get
                Return ResourceManager.GetString("NomElem15", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NomElem16() As String
            Get
                Return ResourceManager.GetString("NomElem16", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NomElem17() As String
            Get
                Return ResourceManager.GetString("NomElem17", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NomElem18() As String
            Get
                Return ResourceManager.GetString("NomElem18", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NomElem19() As String
            Get
                Return ResourceManager.GetString("NomElem19", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NomElem2() As String
            Get
                Return ResourceManager.GetString("NomElem2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NomElem20() As String
            Get
                Return ResourceManager.GetString("NomElem20", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NomElem21() As String
            Get
                Return ResourceManager.GetString("NomElem21", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NomElem22() As String
            Get
                Return ResourceManager.GetString("NomElem22", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NomElem3() As String
            Get
                Return ResourceManager.GetString("NomElem3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NomElem4() As String
            Get
                Return ResourceManager.GetString("NomElem4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NomElem5() As String
            Get
                Return ResourceManager.GetString("NomElem5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NomElem6() As String
            Get
                Return ResourceManager.GetString("NomElem6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NomElem7() As String
            Get
                Return ResourceManager.GetString("NomElem7", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NomElem8() As String
            Get
                Return ResourceManager.GetString("NomElem8", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NomElem9() As String
            Get
                Return ResourceManager.GetString("NomElem9", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ParContCaudalFinMes() As String
            Get
                Return ResourceManager.GetString("ParContCaudalFinMes", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ParContEvaporacionEfectiva() As String
            Get
                Return ResourceManager.GetString("ParContEvaporacionEfectiva", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ParContRelacionRio() As String
            Get
                Return ResourceManager.GetString("ParContRelacionRio", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ParContSalidasAcuifero() As String
            Get
                Return ResourceManager.GetString("ParContSalidasAcuifero", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ParContSalidasAcuiferoxL() As String
            Get
                Return ResourceManager.GetString("ParContSalidasAcuiferoxL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ParContSalidasAcuiferoyD() As String
            Get
                Return ResourceManager.GetString("ParContSalidasAcuiferoyD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ParContSalidasAlRio() As String
            Get
                Return ResourceManager.GetString("ParContSalidasAlRio", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ParContSalidasAzarbes() As String
            Get
                Return ResourceManager.GetString("ParContSalidasAzarbes", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ParContSalidasDosRios() As String
            Get
                Return ResourceManager.GetString("ParContSalidasDosRios", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ParContVolumenAlmacenado() As String
            Get
                Return ResourceManager.GetString("ParContVolumenAlmacenado", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ParContVolumenCelda1() As String
            Get
                Return ResourceManager.GetString("ParContVolumenCelda1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ParContVolumenCelda2() As String
            Get
                Return ResourceManager.GetString("ParContVolumenCelda2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ParContVolumenFinMes() As String
            Get
                Return ResourceManager.GetString("ParContVolumenFinMes", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SolidosSuspendidos() As String
            Get
                Return ResourceManager.GetString("SolidosSuspendidos", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String1() As String
            Get
                Return ResourceManager.GetString("String1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String10() As String
            Get
                Return ResourceManager.GetString("String10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String11() As String
            Get
                Return ResourceManager.GetString("String11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String12() As String
            Get
                Return ResourceManager.GetString("String12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String13() As String
            Get
                Return ResourceManager.GetString("String13", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String14() As String
            Get
                Return ResourceManager.GetString("String14", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String15() As String
            Get
                Return ResourceManager.GetString("String15", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String16() As String
            Get
                Return ResourceManager.GetString("String16", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String17() As String
            Get
                Return ResourceManager.GetString("String17", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String18() As String
            Get
                Return ResourceManager.GetString("String18", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String19() As String
            Get
                Return ResourceManager.GetString("String19", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String2() As String
            Get
                Return ResourceManager.GetString("String2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String20() As String
            Get
                Return ResourceManager.GetString("String20", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String21() As String
            Get
                Return ResourceManager.GetString("String21", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String22() As String
            Get
                Return ResourceManager.GetString("String22", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String23() As String
            Get
                Return ResourceManager.GetString("String23", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String24() As String
            Get
                Return ResourceManager.GetString("String24", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String25() As String
            Get
                Return ResourceManager.GetString("String25", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String26() As String
            Get
                Return ResourceManager.GetString("String26", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String27() As String
            Get
                Return ResourceManager.GetString("String27", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String28() As String
            Get
                Return ResourceManager.GetString("String28", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String29() As String
            Get
                Return ResourceManager.GetString("String29", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String3() As String
            Get
                Return ResourceManager.GetString("String3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String30() As String
            Get
                Return ResourceManager.GetString("String30", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String31() As String
            Get
                Return ResourceManager.GetString("String31", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String32() As String
            Get
                Return ResourceManager.GetString("String32", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String33() As String
            Get
                Return ResourceManager.GetString("String33", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String34() As String
            Get
                Return ResourceManager.GetString("String34", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String35() As String
            Get
                Return ResourceManager.GetString("String35", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String36() As String
            Get
                Return ResourceManager.GetString("String36", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String37() As String
            Get
                Return ResourceManager.GetString("String37", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String38() As String
            Get
                Return ResourceManager.GetString("String38", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String39() As String
            Get
                Return ResourceManager.GetString("String39", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String4() As String
            Get
                Return ResourceManager.GetString("String4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String40() As String
            Get
                Return ResourceManager.GetString("String40", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String5() As String
            Get
                Return ResourceManager.GetString("String5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String6() As String
            Get
                Return ResourceManager.GetString("String6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String7() As String
            Get
                Return ResourceManager.GetString("String7", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String8() As String
            Get
                Return ResourceManager.GetString("String8", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String9() As String
            Get
                Return ResourceManager.GetString("String9", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
