' Copies per-conduit parameters from a data table into the five conduit arrays CondT1 to CondT5,
' then writes them to the shared writer wr as a block of space-separated lines. The method first
' matches each table row to array entries by element code and scenario code and overwrites their
' fields. Only after that does it emit output, so every printed line reflects the complete update.
' The output is two resource header lines, then the msNombresConducciones line, then one line per
' parameter, with values ordered T1, T2, T3, T4, T5 and by index within each array.
Option Strict Off
Option Explicit On

Imports System.io
Partial Friend Class ClaseEscrituraGesCal

    ''' <summary>
    ''' DatConducc must hold gtCodOrigen, codEscenario and every column read below; a missing column
    ''' name makes the DataRow indexer throw. The writer wr is neither opened nor closed here, so
    ''' the caller must have it open before the call and close it afterwards. Elements that no row
    ''' matches keep whatever values they already held, and they are still written. An empty table
    ''' therefore still produces the full block of lines from the existing array contents.
    ''' </summary>
    Friend Sub EscribirDatGeneralConducc(ByVal DatConducc As DataTable)
        Dim registr2 As DataRow
        ' i indexes the conduit arrays. ct is 1 while nothing has been written yet on the current
        ' output line, so the first value gets no leading space.
        Dim i As Integer, ct As Integer

        ct = 1
        wr.WriteLine(My.Resources.Gesc_DatGenerElem)
        wr.WriteLine(My.Resources.Gesc_Conducc)

        ' Every row is tested against every element of all five arrays, so the work grows as rows
        ' times total elements. One row may update entries in several arrays. When two rows carry
        ' the same element and scenario codes, the later row's values overwrite the earlier ones.
        For Each registr2 In DatConducc.Rows
            For i = 0 To contConduccT1 - 1
                ' With Option Strict Off, these comparisons and the assignments below convert the
                ' Object values taken from the row to the field types at run time. And evaluates
                ' both comparisons even when the first is already false. Both codes must match, so
                ' the same element under a different scenario is left untouched.
                If CondT1(i).codElem = registr2("gtCodOrigen") And CondT1(i).codEsc = (registr2("codEscenario")) Then
                    CondT1(i).SeSimula = registr2("seSimula")
                    ' The stored value is negated: a resultParciales of 3 gives -3. If the column
                    ' holds a Boolean, VB converts True to -1, so True becomes 1 and False stays
                    ' 0.
                    CondT1(i).Parciales = -1 * registr2("resultParciales")
                    CondT1(i).Dispersion = registr2("dispersion")
                    CondT1(i).Longitud = registr2("longitud")
                    CondT1(i).AX = registr2("difCalculo")
                    CondT1(i).Hidraulica = registr2("FormHidraul")
                    CondT1(i).CoefManningOVel = registr2("coefHidraul")
                    CondT1(i).AnchoSTOExpo = registr2("anchoExpHidraul")
                    CondT1(i).PendSoleraOCoef = registr2("pteSoCoefHidaul")
                    CondT1(i).PendSeccionOExp = registr2("pteTrExpHidraul")
                    CondT1(i).SalinidadInicial = registr2("salinInicio")
                    CondT1(i).SalinidadFinal = registr2("salinFinal")
                    CondT1(i).HayCTDifusa = registr2("SimulaContDifusa")
                End If
            Next i
            ' Same copy as for CondT1, applied to the second group; the column-to-field mapping
            ' has to stay identical in all five loops, including the negation of resultParciales.
            For i = 0 To contConduccT2 - 1
                If CondT2(i).codElem = registr2("gtCodOrigen") And CondT2(i).codEsc = (registr2("codEscenario")) Then
                    CondT2(i).SeSimula = registr2("seSimula")
                    CondT2(i).Parciales = -1 * registr2("resultParciales")
                    CondT2(i).Dispersion = registr2("dispersion")
                    CondT2(i).Longitud = registr2("longitud")
                    CondT2(i).AX = registr2("difCalculo")
                    CondT2(i).Hidraulica = registr2("FormHidraul")
                    CondT2(i).CoefManningOVel = registr2("coefHidraul")
                    CondT2(i).AnchoSTOExpo = registr2("anchoExpHidraul")
                    CondT2(i).PendSoleraOCoef = registr2("pteSoCoefHidaul")
                    CondT2(i).PendSeccionOExp = registr2("pteTrExpHidraul")
                    CondT2(i).SalinidadInicial = registr2("salinInicio")
                    CondT2(i).SalinidadFinal = registr2("salinFinal")
                    CondT2(i).HayCTDifusa = registr2("SimulaContDifusa")
                End If
            Next i

            ' Third group, same matching rule and field mapping as the loops above.
            For i = 0 To contConduccT3 - 1
                If CondT3(i).codElem = registr2("gtCodOrigen") And CondT3(i).codEsc = (registr2("codEscenario")) Then
                    CondT3(i).SeSimula = registr2("seSimula")
                    CondT3(i).Parciales = -1 * registr2("resultParciales")
                    CondT3(i).Dispersion = registr2("dispersion")
                    CondT3(i).Longitud = registr2("longitud")
                    CondT3(i).AX = registr2("difCalculo")
                    CondT3(i).Hidraulica = registr2("FormHidraul")
                    CondT3(i).CoefManningOVel = registr2("coefHidraul")
                    CondT3(i).AnchoSTOExpo = registr2("anchoExpHidraul")
                    CondT3(i).PendSoleraOCoef = registr2("pteSoCoefHidaul")
                    CondT3(i).PendSeccionOExp = registr2("pteTrExpHidraul")
                    CondT3(i).SalinidadInicial = registr2("salinInicio")
                    CondT3(i).SalinidadFinal = registr2("salinFinal")
                    CondT3(i).HayCTDifusa = registr2("SimulaContDifusa")
                End If
            Next i

            ' Fourth group, same matching rule and field mapping as the loops above.
            For i = 0 To contConduccT4 - 1
                If CondT4(i).codElem = registr2("gtCodOrigen") And CondT4(i).codEsc = (registr2("codEscenario")) Then
                    CondT4(i).SeSimula = registr2("seSimula")
                    CondT4(i).Parciales = -1 * registr2("resultParciales")
                    CondT4(i).Dispersion = registr2("dispersion")
                    CondT4(i).Longitud = registr2("longitud")
                    CondT4(i).AX = registr2("difCalculo")
                    CondT4(i).Hidraulica = registr2("FormHidraul")
                    CondT4(i).CoefManningOVel = registr2("coefHidraul")
                    CondT4(i).AnchoSTOExpo = registr2("anchoExpHidraul")
                    CondT4(i).PendSoleraOCoef = registr2("pteSoCoefHidaul")
                    CondT4(i).PendSeccionOExp = registr2("pteTrExpHidraul")
                    CondT4(i).SalinidadInicial = registr2("salinInicio")
                    CondT4(i).SalinidadFinal = registr2("salinFinal")
                    CondT4(i).HayCTDifusa = registr2("SimulaContDifusa")
                End If
            Next i

            ' Fifth group; after this loop every matched element in all groups holds its final
            ' values, which the writing section depends on.
            For i = 0 To contConduccT5 - 1
                If CondT5(i).codElem = registr2("gtCodOrigen") And CondT5(i).codEsc = (registr2("codEscenario")) Then
                    CondT5(i).SeSimula = registr2("seSimula")
                    CondT5(i).Parciales = -1 * registr2("resultParciales")
                    CondT5(i).Dispersion = registr2("dispersion")
                    CondT5(i).Longitud = registr2("longitud")
                    CondT5(i).AX = registr2("difCalculo")
                    CondT5(i).Hidraulica = registr2("FormHidraul")
                    CondT5(i).CoefManningOVel = registr2("coefHidraul")
                    CondT5(i).AnchoSTOExpo = registr2("anchoExpHidraul")
                    CondT5(i).PendSoleraOCoef = registr2("pteSoCoefHidaul")
                    CondT5(i).PendSeccionOExp = registr2("pteTrExpHidraul")
                    CondT5(i).SalinidadInicial = registr2("salinInicio")
                    CondT5(i).SalinidadFinal = registr2("salinFinal")
                    CondT5(i).HayCTDifusa = registr2("SimulaContDifusa")
                End If
            Next i
        Next registr2

        ' The names line comes after the update loop. Each of the twelve lines that follow holds
        ' one value per conduit in T1..T5 order. Adding or reordering a group therefore needs the
        ' same change in every parameter block and in msNombresConducciones.
        wr.WriteLine(msNombresConducciones)
        'El orden en que se escriben las columnas debe ser el mismo en que se ha escrito la linea de nombres
        'de las columnas por encima
        'SeSimula
        For i = 0 To contConduccT1 - 1
            ' Only the T1 loop checks ct. If contConduccT1 is 0, the line starts with the space
            ' placed before the first T2 value. Example: two T1 conduits and one T2 conduit
            ' holding 1, 0 and 1 produce the line "1 0 1".
            If ct = 1 Then
                wr.Write(CondT1(i).SeSimula)
                ct = 0
            Else
                wr.Write(" " & CondT1(i).SeSimula)
            End If
        Next i
        For i = 0 To contConduccT2 - 1
            wr.Write(" " & CondT2(i).SeSimula)
        Next i
        For i = 0 To contConduccT3 - 1
            wr.Write(" " & CondT3(i).SeSimula)
        Next i
        For i = 0 To contConduccT4 - 1
            wr.Write(" " & CondT4(i).SeSimula)
        Next i
        For i = 0 To contConduccT5 - 1
            wr.Write(" " & CondT5(i).SeSimula)
        Next i
        ' Resetting ct before ending the line makes the next parameter line start without a
        ' leading space again.
        ct = 1
        wr.WriteLine()

        'Parciales
        For i = 0 To contConduccT1 - 1
            If ct = 1 Then
                ' Parciales is written already negated by the copy step, so the sign in the file
                ' is the opposite of resultParciales.
                wr.Write(CondT1(i).Parciales)
                ct = 0
            Else
                wr.Write(" " & CondT1(i).Parciales)
            End If
        Next i
        For i = 0 To contConduccT2 - 1
            wr.Write(" " & CondT2(i).Parciales)
        Next i
        For i = 0 To contConduccT3 - 1
            wr.Write(" " & CondT3(i).Parciales)
        Next i
        For i = 0 To contConduccT4 - 1
            wr.Write(" " & CondT4(i).Parciales)
        Next i
        For i = 0 To contConduccT5 - 1
            wr.Write(" " & CondT5(i).Parciales)
        Next i
        ' Each parameter block follows the same pattern: T1 with the ct check, T2 to T5 with a
        ' leading space, then reset ct and end the line.
        ct = 1
        wr.WriteLine()

        'Dispersion
        For i = 0 To contConduccT1 - 1
            If ct = 1 Then
                ' Dispersion values are written as copied from the dispersion column, with no
                ' conversion beyond the implicit one.
                wr.Write(CondT1(i).Dispersion)
                ct = 0
            Else
                wr.Write(" " & CondT1(i).Dispersion)
            End If
        Next i
        For i = 0 To contConduccT2 - 1
            wr.Write(" " & CondT2(i).Dispersion)
        Next i
        For i = 0 To contConduccT3 - 1
            wr.Write(" " & CondT3(i).Dispersion)
        Next i
        For i = 0 To contConduccT4 - 1
            wr.Write(" " & CondT4(i).Dispersion)
        Next i
        For i = 0 To contConduccT5 - 1
            wr.Write(" " & CondT5(i).Dispersion)
        Next i
        ct = 1
        wr.WriteLine()

        'Longitud
        For i = 0 To contConduccT1 - 1
            If ct = 1 Then
                ' Longitud comes from the longitud column; its position in the sequence of lines
                ' must match what the reader of this file expects.
                wr.Write(CondT1(i).Longitud)
                ct = 0
            Else
                wr.Write(" " & CondT1(i).Longitud)
            End If
        Next i
        For i = 0 To contConduccT2 - 1
            wr.Write(" " & CondT2(i).Longitud)
        Next i
        For i = 0 To contConduccT3 - 1
            wr.Write(" " & CondT3(i).Longitud)
        Next i
        For i = 0 To contConduccT4 - 1
            wr.Write(" " & CondT4(i).Longitud)
        Next i
        For i = 0 To contConduccT5 - 1
            wr.Write(" " & CondT5(i).Longitud)
        Next i
        ct = 1
        wr.WriteLine()

        'AX
        For i = 0 To contConduccT1 - 1
            If ct = 1 Then
                ' AX holds the value copied from the difCalculo column, not from a column named
                ' AX.
                wr.Write(CondT1(i).AX)
                ct = 0
            Else
                wr.Write(" " & CondT1(i).AX)
            End If
        Next i
        For i = 0 To contConduccT2 - 1
            wr.Write(" " & CondT2(i).AX)
        Next i
        For i = 0 To contConduccT3 - 1
            wr.Write(" " & CondT3(i).AX)
        Next i
        For i = 0 To contConduccT4 - 1
            wr.Write(" " & CondT4(i).AX)
        Next i
        For i = 0 To contConduccT5 - 1
            wr.Write(" " & CondT5(i).AX)
        Next i
        ct = 1
        wr.WriteLine()

        'FormulaHidraulica
        For i = 0 To contConduccT1 - 1
            If ct = 1 Then
                ' The code from FormHidraul is written here. According to the existing labels, the
                ' meaning of the next three lines depends on that code.
                wr.Write(CondT1(i).Hidraulica)
                ct = 0
            Else
                wr.Write(" " & CondT1(i).Hidraulica)
            End If
        Next i
        For i = 0 To contConduccT2 - 1
            wr.Write(" " & CondT2(i).Hidraulica)
        Next i
        For i = 0 To contConduccT3 - 1
            wr.Write(" " & CondT3(i).Hidraulica)
        Next i
        For i = 0 To contConduccT4 - 1
            wr.Write(" " & CondT4(i).Hidraulica)
        Next i
        For i = 0 To contConduccT5 - 1
            wr.Write(" " & CondT5(i).Hidraulica)
        Next i
        ct = 1
        wr.WriteLine()

        'Segun formula hidraulica coeficiente de Manning o velocidad
        For i = 0 To contConduccT1 - 1
            If ct = 1 Then
                ' CoefManningOVel is taken from coefHidraul; one field carries either meaning, so
                ' nothing here checks which one applies.
                wr.Write(CondT1(i).CoefManningOVel)
                ct = 0
            Else
                wr.Write(" " & CondT1(i).CoefManningOVel)
            End If
        Next i
        For i = 0 To contConduccT2 - 1
            wr.Write(" " & CondT2(i).CoefManningOVel)
        Next i
        For i = 0 To contConduccT3 - 1
            wr.Write(" " & CondT3(i).CoefManningOVel)
        Next i
        For i = 0 To contConduccT4 - 1
            wr.Write(" " & CondT4(i).CoefManningOVel)
        Next i
        For i = 0 To contConduccT5 - 1
            wr.Write(" " & CondT5(i).CoefManningOVel)
        Next i
        ct = 1
        wr.WriteLine()

        'Ancho de solera o exponente
        For i = 0 To contConduccT1 - 1
            If ct = 1 Then
                ' AnchoSTOExpo is taken from anchoExpHidraul.
                wr.Write(CondT1(i).AnchoSTOExpo)
                ct = 0
            Else
                wr.Write(" " & CondT1(i).AnchoSTOExpo)
            End If
        Next i
        For i = 0 To contConduccT2 - 1
            wr.Write(" " & CondT2(i).AnchoSTOExpo)
        Next i
        For i = 0 To contConduccT3 - 1
            wr.Write(" " & CondT3(i).AnchoSTOExpo)
        Next i
        For i = 0 To contConduccT4 - 1
            wr.Write(" " & CondT4(i).AnchoSTOExpo)
        Next i
        For i = 0 To contConduccT5 - 1
            wr.Write(" " & CondT5(i).AnchoSTOExpo)
        Next i
        ct = 1
        wr.WriteLine()

        'Pendiente de la solera o coeficiente
        For i = 0 To contConduccT1 - 1
            If ct = 1 Then
                ' PendSoleraOCoef is taken from pteSoCoefHidaul; the column name is read exactly
                ' as spelled there.
                wr.Write(CondT1(i).PendSoleraOCoef)
                ct = 0
            Else
                wr.Write(" " & CondT1(i).PendSoleraOCoef)
            End If
        Next i
        For i = 0 To contConduccT2 - 1
            wr.Write(" " & CondT2(i).PendSoleraOCoef)
        Next i
        For i = 0 To contConduccT3 - 1
            wr.Write(" " & CondT3(i).PendSoleraOCoef)
        Next i
        For i = 0 To contConduccT4 - 1
            wr.Write(" " & CondT4(i).PendSoleraOCoef)
        Next i
        For i = 0 To contConduccT5 - 1
            wr.Write(" " & CondT5(i).PendSoleraOCoef)
        Next i
        ct = 1
        wr.WriteLine()

        'Pendiente seccion o exponente
        For i = 0 To contConduccT1 - 1
            If ct = 1 Then
                ' PendSeccionOExp is taken from pteTrExpHidraul.
                wr.Write(CondT1(i).PendSeccionOExp)
                ct = 0
            Else
                wr.Write(" " & CondT1(i).PendSeccionOExp)
            End If
        Next i
        For i = 0 To contConduccT2 - 1
            wr.Write(" " & CondT2(i).PendSeccionOExp)
        Next i
        For i = 0 To contConduccT3 - 1
            wr.Write(" " & CondT3(i).PendSeccionOExp)
        Next i
        For i = 0 To contConduccT4 - 1
            wr.Write(" " & CondT4(i).PendSeccionOExp)
        Next i
        For i = 0 To contConduccT5 - 1
            wr.Write(" " & CondT5(i).PendSeccionOExp)
        Next i
        ct = 1
        wr.WriteLine()

        'Salinidad Inicial
        For i = 0 To contConduccT1 - 1
            If ct = 1 Then
                ' The initial salinity per conduit comes from salinInicio.
                wr.Write(CondT1(i).SalinidadInicial)
                ct = 0
            Else
                wr.Write(" " & CondT1(i).SalinidadInicial)
            End If
        Next i
        For i = 0 To contConduccT2 - 1
            wr.Write(" " & CondT2(i).SalinidadInicial)
        Next i
        For i = 0 To contConduccT3 - 1
            wr.Write(" " & CondT3(i).SalinidadInicial)
        Next i
        For i = 0 To contConduccT4 - 1
            wr.Write(" " & CondT4(i).SalinidadInicial)
        Next i
        For i = 0 To contConduccT5 - 1
            wr.Write(" " & CondT5(i).SalinidadInicial)
        Next i
        ct = 1
        wr.WriteLine()

        'Salinidad Final
        For i = 0 To contConduccT1 - 1
            If ct = 1 Then
                ' The final salinity per conduit comes from salinFinal; this is the last parameter
                ' line of the block.
                wr.Write(CondT1(i).SalinidadFinal)
                ct = 0
            Else
                wr.Write(" " & CondT1(i).SalinidadFinal)
            End If
        Next i
        For i = 0 To contConduccT2 - 1
            wr.Write(" " & CondT2(i).SalinidadFinal)
        Next i
        For i = 0 To contConduccT3 - 1
            wr.Write(" " & CondT3(i).SalinidadFinal)
        Next i
        For i = 0 To contConduccT4 - 1
            wr.Write(" " & CondT4(i).SalinidadFinal)
        Next i
        For i = 0 To contConduccT5 - 1
            wr.Write(" " & CondT5(i).SalinidadFinal)
        Next i
        ct = 1
        ' This WriteLine closes the block. No separator line follows, so whatever the caller
        ' writes next begins right after the SalinidadFinal line.
        wr.WriteLine()

    End Sub
End Class
