' Validates the data of one scenario, and of single elements in it, by passing rows read from the
' scenario database to per-model validators. The constructor opens the data source and reads the
' scenario's flags to decide which validators to build. Any failure there is stored in miError,
' and both public functions then return ErrorInterno without querying. Elemento runs OPTIGES
' alone, or SimGes followed by optional GESCAL and SIMRISK checks, and Escenario runs one chosen
' model and saves its message to a file.
Imports System.IO

Public Class clsValidador
    Dim clsSIMGES As clsValidaSimges
    Dim clsGESCAL As clsValidaGescal
    Dim clsSIMRISK As clsValidaSimrisk
    Dim clsOPTIGES As clsValidaOptiges
    Friend mCL As ClaseLectura
    Dim mNom As String
    Dim mEscenario As Integer
    Dim mSimulaGescal As Boolean
    Dim mSimulaSimrisk As Boolean
    Dim mSimulaOptiges As Boolean
    ''' <summary>
    ''' Collects constructor failures; when it is non-empty, Elemento and Escenario stop before any
    ''' query.
    ''' </summary>
    Dim miError As String
    Dim mCF As New clsFunciones
    Public Function Elemento(gfCodSIG As Integer, ByRef aMSG As String) As TipoResultadoRevision
        Dim mCodigoRetorno As TipoResultadoRevision
        If Len(miError) > 0 Then
            Elemento = TipoResultadoRevision.ErrorInterno
            aMSG = "Validador:" & vbNewLine & miError
            Return Elemento
        End If
        Dim dt As DataTable = mCL.dtConsultaBD("select * from TAuxEscElem where CodEscenario=" & mEscenario & "and CodElemento=" & gfCodSIG, False)
        Dim msg As String
        ' Exactly one row must match the scenario and element; zero or several rows give
        ' ErroresFatales with resource message e1.
        If dt.Rows.Count <> 1 Then
            aMSG = My.Resources.e1
            Return TipoResultadoRevision.ErroresFatales
        End If

        ' With OPTIGES active, that validator replaces the whole SimGes/GESCAL/SIMRISK chain; the
        ' constructor only creates clsOPTIGES in that case.
        If mSimulaOptiges Then
            msg = clsOPTIGES.Elemento(gfCodSIG, dt.Rows(0))
            mCodigoRetorno = clsOPTIGES.pInfoErr
        Else
            'pasamos primero por SimGes
            msg = clsSIMGES.Elemento(gfCodSIG, dt.Rows(0))
            mCodigoRetorno = clsSIMGES.pInfoErr
            If mSimulaGescal Then
                Dim msg2 As String
                msg2 = clsGESCAL.Elemento(gfCodSIG, dt.Rows(0))
                If msg2 <> "" Then
                    msg = msg & vbNewLine & "Datos GESCAL" & vbNewLine & "--------------" & vbNewLine & msg2
                End If
                ' Result codes are compared numerically, so the merged result is the highest code
                ' reported by any validator that ran.
                If clsGESCAL.pInfoErr > mCodigoRetorno Then
                    mCodigoRetorno = clsGESCAL.pInfoErr
                End If
            End If


            If mSimulaSimrisk Then
                Dim msg2 As String
                msg2 = clsSIMRISK.Elemento(gfCodSIG, dt.Rows(0))
                If msg2 <> "" Then
                    msg = msg & vbNewLine & "Datos SIMRISK" & vbNewLine & "--------------" & vbNewLine & msg2
                End If
                If clsSIMRISK.pInfoErr > mCodigoRetorno Then
                    mCodigoRetorno = clsSIMRISK.pInfoErr
                End If
            End If
        End If

        aMSG = msg
        Return mCodigoRetorno
    End Function
    Public Function Escenario(ByRef aMSG As String, Optional ByVal aModelo As eModelos = eModelos.SimGes) As TipoResultadoRevision
        Dim mCodigoRetorno As TipoResultadoRevision
        If Len(miError) > 0 Then
            Escenario = TipoResultadoRevision.ErrorInterno
            aMSG = "Validador:" & vbNewLine & miError
            Return Escenario
        End If

        Dim dt As DataTable = mCL.dtConsultaBD("select * from TAuxEscElem where CodEscenario=" & mEscenario, False)
        Dim msg As String
        ' A scenario needs at least two element rows; fewer gives ErroresFatales with resource
        ' message e0 before any model runs.
        If dt.Rows.Count < 2 Then
            aMSG = My.Resources.e0
            Return TipoResultadoRevision.ErroresFatales
        End If
        ' The caller must pick a model whose validator the constructor created; Gescal, SIMRISK
        ' and OPTIGES are only built when the scenario's flags enable them.
        Select Case aModelo
            Case eModelos.SimGes
                msg = clsSIMGES.Escenario(dt)
                aMSG = msg
                mCodigoRetorno = clsSIMGES.pInfoErr
            Case eModelos.Gescal
                msg = clsGESCAL.Escenario(dt)
                aMSG = msg
                mCodigoRetorno = clsGESCAL.pInfoErr
            Case eModelos.SIMRISK
                msg = clsSIMRISK.Escenario(dt)
                aMSG = msg
                mCodigoRetorno = clsSIMRISK.pInfoErr
            Case eModelos.OPTIGES
                msg = clsOPTIGES.Escenario(dt)
                aMSG = msg
                mCodigoRetorno = clsOPTIGES.pInfoErr
        End Select
        ' The report is aqt1.err inside the scenario's PathEscenario folder, relative to the data
        ' file's directory; for example, a data file in C:\d with PathEscenario esc1 gives
        ' C:\d\esc1\aqt1.err.
        Dim nomFichero As String = Path.GetDirectoryName(mNom) & "\" & mCL.sConsultaBD("Select PathEscenario from Escenario where  CodEscenario=" & mEscenario, False)
        If Right(nomFichero, 1) <> "\" Then
            nomFichero = nomFichero & "\"
        End If
        nomFichero = nomFichero & "aqt1.err"
        Using fich As StreamWriter = New StreamWriter(nomFichero, False)
            fich.Write(aMSG)
            fich.Close()
        End Using

        Return mCodigoRetorno


    End Function

    Public Sub New(ByVal Nom As String, ByVal Esce As Integer)
        ' The reader is created outside the Try, so a failure here reaches the caller instead of
        ' miError.
        mCL = New ClaseLectura(Nom, Esce)
        Try
            mEscenario = Esce
            If Not mCL.AbrirBDA Then
                miError = miError & " Error abriendo archivo de datos "
            End If
            Dim dt As DataTable = mCL.dtConsultaBD("select * from Escenario where CodEscenario=" & mEscenario, False)
            clsSIMGES = New clsValidaSimges(mCL)


            ' When OPTIGES is set, the GESCAL and SIMRISK flags are never read and stay False.
            mSimulaOptiges = dt.Rows(0).Item("SimulaOptiges")
            If Not mSimulaOptiges Then
                mSimulaGescal = dt.Rows(0).Item("SimulaGescal")
                mSimulaSimrisk = dt.Rows(0).Item("SimulaSimRisk")
                If mSimulaGescal Then
                    dt = mCL.dtConsultaBD("Select * from MC_DatosGenerales where CodEscenario= " & mEscenario, False)
                    clsGESCAL = New clsValidaGescal(mCL, dt.Rows(0))

                End If
                If mSimulaSimrisk Then
                    clsSIMRISK = New clsValidaSimrisk(mCL)
                End If
            Else
                ' Under OPTIGES, the SimGes validator is switched to OPTIGES mode and handed to
                ' the OPTIGES validator.
                clsSIMGES.pModelo = eModelos.OPTIGES
                clsOPTIGES = New clsValidaOptiges(mCL, clsSIMGES)
            End If
        Catch

            miError = miError & " Error iniciando función validador"
        End Try
        ' Stored even after a failed start; Escenario uses its directory to place the report.
        mNom = Nom

    End Sub
End Class
