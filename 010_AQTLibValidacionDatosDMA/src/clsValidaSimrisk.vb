Option Explicit On

''' <summary>
''' Revisa los datos propios de SIMRISK de un escenario: las fechas y el número de simulaciones, y
''' las estadísticas de riesgo de embalses, demandas e indicadores de alarma (niveles de riesgo
''' 701/703/705 y probabilidades 702/704/706 de RK_Estadisticas). Acumula el informe en msMsgErr y
''' la peor gravedad en pInfoErr.
''' </summary>
Friend Class clsValidaSimrisk
    Private mCF As New clsFunciones
    Private mCL As ClaseLectura
    Friend pInfoErr As TipoResultadoRevision = TipoResultadoRevision.SinErrores
    Private msMsgErr As String
    Private msElem As String = ""

#Region "validacion"
    'METODO PUBLICO
    Friend Function Elemento(ByVal agfCodSig As Integer, ByVal adrElem As DataRow) As String
        Elemento = ""
        Select Case adrElem("CodTipoElem")
            Case 12 'embalse
                Elemento = Estadisticas(agfCodSig, 701, MSG(11))
            Case 30 'demanda
                Elemento = Estadisticas(agfCodSig, 703, MSG(13))
        End Select
    End Function

    'METODO PUBLICO
    Friend Function Escenario(ByVal adtElem As DataTable) As String
        FechasSimulacion()

        For Each ldrElem As DataRow In adtElem.Rows
            msElem = ldrElem("NomElem")
            Elemento(ldrElem("CodElemento"), ldrElem)
        Next

        ' Los indicadores de alarma no están en TAuxEscElem: se leen de IndicAlarma. Los que miden
        ' una aportación (tipoElemento 20) no se escriben para SIMRISK.
        For Each ldrAlarma As DataRow In mCL.leerTipoEnTAuxEscElem(100, -1).Rows
            If Val(ldrAlarma("tipoElemento")) <> 20 Then
                msElem = ldrAlarma("gtNombre").ToString
                Estadisticas(ldrAlarma("CodElemento"), 705, MSG(12))
            End If
        Next
        Return msMsgErr
    End Function
#End Region

#Region "escenario"
    ''' <summary>
    ''' Periodo de simulación de ArchivosSimulacion: año y mes de inicio, número de meses y de
    ''' simulaciones.
    ''' </summary>
    Private Sub FechasSimulacion()
        Dim ldtDatos As DataTable = mCL.LeerTabla("ArchivosSimulacion")
        msElem = "Escenario"
        If ldtDatos.Rows.Count <> 1 Then
            RevisaError(TipoResultadoRevision.ErroresFatales, 52)
            Return
        End If
        With ldtDatos.Rows(0)
            If Val(.Item("RKAnioInicioSimulacion").ToString) < 1 Then RevisaError(TipoResultadoRevision.ErroresFatales, 52)
            If Not mCF.Entre2(Val(.Item("RKMesInicioSimulacion").ToString), 1, 12) Then RevisaError(TipoResultadoRevision.ErroresFatales, 52)
            If Val(.Item("RKMesesSimulacion").ToString) < 1 Then RevisaError(TipoResultadoRevision.ErroresFatales, 52)
            If Val(.Item("RKNumeroSimulaciones").ToString) < 1 Then RevisaError(TipoResultadoRevision.ErroresFatales, 52)
        End With
    End Sub

    ''' <summary>
    ''' Niveles de riesgo (aTipoNivel) y probabilidades (aTipoNivel + 1) del elemento. Sin datos es
    ''' un aviso, porque el modelo admite listas vacías; una probabilidad fuera de 0..100 también.
    ''' </summary>
    Private Function Estadisticas(ByVal agfCodSIG As Integer, ByVal aTipoNivel As Integer, ByVal asCabecera As String) As String
        Dim ldtNivel As DataTable = mCL.leerSeriDatos("RK_Estadisticas", agfCodSIG, aTipoNivel, "Valor")
        Dim ldtProb As DataTable = mCL.leerSeriDatos("RK_Estadisticas", agfCodSIG, aTipoNivel + 1, "Valor")

        If ldtNivel.Rows.Count = 0 Then RevisaError(TipoResultadoRevision.Avisos, 57, " (" & aTipoNivel & ")")
        If ldtProb.Rows.Count = 0 Then
            RevisaError(TipoResultadoRevision.Avisos, 57, " (" & aTipoNivel + 1 & ")")
        ElseIf Not mCF.DTEntre2(ldtProb, "Valor", 0, 100) Then
            RevisaError(TipoResultadoRevision.Avisos, 58)
        End If

        If Len(msMsgErr) > 0 Then
            Estadisticas = asCabecera + CStr(agfCodSIG) + vbCrLf + _
                               "---------------------" + vbCrLf + msMsgErr
        Else
            Estadisticas = ""
        End If
    End Function
#End Region

#Region "auxiliares"
    ''' <summary>
    ''' Igual que en clsValidaSimges: prefijo según la gravedad, nombre del elemento, texto y, si se
    ''' da, asMas. pInfoErr solo sube.
    ''' </summary>
    Private Sub RevisaError(ByVal aiErr As TipoResultadoRevision, ByVal aiTxt As Integer, Optional ByVal asMas As String = "")
        Dim lasErr(3) As String
        lasErr(1) = "Aviso: "
        lasErr(2) = "Sin definir: "
        lasErr(3) = "Error: "
        msMsgErr &= lasErr(aiErr) & msElem & ": " & MSG(aiTxt)
        If asMas <> "" Then msMsgErr &= asMas
        msMsgErr &= vbCrLf
        If pInfoErr < aiErr Then pInfoErr = aiErr
    End Sub

    Private Function MSG(ByVal cod As Integer) As String
        Return mCF.msg(cod)
    End Function
#End Region

#Region "constructor"
    Friend Sub New(ByVal aClaseLectura As ClaseLectura)
        mCL = aClaseLectura
    End Sub
#End Region
End Class
