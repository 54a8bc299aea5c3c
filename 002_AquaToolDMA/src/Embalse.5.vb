' Extends the reservoir editing form with pass-through properties and grid handlers. The
' toxic-contaminant tables are not held by the form: each property reads from or writes to the
' embedded ConduccionToxicos1 control. The two risk-statistics tables are kept in form fields and
' bound straight to their grids. The event handlers show or hide the flow grid, report invalid
' committed values, close the dialog with OK, and pre-fill new risk rows with the reservoir's
' element and scenario codes.
Imports AquaTool.Elementos
Imports AQTData
Partial Public Class Embalse
    Inherits System.Windows.Forms.Form

#Region "Propiedades"
    ''' <summary>
    ''' Write-only property: the contaminant table is handed to the control, and the form offers no
    ''' way to read it back.
    ''' </summary>
    Public WriteOnly Property ContaminantesToxicos() As AQTData.AQTDataSet.MCTX_DatosGeneralesDataTable
        Set(value As AQTData.AQTDataSet.MCTX_DatosGeneralesDataTable)
            ConduccionToxicos1.Contaminantes = value
        End Set
    End Property
    Public Property Solidos() As AQTData.AQTDataSet.MCTX_SolidosSuspDataTable
        Get
            Return ConduccionToxicos1.Solidos
        End Get
        Set(value As AQTData.AQTDataSet.MCTX_SolidosSuspDataTable)
            ConduccionToxicos1.Solidos = value
        End Set
    End Property
    Public Property Toxicos() As AQTData.AQTDataSet.MCTX_ToxicosDataTable
        Get
            Return ConduccionToxicos1.Toxicos
        End Get
        Set(value As AQTData.AQTDataSet.MCTX_ToxicosDataTable)
            ConduccionToxicos1.Toxicos = value
        End Set
    End Property
    Public Property ToxicosInicial() As AQTData.AQTDataSet.MCTX_ConcentracionesDataTable
        Get
            Return ConduccionToxicos1.ToxicosInicial
        End Get
        Set(value As AQTData.AQTDataSet.MCTX_ConcentracionesDataTable)
            ConduccionToxicos1.ToxicosInicial = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' The flow grid is visible only while simulated flow is checked; unchecking hides it without
    ''' clearing its data.
    ''' </summary>
    Private Sub chkSimulaFlujo_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkSimulaFlujo.CheckedChanged
        If chkSimulaFlujo.Checked = True Then
            dwFlujo.Visible = True
        Else
            dwFlujo.Visible = False
        End If
    End Sub
    Private Sub dwGrid_DataError(sender As Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dwVolumenObjetivo.DataError, dwVolumenMinimo.DataError, dwVolumenMaximo.DataError, dwTasaEvaporacion.DataError, dwSuperficie.DataError, dwOxigeno.DataError, dwFlujo.DataError, dwCota.DataError, dwContaArbitrarios.DataError, dwVolumen.DataError, dwCondIniciales.DataError
        ' Context is a set of flags, so the mask tests only the Commit bit. A context of Commit Or
        ' CurrentCellChange still shows the message, while errors raised only during formatting or
        ' display pass silently. Handling this event also suppresses the grid's default error
        ' dialog.
        If (e.Context And DataGridViewDataErrorContexts.Commit) = DataGridViewDataErrorContexts.Commit Then
            MsgBox(My.Resources.msgValorNoValido, MsgBoxStyle.Critical)
        End If
    End Sub
    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        ' Callers that show the form modally receive OK from ShowDialog.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    Public Property SimRiskRiesgoEmbalse() As AQTData.AQTDataSet.RK_EstadisticasDataTable
        Get
            Return mRiesgoEmbalse
        End Get
        Set(ByVal value As AQTData.AQTDataSet.RK_EstadisticasDataTable)
            mRiesgoEmbalse = value
            ' The grid is bound to the same table instance the getter returns, so grid edits are
            ' written straight into the caller's table.
            Me.dwRiesgoEmbalse.DataSource = mRiesgoEmbalse
        End Set
    End Property

    Public Property SimRiskCalcProb() As AQTData.AQTDataSet.RK_EstadisticasDataTable
        Get
            Return mCalcProb
        End Get
        Set(ByVal value As AQTData.AQTDataSet.RK_EstadisticasDataTable)
            mCalcProb = value
            Me.dwCalcProb.DataSource = mCalcProb
        End Set
    End Property


    Private Sub dwRiesgoEmbalse_DefaultValuesNeeded(sender As Object, e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dwRiesgoEmbalse.DefaultValuesNeeded
        ' Fires when the user enters the new-row placeholder. It fills the key columns from the
        ' current reservoir so the new row belongs to this element and scenario. This grid writes
        ' type code 701, and dwCalcProb writes 702.
        If e.Row.IsNewRow Then
            e.Row.Cells("colRiesgoCodElemento").Value = _Embalse.CodElemento
            e.Row.Cells("colRiesgoCodEscenario").Value = _Embalse.CodEscenario
            e.Row.Cells("colRiesgoTipoDato").Value = 701
        End If
    End Sub

    Private Sub dwCalcProb_DefaultValuesNeeded(sender As Object, e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dwCalcProb.DefaultValuesNeeded
        If e.Row.IsNewRow Then
            e.Row.Cells("colProbCodElemento").Value = _Embalse.CodElemento
            e.Row.Cells("colProbcodEscenario").Value = _Embalse.CodEscenario
            e.Row.Cells("colProbTipoDato").Value = 702
        End If
    End Sub
End Class
