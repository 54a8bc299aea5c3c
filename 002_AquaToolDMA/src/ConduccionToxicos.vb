''' <summary>
''' Keeps four tables from AQTDataSet and shows one of two detail panels for the contaminant picked
''' in cmbContaminantesToxicos. Setting Contaminantes binds the combo and clears its choice, and
''' setting ToxicosInicial binds the dwToxicos grid. Index 0 passes the first suspended-solids row
''' to the sediments panel. A higher index finds the Toxicos row with the chosen contaminant's
''' idCont and passes it to the other panel. Solidos and Toxicos are read directly by the handler,
''' so they must be set before a choice is made.
''' </summary>
Public Class ConduccionToxicos
    Private _Solidos As AQTData.AQTDataSet.MCTX_SolidosSuspDataTable
    Private _Toxicos As AQTData.AQTDataSet.MCTX_ToxicosDataTable
    Private _Contaminantes As AQTData.AQTDataSet.MCTX_DatosGeneralesDataTable
    Private _ToxicosInicial As AQTData.AQTDataSet.MCTX_ConcentracionesDataTable

    Public Property Solidos() As AQTData.AQTDataSet.MCTX_SolidosSuspDataTable
        Set(ByVal value As AQTData.AQTDataSet.MCTX_SolidosSuspDataTable)
            _Solidos = value
        End Set
        Get
            Return _Solidos
        End Get
    End Property

    Public Property Toxicos() As AQTData.AQTDataSet.MCTX_ToxicosDataTable
        Set(ByVal value As AQTData.AQTDataSet.MCTX_ToxicosDataTable)
            _Toxicos = value
        End Set
        Get
            Return _Toxicos
        End Get
    End Property

    Public Property Contaminantes() As AQTData.AQTDataSet.MCTX_DatosGeneralesDataTable
        Set(ByVal value As AQTData.AQTDataSet.MCTX_DatosGeneralesDataTable)
            _Contaminantes = value
            MCTX_DatosGeneralesBindingSource.DataSource = _Contaminantes
            ' With index -1 the combo has no choice, which matches neither case in the handler, so
            ' both panels stay hidden.
            cmbContaminantesToxicos.SelectedIndex = -1
        End Set
        Get
            Return _Contaminantes
        End Get
    End Property

    Public Property ToxicosInicial() As AQTData.AQTDataSet.MCTX_ConcentracionesDataTable
        Set(ByVal value As AQTData.AQTDataSet.MCTX_ConcentracionesDataTable)
            _ToxicosInicial = value
            ' Set before binding so the grid shows only its designed columns rather than
            ' generating one per table column.
            dwToxicos.AutoGenerateColumns = False
            MCTXConcentracionesBindingSource.DataSource = _ToxicosInicial
        End Set
        Get
            Return _ToxicosInicial
        End Get
    End Property

    Private Sub cmbContaminantesToxicos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbContaminantesToxicos.SelectedIndexChanged
        ' Both are hidden first so that at most one panel shows after each change.
        ConduccionToxicosResto1.Visible = False
        ConduccionToxicosSedimentos1.Visible = False

        Select Case cmbContaminantesToxicos.SelectedIndex
            Case 0 'Solidos Suspendidos
                ' Only the first suspended-solids row is used.
                If _Solidos.Rows.Count > 0 Then ConduccionToxicosSedimentos1.SolidosSuspendidos = _Solidos.Rows(0)
                ConduccionToxicosSedimentos1.Visible = True
            Case Is > 0 'Resto de contaminantes tóxicos
                ' SelectedItem is read late-bound, and its row is cast to reach idCont.
                Dim cc As Object = CType(cmbContaminantesToxicos.SelectedItem.row, AQTData.AQTDataSet.MCTX_DatosGeneralesRow).idCont
                ' Assumes one Toxicos row shares the selected idCont. With none, the panel stays
                ' hidden; with several, only the first is used.
                Dim dvToxicos = (From con In _Toxicos Where con.idCont = cc).AsDataView()
                If dvToxicos.Count > 0 Then
                    ConduccionToxicosResto1.Toxicos = dvToxicos(0).Row
                    ConduccionToxicosResto1.Visible = True
                End If
        End Select
    End Sub
End Class
