''' <summary>
''' Builds an editable table of initial volumes, one row per element, from a monthly history table,
''' and writes edited volumes back into that history. Set both properties first, then call
''' InicializarVolumenesEmbalses to fill the private table ds and bind it, and only then
''' UpdateVolumenesEmbalses. Both methods reuse the history table's DefaultView.RowFilter and leave
''' it filtered on the last element processed.
''' </summary>
Public Class SimRiskVolInicialesEmbalses
    Private ds As New AQTData.AQTDataSet.SimRiskVolIniEmbalsesDataTable
    Private mEmbalses As AQTData.AQTDataSet.TAuxEscElemDataTable
    Private mVolumenes As AQTData.AQTDataSet.TAuxMensualHistorDataTable

    Public Property Embalses() As AQTData.AQTDataSet.TAuxEscElemDataTable
        Set(ByVal value As AQTData.AQTDataSet.TAuxEscElemDataTable)
            mEmbalses = value
            ' Elements whose CodElemento is zero or negative are left out of the view and never
            ' get an initial-volume row.
            mEmbalses.DefaultView.RowFilter = "CodElemento>0"
        End Set
        Get
            Return mEmbalses
        End Get
    End Property

    Public Property Volumenes() As AQTData.AQTDataSet.TAuxMensualHistorDataTable
        Set(ByVal value As AQTData.AQTDataSet.TAuxMensualHistorDataTable)
            mVolumenes = value
        End Set
        Get
            Return mVolumenes
        End Get
    End Property

    Public Sub InicializarVolumenesEmbalses()
        Dim embalse As AQTData.AQTDataSet.TAuxEscElemRow
        For Each ve As DataRowView In mEmbalses.DefaultView
            embalse = ve.Row
            mVolumenes.DefaultView.RowFilter = "CodElemento=" & embalse.CodElemento
            If mVolumenes.DefaultView.Count > 0 Then
                ' Only the first matching history row's Valor is used; an element with no history
                ' starts at 0.
                ds.AddSimRiskVolIniEmbalsesRow(embalse.CodEscenario, embalse.CodElemento, embalse.NomElem, mVolumenes.DefaultView(0).Row("Valor"))
            Else
                ds.AddSimRiskVolIniEmbalsesRow(embalse.CodEscenario, embalse.CodElemento, embalse.NomElem, 0)
            End If
        Next
        SimRiskVolIniEmbalsesBindingSource.DataSource = ds
    End Sub

    Public Sub UpdateVolumenesEmbalses(ByVal anio As Integer, ByVal mes As Integer)
        For Each eVI As AQTData.AQTDataSet.SimRiskVolIniEmbalsesRow In ds
            mVolumenes.DefaultView.RowFilter = "CodElemento=" & eVI.CodElemento
            If mVolumenes.DefaultView.Count > 0 Then
                Dim eVolumen As AQTData.AQTDataSet.TAuxMensualHistorRow = mVolumenes.DefaultView(0).Row
                ' Only the first matching row is overwritten; any other rows for the same element
                ' keep their values.
                eVolumen.Valor = eVI.VolIni
            Else
                ' An element with no history gets a new row for the given year and month.
                mVolumenes.AddTAuxMensualHistorRow(anio, mes, eVI.VolIni, 201, eVI.CodElemento, eVI.CodEscenario)
            End If
        Next
    End Sub
End Class
