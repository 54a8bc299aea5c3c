' Writes the first-order contaminant block of the output file through the shared writer wr. It
' gathers the arbitrary contaminants (codes above 9) from DatGeneral, ranks them by code, and maps
' each code to a slot through posicion. Each element's degradation constant and sedimentation
' velocity from Dat is then stored in that slot of vecCont1, both in the five conduit arrays
' CondT1 to CondT5 and in Embalses, and the values are written slot by slot. numContArbi, the
' conduit counts and EmbalsesHipo must already be set, and CadAux names the section in progress so
' the error box can tell where a failure happened.
Partial Friend Class ClaseEscrituraGesCal

    '<summary>
    'Cadena con los nombres de las conducciones
    'NO SE USA, SÒLO VA PARA DAR COMPATIBILIDAD CON EL GESCAL
    '</summary>

    '<summary>
    'Cadena con los nombres de los Embalses
    'NO SE USA, SÒLO VA PARA DAR COMPATIBILIDAD CON EL GESCAL
    '</summary>

    Friend Sub EscribirDatCont1Orden(ByVal Dat As DataTable, ByVal DatGeneral As DataTable, ByVal DatEle As DataTable)

        Dim dr As DataRow
        Dim i, j, k, jk, jc, iPrimero As Integer
        Dim cont1Or As New Cont1Ord
        Dim contaminantes As New ArrayList
        Dim Cad As String = My.Resources.Gesc_EscrDatos
        Dim CadAux As String = ""
        Try
            ' Embalses is rebuilt from EmbalsesHipo on each call; ReDim takes an upper bound, so
            ' it has Count + 1 slots, and only the first Count are read below.
            ReDim Embalses(EmbalsesHipo.Count)
            EmbalsesHipo.CopyTo(Embalses)
            ' iPrimero marks the next coefficient as the first on its line, so that coefficient is
            ' written without a leading space.
            iPrimero = 1
            ContArbi = New ArrayList
            ' The header is written only when there are arbitrary contaminants.
            If numContArbi <> 0 Then
                wr.WriteLine(My.Resources.Gesc_Cont1rOr)
            End If
            CadAux = My.Resources.Gesc_CoefCorrTemp
            Dim conttemp As Integer = 0
            For Each dr In DatGeneral.Rows
                ' Only codes above 9 count as arbitrary first-order contaminants; lower codes are
                ' skipped.
                If dr.Item("IdCont") > 9 Then
                    cont1Or.cod = dr.Item("IdCont")
                    cont1Or.cad = dr.Item("NombreContaminante")
                    cont1Or.CoefDeg = dr.Item("ValorTectaContaminante")
                    ContArbi.Add(cont1Or)
                    contaminantes.Add(cont1Or.cod)

                    ' conttemp ends as the highest collected code, which sizes posicion so it can
                    ' be indexed directly by code.
                    If cont1Or.cod > conttemp Then
                        conttemp = cont1Or.cod
                    End If
                End If
            Next
            ' Sorting the codes in ascending order fixes the slot order used by every later write.
            contaminantes.Sort()
            ReDim posicion(conttemp)
            ' posicion maps a code to its rank among the sorted codes: 15, 11, 12 sort to 11, 12,
            ' 15, giving posicion(11)=0, posicion(12)=1 and posicion(15)=2. Only the first
            ' numContArbi sorted codes are visited, so numContArbi must not exceed the number of
            ' contaminants collected.
            For i = 0 To numContArbi - 1
                For j = 0 To ContArbi.Count - 1
                    If contaminantes.Item(i) = ContArbi.Item(j).cod Then
                        posicion(ContArbi.Item(j).cod) = i
                    End If
                Next
            Next

            CadAux = My.Resources.Gesc_CoefCorrTemp
            ' Coefficients are written in code order, like the slots below, space-separated, with no
            ' leading space.
            For i = 0 To numContArbi - 1
                For j = 0 To ContArbi.Count - 1
                    If ContArbi.Item(j).cod = contaminantes.Item(i) Then
                        If iPrimero = 1 Then
                            wr.Write(ContArbi.Item(j).CoefDeg)
                            iPrimero = 0
                        Else
                            wr.Write(" " & ContArbi.Item(j).CoefDeg)
                        End If
                    End If
                Next
            Next

            CadAux = My.Resources.Gesc_ContArbitr
            ' Each Dat row holds one element code, scenario and contaminant code. It is compared
            ' with every conduit of each type and with every reservoir, and a row that matches
            ' none of them has no effect.
            For Each dr In Dat.Rows

                For k = 0 To contConduccT1 - 1
                    If CondT1(k).codElem = dr.Item("gtCodOrigen") And CondT1(k).codEsc = dr.Item("codEscenario") Then
                        ' ReDim Preserve gives vecCont1 numContArbi + 1 entries and keeps the
                        ' values that earlier rows wrote for other contaminants of the same
                        ' element.
                        ReDim Preserve CondT1(k).vecCont1(numContArbi)
                        ' The slot comes from posicion, so codCtte must be one of the codes
                        ' collected from DatGeneral. A later row with the same element, scenario
                        ' and code overwrites the earlier one.
                        CondT1(k).vecCont1(posicion(dr.Item("codCtte"))).ctDegr1Ord = dr.Item("ctteDegradacion")
                        CondT1(k).vecCont1(posicion(dr.Item("codCtte"))).velSediment = dr.Item("velocSediment")
                    End If
                Next

                For k = 0 To contConduccT2 - 1
                    If CondT2(k).codElem = dr.Item("gtCodOrigen") And CondT2(k).codEsc = dr.Item("codEscenario") Then
                        ReDim Preserve CondT2(k).vecCont1(numContArbi)
                        CondT2(k).vecCont1(posicion(dr.Item("codCtte"))).ctDegr1Ord = dr.Item("ctteDegradacion")
                        CondT2(k).vecCont1(posicion(dr.Item("codCtte"))).velSediment = dr.Item("velocSediment")
                    End If
                Next

                For k = 0 To contConduccT3 - 1
                    If CondT3(k).codElem = dr.Item("gtCodOrigen") And CondT3(k).codEsc = dr.Item("codEscenario") Then
                        ReDim Preserve CondT3(k).vecCont1(numContArbi)
                        CondT3(k).vecCont1(posicion(dr.Item("codCtte"))).ctDegr1Ord = dr.Item("ctteDegradacion")
                        CondT3(k).vecCont1(posicion(dr.Item("codCtte"))).velSediment = dr.Item("velocSediment")
                    End If
                Next

                For k = 0 To contConduccT4 - 1
                    If CondT4(k).codElem = dr.Item("gtCodOrigen") And CondT4(k).codEsc = dr.Item("codEscenario") Then
                        ReDim Preserve CondT4(k).vecCont1(numContArbi)
                        CondT4(k).vecCont1(posicion(dr.Item("codCtte"))).ctDegr1Ord = dr.Item("ctteDegradacion")
                        CondT4(k).vecCont1(posicion(dr.Item("codCtte"))).velSediment = dr.Item("velocSediment")
                    End If
                Next

                For k = 0 To contConduccT5 - 1
                    If CondT5(k).codElem = dr.Item("gtCodOrigen") And CondT5(k).codEsc = dr.Item("codEscenario") Then
                        ReDim Preserve CondT5(k).vecCont1(numContArbi)
                        CondT5(k).vecCont1(posicion(dr.Item("codCtte"))).ctDegr1Ord = dr.Item("ctteDegradacion")
                        CondT5(k).vecCont1(posicion(dr.Item("codCtte"))).velSediment = dr.Item("velocSediment")
                    End If
                Next

                ' Reservoirs are matched the same way, through the Embalses copy.
                For k = 0 To EmbalsesHipo.Count - 1
                    If Embalses(k).codElem = dr.Item("gtCodOrigen") And Embalses(k).codEsc = dr.Item("codEscenario") Then
                        ReDim Preserve Embalses(k).vecCont1(numContArbi)
                        Embalses(k).vecCont1(posicion(dr.Item("codCtte"))).ctDegr1Ord = dr.Item("ctteDegradacion")
                        Embalses(k).vecCont1(posicion(dr.Item("codCtte"))).velSediment = dr.Item("velocSediment")
                    End If

                Next

            Next
            ' This ends the coefficient line, which is only started when there are contaminants.
            If numContArbi <> 0 Then
                iPrimero = 1
                wr.WriteLine()
            End If
            ' Each slot gets one section, in code order: the contaminant name, the conduit names
            ' line, a degradation row and a velocity row for all conduits in type order T1 to T5,
            ' and then the reservoir rows.
            For k = 0 To numContArbi - 1
                For j = 0 To ContArbi.Count - 1
                    If ContArbi.Item(j).cod = contaminantes.Item(k) Then
                        wr.WriteLine(cCom(ContArbi.Item(j).cad))
                    End If
                Next
                wr.WriteLine(msNombresConducciones)

                CadAux = My.Resources.Gesc_ContDegrad
                ' Every conduit's vecCont1 is read at slot k, so each one must already have been
                ' sized, either by a matching Dat row above or earlier. Each value is written with
                ' a leading space.
                For jc = 0 To contConduccT1 - 1
                    wr.Write(" " & CondT1(jc).vecCont1(k).ctDegr1Ord)
                Next
                For jc = 0 To contConduccT2 - 1
                    wr.Write(" " & CondT2(jc).vecCont1(k).ctDegr1Ord)
                Next
                For jc = 0 To contConduccT3 - 1
                    wr.Write(" " & CondT3(jc).vecCont1(k).ctDegr1Ord)
                Next
                For jc = 0 To contConduccT4 - 1
                    wr.Write(" " & CondT4(jc).vecCont1(k).ctDegr1Ord)
                Next
                For jc = 0 To contConduccT5 - 1
                    wr.Write(" " & CondT5(jc).vecCont1(k).ctDegr1Ord)
                Next
                iPrimero = 1
                wr.WriteLine()
                CadAux = My.Resources.Gesc_VelSed
                ' Type 1 velocities are followed by a space, while the other types get a leading
                ' space, so the separators in this row differ from those in the degradation row.
                For jc = 0 To contConduccT1 - 1
                    wr.Write(CondT1(jc).vecCont1(k).velSediment & " ")
                Next
                For jc = 0 To contConduccT2 - 1
                    wr.Write(" " & CondT2(jc).vecCont1(k).velSediment)
                Next
                For jc = 0 To contConduccT3 - 1
                    wr.Write(" " & CondT3(jc).vecCont1(k).velSediment)
                Next
                For jc = 0 To contConduccT4 - 1
                    wr.Write(" " & CondT4(jc).vecCont1(k).velSediment)
                Next
                For jc = 0 To contConduccT5 - 1
                    wr.Write(" " & CondT5(jc).vecCont1(k).velSediment)
                Next
                iPrimero = 1
                wr.WriteLine()
                ' The reservoir block is written only when there are reservoirs: a names line,
                ' then a degradation row and a velocity row, each value followed by a space.
                If EmbalsesHipo.Count > 0 Then
                    wr.WriteLine(msNombresEmbalses)
                    For jk = 0 To EmbalsesHipo.Count - 1
                        wr.Write(Embalses(jk).vecCont1(k).ctDegr1Ord & " ")
                    Next
                    wr.WriteLine()
                    For jk = 0 To EmbalsesHipo.Count - 1
                        wr.Write(Embalses(jk).vecCont1(k).velSediment & " ")
                    Next

                    wr.WriteLine()
                End If

            Next
        Catch ex As Exception

            ' Cad and CadAux tell the user which section was being written, and Throw then passes
            ' the original exception on to the caller.
            MsgBox(My.Resources.Etiq_ERROR + " " + Cad + CadAux + ex.Message, MsgBoxStyle.Critical)
            Throw
        End Try
    End Sub

End Class
