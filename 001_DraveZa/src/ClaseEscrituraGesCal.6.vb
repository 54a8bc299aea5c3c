' Writes reservoir general settings and toxic-contaminant parameters as space-separated text lines
' to the shared writer wr. EscribirDatGeneralEmbal first copies matching DataTable rows into the
' Embalses entries, then writes one line per attribute, with one value per reservoir.
' EscribirDatosToxicos reads contaminant tables through mCL and builds per-element blocks with
' three private helpers. Each names line and the value lines under it follow the same row order of
' the element tables, so their values line up column by column. Both methods rely on wr being open
' and on Embalses, mDTConds and mDTEmb being filled beforehand.
Imports AQTLecturaES
Imports System.Data.SqlClient
Imports System.Data
Imports OADB
Partial Friend Class ClaseEscrituraGesCal

    ''' <summary>
    ''' Only the first EmbalsesHipo.Count entries of Embalses are matched and written. A row whose
    ''' origin code and scenario match none of them is skipped, and a later matching row overwrites
    ''' the values an earlier one set.
    ''' </summary>
    Friend Sub EscribirDatGeneralEmbal(ByVal DatEmbal As DataTable)
        Dim dr As DataRow
        ' jj marks the first value of a line, so values are separated by single spaces with none
        ' leading. It is reset to 1 before every line.
        Dim jj As Integer = 1
        Dim i As Integer
        For Each dr In DatEmbal.Rows

            For i = 0 To EmbalsesHipo.Count - 1
                ' And evaluates both comparisons, and a match needs both the element code and the
                ' scenario code to be equal.
                If Embalses(i).codElem = dr("gtCodOrigen") And Embalses(i).codEsc = dr("codEscenario") Then
                    ' Boolean columns become 1/0 flags for the text output. A DBNull in one of
                    ' these columns would fail the conversion to Boolean.
                    If dr("srEpilimnion") Then
                        Embalses(i).EpiOAnul = 1
                    Else
                        Embalses(i).EpiOAnul = 0
                    End If
                    If dr("srHipolimnion") Then
                        Embalses(i).HipoOAnul = 1
                    Else
                        Embalses(i).HipoOAnul = 0
                    End If
                    If dr("resParciales") Then
                        Embalses(i).ParciOAnul = 1
                    Else
                        Embalses(i).ParciOAnul = 0
                    End If
                    Embalses(i).DisperPatron = dr("dispEpiHipo")
                    Embalses(i).NumCurvaEvoCoefDisp = dr("NumCurvaDisp")
                    Embalses(i).FraccVolIniEpi = dr("fracEpiVIni")
                    Embalses(i).IncrementoCalculo = dr("intTpoCalculo")
                    Embalses(i).ValMedioFraccQINEpi = dr("fracQentEpi")
                    Embalses(i).NumCurvaEvoTempCoefIN = dr("ncQentEpi")
                    Embalses(i).ValMedioFraccQOUTEpi = dr("fracQsalEpi")
                    Embalses(i).NumCurvaEvoTempCoefOUT = dr("ncQsalEpi")
                    Embalses(i).ValMedioHTermo = dr("valTermoclina")
                    Embalses(i).NumCurvaEvoTempTermo = dr("ncTermoclina")
                    Embalses(i).HayCTDifusa = dr("SimulaFlujoSedimentos")
                End If
            Next
        Next
        ' With no reservoirs nothing is written, not even the header resource.
        If EmbalsesHipo.Count > 0 Then
            wr.Write(My.Resources.Gesc_Emb)
            wr.WriteLine()
            ' msNombresEmbalses supplies the names line, and every value line below is written in
            ' the same index order.
            wr.WriteLine(msNombresEmbalses)
            jj = 1
            For i = 0 To EmbalsesHipo.Count - 1
                ' For example, flags 1, 0 and 1 for three reservoirs give the line "1 0 1".
                If jj = 1 Then
                    wr.Write(Embalses(i).EpiOAnul)
                    jj = 0
                Else
                    wr.Write(" " & Embalses(i).EpiOAnul)
                End If
            Next
            jj = 1
            ' This WriteLine ends the value line just written. Each loop is followed by one, so
            ' the next line starts clean.
            wr.WriteLine()
            For i = 0 To EmbalsesHipo.Count - 1
                If jj = 1 Then
                    wr.Write(Embalses(i).HipoOAnul)
                    jj = 0
                Else
                    wr.Write(" " & Embalses(i).HipoOAnul)
                End If
            Next
            jj = 1
            wr.WriteLine()
            For i = 0 To EmbalsesHipo.Count - 1
                If jj = 1 Then
                    wr.Write(Embalses(i).ParciOAnul)
                    jj = 0
                Else
                    wr.Write(" " & Embalses(i).ParciOAnul)
                End If
            Next
            jj = 1
            wr.WriteLine()
            For i = 0 To EmbalsesHipo.Count - 1
                If jj = 1 Then
                    wr.Write(Embalses(i).DisperPatron)
                    jj = 0
                Else
                    wr.Write(" " & Embalses(i).DisperPatron)
                End If
            Next
            jj = 1
            wr.WriteLine()
            'situar curva de evolución de dispersión
            wr.WriteLine(numsCurva("MC_DGEmbalses", "NumCurvaDisp", 12))
            For i = 0 To EmbalsesHipo.Count - 1
                If jj = 1 Then
                    wr.Write(Embalses(i).FraccVolIniEpi)
                    jj = 0
                Else
                    wr.Write(" " & Embalses(i).FraccVolIniEpi)
                End If
            Next
            jj = 1
            wr.WriteLine()
            For i = 0 To EmbalsesHipo.Count - 1
                If jj = 1 Then
                    wr.Write(Embalses(i).IncrementoCalculo)
                    jj = 0
                Else
                    wr.Write(" " & Embalses(i).IncrementoCalculo)
                End If
            Next
            jj = 1
            wr.WriteLine()
            For i = 0 To EmbalsesHipo.Count - 1
                If jj = 1 Then
                    wr.Write(Embalses(i).ValMedioFraccQINEpi)
                    jj = 0
                Else
                    wr.Write(" " & Embalses(i).ValMedioFraccQINEpi)
                End If
            Next
            jj = 1
            wr.WriteLine()
            wr.WriteLine(numsCurva("MC_DGEmbalses", "ncQentEpi", 12))
            For i = 0 To EmbalsesHipo.Count - 1
                If jj = 1 Then
                    wr.Write(Embalses(i).ValMedioFraccQOUTEpi)
                    jj = 0
                Else
                    wr.Write(" " & Embalses(i).ValMedioFraccQOUTEpi)
                End If
            Next
            jj = 1
            wr.WriteLine()
            wr.WriteLine(numsCurva("MC_DGEmbalses", "ncQsalEpi", 12))
            For i = 0 To EmbalsesHipo.Count - 1
                If jj = 1 Then
                    wr.Write(Embalses(i).ValMedioHTermo)
                    jj = 0
                Else
                    wr.Write(" " & Embalses(i).ValMedioHTermo)
                End If
            Next
            jj = 1
            wr.WriteLine()
            wr.WriteLine(numsCurva("MC_DGEmbalses", "ncTermoclina", 12))
        End If

    End Sub
    ''' <summary>
    ''' Nothing is written when nTox is zero or negative.
    ''' </summary>
    Friend Sub EscribirDatosToxicos(ByVal nTox As Integer)
        If nTox > 0 Then
            Dim i As Integer
            Dim sContTox As String = ""
            sContTox = My.Resources.Gesc_ContToxicos & vbCrLf

            Dim dtContTox As DataTable = mCL.LeerTabla("MCTX_DatosGenerales", -1, "IdCont", "")
            Dim dtTxVlc As DataTable = mCL.LeerTabla("MCTX_SolidosSusp", -1, "", "")
            ' The number of general-data rows must equal nTox. Otherwise an exception with the
            ' resource message stops the writing before any contaminant line is written.
            If dtContTox.Rows.Count <> nTox Then
                Throw New Exception(My.Resources.err_mctx1)
            End If
            ' After the header line comes each contaminant's Valor, each followed by a space.
            For i = 0 To nTox - 1
                sContTox = sContTox & dtContTox.Rows(i).Item("Valor") & " "
            Next
            wr.WriteLine(sContTox)
            ' Only the first contaminant row is written with suspended-solids parameters. The rest
            ' get toxic parameters in the loop below.
            wr.WriteLine(Chr(34) & dtContTox.Rows(0).Item("NombreContaminante") & Chr(34))

            Dim sNombreElems As String = listaNombresElems(mDTConds)
            wr.WriteLine(sNombreElems)
            wr.WriteLine(datosSolidosSuspendidos(mDTConds, dtTxVlc))
            Dim sNombreElemsEmb As String = listaNombresElems(mDTEmb)
            ' The reservoir block is written only when mDTEmb has rows. The conduction block is
            ' always written, as blank lines if mDTConds is empty.
            If mDTEmb.Rows.Count > 0 Then
                wr.WriteLine(sNombreElemsEmb)
                wr.WriteLine(datosSolidosSuspendidos(mDTEmb, dtTxVlc))
            End If
            Dim dr As DataRow
            Dim dtToxElem As DataTable
            ' The remaining contaminants start at index 1, so with nTox = 1 this loop does not
            ' run. Each one queries MCTX_Toxicos for the current scenario and that IdCont.
            For i = 1 To nTox - 1
                dr = dtContTox.Rows(i)
                dtToxElem = mCL.dtConsultaBD("select * from MCTX_Toxicos where CodEscenario=" & mCL.Escenario & " and IdCont=" & dr.Item("IdCont"))
                wr.WriteLine(Chr(34) & dr.Item("NombreContaminante") & Chr(34))
                wr.WriteLine(sNombreElems)
                wr.WriteLine(datosContamToxicos(mDTConds, dtToxElem))
                If mDTEmb.Rows.Count > 0 Then
                    wr.WriteLine(sNombreElemsEmb)
                    wr.WriteLine(datosContamToxicos(mDTEmb, dtToxElem))
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Each name is quoted and followed by a space, and an empty table yields "".
    ''' </summary>
    Private Function listaNombresElems(ByRef adt As DataTable) As String
        Dim ls As String = ""
        For Each dr As DataRow In adt.Rows
            ls = ls & Chr(34) & dr.Item("NomElem") & Chr(34) & " "
        Next
        Return ls
    End Function
    ''' <summary>
    ''' Builds six CRLF-joined lines: sedimentation, resuspension, compaction, density, porosity and
    ''' height. For each element it takes the first row of adtSolidos with the same CodElemento, and
    ''' a missing match makes dr2(0) raise IndexOutOfRangeException. Every value carries a trailing
    ''' space; for example, two elements with 0.1 and 0.2 give "0.1 0.2 ".
    ''' </summary>
    Private Function datosSolidosSuspendidos(ByRef adtElems As DataTable, ByRef adtSolidos As DataTable) As String
        Dim sSedim As String = ""
        Dim sResusp As String = ""
        Dim sCompac As String = ""
        Dim sDesSed As String = ""
        Dim sPorSed As String = ""
        Dim sAltSed As String = ""
        Dim nId As Integer
        For Each dr1 As DataRow In adtElems.Rows
            nId = dr1.Item("CodElemento")
            Dim dr2() As DataRow = adtSolidos.Select("CodElemento=" & nId)
            sSedim = sSedim & dr2(0).Item("TxVlcSedim") & " "
            sResusp = sResusp & dr2(0).Item("TxVlcResusp") & " "
            sCompac = sCompac & dr2(0).Item("TxVlcCompac") & " "
            sDesSed = sDesSed & dr2(0).Item("TXDensSedim") & " "
            sPorSed = sPorSed & dr2(0).Item("TxPorosSedim") & " "
            sAltSed = sAltSed & dr2(0).Item("TxAltSedim") & " "
        Next
        Return sSedim & vbCrLf & sResusp & vbCrLf & sCompac & vbCrLf & sDesSed & vbCrLf & sPorSed & vbCrLf & sAltSed
    End Function
    ''' <summary>
    ''' Uses the same layout as datosSolidosSuspendidos, with toxic parameters taken from
    ''' adtContTox. The sixth line, external input, is always 0 per element; for example, three
    ''' elements give "0 0 0 ".
    ''' </summary>
    Private Function datosContamToxicos(ByRef adtElems As DataTable, ByRef adtContTox As DataTable) As String
        Dim sDegrAgua As String = ""
        Dim sVlcVolat As String = ""
        Dim sVlcDifus As String = ""
        Dim sDegrSed As String = ""
        Dim sConcIniSed As String = ""
        Dim sAportExt As String = ""
        Dim nId As Integer
        For Each dr1 As DataRow In adtElems.Rows
            nId = dr1.Item("CodElemento")
            Dim dr2() As DataRow = adtContTox.Select("CodElemento=" & nId)
            sDegrAgua = sDegrAgua & dr2(0).Item("CttDegrColAgua") & " "
            sVlcVolat = sVlcVolat & dr2(0).Item("VlcVolatilizacion") & " "
            sVlcDifus = sVlcDifus & dr2(0).Item("VlcDifusion") & " "
            sDegrSed = sDegrSed & dr2(0).Item("CttDegrSedimento") & " "
            sConcIniSed = sConcIniSed & dr2(0).Item("ConcInicSedimento") & " "
            sAportExt = sAportExt & "0 "
        Next
        Return sDegrAgua & vbCrLf & sVlcVolat & vbCrLf & sVlcDifus & vbCrLf & sDegrSed & vbCrLf & sConcIniSed & vbCrLf & sAportExt
    End Function

End Class
