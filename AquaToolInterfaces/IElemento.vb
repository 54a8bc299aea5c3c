''' <summary>
''' Un elemento del esquema de un escenario (embalse, nudo, conducción, demanda…) con sus datos
''' para cada modelo de cálculo.
''' </summary>
Public Interface IElemento

    Property Nombre As String
    Property CodEscenario As Integer
    Property CodTipoElemento As Integer
    Property CodElemento As Integer
    Property NudoOrigen As Integer
    Property NudoDestino As Integer
    ''' <summary>Variante del tipo de elemento elegida al dibujarlo (0 la primera).</summary>
    Property NumUser As Integer

    Property Data As AQTData.Data
    ''' <summary>Modelo al que pertenece.</summary>
    Property Parent As IModelo

    ''' <summary>Hay cambios sin guardar.</summary>
    Property IsDirty As Boolean
    ''' <summary>Sus datos ya se han leído de la base de datos (CargaDatos).</summary>
    Property EstaCargado As Boolean

    ''' <summary>Datos de cada modelo de cálculo (Nothing si el elemento no tiene).</summary>
    Property GesCal As Object
    Property OptiGes As Object
    Property SimGes As Object
    Property SimRisk As Object

    ''' <summary>Lee los datos del elemento de la base de datos.</summary>
    Sub CargaDatos()
    ''' <summary>Escribe los datos del elemento en la base de datos.</summary>
    Sub GuardarDatos()

End Interface
