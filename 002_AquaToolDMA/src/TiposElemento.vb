''' <summary>
''' Tipos de acuífero que se eligen en AcuiferosTipos al dibujar un acuífero: su valor es el código
''' CodTipoElem con que se guarda (110 a 117).
''' </summary>
Public Enum AcuiferoTipo As Integer
    ElementalBasico = 110
    Deposito = 111
    Unicelular = 112
    PluriCelularAutovalores = 113
    ElementalBasicoAlfaEvap = 114
    RectangularEvapVecEstado = 115
    RectangularEvapHomogeneo = 116
    PluriCelularAutovalores2 = 117
End Enum

''' <summary>
''' Tipos de elemento de SIMGES con relaciones secundarias (vertidos, infiltración, bombeo,
''' retorno, embalse a pie de central), por su código CodTipoElem.
''' </summary>
Public Enum TiposElemSimulacion As Integer
    Embalse = 12
    Demanda = 30
    Toma = 40
    Bombeo_Elevacion = 51
    Galeria_Drenante = 52
    CentralHidroelec = 80
End Enum

''' <summary>
''' Los mismos tipos tal como los devuelve Data.NormalizarTipoElemento, que reúne las conducciones
''' (50 a 54) en una sola.
''' </summary>
Public Enum TiposElemSimulac_Normaliz As Integer
    Embalse = 12
    Demanda = 30
    Toma = 40
    Conduccion = 50
    Bombeo_Elevacion = 51
    Galeria_Drenante = 52
    Grup_Transf_Direct = 53
    Otros = 54
    CentralHidroelec = 80
End Enum
