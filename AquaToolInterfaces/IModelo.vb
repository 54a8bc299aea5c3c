Imports AQTData

''' <summary>
''' El modelo de un escenario: sus elementos, los visores que los muestran y las listas auxiliares
''' con que se editan.
''' </summary>
Public Interface IModelo

    Event Progreso(ByVal TEXTO As String, ByVal progreso As Integer, ByVal maximo As Integer)

    Property Elementos As Diccionario(Of Integer, IElemento)
    Property Visores As List(Of IVisor)

    ''' <summary>Título de la ventana del editor que se abre a continuación.</summary>
    Property Titulo As String

    Property ListaAcuiferos As AQTDataSet.TAuxEscElemDataTable
    Property ListaNudosEmbalses As AQTDataSet.TAuxEscElemDataTable
    Property ListaEmbalses As AQTDataSet.TAuxEscElemDataTable
    Property ListaRetornos As AQTDataSet.TAuxEscElemDataTable
    Property ListaAccionesElementales As AQTDataSet.TAuxAccElemDataTable
    Property ListaParametrosControl As AQTDataSet.TAuxParContDataTable
    Property ListaAccionesParaAcuifero As List(Of AQTDataSet.TAuxAccElemRow)
    Property ListaParametrosParaAcuifero As List(Of AQTDataSet.TAuxParContRow)
    Property ListaAuxMensualMedio As AQTDataSet.TAuxMensualMedioDataTable
    Property ListaGeometriaEmbalse As AQTDataSet.TAuxGeomEmbDataTable
    Property ListaIndicadores As AQTDataSet.IndicAlarmaDataTable
    Property ListaColumnasEvalHidETP As List(Of String)
    Property ListaColumnasEvalHidPrecipitacion As List(Of String)
    Property ListaColumnasEvalHidTemperatura As List(Of String)

    ''' <summary>Vuelve a leer de la base de datos todas las listas auxiliares.</summary>
    Sub CargarListas()

    ' Cada Listar… deja en Modelo.Opciones los nombres de su lista, para los desplegables.
    Sub ListarAcuiferos()
    Sub ListarNudosEmbalses()
    Sub ListarEmbalses()
    Sub ListarIndicadores()
    Sub ListarRetornos()
    Sub ListarAccionesElementales(ByVal mAcuifero As Integer)
    Sub ListarParametrosControl(ByVal mAcuifero As Integer)

End Interface
