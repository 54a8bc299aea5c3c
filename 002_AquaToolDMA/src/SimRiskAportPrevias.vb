''' <summary>
''' Lets a user see and edit the stored values of each element for the two months before the chosen
''' month, then writes them back into the monthly history table. Set Año, Mes, Aportaciones and
''' Volumenes first. InicializarValores then builds one grid row per contribution element from the
''' history table and binds the grid. UpdateVolumenesEmbalses later copies the edited values in ds
''' back into Volumenes, inserting rows where none exist. Both methods filter Volumenes through its
''' DefaultView and leave the last filter set on it.
''' </summary>
Public Class SimRiskAportPrevias
    ''' <summary>
    ''' Grid table shared by both methods; UpdateVolumenesEmbalses writes back exactly the rows
    ''' InicializarValores loaded here.
    ''' </summary>
    Dim ds As New AQTData.AQTDataSet.SimRiskAporPreviasDataTable
    Dim mAño As Integer
    Dim mMes As Integer
    Dim mAportaciones As AQTData.AQTDataSet.TAuxEscElemDataTable
    Dim mVolumenes As AQTData.AQTDataSet.TAuxMensualHistorDataTable
    Public Property Año() As Integer
        Get
            Año = mAño
        End Get
        Set(ByVal Value As Integer)
            mAño = Value
        End Set
    End Property
    Public Property Mes() As Integer
        Get
            Mes = mMes
        End Get
        Set(ByVal Value As Integer)
            mMes = Value
        End Set
    End Property
    Public Property Aportaciones() As AQTData.AQTDataSet.TAuxEscElemDataTable
        Get
            Aportaciones = mAportaciones
        End Get
        Set(ByVal Value As AQTData.AQTDataSet.TAuxEscElemDataTable)
            mAportaciones = Value
        End Set
    End Property
    Public Property Volumenes() As AQTData.AQTDataSet.TAuxMensualHistorDataTable
        Get
            Volumenes = mVolumenes
        End Get
        Set(ByVal Value As AQTData.AQTDataSet.TAuxMensualHistorDataTable)
            mVolumenes = Value
        End Set
    End Property
    Public Sub InicializarValores()

        Dim MesAntSeqT1 As Integer
        Dim AnnioAntSeqT1 As Integer

        Dim MesAntSeqT2 As Integer
        Dim AnnioAntSeqT2 As Integer
        Dim vol1 As Single
        Dim vol2 As Single

        MesAntSeqT1 = mMes
        AnnioAntSeqT1 = mAño
        MesAntSeqT2 = mMes
        AnnioAntSeqT2 = mAño

        ' Steps back one month (T1) and two months (T2), wrapping into the previous year. For year
        ' Y: Mes 1 gives 12/Y-1 and 11/Y-1, Mes 2 gives 1/Y and 12/Y-1, and Mes 5 gives 4/Y and
        ' 3/Y.
        If mMes = 1 Then 'Enero
            MesAntSeqT1 = 12
            MesAntSeqT2 = 11
            AnnioAntSeqT1 = AnnioAntSeqT1 - 1
            AnnioAntSeqT2 = AnnioAntSeqT2 - 1
        ElseIf mMes = 2 Then 'Febrero
            MesAntSeqT2 = 12
            AnnioAntSeqT2 = AnnioAntSeqT2 - 1
            MesAntSeqT1 = MesAntSeqT1 - 1
        Else
            MesAntSeqT1 = MesAntSeqT1 - 1
            MesAntSeqT2 = MesAntSeqT2 - 2
        End If

        For Each fila As AQTData.AQTDataSet.TAuxEscElemRow In mAportaciones
            ' Selects the history row for this element in month T1; only the first match is read.
            mVolumenes.DefaultView.RowFilter = "CodElemento=" & fila.CodElemento & " and annio=" & AnnioAntSeqT1 & " and Mes=" & MesAntSeqT1
            If mVolumenes.DefaultView.Count > 0 Then
                vol1 = mVolumenes.DefaultView.Item(0).Row.Item("Valor")
            Else
                ' A month with no history row appears in the grid as 0.
                vol1 = 0
            End If

            mVolumenes.DefaultView.RowFilter = "CodElemento=" & fila.CodElemento & " and annio=" & AnnioAntSeqT2 & " and Mes=" & MesAntSeqT2
            If mVolumenes.DefaultView.Count > 0 Then
                vol2 = mVolumenes.DefaultView.Item(0).Row.Item("Valor")
            Else
                vol2 = 0
            End If

            ' Element and scenario codes are stored as text in the grid table.
            ds.AddSimRiskAporPreviasRow(CStr(fila.CodEscenario), CStr(fila.CodElemento), fila.NomElem, vol1, vol2)

        Next

        ' Binding happens after the loop, so the grid shows the completed table.
        SimRiskAporPreviasBindingSource.DataSource = ds
    End Sub

    Public Sub UpdateVolumenesEmbalses()
        Dim MesAntSeqT1 As Integer
        Dim AnnioAntSeqT1 As Integer

        Dim MesAntSeqT2 As Integer
        Dim AnnioAntSeqT2 As Integer


        MesAntSeqT1 = mMes
        AnnioAntSeqT1 = mAño
        MesAntSeqT2 = mMes
        AnnioAntSeqT2 = mAño


        ' Must match the month arithmetic in InicializarValores; otherwise edited values would be
        ' saved to months other than the ones shown.
        If mMes = 1 Then 'Enero
            MesAntSeqT1 = 12
            MesAntSeqT2 = 11
            AnnioAntSeqT1 = AnnioAntSeqT1 - 1
            AnnioAntSeqT2 = AnnioAntSeqT2 - 1
        ElseIf mMes = 2 Then 'Febrero
            MesAntSeqT2 = 12
            AnnioAntSeqT2 = AnnioAntSeqT2 - 1
            MesAntSeqT1 = MesAntSeqT1 - 1
        Else
            MesAntSeqT1 = MesAntSeqT1 - 1
            MesAntSeqT2 = MesAntSeqT2 - 2
        End If


        ' Iterates the grid rows, so edits made through the binding are what gets written back.
        For Each fila As AQTData.AQTDataSet.SimRiskAporPreviasRow In ds
            mVolumenes.DefaultView.RowFilter = "CodElemento=" & fila.CodElemento & " and annio=" & AnnioAntSeqT1 & " and Mes=" & MesAntSeqT1
            If mVolumenes.DefaultView.Count > 0 Then
                ' Overwrites the value of the first matching history row in place.
                CType(mVolumenes.DefaultView.Item(0).Row, AQTData.AQTDataSet.TAuxMensualHistorRow).Valor = fila.Valort1
            Else
                ' No history row exists for that month, so one is added; year and month are
                ' narrowed with CShort and CByte.
                mVolumenes.AddTAuxMensualHistorRow(CShort(AnnioAntSeqT1), CByte(MesAntSeqT1), fila.Valort1, 202, CInt(fila.CodElemento), CInt(fila.CodEscenario))
            End If
            mVolumenes.DefaultView.RowFilter = "CodElemento=" & fila.CodElemento & " and annio=" & AnnioAntSeqT2 & " and Mes=" & MesAntSeqT2
            If mVolumenes.DefaultView.Count > 0 Then
                CType(mVolumenes.DefaultView.Item(0).Row, AQTData.AQTDataSet.TAuxMensualHistorRow).Valor = fila.Valort2
            Else
                mVolumenes.AddTAuxMensualHistorRow(CShort(AnnioAntSeqT2), CByte(MesAntSeqT2), fila.Valort2, 202, CInt(fila.CodElemento), CInt(fila.CodEscenario))
            End If
        Next

    End Sub
End Class
