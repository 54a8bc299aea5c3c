' A Windows Forms dialog for editing a hydroelectric plant element. Assigning the element through
' ez binds its management and risk simulation settings to two binding sources and shows its
' monthly mean target flows in a grid. The indicator and reservoir combo boxes get their lists
' through write-only properties. EsOptiGes switches the operation-rule group's visibility, and
' Accept closes the dialog with an OK result.
Imports AquaTool.Elementos

Public Class CentralHidro
    Public WriteOnly Property ListaIndicadores() As AQTData.AQTDataSet.IndicAlarmaDataTable
        Set(ByVal value As AQTData.AQTDataSet.IndicAlarmaDataTable)
            cmbIndicadores.DataSource = value
        End Set
    End Property

    Public WriteOnly Property ListaEmbalses() As AQTData.AQTDataSet.TAuxEscElemDataTable
        Set(ByVal value As AQTData.AQTDataSet.TAuxEscElemDataTable)
            cmbEmbalseAPie.DataSource = value
        End Set
    End Property
    Private _EsOptiGes As Boolean
    Public Property EsOptiGes() As Boolean
        Get
            Return _EsOptiGes
        End Get
        Set(ByVal value As Boolean)
            _EsOptiGes = value
            ' True hides the operation-rule group and false shows it again, so the group's
            ' visibility always follows the last value assigned.
            If _EsOptiGes Then
                grpReglaOperacion.Visible = False
            Else
                grpReglaOperacion.Visible = True
            End If
        End Set
    End Property

    Private _EsGesCal As Boolean
    Public Property EsGesCal() As Boolean
        Get
            Return _EsGesCal
        End Get
        Set(ByVal value As Boolean)
            _EsGesCal = value
        End Set
    End Property

    Private _CentralHidro As CentralHidroelectrica
    Public Property ez() As CentralHidroelectrica
        Get
            Return _CentralHidro
        End Get
        Set(ByVal value As CentralHidroelectrica)
            ' The value must not be Nothing, because its SimGes and SimRisk are read right after
            ' it is stored.
            _CentralHidro = value
            SimGesCentralHidroBindingSource.DataSource = _CentralHidro.SimGes
            SimRiskCentralHidroBindingSource.DataSource = _CentralHidro.SimRisk
            ' Turning off column generation makes the grid show only the columns defined in the
            ' designer for the monthly series.
            dwCaudalMinimo.AutoGenerateColumns = False
            dwCaudalMinimo.DataSource = _CentralHidro.SimGes.CaudalObjetivo.ToMensualMedio
        End Set
    End Property

    Private Sub dwGrid_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dwCaudalMinimo.DataError
        ' Context is a set of flags, so the And tests only the Commit bit. A value the grid
        ' rejects while committing an edit shows the message, and errors in any other context are
        ' passed over.
        If e.Context And DataGridViewDataErrorContexts.Commit Then
            MsgBox(My.Resources.msgValorNoValido, MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        ' The indicator list is reloaded after the indicator dialog closes, so a newly created
        ' code is in the combo's data source before it is selected.
        Dim cod As Integer = Main.MostrarIndicadores(True)
        _CentralHidro.Parent.ListaIndicadores = Main.AqtData.DameListaIndicadores()
        cmbIndicadores.DataSource = _CentralHidro.Parent.ListaIndicadores
        cmbIndicadores.SelectedValue = cod
        ' The combo's selection is copied into the management settings, so the element changes
        ' without waiting for Accept.
        _CentralHidro.SimGes.gtIndAlarma = CInt(cmbIndicadores.SelectedValue)
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cmbEmbalseAPie_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEmbalseAPie.SelectedIndexChanged
        ' A negative reservoir value, for example -1, shows the gross-head label. Zero or any
        ' positive value shows the base-elevation label.
        If cmbEmbalseAPie.SelectedValue < 0 Then
            lblSaltoBruto.Text = My.Resources.lblSaltoBruto
        Else
            lblSaltoBruto.Text = My.Resources.lblCotaBase
        End If
    End Sub
End Class
