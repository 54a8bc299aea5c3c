''' <summary>
''' Lists scenarios in a grid for choosing or editing, configured by assigning CodEscenario. The
''' setter reloads the list from Main.AqtData, uses the code's sign to show all scenarios or hide
''' one, and sets the button caption and delete-button visibility. Callers read the choice through
''' RowEscenario or NumRowEscenario.
''' </summary>
Public Class SeleccionarEscenario


    Private mCodEscenario As Integer
    Private m_RowEscenario As Long

    Private Sub dgEscenario_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgEscenario.RowEnter
        ' Records the index of the row just entered, which NumRowEscenario returns.
        m_RowEscenario = e.RowIndex
    End Sub
    Property CodEscenario() As Integer
        Get
            Return mCodEscenario
        End Get
        Set(ByVal value As Integer)
            mCodEscenario = value
            dgEscenario.DataSource = Nothing
            EscenarioBindingSource.DataSource = Main.AqtData.DameListaEscenarios
            ' Zero lists every scenario. A negative code hides the scenario with its absolute
            ' value, so -3 gives the filter "CodEscenario<>3". A positive code hides that scenario
            ' and shows the delete button.
            Select Case mCodEscenario
                Case 0
                    btnAceptar.Text = My.Resources.btnAceptar
                    btnEliminar.Visible = False
                    dgEscenario.DataSource = EscenarioBindingSource
                Case Is < 0
                    btnAceptar.Text = My.Resources.btnAceptar
                    btnEliminar.Visible = False
                    CType(EscenarioBindingSource.DataSource, AQTData.AQTDataSet.EscenarioDataTable).DefaultView.RowFilter = "CodEscenario<>" & -1 * mCodEscenario
                    dgEscenario.DataSource = CType(EscenarioBindingSource.DataSource, AQTData.AQTDataSet.EscenarioDataTable).DefaultView
                Case Is > 0
                    btnAceptar.Text = My.Resources.btnCerrar
                    btnEliminar.Visible = True
                    CType(EscenarioBindingSource.DataSource, AQTData.AQTDataSet.EscenarioDataTable).DefaultView.RowFilter = "CodEscenario<>" & mCodEscenario
                    dgEscenario.DataSource = CType(EscenarioBindingSource.DataSource, AQTData.AQTDataSet.EscenarioDataTable).DefaultView
            End Select

        End Set
    End Property

    ReadOnly Property NumRowEscenario() As Long
        Get
            Return m_RowEscenario
        End Get
    End Property

    ReadOnly Property RowEscenario() As AQTData.AQTDataSet.EscenarioRow
        Get
            If dgEscenario.CurrentRow Is Nothing Then
                Return Nothing
            Else
                ' The bound item is a row view, and its row member gives the typed scenario row,
                ' resolved late-bound.
                Return dgEscenario.CurrentRow.DataBoundItem.row
            End If
        End Get
    End Property


    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Sends the whole scenario table back to the data layer, including edits made in the grid.
        Main.AqtData.UpdateListaEscenarios(EscenarioBindingSource.DataSource)
    End Sub

End Class
