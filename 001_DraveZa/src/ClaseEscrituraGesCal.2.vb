' Writes the temperature section of the GESCAL data file through the shared writer wr. Element
' rows from DatEle are sorted into groups by CodTipoElem, and the conduction groups take a base
' temperature and a heat-exchange coefficient from Dat. Each group is reordered by NumUser into
' the shared arrays CondT1..CondT5, Acuifers, Retornos and Tomas. Conduction lines are written
' first, then reservoir lines; when liMetodoTemp is 2, both are replaced by per-element series
' read from MC_Temperatura. The shared counts, mCL, mDTConds, mDTEmb and wr must be set
' beforehand. Option Strict Off lets DataRow Object values and ArrayList items be compared and
' read late-bound.
Option Strict Off

Partial Friend Class ClaseEscrituraGesCal

    ''' <summary>
    ''' Dat supplies the temperature rows, matched to elements on gtCodOrigen = CodElemento and the
    ''' same CodEscenario, and DatEle supplies the element rows. Any liMetodoTemp other than 2,
    ''' including the default 0, selects the base-temperature and coefficient output instead of the
    ''' meteorological series.
    ''' </summary>
    Friend Sub EscribirDatTemperatura(ByVal Dat As DataTable, ByVal DatEle As DataTable, Optional ByVal liMetodoTemp As Integer = 0)
        Dim or1 As DataRow
        Dim row As DataRow
        Dim varCond As Conducc
        Dim varAcu As Acuif
        Dim varEmb As Embal
        Dim varRet As Retorn
        Dim varTom As Toma
        Dim i, k As Integer
        ' Each ArrayList collects only the NumUser values of one group so it can be sorted, and
        ' the sorted order then decides the slot each element takes in the shared arrays.
        Dim GenConTempBase As ArrayList
        Dim GenConTempBase2 As ArrayList
        Dim GenConTempBase3 As ArrayList
        Dim GenConTempBase4 As ArrayList
        Dim GenConTempBase5 As ArrayList
        Dim GenGIC2 As ArrayList
        Dim GenGIC4 As ArrayList
        Dim GenGICHipo As ArrayList
        ' Each counter is the next free slot in its staging array. It is reset to zero below, so
        ' the staging arrays are always filled from index 0.
        Dim contT1 As Integer = 0
        Dim contT2 As Integer = 0
        Dim contT3 As Integer = 0
        Dim contT4 As Integer = 0
        Dim contT5 As Integer = 0
        Dim contAcu As Integer = 0
        Dim contEmb As Integer = 0
        Dim contRet As Integer = 0
        Dim contTo As Integer = 0
        ' num works as a first-value flag. While it is 1, the next value is written without a
        ' leading space; it then drops to 0 and is set back to 1 before each new line.
        Dim num As Integer
        'Siempre el de condiciones de contorno de GESCAL
        Dim varCondminMax() As Conducc
        ' These staging arrays hold elements in DatEle row order, before they are sorted by
        ' NumUser.
        Dim varCondminMax2() As Conducc
        Dim varCondminMax3() As Conducc
        Dim varCondminMax4() As Conducc
        Dim varCondminMax5() As Conducc
        Dim varAcuminMax() As Acuif
        Dim varRetminMax() As Retorn
        Dim varTominMax() As Toma
        GenConTempBase = New ArrayList
        GenConTempBase2 = New ArrayList
        GenConTempBase3 = New ArrayList
        GenConTempBase4 = New ArrayList
        GenConTempBase5 = New ArrayList
        GenGIC2 = New ArrayList
        GenGIC4 = New ArrayList
        GenGICHipo = New ArrayList
        num = 1
        contT1 = 0
        contT2 = 0
        contT3 = 0
        contT4 = 0
        contT5 = 0
        contAcu = 0
        contEmb = 0
        contRet = 0
        contTo = 0
        ' The shared result arrays are sized from counts set before the call. ReDim n gives
        ' indexes 0 to n, so each array has one more slot than the loops below fill.
        ReDim CondT1(contConduccT1)
        ReDim CondT2(contConduccT2)
        ReDim CondT3(contConduccT3)
        ReDim CondT4(contConduccT4)
        ReDim CondT5(contConduccT5)
        ReDim Acuifers(NumAcu)
        ReDim Retornos(NumRet)
        ReDim Tomas(NumTom)
        ReDim varCondminMax(contConduccT1)
        ReDim varCondminMax2(contConduccT2)
        ReDim varCondminMax3(contConduccT3)
        ReDim varCondminMax4(contConduccT4)
        ReDim varCondminMax5(contConduccT5)
        ReDim varAcuminMax(NumAcu)
        ReDim varRetminMax(NumRet)
        ReDim varTominMax(NumTom)
        ' The Gesc_Temp resource text is written before any data, so it heads the section.
        wr.WriteLine(My.Resources.Gesc_Temp)
        ' RECORRO LAS CONDUCCIONES T1 (Captación), T2(Embalse),T3(Derivación),T4(Minicentral) y T5(Embalse) DE  GESCAL y las guardo en un array
        For Each or1 In DatEle.Rows
            ' Codes 50 to 54 each fill their own bucket (T1 to T5 in that order), codes 110 to 117
            ' all go into the single aquifer bucket, 90 into returns and 40 into intakes. Rows
            ' with any other code are skipped.
            If or1("CodTipoElem") = 50 Then
                varCond = New Conducc
                varCond.cad = CStr(or1("NomElem"))
                varCond.num = CInt(or1("NumUser"))
                ' HayCTDifusa is always started as False here; nothing in this method sets it to
                ' True.
                varCond.HayCTDifusa = False
                varCond.codElem = CInt(or1("CodElemento"))
                varCond.codEsc = CInt(or1("CodEscenario"))
                ' Every row of Dat is scanned, so if several rows match, the last one's values
                ' win. If none match, tempBase and coefGIC keep the values of the freshly created
                ' object.
                For Each row In Dat.Rows
                    If row("gtCodOrigen") = or1("CodElemento") And row("CodEscenario") = or1("CodEscenario") Then
                        varCond.tempBase = CDbl(row("tempBase"))
                        varCond.coefGIC = CDbl(row("CoefIntercCalor"))
                        varCond.codElem = CInt(row("gtCodOrigen"))
                        varCond.codEsc = CInt(row("CodEscenario"))
                    End If
                Next
                ' contT1 is used as the index before it is incremented, so the first type-50
                ' element goes to slot 0.
                varCondminMax(contT1) = varCond
                GenConTempBase.Add(varCond.num)
                contT1 = contT1 + 1
            ElseIf or1("CodTipoElem") = 51 Then
                varCond = New Conducc
                varCond.cad = CStr(or1("NomElem"))
                varCond.num = CInt(or1("NumUser"))
                varCond.HayCTDifusa = False
                varCond.codElem = CInt(or1("CodElemento"))
                varCond.codEsc = CInt(or1("CodEscenario"))
                For Each row In Dat.Rows
                    If row("gtCodOrigen") = or1("CodElemento") And row("CodEscenario") = or1("CodEscenario") Then
                        varCond.tempBase = CDbl(row("tempBase"))
                        varCond.coefGIC = CDbl(row("CoefIntercCalor"))
                        varCond.codElem = CInt(row("gtCodOrigen"))
                        varCond.codEsc = CInt(row("CodEscenario"))
                    End If
                Next
                varCondminMax2(contT2) = varCond
                GenConTempBase2.Add(varCond.num)
                contT2 = contT2 + 1
            ElseIf or1("CodTipoElem") = 52 Then
                varCond = New Conducc
                varCond.cad = CStr(or1("NomElem"))
                varCond.num = CInt(or1("NumUser"))
                varCond.HayCTDifusa = False
                varCond.codElem = CInt(or1("CodElemento"))
                varCond.codEsc = CInt(or1("CodEscenario"))
                For Each row In Dat.Rows
                    If row("gtCodOrigen") = or1("CodElemento") And row("CodEscenario") = or1("CodEscenario") Then
                        varCond.tempBase = CDbl(row("tempBase"))
                        varCond.coefGIC = CDbl(row("CoefIntercCalor"))
                        varCond.codElem = CInt(row("gtCodOrigen"))
                        varCond.codEsc = CInt(row("CodEscenario"))
                    End If
                Next
                varCondminMax3(contT3) = varCond
                GenConTempBase3.Add(varCond.num)
                contT3 = contT3 + 1
            ElseIf or1("CodTipoElem") = 53 Then
                varCond = New Conducc
                varCond.cad = CStr(or1("NomElem"))
                varCond.num = CInt(or1("NumUser"))
                varCond.HayCTDifusa = False
                varCond.codElem = CInt(or1("CodElemento"))
                varCond.codEsc = CInt(or1("CodEscenario"))
                For Each row In Dat.Rows
                    If row("gtCodOrigen") = or1("CodElemento") And row("CodEscenario") = or1("CodEscenario") Then
                        varCond.tempBase = CDbl(row("tempBase"))
                        varCond.coefGIC = CDbl(row("CoefIntercCalor"))
                        varCond.codElem = CInt(row("gtCodOrigen"))
                        varCond.codEsc = CInt(row("CodEscenario"))
                    End If
                Next
                varCondminMax4(contT4) = varCond
                GenConTempBase4.Add(varCond.num)
                contT4 = contT4 + 1
            ElseIf or1("CodTipoElem") = 54 Then
                varCond = New Conducc
                varCond.cad = CStr(or1("NomElem"))
                varCond.num = CInt(or1("NumUser"))
                varCond.HayCTDifusa = False
                varCond.codElem = CInt(or1("CodElemento"))
                varCond.codEsc = CInt(or1("CodEscenario"))
                For Each row In Dat.Rows
                    If row("gtCodOrigen") = or1("CodElemento") And row("CodEscenario") = or1("CodEscenario") Then
                        varCond.tempBase = CDbl(row("tempBase"))
                        varCond.coefGIC = CDbl(row("CoefIntercCalor"))
                        varCond.codElem = CInt(row("gtCodOrigen"))
                        varCond.codEsc = CInt(row("CodEscenario"))
                    End If
                Next
                varCondminMax5(contT5) = varCond
                GenConTempBase5.Add(varCond.num)
                contT5 = contT5 + 1
            ElseIf or1("CodTipoElem") = 110 Then
                ' No New is used for the aquifer value; every field read later is assigned again
                ' on each branch, so nothing from the previous aquifer carries over into these
                ' fields.
                varAcu.cad = CStr(or1("NomElem"))
                varAcu.HayCTDifusa = False
                varAcu.codElem = CInt(or1("CodElemento"))
                varAcu.codEsc = CInt(or1("CodEscenario"))
                varAcu.num = CInt(or1("NumUser"))
                varAcuminMax(contAcu) = varAcu
                GenGICHipo.Add(varAcu.num)
                contAcu = contAcu + 1
            ElseIf or1("CodTipoElem") = 111 Then
                varAcu.cad = CStr(or1("NomElem"))
                varAcu.HayCTDifusa = False
                varAcu.codElem = CInt(or1("CodElemento"))
                varAcu.codEsc = CInt(or1("CodEscenario"))
                varAcu.num = CInt(or1("NumUser"))
                varAcuminMax(contAcu) = varAcu
                GenGICHipo.Add(varAcu.num)
                contAcu = contAcu + 1
            ElseIf or1("CodTipoElem") = 112 Then
                varAcu.cad = CStr(or1("NomElem"))
                varAcu.HayCTDifusa = False
                varAcu.codElem = CInt(or1("CodElemento"))
                varAcu.codEsc = CInt(or1("CodEscenario"))
                varAcu.num = CInt(or1("NumUser"))
                varAcuminMax(contAcu) = varAcu
                GenGICHipo.Add(varAcu.num)
                contAcu = contAcu + 1
            ElseIf or1("CodTipoElem") = 113 Then
                varAcu.cad = CStr(or1("NomElem"))
                varAcu.HayCTDifusa = False
                varAcu.codElem = CInt(or1("CodElemento"))
                varAcu.codEsc = CInt(or1("CodEscenario"))
                varAcu.num = CInt(or1("NumUser"))
                varAcuminMax(contAcu) = varAcu
                GenGICHipo.Add(varAcu.num)
                contAcu = contAcu + 1
            ElseIf or1("CodTipoElem") = 114 Then
                varAcu.cad = CStr(or1("NomElem"))
                varAcu.HayCTDifusa = False
                varAcu.codElem = CInt(or1("CodElemento"))
                varAcu.codEsc = CInt(or1("CodEscenario"))
                varAcu.num = CInt(or1("NumUser"))
                varAcuminMax(contAcu) = varAcu
                GenGICHipo.Add(varAcu.num)
                contAcu = contAcu + 1
            ElseIf or1("CodTipoElem") = 115 Then
                varAcu.cad = CStr(or1("NomElem"))
                varAcu.HayCTDifusa = False
                varAcu.codElem = CInt(or1("CodElemento"))
                varAcu.codEsc = CInt(or1("CodEscenario"))
                varAcu.num = CInt(or1("NumUser"))
                varAcuminMax(contAcu) = varAcu
                GenGICHipo.Add(varAcu.num)
                contAcu = contAcu + 1
            ElseIf or1("CodTipoElem") = 116 Then
                varAcu.cad = CStr(or1("NomElem"))
                varAcu.HayCTDifusa = False
                varAcu.codElem = CInt(or1("CodElemento"))
                varAcu.codEsc = CInt(or1("CodEscenario"))
                varAcu.num = CInt(or1("NumUser"))
                varAcuminMax(contAcu) = varAcu
                GenGICHipo.Add(varAcu.num)
                contAcu = contAcu + 1
            ElseIf or1("CodTipoElem") = 117 Then
                varAcu.cad = CStr(or1("NomElem"))
                varAcu.HayCTDifusa = False
                varAcu.codElem = CInt(or1("CodElemento"))
                varAcu.codEsc = CInt(or1("CodEscenario"))
                varAcu.num = CInt(or1("NumUser"))
                varAcuminMax(contAcu) = varAcu
                GenGICHipo.Add(varAcu.num)
                contAcu = contAcu + 1
            ElseIf or1("CodTipoElem") = 90 Then
                ' Only the name, codes and NumUser are taken for returns and intakes; no
                ' temperature row from Dat is looked up for them.
                varRet.cad = CStr(or1("NomElem"))
                varRet.codElem = CInt(or1("CodElemento"))
                varRet.num = CInt(or1("numUser"))
                varRet.codEsc = CInt(or1("CodEscenario"))
                varRetminMax(contRet) = varRet
                GenGIC2.Add(varRet.num)
                contRet = contRet + 1
            ElseIf or1("CodTipoElem") = 40 Then
                varTom.cad = CStr(or1("NomElem"))
                varTom.codElem = CInt(or1("CodElemento"))
                varTom.codEsc = CInt(or1("CodEscenario"))
                varTom.num = CInt(or1("numUser"))
                varTominMax(contTo) = varTom
                GenGIC4.Add(varTom.num)
                contTo = contTo + 1
            End If
        Next
        'ordenamos los array
        GenConTempBase.Sort()
        GenConTempBase2.Sort()
        GenConTempBase3.Sort()
        GenConTempBase4.Sort()
        GenConTempBase5.Sort()
        GenGIC2.Sort()
        GenGICHipo.Sort()
        GenGIC4.Sort()

        'Ordeno las condiciones de contorno

        For i = 0 To contConduccT1 - 1
            ' For each sorted NumUser, the whole staging array is scanned for the element with
            ' that number. Example: type-50 elements read with NumUser 7, 3 and 5 give sorted [3,
            ' 5, 7], so CondT1(0) gets the element numbered 3, CondT1(1) the one numbered 5 and
            ' CondT1(2) the one numbered 7.
            For k = 0 To varCondminMax.Length - 1
                ' If two elements share a NumUser, both of their sorted positions end up holding
                ' whichever matching element comes last in the staging array.
                If GenConTempBase(i) = varCondminMax(k).num Then
                    CondT1(i) = varCondminMax(k)
                End If
            Next
        Next
        For i = 0 To contConduccT2 - 1
            For k = 0 To varCondminMax2.Length - 1
                If GenConTempBase2(i) = varCondminMax2(k).num Then
                    CondT2(i) = varCondminMax2(k)
                End If
            Next
        Next


        For i = 0 To contConduccT3 - 1
            For k = 0 To varCondminMax3.Length - 1
                If GenConTempBase3(i) = varCondminMax3(k).num Then
                    CondT3(i) = varCondminMax3(k)
                End If
            Next
        Next

        For i = 0 To contConduccT4 - 1
            For k = 0 To varCondminMax4.Length - 1
                If GenConTempBase4(i) = varCondminMax4(k).num Then
                    CondT4(i) = varCondminMax4(k)
                End If
            Next
        Next

        For i = 0 To contConduccT5 - 1
            For k = 0 To varCondminMax5.Length - 1
                If GenConTempBase5(i) = varCondminMax5(k).num Then
                    CondT5(i) = varCondminMax5(k)
                End If
            Next
        Next
        ' Extraigo los Retornos
        For i = 0 To NumRet - 1
            For k = 0 To varRetminMax.Length - 1
                If GenGIC2(i) = varRetminMax(k).num Then
                    Retornos(i) = varRetminMax(k)
                End If
            Next
        Next
        ' Extraigo los Acuiferos
        For i = 0 To NumAcu - 1
            For k = 0 To varAcuminMax.Length - 1
                If GenGICHipo(i) = varAcuminMax(k).num Then
                    Acuifers(i) = varAcuminMax(k)
                End If
            Next
        Next

        ' Extraigo las Tomas
        For i = 0 To NumTom - 1
            For k = 0 To varTominMax.Length - 1
                If GenGIC4(i) = varTominMax(k).num Then
                    Tomas(i) = varTominMax(k)
                End If
            Next
        Next

        ' Generacion del fichero .dat
        '--------------------------

        '---- Datos de temperaturas de las condiciones de contorno

        wr.WriteLine(msNombresConducciones)

        ' In method 2, the base temperatures and coefficients gathered above are not written for
        ' conductions; the meteorological series take their place.
        If liMetodoTemp = 2 Then

            ' The ten strings start as Nothing, and &= on Nothing yields just the appended text.
            ' Each string becomes one output line holding one value per conduction.
            Dim aTextoTempNet(9) As String
            Dim drAux As DataRow

            For Each or1 In mDTConds.Rows
                ' The query uses the current scenario mCL.Escenario rather than the row's own
                ' CodEscenario, and it keeps only the first returned row. An element with no
                ' MC_Temperatura row makes Rows(0) throw, which aborts the write.
                drAux = mCL.dtConsultaBD("Select * from MC_Temperatura where gtCodOrigen=" & or1("CodElemento") & " and CodEscenario=" & mCL.Escenario).Rows(0)
                ' Each value is followed by a space, so lines end with a trailing space. Example:
                ' two conductions with HSW 3 and 5 give the line "3 5 ".
                aTextoTempNet(0) &= drAux("HSW") & " "
                aTextoTempNet(1) &= drAux("ncHSW") & " "
                aTextoTempNet(2) &= drAux("Taire") & " "
                aTextoTempNet(3) &= drAux("ncTaire") & " "
                aTextoTempNet(4) &= drAux("HumRel") & " "
                aTextoTempNet(5) &= drAux("ncHumRel") & " "
                aTextoTempNet(6) &= drAux("Nub") & " "
                aTextoTempNet(7) &= drAux("ncNub") & " "
                aTextoTempNet(8) &= drAux("VelViento") & " "
                aTextoTempNet(9) &= drAux("ncVelViento") & " "

                drAux = Nothing
            Next

            ' The lines follow mDTConds row order, not the NumUser order used for CondT1..CondT5,
            ' and they are written in the fixed order HSW, ncHSW, Taire, ncTaire, HumRel,
            ' ncHumRel, Nub, ncNub, VelViento, ncVelViento.
            For k = 0 To 9
                wr.WriteLine(aTextoTempNet(k))
            Next

        Else
            '---- Tempertura base de las condiciones de contorno
            'Captación

            For i = 0 To contConduccT1 - 1
                ' Only this first group consults the flag. Example: T1 base temperatures 12.5 and
                ' 14 with a T2 value of 10 give "12.5 14 10", but with no T1 elements the line
                ' begins with a space, as in " 10".
                If num = 1 Then
                    wr.Write(CondT1(i).tempBase)
                    num = 0
                Else
                    wr.Write(" " & CStr(CondT1(i).tempBase))
                End If
            Next
            'Embalse
            For i = 0 To contConduccT2 - 1
                ' The groups are written one after another on a single line, in the order T1, T2,
                ' T3, T4, T5.
                wr.Write(" " & CStr(CondT2(i).tempBase))
            Next
            'Derivación
            For i = 0 To contConduccT3 - 1
                wr.Write(" " & CStr(CondT3(i).tempBase))
            Next
            'Minicentral
            For i = 0 To contConduccT4 - 1
                wr.Write(" " & CStr(CondT4(i).tempBase))
            Next
            'Embalse
            For i = 0 To contConduccT5 - 1
                wr.Write(" " & CStr(CondT5(i).tempBase))
            Next
            ' The flag is reset and the line ended so that the coefficient line, written after the
            ' curve-number line, again starts without a leading space.
            num = 1
            wr.WriteLine()

            '--- Calidad (temperatura, salinidad y oxígeno)
            '-- Temperatura

            'Captación
            wr.WriteLine(numsCurva("MC_Temperatura", "numeroCurva", 50))
            ' Coefficients follow the same group order and spacing as the base temperatures, so
            ' the nth value on both lines refers to the same conduction.
            For i = 0 To contConduccT1 - 1
                If num = 1 Then
                    wr.Write(CondT1(i).coefGIC)
                    num = 0
                Else
                    wr.Write(" " & CStr(CondT1(i).coefGIC))
                End If
            Next
            'Embalse
            For i = 0 To contConduccT2 - 1
                wr.Write(" " & CStr(CondT2(i).coefGIC))
            Next
            'Derivación
            For i = 0 To contConduccT3 - 1
                wr.Write(" " & CStr(CondT3(i).coefGIC))
            Next
            'Minicentral
            For i = 0 To contConduccT4 - 1
                wr.Write(" " & CStr(CondT4(i).coefGIC))
            Next
            'Embalse
            For i = 0 To contConduccT5 - 1
                wr.Write(" " & CStr(CondT5(i).coefGIC))
            Next

            num = 1
            wr.WriteLine()
        End If

        ' Both lists are created anew on every call, so entries from an earlier write do not
        ' accumulate.
        EmbalsesHipo = New ArrayList
        EmbalsesEpi = New ArrayList
        Dim dtEmb As New DataTable
        ' The rows examined here come from mCL.leerTipoEnTAuxEscElem(12, -1), not from DatEle.
        dtEmb = mCL.leerTipoEnTAuxEscElem(12, -1)
        For Each or1 In dtEmb.Rows
            varEmb.cad = CStr(or1("NomElem"))
            varEmb.num = CInt(or1("NumUser"))
            Dim row2 As DataRow
            For Each row2 In Dat.Rows
                ' Each element can produce one entry for every matching Dat row. An element with
                ' one row where EpiHipolimnion is True and one where it is False therefore appears
                ' in both EmbalsesEpi and EmbalsesHipo.
                If row2("gtCodOrigen") = or1("CodElemento") And row2("CodEscenario") = or1("CodEscenario") And row2("EpiHipolimnion") = True Then
                    varEmb.tempBase = CDbl(row2("tempBase"))
                    'After nodos movil y curva de teperatura, se puede obtener de la columna numeroCurva, e ir a buscar a la tabla 
                    'MC_CurvasTemporal la curva del tipo castD.
                    varEmb.numCurva = CInt(row2("numeroCurva"))
                    varEmb.coefGIC = CDbl(row2("CoefIntercCalor"))
                    varEmb.codElem = CInt(row2("gtCodOrigen"))
                    varEmb.codEsc = CInt(row2("CodEscenario"))
                    contEmb += 1
                    ' contEmb counts the entries added to both lists together.
                    EmbalsesEpi.Add(varEmb)
                ElseIf row2("gtCodOrigen") = or1("CodElemento") And row2("CodEscenario") = or1("CodEscenario") And row2("EpiHipolimnion") = False Then
                    varEmb.tempBase = CDbl(row2("tempBase"))
                    varEmb.numCurva = CInt(row2("numeroCurva"))
                    varEmb.coefGIC = CDbl(row2("CoefIntercCalor"))
                    varEmb.codElem = CInt(row2("gtCodOrigen"))
                    varEmb.codEsc = CInt(row2("CodEscenario"))
                    contEmb += 1
                    EmbalsesHipo.Add(varEmb)
                End If
            Next
        Next

        ' The whole reservoir block, heading included, is written only when at least one
        ' Epilimnion entry exists; with Hipolimnion entries alone, nothing from this block is
        ' written.
        If EmbalsesEpi.Count > 0 Then

            wr.WriteLine(msNombresEmbalses)

            If liMetodoTemp = 2 Then

                ' There are eleven strings here, one more than for conductions, because KeLum is
                ' added as the last line.
                Dim aTextoTemp(10) As String
                Dim drAux As DataRow

                For Each or1 In mDTEmb.Rows
                    ' As with conductions, the current scenario is used, only the first row is
                    ' taken, and an element with no MC_Temperatura row makes Rows(0) throw.
                    drAux = mCL.dtConsultaBD("Select * from MC_Temperatura where gtCodOrigen=" & or1("CodElemento") & " and CodEscenario=" & mCL.Escenario).Rows(0)
                    aTextoTemp(0) &= drAux("HSW") & " "
                    aTextoTemp(1) &= drAux("ncHSW") & " "
                    aTextoTemp(2) &= drAux("Taire") & " "
                    aTextoTemp(3) &= drAux("ncTaire") & " "
                    aTextoTemp(4) &= drAux("HumRel") & " "
                    aTextoTemp(5) &= drAux("ncHumRel") & " "
                    aTextoTemp(6) &= drAux("Nub") & " "
                    aTextoTemp(7) &= drAux("ncNub") & " "
                    aTextoTemp(8) &= drAux("VelViento") & " "
                    aTextoTemp(9) &= drAux("ncVelViento") & " "
                    aTextoTemp(10) &= drAux("KeLum") & " "

                    drAux = Nothing
                Next

                For k = 0 To 10
                    wr.WriteLine(aTextoTemp(k))
                Next

            Else
                ' The Epilimnion base temperatures are written on one line in the order their Dat
                ' rows were found, with no sorting by NumUser.
                For i = 0 To EmbalsesEpi.Count - 1
                    If num = 1 Then
                        wr.Write(EmbalsesEpi(i).tempBase)
                        num = 0
                    Else
                        ' String concatenation on the late-bound tempBase produces the text; the
                        ' first value instead goes through the Write overload chosen at run time.
                        wr.Write(" " & EmbalsesEpi(i).tempBase)
                    End If
                Next
                num = 1
                wr.WriteLine()
                '--- Calidad (temperatura, salinidad y oxígeno)
                '-- Temperatura

                '--- Embalse
                wr.WriteLine(numsCurva("MC_Temperatura", "numeroCurva", 1201)) 'Epilimnion
                ' The Hipolimnion lines are written only when such entries exist. After the 1202
                ' curve-number line, they give the base temperatures and then the coefficients,
                ' each on its own line.
                If EmbalsesHipo.Count > 0 Then
                    For i = 0 To EmbalsesHipo.Count - 1
                        If num = 1 Then
                            wr.Write(EmbalsesHipo(i).tempBase)
                            num = 0
                        Else
                            wr.Write(" " & EmbalsesHipo(i).tempBase)
                        End If
                    Next
                    ' The flag must be reset between the two Hipolimnion lines, or the coefficient
                    ' line would begin with a space.
                    num = 1
                    wr.WriteLine()
                    wr.WriteLine(numsCurva("MC_Temperatura", "numeroCurva", 1202))  'Hipolimnion
                    For i = 0 To EmbalsesHipo.Count - 1
                        If num = 1 Then
                            wr.Write(EmbalsesHipo(i).coefGIC)
                            num = 0
                        Else
                            wr.Write(" " & EmbalsesHipo(i).coefGIC)
                        End If
                    Next
                    wr.WriteLine()
                End If
            End If
        End If

        ' The return count actually found in DatEle is stored in the shared NumeroRet, which can
        ' differ from the NumRet used to size and fill Retornos above.
        NumeroRet = contRet
    End Sub


End Class 'ClaseEscrituraGesCal
