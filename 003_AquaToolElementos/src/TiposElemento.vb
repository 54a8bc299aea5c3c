Partial Public Class Elemento

    ''' <summary>
    ''' Tipos de elemento que distingue Modelo.CargaListaElementos. Los valores son los códigos
    ''' CodTipoElem de la base de datos.
    ''' </summary>
    Public Enum TiposElemento As Integer
        ''' <summary>Sin código propio en la base de datos: no se crea ningún elemento.</summary>
        ELEMENTO_GEN = 0
        NUDO = 10
        NUDO_AUXILIAR = 11
        EMBALSE = 12
        APORTACIÓN = 20
        SUBCUENCA = 21
        SUBCUEN = 25
        DEMANDA = 30
        TOMA = 40
        CONDUCCION = 50
        ALBERCA_CONDUCCION = 51
        ALBERCA = 52
        BOMB_ADICIONAL = 60
        RECARGA = 70
        CENTRAL_HIDROELECTRICA = 80
        RETORNO = 90
        ACUIFERO4 = 110
        ACUIFERO5 = 111
        ACUIFERO1 = 112
        DETRITICO = 113
        ACUIFERO10 = 114
        ZONA_REGADIO = 115
        ZONA_REGADIO_AFECTADA = 116
        ACUFERO16 = 117
    End Enum

End Class

''' <summary>
''' Claves (TipoDato) de las series de resultados y datos que se leen de la base de datos.
''' </summary>
Public Enum ClavesRes As Integer
    ''' <summary>Serie de aportaciones de SIMGES (TipoDato 202).</summary>
    Corrección_Manual = 202
End Enum
