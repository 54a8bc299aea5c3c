' Copies dissolved-oxygen rate constants and light parameters from a DataTable into the five
' conduit arrays CondT1 to CondT5 and the reservoir array Embalses, then writes them as text
' through wr. Table rows are matched to elements by origin code and scenario code. All copying
' finishes before any writing, so the output shows the table values plus whatever unmatched
' elements already held. Writing is gated by ModOD, then ModNitrogeno, then ModFito, and prints
' one space-separated line per parameter. The counts, arrays, flags, writer and name lines are
' shared state this method reads but does not declare.
Partial Friend Class ClaseEscrituraGesCal

    ''' <summary>
    ''' Runs in two passes: a copy pass over every row of DatOxig, then an output pass that reads
    ''' only the element arrays plus lines returned by numsCurva. DatOxig must contain every column
    ''' named below, and reservoirs also need velocViento and ncVariacVelocVto. DataRow.Item throws
    ''' ArgumentException for an unknown column name. An empty table skips the copy pass entirely,
    ''' so all elements and their vecCont1 arrays keep their previous state.
    ''' </summary>
    Friend Sub EscribirDatOxigenoDisuelto(ByVal DatOxig As DataTable)
        ' One loop index is shared by every loop in both passes; each For sets it again, so no
        ' value carries over from one loop to the next.
        Dim l As Integer
        ' Line-start flag for the output pass: 1 means the next value opens a line and gets no
        ' leading space, and 0 means a value is already on the line. Only the CondT1 and Embalses
        ' loops clear it, and it must be set back to 1 each time a line ends.
        Dim Primera As Integer

        'PARAM OXIGENO DISUELTO
        For Each fila As DataRow In DatOxig.Rows

            ' Unlike the CondT2 to CondT5 and reservoir loops, this loop does not re-dimension
            ' vecCont1, so CondT1 elements keep their existing arrays.
            For l = 0 To contConduccT1 - 1
                ' An element takes this row's values only when both codElem and codEsc equal the
                ' row's codes, and And evaluates both comparisons even when the first is false.
                ' Every row is checked against every element, so when two rows match one element
                ' the later row overwrites the earlier. An element that no row matches keeps its
                ' previous parameters.
                If CondT1(l).codElem = fila.Item("gtCodOrigen") And CondT1(l).codEsc = fila.Item("codEscenario") Then
                    ' Twenty parameters are copied one to one from fixed column names. Most of
                    ' them reappear later as output rows, in a different order from this one.
                    CondT1(l).Ka = fila.Item("ctteReairKA")
                    CondT1(l).Kd = fila.Item("ctteDegrMatOrgKd")
                    CondT1(l).Vsd = fila.Item("ctteSedimMatOrgVsd")
                    CondT1(l).Knoa = fila.Item("ctteDegrNitOrgKnoa")
                    CondT1(l).VelSedNO = fila.Item("VelSedimNitOrg")
                    CondT1(l).CteNitriNH4 = fila.Item("ctteNitrifAmo")
                    CondT1(l).CteDesNitri = fila.Item("ctteDesnitrif")
                    CondT1(l).CteCreciFito = fila.Item("ctteCrecimFito")
                    CondT1(l).CteRespFito = fila.Item("CtteRespirFito")
                    CondT1(l).VelSedimFito = fila.Item("VelSedimFito")
                    CondT1(l).CteDegraFosfo = fila.Item("ctteDegrFosOrg")
                    CondT1(l).VelSedFosfo = fila.Item("velSedimFosOrg")
                    CondT1(l).CteDegraFosfa = fila.Item("Kfosf")
                    CondT1(l).RadMedia = fila.Item("radiacMedia")
                    ' The radiation and photoperiod curve numbers are stored per element. The
                    ' output pass does not print these stored values; instead it writes a
                    ' numsCurva line keyed by the same column names.
                    CondT1(l).NumCurvaVTRA = fila.Item("ncVariacRadAtm")
                    CondT1(l).FotoPeriodo = fila.Item("Fotoperiodo")
                    CondT1(l).NumCurvaVTF = fila.Item("ncVariacFotop")
                    CondT1(l).IntSatLum = fila.Item("Isat")
                    CondT1(l).CteBaseAtenuaLum = fila.Item("Ke")
                    CondT1(l).CoefAdicBaseAtenuaLum = fila.Item("AlfaFit")
                End If
            Next l

            ' Same matching and overwrite rules as CondT1. Each count contConduccT1 to
            ' contConduccT5 must not exceed the length of its array, or indexing throws
            ' IndexOutOfRangeException.
            For l = 0 To contConduccT2 - 1
                ' ReDim without Preserve gives the element a new array of numContArbi + 1
                ' default-valued slots and discards what vecCont1 held. It sits before the If, so
                ' it runs for every element on every row, matched or not. With three rows, for
                ' example, each element's array is replaced three times.
                ReDim CondT2(l).vecCont1(numContArbi) ' Dimensiono array para todos los contaminantes
                If CondT2(l).codElem = fila.Item("gtCodOrigen") And CondT2(l).codEsc = fila.Item("codEscenario") Then

                    CondT2(l).Ka = fila.Item("ctteReairKA")
                    CondT2(l).Kd = fila.Item("ctteDegrMatOrgKd")
                    CondT2(l).Vsd = fila.Item("ctteSedimMatOrgVsd")
                    CondT2(l).Knoa = fila.Item("ctteDegrNitOrgKnoa")
                    CondT2(l).VelSedNO = fila.Item("VelSedimNitOrg")
                    CondT2(l).CteNitriNH4 = fila.Item("ctteNitrifAmo")
                    CondT2(l).CteDesNitri = fila.Item("ctteDesnitrif")
                    CondT2(l).CteCreciFito = fila.Item("ctteCrecimFito")
                    CondT2(l).CteRespFito = fila.Item("CtteRespirFito")
                    CondT2(l).VelSedimFito = fila.Item("VelSedimFito")
                    CondT2(l).CteDegraFosfo = fila.Item("ctteDegrFosOrg")
                    CondT2(l).VelSedFosfo = fila.Item("velSedimFosOrg")
                    CondT2(l).CteDegraFosfa = fila.Item("Kfosf")
                    ' Ke is assigned before radiacMedia here, unlike in CondT1; each assignment is
                    ' independent, so the order does not change the result.
                    CondT2(l).CteBaseAtenuaLum = fila.Item("Ke")
                    CondT2(l).RadMedia = fila.Item("radiacMedia")
                    CondT2(l).NumCurvaVTRA = fila.Item("ncVariacRadAtm")
                    CondT2(l).FotoPeriodo = fila.Item("Fotoperiodo")
                    CondT2(l).NumCurvaVTF = fila.Item("ncVariacFotop")
                    CondT2(l).IntSatLum = fila.Item("Isat")

                    CondT2(l).CoefAdicBaseAtenuaLum = fila.Item("AlfaFit")
                End If
            Next l

            ' CondT3, CondT4 and CondT5 repeat the CondT2 pattern exactly, including the
            ' unconditional ReDim of vecCont1 ahead of the match test.
            For l = 0 To contConduccT3 - 1
                ReDim CondT3(l).vecCont1(numContArbi) ' Dimensiono array para todos los contaminantes
                If CondT3(l).codElem = fila.Item("gtCodOrigen") And CondT3(l).codEsc = fila.Item("codEscenario") Then


                    CondT3(l).Ka = fila.Item("ctteReairKA")
                    CondT3(l).Kd = fila.Item("ctteDegrMatOrgKd")
                    CondT3(l).Vsd = fila.Item("ctteSedimMatOrgVsd")
                    CondT3(l).Knoa = fila.Item("ctteDegrNitOrgKnoa")
                    CondT3(l).VelSedNO = fila.Item("VelSedimNitOrg")
                    CondT3(l).CteNitriNH4 = fila.Item("ctteNitrifAmo")
                    CondT3(l).CteDesNitri = fila.Item("ctteDesnitrif")
                    CondT3(l).CteCreciFito = fila.Item("ctteCrecimFito")
                    CondT3(l).CteRespFito = fila.Item("CtteRespirFito")
                    CondT3(l).VelSedimFito = fila.Item("VelSedimFito")
                    CondT3(l).CteDegraFosfo = fila.Item("ctteDegrFosOrg")
                    CondT3(l).VelSedFosfo = fila.Item("velSedimFosOrg")
                    CondT3(l).CteDegraFosfa = fila.Item("Kfosf")
                    CondT3(l).CteBaseAtenuaLum = fila.Item("Ke")
                    CondT3(l).RadMedia = fila.Item("radiacMedia")
                    CondT3(l).NumCurvaVTRA = fila.Item("ncVariacRadAtm")
                    CondT3(l).FotoPeriodo = fila.Item("Fotoperiodo")
                    CondT3(l).NumCurvaVTF = fila.Item("ncVariacFotop")
                    CondT3(l).IntSatLum = fila.Item("Isat")

                    CondT3(l).CoefAdicBaseAtenuaLum = fila.Item("AlfaFit")
                End If
            Next l

            For l = 0 To contConduccT4 - 1
                ReDim CondT4(l).vecCont1(numContArbi) ' Dimensiono array para todos los contaminantes
                If CondT4(l).codElem = fila.Item("gtCodOrigen") And CondT4(l).codEsc = fila.Item("codEscenario") Then

                    CondT4(l).Ka = fila.Item("ctteReairKA")
                    CondT4(l).Kd = fila.Item("ctteDegrMatOrgKd")
                    CondT4(l).Vsd = fila.Item("ctteSedimMatOrgVsd")
                    CondT4(l).Knoa = fila.Item("ctteDegrNitOrgKnoa")
                    CondT4(l).VelSedNO = fila.Item("VelSedimNitOrg")
                    CondT4(l).CteNitriNH4 = fila.Item("ctteNitrifAmo")
                    CondT4(l).CteDesNitri = fila.Item("ctteDesnitrif")
                    CondT4(l).CteCreciFito = fila.Item("ctteCrecimFito")
                    CondT4(l).CteRespFito = fila.Item("CtteRespirFito")
                    CondT4(l).VelSedimFito = fila.Item("VelSedimFito")
                    CondT4(l).CteDegraFosfo = fila.Item("ctteDegrFosOrg")
                    CondT4(l).VelSedFosfo = fila.Item("velSedimFosOrg")
                    CondT4(l).CteDegraFosfa = fila.Item("Kfosf")

                    CondT4(l).CteBaseAtenuaLum = fila.Item("Ke")
                    CondT4(l).RadMedia = fila.Item("radiacMedia")
                    CondT4(l).NumCurvaVTRA = fila.Item("ncVariacRadAtm")
                    CondT4(l).FotoPeriodo = fila.Item("Fotoperiodo")
                    CondT4(l).NumCurvaVTF = fila.Item("ncVariacFotop")
                    CondT4(l).IntSatLum = fila.Item("Isat")

                    CondT4(l).CoefAdicBaseAtenuaLum = fila.Item("AlfaFit")
                End If
            Next l

            For l = 0 To contConduccT5 - 1
                ReDim CondT5(l).vecCont1(numContArbi) ' Dimensiono array para todos los contaminantes
                If CondT5(l).codElem = fila.Item("gtCodOrigen") And CondT5(l).codEsc = fila.Item("codEscenario") Then

                    CondT5(l).Ka = fila.Item("ctteReairKA")
                    CondT5(l).Kd = fila.Item("ctteDegrMatOrgKd")
                    CondT5(l).Vsd = fila.Item("ctteSedimMatOrgVsd")
                    CondT5(l).Knoa = fila.Item("ctteDegrNitOrgKnoa")
                    CondT5(l).VelSedNO = fila.Item("VelSedimNitOrg")
                    CondT5(l).CteNitriNH4 = fila.Item("ctteNitrifAmo")
                    CondT5(l).CteDesNitri = fila.Item("ctteDesnitrif")
                    CondT5(l).CteCreciFito = fila.Item("ctteCrecimFito")
                    CondT5(l).CteRespFito = fila.Item("CtteRespirFito")
                    CondT5(l).VelSedimFito = fila.Item("VelSedimFito")
                    CondT5(l).CteDegraFosfo = fila.Item("ctteDegrFosOrg")
                    CondT5(l).VelSedFosfo = fila.Item("velSedimFosOrg")
                    CondT5(l).CteDegraFosfa = fila.Item("Kfosf")
                    CondT5(l).CteBaseAtenuaLum = fila.Item("Ke")
                    CondT5(l).RadMedia = fila.Item("radiacMedia")
                    CondT5(l).NumCurvaVTRA = fila.Item("ncVariacRadAtm")
                    CondT5(l).FotoPeriodo = fila.Item("Fotoperiodo")
                    CondT5(l).NumCurvaVTF = fila.Item("ncVariacFotop")
                    CondT5(l).IntSatLum = fila.Item("Isat")

                    CondT5(l).CoefAdicBaseAtenuaLum = fila.Item("AlfaFit")
                End If
            Next l

            ' This bound comes from EmbalsesHipo.Count, not from Embalses itself, so Embalses must
            ' hold at least that many elements. The reservoir output further down uses the same
            ' bound.
            For l = 0 To EmbalsesHipo.Count - 1
                ' As with the conduits, each reservoir's vecCont1 is replaced by a fresh array on
                ' every row before the match test.
                ReDim Embalses(l).vecCont1(numContArbi) ' Dimensiono array para todos los contaminantes
                If Embalses(l).codElem = fila.Item("gtCodOrigen") And Embalses(l).codEsc = fila.Item("codEscenario") Then


                    Embalses(l).Ka = fila.Item("ctteReairKA")
                    ' Reservoirs also take a wind speed and its curve number, which the conduit
                    ' types do not have. These feed the extra VelViento row and the wind curve
                    ' line in the reservoir output.
                    Embalses(l).VelViento = fila.Item("velocViento")
                    Embalses(l).NumCurvaVTVelViento = fila.Item("ncVariacVelocVto")
                    Embalses(l).Kd = fila.Item("ctteDegrMatOrgKd")
                    Embalses(l).Vsd = fila.Item("ctteSedimMatOrgVsd")
                    Embalses(l).Knoa = fila.Item("ctteDegrNitOrgKnoa")
                    ' This field is named VelSedimNO on reservoirs, while the conduit types use
                    ' VelSedNO; both read the VelSedimNitOrg column.
                    Embalses(l).VelSedimNO = fila.Item("VelSedimNitOrg")
                    Embalses(l).CteNitriNH4 = fila.Item("ctteNitrifAmo")
                    Embalses(l).CteDesNitri = fila.Item("ctteDesnitrif")
                    Embalses(l).CteCreciFito = fila.Item("ctteCrecimFito")
                    Embalses(l).CteRespFito = fila.Item("CtteRespirFito")
                    Embalses(l).VelSedimFito = fila.Item("VelSedimFito")
                    Embalses(l).CteDegraFosfo = fila.Item("ctteDegrFosOrg")
                    Embalses(l).VelSedFosfo = fila.Item("velSedimFosOrg")
                    Embalses(l).CteDegraFosfa = fila.Item("Kfosf")
                    Embalses(l).CteBaseAtenuaLum = fila.Item("Ke")
                    Embalses(l).RadMedia = fila.Item("radiacMedia")
                    Embalses(l).NumCurvaVTRA = fila.Item("ncVariacRadAtm")
                    Embalses(l).FotoPeriodo = fila.Item("Fotoperiodo")
                    Embalses(l).NumCurvaVTF = fila.Item("ncVariacFotop")
                    Embalses(l).IntSatLum = fila.Item("Isat")
                    Embalses(l).CoefAdicBaseAtenuaLum = fila.Item("AlfaFit")
                End If
            Next l
        Next fila

        ' Conduit output happens only when ModOD is set. The copy pass above ran regardless, so
        ' element values change even when nothing is written.
        If ModOD Then
            ' Primera must be 1 before the first value row so that the first CondT1 value is
            ' written without a leading space.
            Primera = 1
            ' Three header lines come first: the oxygen resource text, the conduit heading and the
            ' conduit name line. Write followed by an empty WriteLine gives the same result as a
            ' single WriteLine. These headers are written even when every conduit count is zero,
            ' and then each value row below is an empty line.
            wr.Write(My.Resources.Gesc_OxDis) : wr.WriteLine()
            wr.WriteLine(My.Resources.Gesc_Conducc)
            wr.WriteLine(msNombresConducciones)
            ' Each parameter row lists the CondT1 values, then CondT2 through CondT5, joined by
            ' single spaces. Example: CondT1 Ka values 2 and 3, one CondT2 element with Ka 5 and
            ' empty T3 to T5 produce the row 2 3 5.
            For l = 0 To contConduccT1 - 1
                If Primera = 1 Then        'parte 1
                    wr.Write(CondT1(l).Ka)
                    Primera = 0
                Else
                    wr.Write(" " & CondT1(l).Ka)
                End If
            Next l
            ' The CondT2 to CondT5 loops always prefix a space and never clear Primera. So when
            ' contConduccT1 is 0 the row starts with a space; a lone CondT2 value 5 prints as "
            ' 5".
            For l = 0 To contConduccT2 - 1
                wr.Write(" " & CondT2(l).Ka)
            Next l
            For l = 0 To contConduccT3 - 1
                wr.Write(" " & CondT3(l).Ka)
            Next l
            For l = 0 To contConduccT4 - 1
                wr.Write(" " & CondT4(l).Ka)
            Next l
            For l = 0 To contConduccT5 - 1
                wr.Write(" " & CondT5(l).Ka)
            Next l

            ' Ending the row and resetting Primera together lets the next row start without a
            ' leading space. Without the reset, the next row's first CondT1 value would get a
            ' space in front of it.
            Primera = 1 : wr.WriteLine()

            ' Kd row, laid out the same way as the Ka row.
            For l = 0 To contConduccT1 - 1
                If Primera = 1 Then        'parte 1
                    wr.Write(CondT1(l).Kd)
                    Primera = 0
                Else
                    wr.Write(" " & CondT1(l).Kd)
                End If
            Next l
            For l = 0 To contConduccT2 - 1
                wr.Write(" " & CondT2(l).Kd)
            Next l
            For l = 0 To contConduccT3 - 1
                wr.Write(" " & CondT3(l).Kd)
            Next l
            For l = 0 To contConduccT4 - 1
                wr.Write(" " & CondT4(l).Kd)
            Next l
            For l = 0 To contConduccT5 - 1
                wr.Write(" " & CondT5(l).Kd)
            Next l

            Primera = 1 : wr.WriteLine()

            ' Vsd row. When ModNitrogeno is off, this is the last conduit row.
            For l = 0 To contConduccT1 - 1
                If Primera = 1 Then        'parte 1
                    wr.Write(CondT1(l).Vsd)
                    Primera = 0
                Else
                    wr.Write(" " & CondT1(l).Vsd)
                End If
            Next l
            For l = 0 To contConduccT2 - 1
                wr.Write(" " & CondT2(l).Vsd)
            Next l
            For l = 0 To contConduccT3 - 1
                wr.Write(" " & CondT3(l).Vsd)
            Next l
            For l = 0 To contConduccT4 - 1
                wr.Write(" " & CondT4(l).Vsd)
            Next l
            For l = 0 To contConduccT5 - 1
                wr.Write(" " & CondT5(l).Vsd)
            Next l

            ' After this reset, Primera is 1 whichever branch follows, and the reservoir block
            ' further down relies on that.
            Primera = 1 : wr.WriteLine()

            ' The four nitrogen rows, Knoa, VelSedNO, CteNitriNH4 and CteDesNitri, are written
            ' only when ModNitrogeno is on.
            If ModNitrogeno Then

                For l = 0 To contConduccT1 - 1
                    If Primera = 1 Then        'parte 1
                        wr.Write(CondT1(l).Knoa)
                        Primera = 0
                    Else
                        wr.Write(" " & CondT1(l).Knoa)
                    End If
                Next l
                For l = 0 To contConduccT2 - 1
                    wr.Write(" " & CondT2(l).Knoa)
                Next l
                For l = 0 To contConduccT3 - 1
                    wr.Write(" " & CondT3(l).Knoa)
                Next l
                For l = 0 To contConduccT4 - 1
                    wr.Write(" " & CondT4(l).Knoa)
                Next l
                For l = 0 To contConduccT5 - 1
                    wr.Write(" " & CondT5(l).Knoa)
                Next l

                Primera = 1 : wr.WriteLine()

                ' VelSedNO row, the conduit counterpart of the reservoir VelSedimNO row.
                For l = 0 To contConduccT1 - 1
                    If Primera = 1 Then        'parte 1
                        wr.Write(CondT1(l).VelSedNO)
                        Primera = 0
                    Else
                        wr.Write(" " & CondT1(l).VelSedNO)
                    End If
                Next l
                For l = 0 To contConduccT2 - 1
                    wr.Write(" " & CondT2(l).VelSedNO)
                Next l
                For l = 0 To contConduccT3 - 1
                    wr.Write(" " & CondT3(l).VelSedNO)
                Next l
                For l = 0 To contConduccT4 - 1
                    wr.Write(" " & CondT4(l).VelSedNO)
                Next l
                For l = 0 To contConduccT5 - 1
                    wr.Write(" " & CondT5(l).VelSedNO)
                Next l

                Primera = 1 : wr.WriteLine()

                For l = 0 To contConduccT1 - 1
                    If Primera = 1 Then        'parte 1
                        wr.Write(CondT1(l).CteNitriNH4)
                        Primera = 0
                    Else
                        wr.Write(" " & CondT1(l).CteNitriNH4)
                    End If
                Next l
                For l = 0 To contConduccT2 - 1
                    wr.Write(" " & CondT2(l).CteNitriNH4)
                Next l
                For l = 0 To contConduccT3 - 1
                    wr.Write(" " & CondT3(l).CteNitriNH4)
                Next l
                For l = 0 To contConduccT4 - 1
                    wr.Write(" " & CondT4(l).CteNitriNH4)
                Next l
                For l = 0 To contConduccT5 - 1
                    wr.Write(" " & CondT5(l).CteNitriNH4)
                Next l

                Primera = 1 : wr.WriteLine()

                For l = 0 To contConduccT1 - 1
                    If Primera = 1 Then        'parte 1
                        wr.Write(CondT1(l).CteDesNitri)
                        Primera = 0
                    Else
                        wr.Write(" " & CondT1(l).CteDesNitri)
                    End If
                Next l
                For l = 0 To contConduccT2 - 1
                    wr.Write(" " & CondT2(l).CteDesNitri)
                Next l
                For l = 0 To contConduccT3 - 1
                    wr.Write(" " & CondT3(l).CteDesNitri)
                Next l
                For l = 0 To contConduccT4 - 1
                    wr.Write(" " & CondT4(l).CteDesNitri)
                Next l
                For l = 0 To contConduccT5 - 1
                    wr.Write(" " & CondT5(l).CteDesNitri)
                Next l

                ' Primera is 1 here, so the phytoplankton rows start cleanly. If ModFito is off,
                ' the conduit section ends in this same state.
                Primera = 1 : wr.WriteLine()


                '''' FITOPLANCTON
                If ModFito Then

                    ' The ModFito block sits inside the ModNitrogeno branch, so these rows appear
                    ' only when both flags are on. ModFito alone adds nothing to the output.
                    For l = 0 To contConduccT1 - 1
                        If Primera = 1 Then        'parte 1
                            wr.Write(CondT1(l).CteCreciFito)
                            Primera = 0
                        Else
                            wr.Write(" " & CondT1(l).CteCreciFito)
                        End If
                    Next l
                    For l = 0 To contConduccT2 - 1
                        wr.Write(" " & CondT2(l).CteCreciFito)
                    Next l
                    For l = 0 To contConduccT3 - 1
                        wr.Write(" " & CondT3(l).CteCreciFito)
                    Next l
                    For l = 0 To contConduccT4 - 1
                        wr.Write(" " & CondT4(l).CteCreciFito)
                    Next l
                    For l = 0 To contConduccT5 - 1
                        wr.Write(" " & CondT5(l).CteCreciFito)
                    Next l

                    Primera = 1 : wr.WriteLine()

                    ' CteRespFito row, followed by VelSedimFito, in the same layout as every other
                    ' conduit row.
                    For l = 0 To contConduccT1 - 1
                        If Primera = 1 Then        'parte 1
                            wr.Write(CondT1(l).CteRespFito)
                            Primera = 0
                        Else
                            wr.Write(" " & CondT1(l).CteRespFito)
                        End If
                    Next l
                    For l = 0 To contConduccT2 - 1
                        wr.Write(" " & CondT2(l).CteRespFito)
                    Next l
                    For l = 0 To contConduccT3 - 1
                        wr.Write(" " & CondT3(l).CteRespFito)
                    Next l
                    For l = 0 To contConduccT4 - 1
                        wr.Write(" " & CondT4(l).CteRespFito)
                    Next l
                    For l = 0 To contConduccT5 - 1
                        wr.Write(" " & CondT5(l).CteRespFito)
                    Next l
                    Primera = 1 : wr.WriteLine()

                    For l = 0 To contConduccT1 - 1
                        If Primera = 1 Then        'parte 1
                            wr.Write(CondT1(l).VelSedimFito)
                            Primera = 0
                        Else
                            wr.Write(" " & CondT1(l).VelSedimFito)
                        End If
                    Next l
                    For l = 0 To contConduccT2 - 1
                        wr.Write(" " & CondT2(l).VelSedimFito)
                    Next l
                    For l = 0 To contConduccT3 - 1
                        wr.Write(" " & CondT3(l).VelSedimFito)
                    Next l
                    For l = 0 To contConduccT4 - 1
                        wr.Write(" " & CondT4(l).VelSedimFito)
                    Next l
                    For l = 0 To contConduccT5 - 1
                        wr.Write(" " & CondT5(l).VelSedimFito)
                    Next l

                    Primera = 1 : wr.WriteLine()

                    ' The next three rows, CteDegraFosfo, VelSedFosfo and CteDegraFosfa, also
                    ' belong to the ModFito block and need both flags.
                    For l = 0 To contConduccT1 - 1
                        If Primera = 1 Then        'parte 1
                            wr.Write(CondT1(l).CteDegraFosfo)
                            Primera = 0
                        Else
                            wr.Write(" " & CondT1(l).CteDegraFosfo)
                        End If
                    Next l
                    For l = 0 To contConduccT2 - 1
                        wr.Write(" " & CondT2(l).CteDegraFosfo)
                    Next l
                    For l = 0 To contConduccT3 - 1
                        wr.Write(" " & CondT3(l).CteDegraFosfo)
                    Next l
                    For l = 0 To contConduccT4 - 1
                        wr.Write(" " & CondT4(l).CteDegraFosfo)
                    Next l
                    For l = 0 To contConduccT5 - 1
                        wr.Write(" " & CondT5(l).CteDegraFosfo)
                    Next l

                    Primera = 1 : wr.WriteLine()

                    For l = 0 To contConduccT1 - 1
                        If Primera = 1 Then        'parte 1
                            wr.Write(CondT1(l).VelSedFosfo)
                            Primera = 0
                        Else
                            wr.Write(" " & CondT1(l).VelSedFosfo)
                        End If
                    Next l
                    For l = 0 To contConduccT2 - 1
                        wr.Write(" " & CondT2(l).VelSedFosfo)
                    Next l
                    For l = 0 To contConduccT3 - 1
                        wr.Write(" " & CondT3(l).VelSedFosfo)
                    Next l
                    For l = 0 To contConduccT4 - 1
                        wr.Write(" " & CondT4(l).VelSedFosfo)
                    Next l
                    For l = 0 To contConduccT5 - 1
                        wr.Write(" " & CondT5(l).VelSedFosfo)
                    Next l
                    Primera = 1 : wr.WriteLine()

                    For l = 0 To contConduccT1 - 1
                        If Primera = 1 Then        'parte 1
                            wr.Write(CondT1(l).CteDegraFosfa)
                            Primera = 0
                        Else
                            wr.Write(" " & CondT1(l).CteDegraFosfa)
                        End If
                    Next l
                    For l = 0 To contConduccT2 - 1
                        wr.Write(" " & CondT2(l).CteDegraFosfa)
                    Next l
                    For l = 0 To contConduccT3 - 1
                        wr.Write(" " & CondT3(l).CteDegraFosfa)
                    Next l
                    For l = 0 To contConduccT4 - 1
                        wr.Write(" " & CondT4(l).CteDegraFosfa)
                    Next l
                    For l = 0 To contConduccT5 - 1
                        wr.Write(" " & CondT5(l).CteDegraFosfa)
                    Next l


                    '''''LUMINOSIDAD
                    Primera = 1 : wr.WriteLine()

                    ' The light rows follow in this order: CteBaseAtenuaLum, RadMedia, a radiation
                    ' curve line, FotoPeriodo, a photoperiod curve line, IntSatLum and
                    ' CoefAdicBaseAtenuaLum.
                    For l = 0 To contConduccT1 - 1
                        If Primera = 1 Then        'parte 1
                            wr.Write(CondT1(l).CteBaseAtenuaLum)
                            Primera = 0
                        Else
                            wr.Write(" " & CondT1(l).CteBaseAtenuaLum)
                        End If
                    Next l
                    For l = 0 To contConduccT2 - 1
                        wr.Write(" " & CondT2(l).CteBaseAtenuaLum)
                    Next l
                    For l = 0 To contConduccT3 - 1
                        wr.Write(" " & CondT3(l).CteBaseAtenuaLum)
                    Next l
                    For l = 0 To contConduccT4 - 1
                        wr.Write(" " & CondT4(l).CteBaseAtenuaLum)
                    Next l
                    For l = 0 To contConduccT5 - 1
                        wr.Write(" " & CondT5(l).CteBaseAtenuaLum)
                    Next l

                    Primera = 1 : wr.WriteLine()

                    ' RadMedia row; the numsCurva line comes immediately after its line break.
                    For l = 0 To contConduccT1 - 1
                        If Primera = 1 Then        'parte 1
                            wr.Write(CondT1(l).RadMedia)
                            Primera = 0
                        Else
                            wr.Write(" " & CondT1(l).RadMedia)
                        End If
                    Next l
                    For l = 0 To contConduccT2 - 1
                        wr.Write(" " & CondT2(l).RadMedia)
                    Next l
                    For l = 0 To contConduccT3 - 1
                        wr.Write(" " & CondT3(l).RadMedia)
                    Next l
                    For l = 0 To contConduccT4 - 1
                        wr.Write(" " & CondT4(l).RadMedia)
                    Next l
                    For l = 0 To contConduccT5 - 1
                        wr.Write(" " & CondT5(l).RadMedia)
                    Next l

                    Primera = 1 : wr.WriteLine()

                    ' A single numsCurva line follows the RadMedia row, requested with the
                    ' MC_OxigenoDisuelto key, the ncVariacRadAtm column and 50. The reservoir
                    ' block asks for the same column with 12. Primera was already reset, so the
                    ' FotoPeriodo row that follows starts without a leading space.
                    wr.WriteLine(numsCurva("MC_OxigenoDisuelto", "ncVariacRadAtm", 50))
                    '''hasta aqui var RAd atm

                    For l = 0 To contConduccT1 - 1
                        ' FotoPeriodo row. Primera is 1 here only because of the reset before the
                        ' curve line; the curve line does not touch the flag.
                        If Primera = 1 Then        'parte 1
                            wr.Write(CondT1(l).FotoPeriodo)
                            Primera = 0
                        Else
                            wr.Write(" " & CondT1(l).FotoPeriodo)
                        End If
                    Next l
                    For l = 0 To contConduccT2 - 1
                        wr.Write(" " & CondT2(l).FotoPeriodo)
                    Next l
                    For l = 0 To contConduccT3 - 1
                        wr.Write(" " & CondT3(l).FotoPeriodo)
                    Next l
                    For l = 0 To contConduccT4 - 1
                        wr.Write(" " & CondT4(l).FotoPeriodo)
                    Next l
                    For l = 0 To contConduccT5 - 1
                        wr.Write(" " & CondT5(l).FotoPeriodo)
                    Next l

                    Primera = 1 : wr.WriteLine()

                    ' Same kind of call for the ncVariacFotop column, placed between the
                    ' FotoPeriodo and IntSatLum rows.
                    wr.WriteLine(numsCurva("MC_OxigenoDisuelto", "ncVariacFotop", 50))
                    ''''''hasta aqui la variable Fotop

                    For l = 0 To contConduccT1 - 1
                        If Primera = 1 Then        'parte 1
                            wr.Write(CondT1(l).IntSatLum)
                            Primera = 0
                        Else
                            wr.Write(" " & CondT1(l).IntSatLum)
                        End If
                    Next l
                    For l = 0 To contConduccT2 - 1
                        wr.Write(" " & CondT2(l).IntSatLum)
                    Next l
                    For l = 0 To contConduccT3 - 1
                        wr.Write(" " & CondT3(l).IntSatLum)
                    Next l
                    For l = 0 To contConduccT4 - 1
                        wr.Write(" " & CondT4(l).IntSatLum)
                    Next l
                    For l = 0 To contConduccT5 - 1
                        wr.Write(" " & CondT5(l).IntSatLum)
                    Next l

                    Primera = 1 : wr.WriteLine()

                    ' CoefAdicBaseAtenuaLum row, the last conduit row when both ModNitrogeno and
                    ' ModFito are on.
                    For l = 0 To contConduccT1 - 1
                        If Primera = 1 Then        'parte 1
                            wr.Write(CondT1(l).CoefAdicBaseAtenuaLum)
                            Primera = 0
                        Else
                            wr.Write(" " & CondT1(l).CoefAdicBaseAtenuaLum)
                        End If
                    Next l
                    For l = 0 To contConduccT2 - 1
                        wr.Write(" " & CondT2(l).CoefAdicBaseAtenuaLum)
                    Next l
                    For l = 0 To contConduccT3 - 1
                        wr.Write(" " & CondT3(l).CoefAdicBaseAtenuaLum)
                    Next l
                    For l = 0 To contConduccT4 - 1
                        wr.Write(" " & CondT4(l).CoefAdicBaseAtenuaLum)
                    Next l
                    For l = 0 To contConduccT5 - 1
                        wr.Write(" " & CondT5(l).CoefAdicBaseAtenuaLum)
                    Next l

                    ' Every path through the conduit section ends with Primera = 1 and a finished
                    ' line. This lets the reservoir block start on a new line with a clean first
                    ' value.
                    Primera = 1 : wr.WriteLine()

                End If

            End If
        End If


        ' Reservoir output uses the same ModOD gate, so it always follows the conduit section and
        ' is never written on its own.
        If ModOD Then

            ' With no reservoirs, the whole block is skipped, header included. The conduit
            ' section, by contrast, always writes its headers.
            If EmbalsesHipo.Count > 0 Then

                ' Reservoir heading and name line come first, then one row per parameter holding
                ' only Embalses values.
                wr.Write(My.Resources.Gesc_Emb) : wr.WriteLine()
                wr.WriteLine(msNombresEmbalses)
                ' Only one loop feeds each reservoir row, so every row has exactly one value
                ' without a leading space. Example: Ka values 2, 4 and 6 print as 2 4 6.
                For l = 0 To EmbalsesHipo.Count - 1
                    If Primera = 1 Then        'parte 1
                        wr.Write(Embalses(l).Ka)
                        Primera = 0
                    Else
                        wr.Write(" " & Embalses(l).Ka)
                    End If
                Next l

                Primera = 1 : wr.WriteLine()
                ' VelViento row, which exists only for reservoirs and is followed by its curve
                ' line.
                For l = 0 To EmbalsesHipo.Count - 1
                    If Primera = 1 Then        'parte 1
                        wr.Write(Embalses(l).VelViento)
                        Primera = 0
                    Else
                        wr.Write(" " & Embalses(l).VelViento)
                    End If
                Next l

                Primera = 1 : wr.WriteLine()
                ' Wind curve line from numsCurva for the ncVariacVelocVto column with 12. It sits
                ' between the VelViento and Kd rows.
                wr.WriteLine(numsCurva("MC_OxigenoDisuelto", "ncVariacVelocVto", 12))

                ' Kd and then Vsd rows; these are the last reservoir rows when ModNitrogeno is
                ' off.
                For l = 0 To EmbalsesHipo.Count - 1
                    If Primera = 1 Then        'parte 1
                        wr.Write(Embalses(l).Kd)
                        Primera = 0
                    Else
                        wr.Write(" " & Embalses(l).Kd)
                    End If
                Next l

                Primera = 1 : wr.WriteLine()
                For l = 0 To EmbalsesHipo.Count - 1
                    If Primera = 1 Then        'parte 1
                        wr.Write(Embalses(l).Vsd)
                        Primera = 0
                    Else
                        wr.Write(" " & Embalses(l).Vsd)
                    End If
                Next l

                Primera = 1 : wr.WriteLine()

                ' Same nesting as for conduits: the nitrogen rows need ModNitrogeno, and the
                ' ModFito rows need both flags.
                If ModNitrogeno Then
                    For l = 0 To EmbalsesHipo.Count - 1
                        If Primera = 1 Then        'parte 1
                            wr.Write(Embalses(l).Knoa)
                            Primera = 0
                        Else
                            wr.Write(" " & Embalses(l).Knoa)
                        End If
                    Next l

                    Primera = 1 : wr.WriteLine()
                    For l = 0 To EmbalsesHipo.Count - 1
                        If Primera = 1 Then        'parte 1
                            ' Reads VelSedimNO, the reservoir counterpart of the conduit VelSedNO
                            ' field.
                            wr.Write(Embalses(l).VelSedimNO)
                            Primera = 0
                        Else
                            wr.Write(" " & Embalses(l).VelSedimNO)
                        End If
                    Next l

                    Primera = 1 : wr.WriteLine()
                    For l = 0 To EmbalsesHipo.Count - 1
                        If Primera = 1 Then        'parte 1
                            wr.Write(Embalses(l).CteNitriNH4)
                            Primera = 0
                        Else
                            wr.Write(" " & Embalses(l).CteNitriNH4)
                        End If
                    Next l

                    Primera = 1 : wr.WriteLine()
                    For l = 0 To EmbalsesHipo.Count - 1
                        If Primera = 1 Then        'parte 1
                            wr.Write(Embalses(l).CteDesNitri)
                            Primera = 0
                        Else
                            wr.Write(" " & Embalses(l).CteDesNitri)
                        End If
                    Next l

                    Primera = 1 : wr.WriteLine()


                    '''' FITOPLANCTON
                    If ModFito Then
                        ' The reservoir ModFito block uses the same row order as the conduit one,
                        ' but its curve lines are requested with 12 instead of 50.
                        For l = 0 To EmbalsesHipo.Count - 1
                            If Primera = 1 Then        'parte 1
                                wr.Write(Embalses(l).CteCreciFito)
                                Primera = 0
                            Else
                                wr.Write(" " & Embalses(l).CteCreciFito)
                            End If
                        Next l

                        Primera = 1 : wr.WriteLine()
                        For l = 0 To EmbalsesHipo.Count - 1
                            If Primera = 1 Then        'parte 1
                                wr.Write(Embalses(l).CteRespFito)
                                Primera = 0
                            Else
                                wr.Write(" " & Embalses(l).CteRespFito)
                            End If
                        Next l

                        Primera = 1 : wr.WriteLine()
                        For l = 0 To EmbalsesHipo.Count - 1
                            If Primera = 1 Then        'parte 1
                                wr.Write(Embalses(l).VelSedimFito)
                                Primera = 0
                            Else
                                wr.Write(" " & Embalses(l).VelSedimFito)
                            End If
                        Next l

                        Primera = 1 : wr.WriteLine()
                        For l = 0 To EmbalsesHipo.Count - 1
                            If Primera = 1 Then        'parte 1
                                wr.Write(Embalses(l).CteDegraFosfo)
                                Primera = 0
                            Else
                                wr.Write(" " & Embalses(l).CteDegraFosfo)
                            End If
                        Next l

                        Primera = 1 : wr.WriteLine()
                        For l = 0 To EmbalsesHipo.Count - 1
                            If Primera = 1 Then        'parte 1
                                wr.Write(Embalses(l).VelSedFosfo)
                                Primera = 0
                            Else
                                wr.Write(" " & Embalses(l).VelSedFosfo)
                            End If
                        Next l

                        Primera = 1 : wr.WriteLine()
                        For l = 0 To EmbalsesHipo.Count - 1
                            If Primera = 1 Then        'parte 1
                                wr.Write(Embalses(l).CteDegraFosfa)
                                Primera = 0
                            Else
                                wr.Write(" " & Embalses(l).CteDegraFosfa)
                            End If
                        Next l

                        Primera = 1 : wr.WriteLine()
                        ' CteBaseAtenuaLum row, the first of the reservoir light rows.
                        For l = 0 To EmbalsesHipo.Count - 1
                            If Primera = 1 Then        'parte 1
                                wr.Write(Embalses(l).CteBaseAtenuaLum)
                                Primera = 0
                            Else
                                wr.Write(" " & Embalses(l).CteBaseAtenuaLum)
                            End If
                        Next l

                        Primera = 1 : wr.WriteLine()
                        For l = 0 To EmbalsesHipo.Count - 1
                            If Primera = 1 Then        'parte 1
                                wr.Write(Embalses(l).RadMedia)
                                Primera = 0
                            Else
                                wr.Write(" " & Embalses(l).RadMedia)
                            End If
                        Next l

                        Primera = 1 : wr.WriteLine()
                        ' Radiation curve line for reservoirs, requested with 12 and placed
                        ' between the RadMedia and FotoPeriodo rows.
                        wr.WriteLine(numsCurva("MC_OxigenoDisuelto", "ncVariacRadAtm", 12))

                        For l = 0 To EmbalsesHipo.Count - 1
                            If Primera = 1 Then        'parte 1
                                wr.Write(Embalses(l).FotoPeriodo)
                                Primera = 0
                            Else
                                wr.Write(" " & Embalses(l).FotoPeriodo)
                            End If
                        Next l

                        Primera = 1 : wr.WriteLine()
                        ' Photoperiod curve line for reservoirs, also requested with 12, placed
                        ' before the IntSatLum row.
                        wr.WriteLine(numsCurva("MC_OxigenoDisuelto", "ncVariacFotop", 12))

                        For l = 0 To EmbalsesHipo.Count - 1
                            If Primera = 1 Then        'parte 1
                                wr.Write(Embalses(l).IntSatLum)
                                Primera = 0
                            Else
                                wr.Write(" " & Embalses(l).IntSatLum)
                            End If
                        Next l

                        Primera = 1 : wr.WriteLine()
                        For l = 0 To EmbalsesHipo.Count - 1
                            If Primera = 1 Then        'parte 1
                                wr.Write(Embalses(l).CoefAdicBaseAtenuaLum)
                                Primera = 0
                            Else
                                wr.Write(" " & Embalses(l).CoefAdicBaseAtenuaLum)
                            End If
                        Next l

                        ' The final line break and reset leave wr just after a completed line,
                        ' with Primera at 1.
                        Primera = 1 : wr.WriteLine()

                    End If

                End If

            End If
        End If
    End Sub

End Class
