Option Explicit On

''' <summary>
''' Revisa un escenario para OPTIGES. Los datos comunes con SIMGES los revisa el validador de SIMGES
''' que recibe, ya puesto en modo OPTIGES (pModelo); aquí se añaden los datos propios de OPTIGES:
''' los parámetros de optimización del escenario y, cuando OPTIGES toma las aportaciones de la
''' base de datos (DatosAportacionesOptiGes 1 o 2), el título y la serie mensual de cada
''' aportación. Acumula el informe en msMsgErr y la peor gravedad en pInfoErr.
''' </summary>
Friend Class clsValidaOptiges
    Private mCF As New clsFunciones
    Private mCL As ClaseLectura
    Private mValSG As clsValidaSimges
    Friend pInfoErr As TipoResultadoRevision = TipoResultadoRevision.SinErrores
    Private msMsgErr As String
    Private msElem As String = ""
    'datos del escenario que usa la escritura de OPTIGES
    Private mdrEscenario As DataRow
    Private mdtArchivos As DataTable
    Private miFuenteAportaciones As Integer
    Private miAgnio1 As Integer
    Private miNumAgnios As Integer

#Region "validacion"
    'METODO PUBLICO
    Friend Function Elemento(ByVal agfCodSig As Integer, ByVal adrElem As DataRow) As String
        Dim lsOpt As String = ""
        ' Primero lo común con SIMGES, con el mismo nombre de elemento en sus mensajes.
        mValSG.msElem = msElem
        Elemento = mValSG.Elemento(agfCodSig, adrElem)
        'sin datos del elemento el de SIMGES solo devuelve el texto: se anota aquí
        If Elemento = MSG(1) Then RevisaError(TipoResultadoRevision.ErroresFatales, 1)
        If mValSG.pInfoErr > pInfoErr Then pInfoErr = mValSG.pInfoErr

        Select Case adrElem("CodTipoElem")
            Case 20 'aportacion
                lsOpt = Aportacion(agfCodSig)
        End Select
        If lsOpt <> "" Then
            If Elemento <> "" Then Elemento &= vbCrLf
            Elemento &= lsOpt
        End If
    End Function

    'METODO PUBLICO
    Friend Function Escenario(ByVal adtElem As DataTable) As String
        Dim lsSG As String
        DatosGenerales()

        For Each ldrElem As DataRow In adtElem.Rows
            msElem = ldrElem("NomElem")
            Elemento(ldrElem("CodElemento"), ldrElem)
        Next

        ' Nudos, conexiones y números de usuario repetidos: los revisa el validador de SIMGES.
        lsSG = mValSG.Escenario(adtElem)
        If mValSG.pInfoErr > pInfoErr Then pInfoErr = mValSG.pInfoErr
        Return lsSG & msMsgErr
    End Function
#End Region

#Region "escenario"
    ''' <summary>
    ''' Tamaño y número de optimizaciones (OTTamOpti, OTNumOpti): su producto es el número de años
    ''' que se escriben.
    ''' </summary>
    Private Sub DatosGenerales()
        msElem = "Escenario"
        If mdrEscenario Is Nothing Then
            RevisaError(TipoResultadoRevision.ErroresFatales, 1)
            Return
        End If
        If Val(mdrEscenario("OTTamOpti").ToString) < 1 Or Val(mdrEscenario("OTNumOpti").ToString) < 1 Then
            RevisaError(TipoResultadoRevision.ErroresFatales, 42)
        End If
    End Sub

    ''' <summary>
    ''' Con DatosAportacionesOptiGes 1 o 2 OPTIGES escribe un archivo por aportación, con el nombre
    ''' de su título en TAuxArchivos (TipoDato 202), y los datos mensuales de TAuxMensualMedio
    ''' (FuenteDatos 1: un año medio) o de TAuxMensualHistor (FuenteDatos 2: los años desde Agnio1,
    ''' de octubre a septiembre). Cada mes que falte o valga -1 es un dato que falta.
    ''' </summary>
    Private Function Aportacion(ByVal agfCodSIG As Integer) As String
        Dim ldtDatos As DataTable
        Dim lfTitulo() As DataRow
        Dim lbHay() As Boolean
        Dim liHueco As Integer, liFaltan As Integer

        If miFuenteAportaciones <> 1 And miFuenteAportaciones <> 2 Then Return ""
        ldtDatos = mCL.LeerTabla("Aportacion", agfCodSIG)
        ' Sin fila de datos: ya lo avisa el validador de SIMGES.
        If ldtDatos.Rows.Count <> 1 Then Return ""

        If mdtArchivos IsNot Nothing Then
            lfTitulo = mdtArchivos.Select("TipoDato=202 and CodDato=" & agfCodSIG)
            If lfTitulo.Length = 0 OrElse Trim(lfTitulo(0)("Titulo").ToString) = "" Then RevisaError(TipoResultadoRevision.FaltaDatos, 7)
        End If

        Select Case Val(ldtDatos.Rows(0)("FuenteDatos").ToString)
            Case 1 'año medio
                ReDim lbHay(11)
                For Each ldrMes As DataRow In mCL.leerSeriDatos("TAuxMensualMedio", agfCodSIG, 202, "Mes").Rows
                    liHueco = Val(ldrMes("Mes").ToString) - 1
                    If mCF.Entre2(liHueco, 0, 11) AndAlso Val(ldrMes("Valor").ToString) <> -1 Then lbHay(liHueco) = True
                Next
            Case 2 'años históricos desde Agnio1
                ReDim lbHay(miNumAgnios * 12 - 1)
                For Each ldrMes As DataRow In mCL.leerSeriDatos("TAuxMensualHistor", agfCodSIG, 202, "Annio,Mes").Rows
                    ' Octubre de Agnio1 es el hueco 0 y septiembre del año siguiente el 11.
                    liHueco = (Val(ldrMes("Annio").ToString) - miAgnio1) * 12 + Val(ldrMes("Mes").ToString) - 10
                    If mCF.Entre2(liHueco, 0, UBound(lbHay)) AndAlso Val(ldrMes("Valor").ToString) <> -1 Then lbHay(liHueco) = True
                Next
            Case Else
                lbHay = New Boolean() {}
        End Select
        For Each lbMes As Boolean In lbHay
            If Not lbMes Then liFaltan += 1
        Next
        If liFaltan > 0 Then RevisaError(TipoResultadoRevision.FaltaDatos, 63, " (" & liFaltan & ")")

        If Len(msMsgErr) > 0 Then
            Aportacion = MSG(12) + CStr(agfCodSIG) + vbCrLf + _
                               "---------------------" + vbCrLf + msMsgErr
        Else
            Aportacion = ""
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
    ''' <summary>
    ''' aValidaSimges debe estar ya en modo OPTIGES. Lee aquí los datos del escenario, para que
    ''' también Elemento los tenga.
    ''' </summary>
    Friend Sub New(ByVal aClaseLectura As ClaseLectura, ByVal aValidaSimges As clsValidaSimges)
        mCL = aClaseLectura
        mValSG = aValidaSimges
        Dim ldt As DataTable = mCL.LeerTabla("Escenario")
        If ldt.Rows.Count = 1 Then
            mdrEscenario = ldt.Rows(0)
            miFuenteAportaciones = Val(mdrEscenario("DatosAportacionesOptiGes").ToString)
            miAgnio1 = Val(mdrEscenario("Agnio1").ToString)
            miNumAgnios = Val(mdrEscenario("OTTamOpti").ToString) * Val(mdrEscenario("OTNumOpti").ToString)
            If miNumAgnios < 1 Then miNumAgnios = 1
        End If
        mdtArchivos = mCL.LeerTabla("TAuxArchivos")
    End Sub
#End Region
End Class
