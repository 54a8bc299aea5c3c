''' <summary>
''' These codes match CodTipoElemento. The validators compare against the literals 25
''' (teSubcuenca) and 20 (teAportacionesIntermedias).
''' </summary>
Friend Enum TipoElemento As Integer
    teNudo = 10
    teAzud = 11
    teEmbalse = 12
    teAportacionesIntermedias = 20
    teAportacionesEmbalse = 21
    teTasaEvaporaciónEmbalse = 22
    teSubcuenca = 25
    teDemandaConsuntiva = 30
    teTomaDemanda = 40
    teConduccion1 = 50
    teConduccion2 = 51
    teConduccion3 = 52
    teConduccion4 = 53
    teConduccion5 = 54
    teBombeoAdicional = 60
    teRecargaArtificial = 70
    teCentralHidroeléctrica = 80
    teRetorno = 90
    teIndicadorAlarma = 100
    teAcuiferoDeposito = 110
    teAcuiferoManantial = 111
    teAcuiferoUnicelular = 112
    teAcuiferoPluricelular = 113
    teAcuifero3niveles = 114
    teAcuiferoRectangularHomogeneo1Rio = 115
    teAcuiferoRectangular2Rios = 116
    teAcuiferoAutovalores = 117
End Enum

''' <summary>
''' Severity is compared as a number, so 0 to 3 ranks findings. ErrorInterno is -1, below
''' SinErrores, and the CodError setter lets it always override.
''' </summary>
Public Enum TipoResultadoRevision As Integer
    SinErrores = 0
    Avisos = 1
    FaltaDatos = 2
    ErroresFatales = 3
    ErrorInterno = -1
    'nombres con los que llama Main (AquaToolDMA)
    correcto = SinErrores
    informativo = Avisos
    avisoImportante = FaltaDatos
    avisoCritico = ErroresFatales
    ''' <summary>
    ''' Main lo nombra con los avisos; ningún validador de aquí lo devuelve.
    ''' </summary>
    validacionDuplicada = 4
End Enum

''' <summary>
''' Esquema has cases only for SimGes, OPTIGES, SIMRISK, Gescal and EvalHid.
''' </summary>
Public Enum eModelos As Integer
    SimGes = 1
    OPTIGES = 2
    SIMRISK = 3
    OPTIRISK = 4
    MULTIRISK = 5
    Gescal = 6
    EvalHid = 9
    'nombre con el que llama Main (AquaToolDMA)
    aqtEvalHid = EvalHid
End Enum
