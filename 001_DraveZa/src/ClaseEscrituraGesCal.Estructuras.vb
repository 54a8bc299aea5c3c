Partial Friend Class ClaseEscrituraGesCal

    ' Registros de trabajo de la escritura de GESCAL. Son Structure: el código rellena una
    ' variable sin crearla (Dim varCond As Conducc ... varCond.cad = ...) y copia su valor en las
    ' casillas de los arrays, de modo que cada casilla guarda su propia copia.

    ''' <summary>
    ''' Constantes de un contaminante de primer orden en un elemento (una casilla de vecCont1 por
    ''' contaminante, en el orden de posicion()).
    ''' </summary>
    Friend Structure CteCont1Ord
        Dim ctDegr1Ord As Single       ' constante de degradación
        Dim velSediment As Single      ' velocidad de sedimentación
    End Structure

    ''' <summary>
    ''' Contaminante arbitrario (de primer orden) de MCDatosGeneralesContaminantes.
    ''' </summary>
    Friend Structure Cont1Ord
        Dim cod As Integer             ' IdCont
        Dim cad As String              ' nombre del contaminante
        Dim CoefDeg As Single          ' coeficiente de corrección por temperatura
    End Structure

    ''' <summary>
    ''' Conducción (tipos 50 a 54) con sus datos de calidad.
    ''' </summary>
    Friend Structure Conducc
        Dim cad As String              ' nombre
        Dim num As Integer             ' NumUser
        Dim codElem As Integer
        Dim codEsc As Integer
        Dim HayCTDifusa As Boolean
        ' temperatura
        Dim tempBase As Double
        Dim coefGIC As Double
        ' datos generales (MC_DGConducciones)
        Dim SeSimula As Integer
        Dim Parciales As Integer
        Dim Dispersion As Single
        Dim Hidraulica As Integer
        Dim Longitud As Single
        Dim AX As Single
        Dim AnchoSTOExpo As Single
        Dim PendSeccionOExp As Single
        Dim PendSoleraOCoef As Single
        Dim CoefManningOVel As Single
        Dim SalinidadInicial As Single
        Dim SalinidadFinal As Single
        ' oxígeno disuelto, nitrógeno, fitoplancton y fósforo (MC_OxigenoDisuelto)
        Dim Ka As Single
        Dim Kd As Single
        Dim Vsd As Single
        Dim Knoa As Single
        Dim VelSedNO As Single
        Dim CteNitriNH4 As Single
        Dim CteDesNitri As Single
        Dim CteCreciFito As Single
        Dim CteRespFito As Single
        Dim VelSedimFito As Single
        Dim CteDegraFosfo As Single
        Dim VelSedFosfo As Single
        Dim CteDegraFosfa As Single
        Dim RadMedia As Single
        Dim NumCurvaVTRA As Integer
        Dim FotoPeriodo As Single
        Dim NumCurvaVTF As Integer
        Dim IntSatLum As Single
        Dim CteBaseAtenuaLum As Single
        Dim CoefAdicBaseAtenuaLum As Single
        ' cargas difusas y contaminantes de primer orden
        Dim VecCTDifusa() As Single
        Dim vecCont1() As CteCont1Ord
    End Structure

    ''' <summary>
    ''' Embalse (tipo 12) con sus datos de calidad.
    ''' </summary>
    Friend Structure Embal
        Dim cad As String              ' nombre
        Dim num As Integer             ' NumUser
        Dim numCurva As Integer
        Dim codElem As Integer
        Dim codEsc As Integer
        Dim tempBase As Double
        Dim coefGIC As Double
        Dim HayCTDifusa As Boolean
        ' datos generales (MC_DGEmbalses)
        Dim EpiOAnul As Integer
        Dim HipoOAnul As Integer
        Dim ParciOAnul As Integer
        Dim DisperPatron As Single
        Dim NumCurvaEvoCoefDisp As Integer
        Dim FraccVolIniEpi As Single
        Dim ValMedioFraccQINEpi As Single
        Dim ValMedioFraccQOUTEpi As Single
        Dim ValMedioHTermo As Single
        Dim NumCurvaEvoTempCoefIN As Integer
        Dim NumCurvaEvoTempCoefOUT As Integer
        Dim NumCurvaEvoTempTermo As Integer
        Dim IncrementoCalculo As Integer
        ' viento
        Dim VelViento As Single
        Dim NumCurvaVTVelViento As Integer
        ' oxígeno disuelto, nitrógeno, fitoplancton y fósforo (MC_OxigenoDisuelto)
        Dim Ka As Single
        Dim Kd As Single
        Dim Vsd As Single
        Dim Knoa As Single
        Dim VelSedimNO As Single
        Dim CteNitriNH4 As Single
        Dim CteDesNitri As Single
        Dim CteCreciFito As Single
        Dim CteRespFito As Single
        Dim VelSedimFito As Single
        Dim CteDegraFosfo As Single
        Dim VelSedFosfo As Single
        Dim CteDegraFosfa As Single
        Dim RadMedia As Single
        Dim NumCurvaVTRA As Integer
        Dim FotoPeriodo As Single
        Dim NumCurvaVTF As Integer
        Dim IntSatLum As Single
        Dim CteBaseAtenuaLum As Single
        Dim CoefAdicBaseAtenuaLum As Single
        ' cargas difusas, condiciones iniciales y contaminantes de primer orden
        Dim VecCTDifusa() As Single
        Dim condInicialEpi() As Single
        Dim condInicialHipo() As Single
        Dim vecCont1() As CteCont1Ord
    End Structure

    ''' <summary>
    ''' Acuífero (tipos 110 a 117).
    ''' </summary>
    Friend Structure Acuif
        Dim cad As String
        Dim num As Integer
        Dim codElem As Integer
        Dim codEsc As Integer
        Dim HayCTDifusa As Boolean
        Dim VecCTDifusa() As Single
    End Structure

    ''' <summary>
    ''' Retorno (tipo 90) con las concentraciones de salida.
    ''' </summary>
    Friend Structure Retorn
        Dim cad As String
        Dim num As Integer
        Dim codElem As Integer
        Dim codEsc As Integer
        Dim ConcSal() As Single
    End Structure

    ''' <summary>
    ''' Toma de demanda (tipo 40) con las concentraciones de salida.
    ''' </summary>
    Friend Structure Toma
        Dim cad As String
        Dim num As Integer
        Dim codElem As Integer
        Dim codEsc As Integer
        Dim ConcSal() As Single
    End Structure

    ''' <summary>
    ''' Umbrales de un indicador de alarma de calidad.
    ''' </summary>
    Friend Structure IAlarma
        Dim vecUmbral() As Single
    End Structure

End Class
