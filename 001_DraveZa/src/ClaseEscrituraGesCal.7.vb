' Writes one section of the output text through the shared writer wr: diffuse loads for
' conductions and reservoirs, initial conditions for aquifers and reservoirs, and outlet
' concentrations for Retornos and Tomas. Values come from the data tables passed in. They are
' stored in the shared element arrays (CondT1 to CondT5, Embalses, Acuifers, Retornos, Tomas) and
' printed from there. Each contaminant value goes into a fixed slot of a per-element vector: slot
' 0 for TipoContam 1, posicion(TipoContam)+1 for codes above 9, and TipoContam+numContArbi-1 for
' codes 2 to 9. The switches ModTemp, ModOD, ModNitrogeno and ModFito set both the header string
' cadena, repeated above every block, and the range of slots printed. The element arrays, their
' counts, their codElem/codEsc and the conduction and reservoir HayCTDifusa flags must be filled
' before this runs, because it only resizes and fills the value vectors.
Partial Friend Class ClaseEscrituraGesCal

    ''' <summary>
    ''' Uses only table rows whose CodEscenario equals Esce. DatAcuifer supplies both aquifer values
    ''' and reservoir initial conditions, and DatDepur supplies both Retornos and Tomas. Elements
    ''' are matched on codOrigen against codElem. When anTox is above 1, anTox-1 extra names are
    ''' appended to the header.
    ''' </summary>
    Friend Sub EscribirParteV(ByVal DatCarga As DataTable, ByVal Esce As Integer, ByVal DatElementos As DataTable, ByVal DatAcuifer As DataTable, ByVal DatDepur As DataTable, Optional ByVal anTox As Integer = 0)
        'Sedimentos,-->tener en cuenta que si hay temperatura hay tres columnas menso VER-->posici¢n 0 y posicion numContArbi mas 8 'Datos inician en 1 y tiene dos columnas extras


        Dim vecCargAux(numContArbi) As Double
        Dim cont As Integer
        Dim cont2 As Integer
        Dim cont3 As Integer
        Dim cont4 As Integer
        Dim row As DataRow
        Dim rowElement As DataRow
        Dim contTemp As Integer
        Dim contTomas As Integer
        Dim contRet As Integer
        Dim contDifu As Integer
        Dim contNtentrada As Integer
        Dim i As Integer
        Dim cadena As String
        Dim columas As Integer
        Dim columasFinal As Integer
        Dim contT1 As Integer
        Dim posiDatos As Integer
        Dim auxPosi As Integer

        ' auxPosi is the first slot printed. It is 0 when ModTemp is on, so slot 0 (TipoContam 1)
        ' is printed under the Temp header label. Otherwise it is 1 and slot 0 is never printed.
        auxPosi = 1
        If ModTemp = True Then
            auxPosi = 0
        End If

        contTemp = 0
        contRet = 0
        contTomas = 0
        contDifu = 0
        contNtentrada = 0

        ' ReDim without Preserve gives each element a zeroed vector with upper bound
        ' 9+numContArbi. A contaminant with no matching row therefore prints as 0, and values from
        ' an earlier call never carry over. Example: numContArbi = 2 gives slots 0 to 11.
        For cont = 0 To contConduccT1 - 1
            ReDim CondT1(cont).VecCTDifusa(9 + numContArbi)
        Next

        For cont = 0 To contConduccT2 - 1
            ReDim CondT2(cont).VecCTDifusa(9 + numContArbi)
        Next

        For cont = 0 To contConduccT3 - 1
            ReDim CondT3(cont).VecCTDifusa(9 + numContArbi)
        Next

        For cont = 0 To contConduccT4 - 1
            ReDim CondT4(cont).VecCTDifusa(9 + numContArbi)
        Next

        For cont = 0 To contConduccT5 - 1
            ReDim CondT5(cont).VecCTDifusa(9 + numContArbi)
        Next

        ' The reservoir loops here and below are bounded by EmbalsesHipo.Count, not by the size of
        ' Embalses, so Embalses must hold at least that many entries. Both initial-condition
        ' vectors are reset along with the load vector.
        For cont = 0 To EmbalsesHipo.Count - 1
            ReDim Embalses(cont).VecCTDifusa(9 + numContArbi)
            ReDim Embalses(cont).condInicialEpi(9 + numContArbi)
            ReDim Embalses(cont).condInicialHipo(9 + numContArbi)
        Next

        For cont = 0 To NumAcu - 1
            ReDim Acuifers(cont).VecCTDifusa(9 + numContArbi)
        Next

        For cont = 0 To NumRet - 1
            ReDim Retornos(cont).ConcSal(9 + numContArbi)
        Next

        For cont = 0 To NumTom - 1
            ReDim Tomas(cont).ConcSal(9 + numContArbi)
        Next




        wr.Write(My.Resources.Gesc_DatDifusos)
        wr.WriteLine()

        cont4 = 0

        wr.Flush()

        columasFinal = 0

        cont2 = 0


        'Recorremos los elementos que est n en el 
        Try

            ' Every load row is compared with every element row. A pair is used only when
            ' codOrigen equals CodElemento, both rows share a scenario equal to Esce, and the
            ' element type is 50 to 54 or 12.
            For Each row In DatCarga.Rows
                cont2 = cont2 + 1
                For Each rowElement In DatElementos.Rows
                    If row("codOrigen") = rowElement("CodElemento") And row("CodEscenario") = rowElement("CodEscenario") And row("CodEscenario") = Esce AndAlso (rowElement("CodTipoElem") = 50 Or rowElement("CodTipoElem") = 51 Or rowElement("CodTipoElem") = 52 Or rowElement("CodTipoElem") = 53 Or rowElement("CodTipoElem") = 54 Or rowElement("CodTipoElem") = 12) Then


                        ' Type 50 to 54 selects CondT1 to CondT5 and 12 selects Embalses, and that
                        ' whole array is scanned. Every entry with the same codElem receives the
                        ' carga, but only entries already flagged HayCTDifusa. Unflagged entries
                        ' keep 0 and are not printed later. TipoContam 1 goes to slot 0.
                        If row("TipoContam") = 1 Then
                            If rowElement("CodTipoElem") = 50 Then
                                For cont = 0 To contConduccT1
                                    If CondT1(cont).codElem = rowElement("CodElemento") AndAlso CondT1(cont).HayCTDifusa Then
                                        CondT1(cont).VecCTDifusa(0) = row("carga")
                                    End If
                                Next

                            ElseIf rowElement("CodTipoElem") = 51 Then
                                For cont = 0 To contConduccT2
                                    If CondT2(cont).codElem = rowElement("CodElemento") AndAlso CondT2(cont).HayCTDifusa Then
                                        CondT2(cont).VecCTDifusa(0) = row("carga")
                                    End If
                                Next
                            ElseIf rowElement("CodTipoElem") = 52 Then
                                For cont = 0 To contConduccT3
                                    If CondT3(cont).codElem = rowElement("CodElemento") AndAlso CondT3(cont).HayCTDifusa Then
                                        CondT3(cont).VecCTDifusa(0) = row("carga")
                                    End If
                                Next
                            ElseIf rowElement("CodTipoElem") = 53 Then
                                For cont = 0 To contConduccT4
                                    If CondT4(cont).codElem = rowElement("CodElemento") AndAlso CondT4(cont).HayCTDifusa Then
                                        CondT4(cont).VecCTDifusa(0) = row("carga")
                                    End If
                                Next
                            ElseIf rowElement("CodTipoElem") = 54 Then
                                For cont = 0 To contConduccT5
                                    If CondT5(cont).codElem = rowElement("CodElemento") AndAlso CondT5(cont).HayCTDifusa Then
                                        CondT5(cont).VecCTDifusa(0) = row("carga")
                                    End If
                                Next
                            ElseIf rowElement("CodTipoElem") = 12 Then
                                For cont = 0 To Embalses.Length - 1
                                    If Embalses(cont).codElem = rowElement("CodElemento") And Embalses(cont).HayCTDifusa Then
                                        Embalses(cont).VecCTDifusa(0) = row("carga")
                                    End If
                                Next
                            End If


                        End If

                        ' Codes above 9 take the slot after their posicion value, so they fill the
                        ' block that starts at slot 1.
                        If row("TipoContam") > 9 Then
                            If rowElement("CodTipoElem") = 50 Then
                                For cont = 0 To contConduccT1
                                    If CondT1(cont).codElem = rowElement("CodElemento") AndAlso CondT1(cont).HayCTDifusa Then
                                        CondT1(cont).VecCTDifusa(posicion(row("TipoContam")) + 1) = row("carga")
                                    End If
                                Next

                            ElseIf rowElement("CodTipoElem") = 51 Then
                                For cont = 0 To contConduccT2
                                    If CondT2(cont).codElem = rowElement("CodElemento") AndAlso CondT2(cont).HayCTDifusa Then
                                        CondT2(cont).VecCTDifusa(posicion(row("TipoContam")) + 1) = row("carga")
                                    End If
                                Next
                            ElseIf rowElement("CodTipoElem") = 52 Then
                                For cont = 0 To contConduccT3
                                    If CondT3(cont).codElem = rowElement("CodElemento") AndAlso CondT3(cont).HayCTDifusa Then
                                        CondT3(cont).VecCTDifusa(posicion(row("TipoContam")) + 1) = row("carga")
                                    End If
                                Next
                            ElseIf rowElement("CodTipoElem") = 53 Then
                                For cont = 0 To contConduccT4
                                    If CondT4(cont).codElem = rowElement("CodElemento") AndAlso CondT4(cont).HayCTDifusa Then
                                        CondT4(cont).VecCTDifusa(posicion(row("TipoContam")) + 1) = row("carga")
                                    End If
                                Next
                            ElseIf rowElement("CodTipoElem") = 54 Then
                                For cont = 0 To contConduccT5
                                    If CondT5(cont).codElem = rowElement("CodElemento") AndAlso CondT5(cont).HayCTDifusa Then
                                        CondT5(cont).VecCTDifusa(posicion(row("TipoContam")) + 1) = row("carga")
                                    End If
                                Next
                            ElseIf rowElement("CodTipoElem") = 12 Then
                                For cont = 0 To Embalses.Length - 1
                                    If Embalses(cont).codElem = rowElement("CodElemento") And Embalses(cont).HayCTDifusa Then
                                        Embalses(cont).VecCTDifusa(posicion(row("TipoContam")) + 1) = row("carga")
                                    End If
                                Next
                            End If

                        End If

                        ' Codes 2 to 9 follow the posicion block. With numContArbi = 2, code 2
                        ' goes to slot 3 and code 9 to slot 10.
                        If row("TipoContam") > 1 And row("TipoContam") < 10 Then
                            If rowElement("CodTipoElem") = 50 Then

                                For cont = 0 To contConduccT1
                                    If CondT1(cont).codElem = rowElement("CodElemento") AndAlso CondT1(cont).HayCTDifusa Then
                                        CondT1(cont).VecCTDifusa(row("TipoContam") + numContArbi - 1) = row("carga")
                                    End If
                                Next

                            ElseIf rowElement("CodTipoElem") = 51 Then
                                For cont = 0 To contConduccT2
                                    If CondT2(cont).codElem = rowElement("CodElemento") AndAlso CondT2(cont).HayCTDifusa Then
                                        CondT2(cont).VecCTDifusa(row("TipoContam") + numContArbi - 1) = row("carga")
                                    End If
                                Next
                            ElseIf rowElement("CodTipoElem") = 52 Then
                                For cont = 0 To contConduccT3
                                    If CondT3(cont).codElem = rowElement("CodElemento") AndAlso CondT3(cont).HayCTDifusa Then
                                        CondT3(cont).VecCTDifusa(row("TipoContam") + numContArbi - 1) = row("carga")
                                    End If
                                Next
                            ElseIf rowElement("CodTipoElem") = 53 Then
                                For cont = 0 To contConduccT4
                                    If CondT4(cont).codElem = rowElement("CodElemento") AndAlso CondT4(cont).HayCTDifusa Then
                                        CondT4(cont).VecCTDifusa(row("TipoContam") + numContArbi - 1) = row("carga")
                                    End If
                                Next
                            ElseIf rowElement("CodTipoElem") = 54 Then
                                For cont = 0 To contConduccT5
                                    If CondT5(cont).codElem = rowElement("CodElemento") AndAlso CondT5(cont).HayCTDifusa Then
                                        CondT5(cont).VecCTDifusa(row("TipoContam") + numContArbi - 1) = row("carga")
                                    End If
                                Next
                            ElseIf rowElement("CodTipoElem") = 12 Then
                                For cont = 0 To Embalses.Length - 1
                                    If Embalses(cont).codElem = rowElement("CodElemento") And Embalses(cont).HayCTDifusa Then
                                        Embalses(cont).VecCTDifusa(row("TipoContam") + numContArbi - 1) = row("carga")
                                    End If
                                Next

                            End If

                        End If
                    End If
                Next
            Next
        Catch ex As Exception
            ' A failure anywhere in the filling loops stops all further filling and is only
            ' reported in a message box. The writing below still runs with the values stored so
            ' far, and zeros elsewhere.
            MsgBox(My.Resources.Gesc_Error_Difusa + vbNewLine + ex.Message())
        End Try

        'Escribir// Total -->Siempre estara acu contEmb dice cuantos emb van hacia el questionario y contAcu cuantos acuiferos vana hacia el cuestionario.
        For cont = 0 To contConduccT1 - 1
            ' cont4 counts the flagged conductions of all five types. It is printed as the row
            ' count of the conduction block.
            If CondT1(cont).HayCTDifusa Then
                cont4 = cont4 + 1
            End If
        Next
        For cont = 0 To contConduccT2 - 1
            If CondT2(cont).HayCTDifusa Then
                cont4 = cont4 + 1
            End If
        Next
        For cont = 0 To contConduccT3 - 1
            If CondT3(cont).HayCTDifusa Then
                cont4 = cont4 + 1
            End If
        Next
        For cont = 0 To contConduccT4 - 1
            If CondT4(cont).HayCTDifusa Then
                cont4 = cont4 + 1
            End If
        Next
        For cont = 0 To contConduccT5 - 1
            If CondT5(cont).HayCTDifusa Then
                cont4 = cont4 + 1
            End If
        Next

        ' contTemp counts the flagged reservoirs, and it becomes the row count of the reservoir
        ' load block.
        For cont = 0 To EmbalsesHipo.Count - 1
            If Embalses(cont).HayCTDifusa Then
                contTemp = contTemp + 1
            End If
        Next

        wr.WriteLine(cont4)
        cadena = ""

        'para la primera columna
        If ModTemp = True Then
            cadena = cadena + "Temp "
        Else
            columasFinal = columasFinal + 1
        End If

        ' Appends arbitrary contaminant names in posicion order. For each i from 0, the ContArbi
        ' entry whose posicion equals i is added, so the names follow the order of slots
        ' posicion+1. A position that no entry holds adds nothing.
        For i = 0 To ContArbi.Count - 1
            For cont2 = 0 To ContArbi.Count - 1
                If posicion(ContArbi(cont2).cod) = i Then cadena = cadena & ContArbi(cont2).cad & " "
            Next
        Next
        ' Without ModFito, 3 slots are cut, without ModNitrogeno 6, and without ModOD 8. Example:
        ' ModTemp off, ModOD on and ModNitrogeno off give columasFinal = 1+6 = 7. Slots 1 to
        ' numContArbi+2 are then printed, ending with the values stored for codes 2 and 3 under
        ' the labels DBO OD.
        If ModOD = True Then
            cadena = cadena + "DBO OD "
            If ModNitrogeno = True Then
                cadena = cadena + "Norg Nh4 No3 "
                If ModFito = True Then
                    cadena = cadena + "A Porg Posf"
                Else
                    columasFinal = columasFinal + 3
                End If
            Else
                columasFinal = columasFinal + 6
            End If
        Else
            columasFinal = columasFinal + 8
        End If

        ' Toxic contaminant names come from table MCTX_DatosGenerales, rows 1 to anTox-1, with row
        ' 0 skipped. Each name is preceded by a space, and the table must hold at least anTox
        ' rows.
        If anTox > 1 Then
            Dim TablaContTox As DataTable
            Dim inter As Integer
            TablaContTox = mCL.LeerTabla("MCTX_DatosGenerales", -1, "", "")
            For inter = 1 To anTox - 1
                cadena = cadena & " " & TablaContTox.Rows(inter).Item("NombreContaminante")
            Next
        End If


        wr.Write(My.Resources.Gesc_NumConducc)
        wr.WriteLine(cadena)

        ' Each flagged conduction prints its cad on its own line. The next line holds an index and
        ' then the slots from auxPosi to numContArbi+9-columasFinal, each preceded by a space.
        For cont = 0 To contConduccT1 - 1
            If CondT1(cont).HayCTDifusa Then
                wr.WriteLine(CondT1(cont).cad)
                ' For T1 the index is cont+1. This equals contRet+1 here, because contRet starts
                ' at 0 and grows once per T1 entry.
                wr.Write(cont + 1)
                For cont3 = auxPosi To numContArbi + 9 - columasFinal
                    wr.Write(" " & CondT1(cont).VecCTDifusa(cont3))
                Next
                wr.WriteLine()
            End If
            ' contRet grows for every conduction, flagged or not, so the index runs on across T1
            ' to T5. Example: with 3 T1 and 2 T2 conductions, the first T2 prints index 4.
            contRet = contRet + 1
        Next
        For cont = 0 To contConduccT2 - 1
            If CondT2(cont).HayCTDifusa Then
                wr.Write(CondT2(cont).cad)
                wr.WriteLine()
                wr.Write(contRet + 1)
                For cont3 = auxPosi To numContArbi + 9 - columasFinal
                    wr.Write(" " & CondT2(cont).VecCTDifusa(cont3))
                Next
                wr.WriteLine()
            End If
            contRet = contRet + 1
        Next
        For cont = 0 To contConduccT3 - 1
            If CondT3(cont).HayCTDifusa Then
                wr.Write(CondT3(cont).cad)
                wr.WriteLine()
                wr.Write(contRet + 1)

                For cont3 = auxPosi To numContArbi + 9 - columasFinal
                    wr.Write(" " & CondT3(cont).VecCTDifusa(cont3))
                Next
                wr.WriteLine()
            End If
            contRet = contRet + 1
        Next
        For cont = 0 To contConduccT4 - 1
            If CondT4(cont).HayCTDifusa Then
                wr.Write(CondT4(cont).cad)
                wr.WriteLine()
                wr.Write(contRet + 1)

                For cont3 = auxPosi To numContArbi + 9 - columasFinal
                    wr.Write(" " & CondT4(cont).VecCTDifusa(cont3))
                Next
                wr.WriteLine()
            End If
            contRet = contRet + 1
        Next
        For cont = 0 To contConduccT5 - 1
            If CondT5(cont).HayCTDifusa Then
                wr.Write(CondT5(cont).cad)
                wr.WriteLine()
                wr.Write(contRet + 1)

                For cont3 = auxPosi To numContArbi + 9 - columasFinal
                    wr.Write(" " & CondT5(cont).VecCTDifusa(cont3))
                Next
                wr.WriteLine()
            End If
            contRet = contRet + 1
        Next


        wr.WriteLine(My.Resources.Gesc_FlujoSedEmb)

        ' The reservoir load block holds the flagged count, then the header after the Gesc_NumEmb
        ' text. Each flagged reservoir then gets one row, indexed by its position in Embalses plus
        ' one and written with no name line.
        wr.WriteLine(contTemp)
        wr.Write(My.Resources.Gesc_NumEmb)
        wr.WriteLine(cadena)
        If contTemp > 0 Then
            For cont = 0 To EmbalsesHipo.Count - 1
                If Embalses(cont).HayCTDifusa Then
                    wr.Write(cont + 1)
                    For cont3 = auxPosi To numContArbi + 9 - columasFinal
                        wr.Write(" " & Embalses(cont).VecCTDifusa(cont3))
                    Next
                    wr.WriteLine()
                End If
            Next
        End If

        'Acuifer
        wr.Write(My.Resources.Gesc_DatoCondInic)
        wr.WriteLine()
        wr.Write(My.Resources.Gesc_Acuif)
        wr.WriteLine()

        ' Aquifer values come from column carga1 under the same slot rules. Unlike conductions,
        ' any matching row sets HayCTDifusa here, so an aquifer is printed only if it has at least
        ' one row for scenario Esce.
        For Each row In DatAcuifer.Rows
            For cont = 0 To NumAcu - 1
                If row("codOrigen") = Acuifers(cont).codElem And row("CodEscenario") = Acuifers(cont).codEsc And row("CodEscenario") = Esce Then


                    If row("TipoContam") = 1 Then
                        Acuifers(cont).VecCTDifusa(0) = row("carga1")
                        Acuifers(cont).HayCTDifusa = True
                    End If
                    If row("TipoContam") > 9 Then

                        Acuifers(cont).VecCTDifusa(posicion(row("TipoContam")) + 1) = row("carga1")
                        Acuifers(cont).HayCTDifusa = True

                    End If
                    If row("TipoContam") > 1 And row("TipoContam") < 10 Then
                        Acuifers(cont).VecCTDifusa(row("TipoContam") + numContArbi - 1) = row("carga1")
                        Acuifers(cont).HayCTDifusa = True
                    End If

                End If
            Next
        Next

        wr.WriteLine(cadena)
        If NumAcu > 0 Then
            For cont = 0 To NumAcu - 1
                If Acuifers(cont).HayCTDifusa = True Then
                    ' Values are separated by spaces and carry no index. After the loop, cont3 is
                    ' one past its end, numContArbi+9-columasFinal, so the last slot is written
                    ' with no trailing space. The printed range is the same as for the load rows.
                    For cont3 = auxPosi To numContArbi + 8 - columasFinal
                        wr.Write(Acuifers(cont).VecCTDifusa(cont3) & " ")
                    Next
                    wr.Write(Acuifers(cont).VecCTDifusa(cont3))
                    wr.WriteLine()
                End If
            Next
        End If
        wr.Write(My.Resources.Gesc_Emb)
        wr.WriteLine()

        ' Reservoir initial conditions reuse DatAcuifer under the same slot rules. carga1 fills
        ' condInicialEpi and cargaHipo fills condInicialHipo.
        For Each row In DatAcuifer.Rows
            For cont = 0 To EmbalsesHipo.Count - 1
                If row("codOrigen") = Embalses(cont).codElem And row("CodEscenario") = Embalses(cont).codEsc And row("CodEscenario") = Esce Then
                    posiDatos = row("TipoContam")
                    If posiDatos = 1 Then
                        Embalses(cont).condInicialEpi(0) = row("carga1")
                        Embalses(cont).condInicialHipo(0) = row("cargaHipo")
                    End If

                    If posiDatos > 9 Then
                        Embalses(cont).condInicialEpi(posicion(posiDatos) + 1) = row("carga1")
                        Embalses(cont).condInicialHipo(posicion(posiDatos) + 1) = row("cargaHipo")
                    End If

                    If posiDatos > 1 And posiDatos < 10 Then
                        Embalses(cont).condInicialEpi(posiDatos + numContArbi - 1) = row("carga1")
                        Embalses(cont).condInicialHipo(posiDatos + numContArbi - 1) = row("cargaHipo")
                    End If
                End If
            Next
        Next


        ' Every reservoir up to EmbalsesHipo.Count is printed here whether or not it is flagged,
        ' with 0 in any slot that had no row.
        wr.WriteLine(cadena)
        If EmbalsesHipo.Count > 0 Then
            For cont = 0 To EmbalsesHipo.Count - 1
                For cont3 = auxPosi To numContArbi + 8 - columasFinal
                    wr.Write(Embalses(cont).condInicialEpi(cont3) & " ")
                Next
                wr.Write(Embalses(cont).condInicialEpi(cont3))
                wr.WriteLine()
            Next
        End If

        wr.Write(My.Resources.Gesc_CO2)
        wr.WriteLine()

        ' After the Gesc_CO2 resource text, condInicialHipo is printed in the same layout as
        ' condInicialEpi above.
        wr.WriteLine(cadena)
        If EmbalsesHipo.Count > 0 Then
            For cont = 0 To EmbalsesHipo.Count - 1
                For cont3 = auxPosi To numContArbi + 8 - columasFinal
                    wr.Write(Embalses(cont).condInicialHipo(cont3) & " ")
                Next
                wr.Write(Embalses(cont).condInicialHipo(cont3))
                wr.WriteLine()
            Next
        End If

        'Elsedimetos
        wr.Write(My.Resources.Gesc_ElemDepurCont)
        wr.WriteLine()

        wr.Write(My.Resources.Gesc_ElemRetorno)
        wr.WriteLine()
        ' Outlet concentrations come from column concSalida. This loop and the printing below run
        ' to NumeroRet-1, while the resizing used NumRet, so every Retornos entry read here must
        ' fall within NumRet.
        For Each row In DatDepur.Rows
            For cont = 0 To NumeroRet - 1
                If row("codOrigen") = Retornos(cont).codElem And row("CodEscenario") = Retornos(cont).codEsc And row("CodEscenario") = Esce Then

                    If row("TipoContam") = 1 Then
                        Retornos(cont).ConcSal(0) = row("concSalida")
                    End If

                    If row("TipoContam") > 9 Then
                        Retornos(cont).ConcSal(posicion(row("TipoContam")) + 1) = row("concSalida")
                    End If

                    If row("TipoContam") > 1 And row("TipoContam") < 10 Then
                        Retornos(cont).ConcSal(row("TipoContam") + numContArbi - 1) = row("concSalida")
                    End If
                End If
            Next
        Next
        ' Tomas entries are filled from the same DatDepur rows, matched by codElem and codEsc
        ' under the same slot rules.
        For Each row In DatDepur.Rows
            For cont = 0 To NumTom - 1
                If row("codOrigen") = Tomas(cont).codElem And row("CodEscenario") = Tomas(cont).codEsc And row("CodEscenario") = Esce Then
                    If row("TipoContam") = 1 Then
                        Tomas(cont).ConcSal(0) = row("concSalida")
                    End If

                    If row("TipoContam") > 9 Then
                        Tomas(cont).ConcSal(posicion(row("TipoContam")) + 1) = row("concSalida")
                    End If

                    If row("TipoContam") > 1 And row("TipoContam") < 10 Then
                        Tomas(cont).ConcSal(row("TipoContam") + numContArbi - 1) = row("concSalida")
                    End If

                End If
            Next
        Next

        ' Every Retornos entry up to NumeroRet is printed, one space-separated row each with no
        ' index. The Tomas block that follows uses the same layout.
        wr.WriteLine(cadena)
        If NumeroRet > 0 Then
            For cont = 0 To NumeroRet - 1
                For cont3 = auxPosi To numContArbi + 8 - columasFinal
                    wr.Write(Retornos(cont).ConcSal(cont3) & " ")
                Next
                wr.Write(Retornos(cont).ConcSal(cont3))
                wr.WriteLine()
            Next
        End If
        wr.Flush()
        wr.Write(My.Resources.Gesc_Tomas)
        wr.WriteLine()

        wr.WriteLine(cadena)
        If NumTom > 0 Then
            For cont = 0 To NumTom - 1
                For cont3 = auxPosi To numContArbi + 8 - columasFinal
                    wr.Write(Tomas(cont).ConcSal(cont3) & " ")
                Next
                wr.Write(Tomas(cont).ConcSal(cont3))
                wr.WriteLine()
            Next
        End If

    End Sub


End Class
