'Tipo usado para devolver el resultado de la revision de datos
Public Enum TipoResultadoRevision
    SinErrores = 0
    Avisos = 1
    FaltaDatos = 2
    ErroresFatales = 3
    ''' <summary>
    ''' Negative, so it stays apart from the 0 to 3 review outcomes.
    ''' </summary>
    ErrorInterno = -1
End Enum

''' <summary>
''' Starts at 1, so an unset value of 0 names no model.
''' </summary>
Public Enum eModelos

    SimGes = 1

    OPTIGES = 2

    SIMRISK = 3

    OPTIRISK = 4

    MULTIRISK = 5

    Gescal = 6

    'nombres con los que llama Main (AquaToolDMA)
    eSimges = SimGes
    eOptiges = OPTIGES
    eSimRisk = SIMRISK
    eGesCal = Gescal

End Enum
