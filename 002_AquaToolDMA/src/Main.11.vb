' Gathers the secondary links of elements in the scheme shown by chVisor and hands them to its
' Esquema as two parallel integer arrays, with the source code and the linked code at the same
' index. Both versions use CodElem to pick the rows to scan, walk those rows, read each link field
' that is positive and pass the pairs to ModificaVarios_ConecSec. Any other CodElem value, and in
' RelSecundarias an unchecked menu item, instead sends one-element arrays of zero with True.
' RelSecundariasOld reads links only from elements loaded in Modelo and stops if none are loaded.
' RelSecundarias also reads links from the data tables for elements that are not loaded, keeping
' such a link only when its target code is in the element list.
Imports System.Runtime.InteropServices
Imports AquaTool.Interfaces
Partial Public Class Main
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns without touching the scheme when the menu item is unchecked, so the links already
    ''' drawn stay as they are. When praModelarOptiGes is set, only rows of type code 30 are
    ''' scanned, and their link comes from OP_ElemRetorno. Otherwise the link fields depend on the
    ''' simulation type. A link is recorded only when its field is positive, and the target is not
    ''' checked against the element list.
    ''' </summary>
    Public Sub RelSecundariasOld(ByVal CodElem As Integer)

        'XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX
        'Muestra las relaciones secuendarias de los elementos del esquema de simgés
        'XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX

        Dim aCodElems As ArrayList = New ArrayList
        Dim aRelSecunds As ArrayList = New ArrayList

        Dim ds2 As AQTData.AQTDataSet.TAuxEscElemDataTable

        If VerRelacionesSecundariasToolStripMenuItem.Checked = False Then Exit Sub

        ' DataRow.Table returns the whole table that owns CodElem's row, so the loop below walks
        ' every row of that table and not only CodElem.
        If CodElem > 0 Then
            Dim re As DataRow
            re = DirectCast(AqtData.DameEscElemRow(CodElem), DataRow)
            ds2 = re.Table
        ElseIf CodElem = -1 Then 'Lista de todos los elementos del proyecto
            ds2 = AqtData.DameListaElementos
        Else ' Lista de los elementos seleccionados
            ' Any other CodElem, such as 0 or -2, sends one-element arrays holding 0 with True and
            ' returns without scanning.
            Dim CodElems(0) As Integer
            Dim Seleccionar(0) As Integer
            If Not chVisor Is Nothing Then
                If Not chVisor.Esquema Is Nothing Then
                    chVisor.Esquema.ModificaVarios_ConecSec(CodElems, Seleccionar, True)
                End If
            End If
            Exit Sub
        End If

        For Each re As AQTData.AQTDataSet.TAuxEscElemRow In ds2

            ' This is tested inside the loop, so with an empty model the method leaves before the
            ' scheme call, and any pairs gathered so far are dropped.
            If Modelo.ElementosDelModelo.Count = 0 Then Exit Sub
            If AqtData.praModelarOptiGes Then 'Simulaciones Operativas
                If re.CodTipoElem = 30 Then 'Demandas

                    ' The lookup expects the model to hold this element, and DirectCast throws
                    ' InvalidCastException if its SimGes is not a SimGesDemanda.
                    Dim ele As AquaTool.Interfaces.IElemento = Modelo.ElementosDelModelo(re.CodElemento)
                    If Not ele.SimGes Is Nothing Then
                        With DirectCast(ele.SimGes, AquaTool.Elementos.Demanda.SimGesDemanda)

                            If .OP_ElemRetorno > 0 Then
                                aCodElems.Add(ele.CodElemento)
                                aRelSecunds.Add(.OP_ElemRetorno)

                            End If


                        End With

                    End If

                End If

            Else 'Simulaciones de Planificación con MedioRedAIGUA
                Select Case re.CodTipoElem
                    ' A reservoir can yield two pairs, one for Acuifero and one for pNvertidos,
                    ' both with the reservoir as source.
                    Case TiposElemSimulacion.Embalse

                        Dim ele As AquaTool.Interfaces.IElemento = Modelo.ElementosDelModelo(re.CodElemento)
                        If Not ele.SimGes Is Nothing Then
                            With DirectCast(ele.SimGes, AquaTool.Elementos.Embalse.SimGesEmbalse)
                                If .Acuifero > 0 Then
                                    aCodElems.Add(ele.CodElemento)
                                    aRelSecunds.Add(.Acuifero)
                                End If

                                If .pNvertidos > 0 Then
                                    aCodElems.Add(ele.CodElemento)
                                    aRelSecunds.Add(.pNvertidos)
                                End If
                            End With

                        End If
                    Case TiposElemSimulacion.Demanda

                        Dim ele As AquaTool.Interfaces.IElemento = Modelo.ElementosDelModelo(re.CodElemento)
                        If Not ele.SimGes Is Nothing Then
                            With DirectCast(ele.SimGes, AquaTool.Elementos.Demanda.SimGesDemanda)

                                If .pAcuRecarga > 0 Then
                                    aCodElems.Add(ele.CodElemento)
                                    aRelSecunds.Add(.pAcuRecarga)
                                End If
                                If .pAcuBombeo > 0 Then
                                    aCodElems.Add(ele.CodElemento)
                                    aRelSecunds.Add(.pAcuBombeo)
                                End If
                            End With

                        End If


                    Case TiposElemSimulacion.Toma

                        Dim ele As AquaTool.Interfaces.IElemento = Modelo.ElementosDelModelo(re.CodElemento)
                        If Not ele.SimGes Is Nothing Then
                            With DirectCast(ele.SimGes, AquaTool.Elementos.Toma.SimGesToma)
                                If .pElemRetorno > 0 Then
                                    aCodElems.Add(ele.CodElemento)
                                    aRelSecunds.Add(.pElemRetorno)

                                End If
                            End With

                        End If
                    ' Both pumping and drainage gallery types keep their link in a
                    ' SimGesConduccion as pCodAcuifInfilt.
                    Case TiposElemSimulacion.Bombeo_Elevacion, TiposElemSimulacion.Galeria_Drenante
                        Dim ele As AquaTool.Interfaces.IElemento = Modelo.ElementosDelModelo(re.CodElemento)
                        If Not ele.SimGes Is Nothing Then
                            With DirectCast(ele.SimGes, AquaTool.Elementos.Conduccion.SimGesConduccion)
                                If .pCodAcuifInfilt > 0 Then

                                    aCodElems.Add(ele.CodElemento)
                                    aRelSecunds.Add(.pCodAcuifInfilt)
                                End If
                            End With

                        End If
                    ' A hydro plant links to the code held in pCodEmbalsePie.
                    Case TiposElemSimulacion.CentralHidroelec
                        Dim ele As AquaTool.Interfaces.IElemento = Modelo.ElementosDelModelo(re.CodElemento)
                        If Not ele.SimGes Is Nothing Then
                            With DirectCast(ele.SimGes, AquaTool.Elementos.CentralHidroelectrica.SimGesCentralHidro)
                                If .pCodEmbalsePie > 0 Then

                                    aCodElems.Add(ele.CodElemento)
                                    aRelSecunds.Add(.pCodEmbalsePie)
                                End If
                            End With

                        End If
                    Case Else
                        'do nothing
                End Select


            End If
            ' DoEvents lets the form handle pending messages between rows, so other handlers can
            ' run while the scan is still in progress.
            Application.DoEvents()
        Next


        Dim aInt() As Integer
        Dim aRel() As Integer

        ' With no pairs collected, Count - 1 is -1 and ReDim produces empty arrays, which are
        ' still passed on.
        ReDim aInt(aCodElems.Count - 1)
        ReDim aRel(aRelSecunds.Count - 1)

        For i As Integer = 0 To aCodElems.Count - 1
            ' ArrayList stores Object values, so these assignments convert them back to Integer.
            aInt(i) = aCodElems(i)
            aRel(i) = aRelSecunds(i)
        Next

        If Not chVisor Is Nothing Then
            If Not chVisor.Esquema Is Nothing Then
                ' The last argument is False when a single element was asked for (CodElem > 0) and
                ' True when all elements were scanned.
                chVisor.Esquema.ModificaVarios_ConecSec(aInt, aRel, IIf(CodElem > 0, False, True))


            End If
        End If

    End Sub


    ''' <summary>
    ''' Unlike RelSecundariasOld, an unchecked menu item still reaches the scheme with one-element
    ''' zero arrays, and elements not loaded in Modelo contribute links read from the data tables.
    ''' Example: demand 12 is not loaded and has pAcuRecarga 40 and pAcuBombeo 0, and code 40 is in
    ''' the element list; the result is aInt = {12} and aRel = {40}.
    ''' </summary>
    Public Sub RelSecundarias(ByVal CodElem As Integer)

        'XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX
        'Muestra las relaciones secuendarias de los elementos del esquema de simgés
        'XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX

        Dim aCodElems As New List(Of Integer)
        Dim aRelSecunds As New List(Of Integer)


        Dim ds2 As AQTData.AQTDataSet.TAuxEscElemDataTable


        ' Each data table is indexed by CodElemento for direct lookup, and ToDictionary throws
        ' ArgumentException if a code appears twice. These queries run before the menu check, so
        ' they execute even when the method then returns at once.
        Dim diccionarioEmbalses As Dictionary(Of Integer, AQTData.AQTDataSet.EmbalsesRow)
        Dim tablaEmbalses As AQTData.AQTDataSet.EmbalsesDataTable = AqtData.DameEmbalsesConSecundarias()
        diccionarioEmbalses = tablaEmbalses.ToDictionary(Function(o) o.CodElemento)

        Dim diccionarioDemandas As Dictionary(Of Integer, AQTData.AQTDataSet.DemandaConsRow)
        Dim tablaDemandas As AQTData.AQTDataSet.DemandaConsDataTable = AqtData.DameDemandasConSecundarias()
        diccionarioDemandas = tablaDemandas.ToDictionary(Function(o) o.CodElemento)

        Dim diccionarioTomas As Dictionary(Of Integer, AQTData.AQTDataSet.TomaDemandaRow)
        Dim tablaTomas As AQTData.AQTDataSet.TomaDemandaDataTable = AqtData.DameTomasConSecundarias()
        diccionarioTomas = tablaTomas.ToDictionary(Function(o) o.CodElemento)

        Dim diccionarioCentrales As Dictionary(Of Integer, AQTData.AQTDataSet.CentralHidroRow)
        Dim tablaCentrales As AQTData.AQTDataSet.CentralHidroDataTable = AqtData.DameCentralesConSecundarias()
        diccionarioCentrales = tablaCentrales.ToDictionary(Function(o) o.CodElemento)

        Dim diccionarioConducciones As Dictionary(Of Integer, AQTData.AQTDataSet.ConduccionesRow)
        Dim tablaConducciones As AQTData.AQTDataSet.ConduccionesDataTable = AqtData.DameConduccionesConSecundarias()
        diccionarioConducciones = tablaConducciones.ToDictionary(Function(o) o.CodElemento)

        ' Holds every element of the project by code and is used to keep a table-read link only
        ' when its target exists.
        Dim diccionarioSecundarios As Dictionary(Of Integer, AQTData.AQTDataSet.TAuxEscElemRow)

        ' An unchecked menu item sends the same one-element zero arrays with True as an
        ' unrecognized CodElem does.
        If VerRelacionesSecundariasToolStripMenuItem.Checked = False Then
            Dim CodElems(0) As Integer
            Dim Seleccionar(0) As Integer
            If Not chVisor Is Nothing Then
                If Not chVisor.Esquema Is Nothing Then
                    chVisor.Esquema.ModificaVarios_ConecSec(CodElems, Seleccionar, True)
                End If
            End If
            Exit Sub
        End If

        ds2 = AqtData.DameListaElementos
        ' This index is built from the full list whatever CodElem is, so targets are checked
        ' against all project elements even when only one element is asked for.
        diccionarioSecundarios = ds2.ToDictionary(Function(o) o.CodElemento)


        If CodElem > 0 Then
            ' As in the old version, this yields the whole table that owns CodElem's row, so every
            ' row in it is scanned.
            ds2 = DirectCast(AqtData.DameEscElemRow(CodElem), DataRow).Table
        ElseIf CodElem = -1 Then 'Lista de todos los elementos del proyecto
            ds2 = AqtData.DameListaElementos
        Else ' Lista de los elementos seleccionados
            Dim CodElems(0) As Integer
            Dim Seleccionar(0) As Integer
            If Not chVisor Is Nothing Then
                If Not chVisor.Esquema Is Nothing Then
                    chVisor.Esquema.ModificaVarios_ConecSec(CodElems, Seleccionar, True)
                End If
            End If
            Exit Sub
        End If

        For Each re As AQTData.AQTDataSet.TAuxEscElemRow In ds2.Rows

            ' NormalizarTipoElemento maps the raw type code to a TiposElemSimulac_Normaliz value,
            ' so several raw codes can share one branch.
            Select Case AqtData.NormalizarTipoElemento(re.CodTipoElem)
                Case TiposElemSimulac_Normaliz.Embalse

                    ' A loaded element is read from its SimGes object, and each field only has to
                    ' be positive. The dictionary branch runs only for an element that is not
                    ' loaded and has a row in that table.
                    If Modelo.ElementosDelModelo.EstaCargado(re.CodElemento) Then

                        Dim ele As AquaTool.Interfaces.IElemento = Modelo.ElementosDelModelo(re.CodElemento)
                        If Not ele.SimGes Is Nothing Then
                            With DirectCast(ele.SimGes, AquaTool.Elementos.Embalse.SimGesEmbalse)

                                If .pNvertidos > 0 Then
                                    aCodElems.Add(ele.CodElemento)
                                    aRelSecunds.Add(.pNvertidos)
                                End If
                                If .Acuifero > 0 Then
                                    aCodElems.Add(ele.CodElemento)
                                    aRelSecunds.Add(.Acuifero)
                                End If
                            End With

                        End If
                    ElseIf diccionarioEmbalses.ContainsKey(re.CodElemento) Then
                        With diccionarioEmbalses.Item(re.CodElemento)
                            ' From the table, the spill link must be positive, must differ from
                            ' the reservoir's own code and must exist in the element list. And
                            ' evaluates all three parts, and ContainsKey on an Integer key does
                            ' not throw.
                            If .pNVertidos > 0 And .pNVertidos <> re.CodElemento And diccionarioSecundarios.ContainsKey(.pNVertidos) Then
                                aCodElems.Add(re.CodElemento)
                                aRelSecunds.Add(.pNVertidos)
                            End If

                            ' The table field pCodAcuifInfilt fills the role that Acuifero has on
                            ' a loaded reservoir.
                            If .pCodAcuifInfilt > 0 AndAlso diccionarioSecundarios.ContainsKey(.pCodAcuifInfilt) Then
                                aCodElems.Add(re.CodElemento)
                                aRelSecunds.Add(.pCodAcuifInfilt)
                            End If
                        End With
                    End If
                Case TiposElemSimulac_Normaliz.Demanda
                    ' Each of the two aquifer fields is tested on its own, so a demand yields
                    ' zero, one or two pairs.
                    If Modelo.ElementosDelModelo.EstaCargado(re.CodElemento) Then
                        Dim ele As AquaTool.Interfaces.IElemento = Modelo.ElementosDelModelo(re.CodElemento)
                        If Not ele.SimGes Is Nothing Then
                            With DirectCast(ele.SimGes, AquaTool.Elementos.Demanda.SimGesDemanda)
                                If .pAcuRecarga > 0 Then
                                    aCodElems.Add(ele.CodElemento)
                                    aRelSecunds.Add(.pAcuRecarga)
                                End If

                                If .pAcuBombeo > 0 Then
                                    aCodElems.Add(ele.CodElemento)
                                    aRelSecunds.Add(.pAcuBombeo)
                                End If
                            End With
                        End If
                    ElseIf diccionarioDemandas.ContainsKey(re.CodElemento) Then
                        With diccionarioDemandas.Item(re.CodElemento)
                            ' Table links for a demand are kept only when the aquifer code exists
                            ' in the element list.
                            If .pAcuRecarga > 0 Then
                                If diccionarioSecundarios.ContainsKey(.pAcuRecarga) Then
                                    aCodElems.Add(re.CodElemento)
                                    aRelSecunds.Add(.pAcuRecarga)
                                End If

                            End If

                            If .pAcuBombeo > 0 Then
                                If diccionarioSecundarios.ContainsKey(.pAcuBombeo) Then
                                    aCodElems.Add(re.CodElemento)
                                    aRelSecunds.Add(.pAcuBombeo)
                                End If
                            End If
                        End With
                    End If
                Case TiposElemSimulac_Normaliz.Toma
                    If Modelo.ElementosDelModelo.EstaCargado(re.CodElemento) Then
                        Dim ele As AquaTool.Interfaces.IElemento = Modelo.ElementosDelModelo(re.CodElemento)
                        If Not ele.SimGes Is Nothing Then
                            With DirectCast(ele.SimGes, AquaTool.Elementos.Toma.SimGesToma)
                                If .pElemRetorno > 0 Then
                                    aCodElems.Add(ele.CodElemento)
                                    aRelSecunds.Add(.pElemRetorno)

                                End If
                            End With
                        End If
                    ElseIf diccionarioTomas.ContainsKey(re.CodElemento) Then
                        With diccionarioTomas.Item(re.CodElemento)
                            ' A return link read from the table needs its target in the element
                            ' list.
                            If .pElemRetorno > 0 Then

                                If diccionarioSecundarios.ContainsKey(.pElemRetorno) Then

                                    aCodElems.Add(re.CodElemento)
                                    aRelSecunds.Add(.pElemRetorno)
                                End If

                            End If
                        End With


                    End If


                ' All five normalized types are handled as conduits: each one uses the cast to
                ' SimGesConduccion and the Conducciones table.
                Case TiposElemSimulac_Normaliz.Conduccion, TiposElemSimulac_Normaliz.Bombeo_Elevacion, TiposElemSimulac_Normaliz.Galeria_Drenante, TiposElemSimulac_Normaliz.Grup_Transf_Direct, TiposElemSimulac_Normaliz.Otros
                    If Modelo.ElementosDelModelo.EstaCargado(re.CodElemento) Then
                        Dim ele As AquaTool.Interfaces.IElemento = Modelo.ElementosDelModelo(re.CodElemento)
                        If Not ele.SimGes Is Nothing Then
                            With DirectCast(ele.SimGes, AquaTool.Elementos.Conduccion.SimGesConduccion)
                                If .pCodAcuifInfilt > 0 Then

                                    aCodElems.Add(ele.CodElemento)
                                    aRelSecunds.Add(.pCodAcuifInfilt)
                                End If
                            End With

                        End If
                    ElseIf diccionarioConducciones.ContainsKey(re.CodElemento) Then
                        With diccionarioConducciones.Item(re.CodElemento)

                            If .pCodAcuifInfilt > 0 Then

                                If diccionarioSecundarios.ContainsKey(.pCodAcuifInfilt) Then

                                    aCodElems.Add(re.CodElemento)
                                    aRelSecunds.Add(.pCodAcuifInfilt)
                                End If

                            End If

                        End With
                    End If
                Case TiposElemSimulac_Normaliz.CentralHidroelec

                    If Modelo.ElementosDelModelo.EstaCargado(re.CodElemento) Then
                        Dim ele As AquaTool.Interfaces.IElemento = Modelo.ElementosDelModelo(re.CodElemento)
                        If Not ele.SimGes Is Nothing Then
                            With DirectCast(ele.SimGes, AquaTool.Elementos.CentralHidroelectrica.SimGesCentralHidro)
                                If .pCodEmbalsePie > 0 Then

                                    aCodElems.Add(ele.CodElemento)
                                    aRelSecunds.Add(.pCodEmbalsePie)
                                End If
                            End With

                        End If
                    ElseIf diccionarioCentrales.ContainsKey(re.CodElemento) Then
                        With diccionarioCentrales.Item(re.CodElemento)

                            ' A plant's reservoir link from the table is kept only when that
                            ' reservoir code is a project element.
                            If .pCodEmbalsePie > 0 Then

                                If diccionarioSecundarios.ContainsKey(.pCodEmbalsePie) Then

                                    aCodElems.Add(re.CodElemento)
                                    aRelSecunds.Add(.pCodEmbalsePie)
                                End If

                            End If
                        End With
                    End If


                Case Else
                    'do nothing
            End Select

            ' DoEvents lets the form keep handling messages during long scans, so other handlers
            ' may run between rows.
            Application.DoEvents()
        Next

        ' Both lists always grow together, so their counts match, and a count of 0 gives an upper
        ' bound of -1, which declares empty arrays.
        Dim aInt(aCodElems.Count - 1) As Integer
        Dim aRel(aRelSecunds.Count - 1) As Integer

        For i As Integer = 0 To aCodElems.Count - 1
            aInt(i) = aCodElems(i)
            aRel(i) = aRelSecunds(i)
        Next

        If Not chVisor Is Nothing Then
            If Not chVisor.Esquema Is Nothing Then
                ' The third argument is False for a single element and True for the full list.
                chVisor.Esquema.ModificaVarios_ConecSec(aInt, aRel, IIf(CodElem > 0, False, True))


            End If
        End If

    End Sub
End Class
