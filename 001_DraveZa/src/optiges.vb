' Generates the input files of an optimisation model from one scenario of a database.
' EscribeOptiges loads the scenario into a new simges, then writes DATGEN.OPT through escDatGen,
' then writes the monthly inflow files through CompruebaAportaciones. Each stage returns an empty
' string on success or an error message, and the first non-empty message ends the run. The file
' layout depends on mrVersion, which version() sets while writing the first line of DATGEN.OPT,
' before any version-dependent branch reads it. Dispose restores the application culture.
Option Strict Off
Public Class optiges
    Implements IDisposable
    Private mEscSg As simges
    Private mCEsc As New clsFunciones
    Private chSep As Char = vbTab
    ''' <summary>
    ''' Stays at 2 unless version() reads a value from the database; any value below 3 selects the
    ''' older layout of DATGEN.OPT.
    ''' </summary>
    Private mrVersion As Single = 2 ' Versión por defecto 2.0

    Public Function EscribeOptiges(ByVal asBD As String, ByVal aiEscenario As Integer) As String

        Me.mEscSg = New simges
        Dim lsResul As String

        With Me.mEscSg
            .paraOptiges = True
            .FormateaDecimales = 2

            ' A non-empty result is an error message returned unchanged, and leeTauxEscElem is
            ' then skipped.
            lsResul = .IniciaDatos(asBD, aiEscenario)
            If lsResul <> "" Then
                EscribeOptiges = lsResul
                Exit Function
            End If

            .leeTauxEscElem()
        End With

        lsResul = Me.escDatGen

        If lsResul <> "" Then

            EscribeOptiges = lsResul
            Exit Function
        End If

        ' Reached only after DATGEN.OPT was written without error.
        lsResul = CompruebaAportaciones()
        EscribeOptiges = lsResul

    End Function

    Private Function escDatGen() As String

        '       Escritura del fichero de datos generales DatGen.Opt 
        '       ---------------------------------------------------


        Dim lsSql As String
        Dim loTablaEsc As DataTable
        Dim lsResul As String = ""

        ' Code page 28591 is ISO-8859-1, and False overwrites any existing file.
        Using loFich As New IO.StreamWriter(msPathEsc & "DATGEN.OPT", False, System.Text.Encoding.GetEncoding(28591))

            Try

                ' Must be the first write, because version() sets mrVersion, which the branches
                ' below and OTVersion depend on.
                loFich.WriteLine(Me.version)

                loTablaEsc = Me.mEscSg.mCL.LeerTabla("Escenario", -1, "", "")
                Dim orArchivosSimulacion As DataTable = Me.mEscSg.mCL.LeerTabla("ArchivosSimulacion", -1, "", "")
                loFich.WriteLine(cCom(loTablaEsc.Rows(0).Item("NomModelo")))
                loFich.WriteLine(cCom(loTablaEsc.Rows(0).Item("NomEscenario")))
                With loTablaEsc.Rows(0)
                    loFich.WriteLine(.Item("OTTamOpti") & " " & .Item("OTNumOpti") & " " & loTablaEsc.Rows(0).Item("Agnio1"))  'Estas 3 variables se utilizan para determinar el año de inicio 
                End With
                With orArchivosSimulacion.Rows(0)
                    ' The third field turns an IndObj of -2 into 2 and leaves other values
                    ' unchanged, while the fourth is always the raw value, so -2 is written as "2
                    ' -2".
                    loFich.WriteLine(.Item("IndEco") & " " & .Item("IndResul") & " " & IIf(.Item("IndObj") = -2, 2, .Item("IndObj")) & " " & .Item("IndObj"))
                End With
                With Me.mEscSg
                    .OTVersion = Me.mrVersion
                    ' Uses Write, so the node and reservoir counts share one line with the counts
                    ' written next.
                    loFich.Write(.NumNudos & " " & .NumEmbalses & " ")
                    If Me.mrVersion < 3 Then
                        loFich.WriteLine(.NumApo & " " & .NumCond & " " & .NumDem & " " & .NumRet)
                    Else
                        loFich.WriteLine(.NumElems)
                    End If
                    ' The licence check runs after the counts are written, and returning here
                    ' leaves DATGEN.OPT holding only the lines written so far.
                    If Not .compruebaLicencia("OPTIGES") Then
                        Return My.Resources.Limites & vbNewLine

                    End If
                End With
                With loTablaEsc.Rows(0)
                    loFich.WriteLine(.Item("OTKConducciones") & " " & .Item("OTKDemandas") & " " & .Item("OTKByPass"))     'Estas 3 variables se utilizan para determinar el número de curvas de conducciones, demandas y retornos a utilizar
                End With
                With Me.mEscSg
                    ' Below version 3 five blocks are written, otherwise eleven blocks in a fixed
                    ' order ending with the element codes; changing the order changes the file
                    ' layout.
                    If Me.mrVersion < 3 Then
                        loFich.Write(.OTEmbalses())
                        loFich.Write(.OTAportaciones())
                        loFich.Write(.OTConducciones(0))
                        loFich.Write(.OTDemandas())
                        loFich.Write(.OTRetornos())
                    Else
                        loFich.Write(.OTEmbalses())
                        loFich.Write(.OTConducciones(1))
                        loFich.Write(.OTConducciones(2))
                        loFich.Write(.OTConducciones(3))
                        loFich.Write(.OTDemandas())
                        loFich.Write(.OTRetornos())
                        loFich.Write(.OTRecargas())
                        loFich.Write(.OTAportaciones())
                        loFich.Write(.OTAcuiferos())
                        loFich.Write(.OTBombeos())
                        loFich.WriteLine(.dame_texto_CodElementos())
                    End If
                End With

            Catch ex As Exception
                ' Turns any failure into the returned message, and the file keeps whatever was
                ' written before it.
                lsResul = ex.Message
            End Try

            loFich.Close()
        End Using

        Return lsResul

    End Function

    Private Function version() As String

        ' For database versions from 4.42 the model version is read with Val, so a non-numeric
        ' answer becomes 0 and selects the older layout, and 3 is written as "V 3.0".
        If GlobalGescal.mNVERSIBD >= 4.42 Then
            Me.mrVersion = Val(Me.mEscSg.mCL.sConsultaBD("Select Version from Modelos where CodModelo=2"))
            Return cCom("V " & Format(Me.mrVersion, "0.0"))
        Else
            Return cCom("V 2.0")
        End If

    End Function

    Private Function CompruebaAportaciones() As String
        ' Comprueba si existen ficheros de aportaciones desagregados y/o procesados
        Dim lsSql, lsMsg, lsTit, lsApo As String
        Dim i, im, j, jm, k, iEsc, nApo, fDatosAprt, nMcaArc, iApo As Integer
        Dim ldrD As DataRow
        Dim ldtIAux, ldtApo As DataTable
        Dim aApo() As Double

        lsApo = ""
        lsTit = ""

        Try

            ldrD = Me.mEscSg.mCL.LeerTabla("Escenario", -1, "", "").Rows(0)

            jm = CInt(ldrD.Item("Agnio1"))
            ' Number of years in the files, for example 10 × 5 gives 50 years and 600 monthly
            ' values.
            nMcaArc = ldrD.Item("OTTamOpti") * ldrD.Item("OTNumOpti")

            fDatosAprt = ldrD.Item("DatosAportacionesOptiGes")
            ldrD = Nothing

            ' Any flag other than 1 or 2 writes no inflow files and counts as success.
            If fDatosAprt <> 1 And fDatosAprt <> 2 Then Return ""

            ldtIAux = Me.mEscSg.mCL.LeerTabla("TAuxArchivos", -1, "", "")
            nApo = Me.mEscSg.NumApo

            ldtApo = Me.mEscSg.mCL.leerTipoEnTAuxEscElem(20, -1)

            ReDim aApo(nMcaArc * 12 - 1)

            For iApo = 0 To nApo - 1

                ' Assumes the type-20 rows hold at least nApo elements, in the order the files are
                ' to be written.
                iEsc = CInt(ldtApo.Rows(iApo).Item("CodElemento"))
                lsApo = ldtApo.Rows(iApo).Item("NomElem")

                ' Source 1 passes -1 as the year, source 2 passes the first study year, and any
                ' other value leaves aApo with its previous contents.
                Select Case Me.mEscSg.mCL.LeerTabla("Aportacion", iEsc, "", "").Rows(0).Item("FuenteDatos")

                    Case 1 ' Julio del año de inicio
                        aApo = Me.mEscSg.mCL.leeTAuxMensual(nMcaArc, 202, iEsc, -1)

                    Case 2 ' Año 1 de estudio
                        aApo = Me.mEscSg.mCL.leeTAuxMensual(nMcaArc, 202, iEsc, jm)

                End Select

                ' The output file name is the title stored for this element under data type 202.
                lsTit = Me.mEscSg.mCL.sConsultaBD("select Titulo from TAuxArchivos where CodEscenario=" & Me.mEscSg.mCL.Escenario & _
                                    " and CodDato=" & iEsc & " and TipoDato=202")

                Using loFich As New IO.StreamWriter(msPathEsc & lsTit)

                    loFich.WriteLine(My.Resources.Opt_Aport & vbNewLine & vbNewLine & lsApo & vbNewLine & vbNewLine & vbNewLine & vbNewLine & vbNewLine & vbNewLine)
                    loFich.WriteLine("   " & My.Resources.Opt_Meses & "     ")
                    loFich.WriteLine("--------------------------------------------------------------------------------------------------------------------------")

                    For i = 0 To nMcaArc - 1
                        im = jm + i
                        ' Labels each hydrological year as the start year plus the last two digits
                        ' of the next year, so 1990 gives " 1990/91 ".
                        loFich.Write(" " & Format(im, "0000") & "/" & Right(Format(im + 1, "00"), 2) & " ")

                        For j = 0 To 11
                            ' Values are stored twelve per year in sequence, each one
                            ' right-aligned in nine characters with two decimals.
                            loFich.Write(String.Format("{0,9:0.00}", aApo(i * 12 + j)))
                        Next

                        loFich.WriteLine()
                    Next

                    loFich.Close()
                End Using

            Next

        Catch aExc As Exception

            ' The message names the failing inflow by its zero-based loop index and by the last
            ' name read.
            lsMsg = aExc.Message & vbNewLine & My.Resources.Opt_ErrAprt & vbNewLine & My.Resources.Opt_Aport & iApo & My.Resources.Opt_Etiq_en & lsApo
            Return lsMsg


        End Try

        Return ""

    End Function

#Region " IDisposable Support "

    Private disposedValue As Boolean = False        ' Para detectar llamadas redundantes

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                ' Restores OriginalCulture only on an explicit Dispose, while the flag is set in
                ' every case.
                My.Application.ChangeCulture(OriginalCulture)
            End If

        End If
        Me.disposedValue = True
    End Sub

    ' Visual Basic agrega este código para implementar correctamente la interfaz descartable IDisposable.
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region


End Class
