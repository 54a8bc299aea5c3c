''' <summary>
''' A dialog that edits a bound scenario row and lets the user choose daily or monthly accumulation,
''' as allowed by the scenario's time step. Setting Escenario binds the row, defaults the choice to
''' monthly and enables only the options that EHDPasoTiempo permits. Reading Escenario writes the
''' choice back into EHDAcumula. Escenario must be set before it is read. The accept button returns
''' OK only when both name boxes are filled in.
''' </summary>
Public Class ParametrosEvalHid

    'Tipo de simulación a realizar
    Enum HID_SIMUL
        HID_SIMUL_NINGUNA = 0
        HID_SIMUL_ANUAL = 1
        HID_SIMUL_MENSUAL = 2
        HID_SIMUL_DIARIA = 3
    End Enum
    Private m_Escenario As AQTData.AQTDataSet.EscenarioRow

    Public Property Escenario As AQTData.AQTDataSet.EscenarioRow
        Get
            ' The value is written back on every read: daily checked gives 3, anything else gives
            ' 2. An annual scenario, with both buttons disabled, therefore always comes back as 2.
            If rbDiaria.Checked = True Then
                m_Escenario.EHDAcumula = 3
            Else
                m_Escenario.EHDAcumula = 2
            End If


            Return m_Escenario
        End Get
        Set(ByVal value As AQTData.AQTDataSet.EscenarioRow)
            m_Escenario = value
            Me.EscenarioBindingSource.DataSource = m_Escenario


            ' Monthly is checked before the time-step switch, so it stays selected whenever
            ' EHDAcumula matches no case below.
            rbMensual.Checked = True


            ' EHDPasoTiempo is compared with the HID_SIMUL values, e.g. 3 enables both buttons.
            Select Case m_Escenario.EHDPasoTiempo

                Case HID_SIMUL.HID_SIMUL_ANUAL
                    txtSimulación.Text = My.Resources.Resources.lblAnual
                    rbDiaria.Enabled = False
                    rbMensual.Enabled = False


                Case HID_SIMUL.HID_SIMUL_MENSUAL
                    txtSimulación.Text = My.Resources.Resources.lblMensual
                    rbDiaria.Enabled = False
                    rbMensual.Enabled = True

                    Select Case m_Escenario.EHDAcumula
                        Case 2
                            rbDiaria.Checked = False
                            rbMensual.Checked = True
                    End Select

                Case HID_SIMUL.HID_SIMUL_DIARIA
                    txtSimulación.Text = My.Resources.Resources.lblDiaria
                    rbDiaria.Enabled = True
                    rbMensual.Enabled = True
                    Select Case m_Escenario.EHDAcumula
                        Case 2
                            rbDiaria.Checked = False
                            rbMensual.Checked = True
                        Case 3
                            rbDiaria.Checked = True
                            rbMensual.Checked = False
                    End Select

                ' Any other step, including 0, is shown and handled as monthly.
                Case Else
                    txtSimulación.Text = My.Resources.Resources.lblMensual
                    rbDiaria.Enabled = False
                    rbMensual.Enabled = True
            End Select

        End Set
    End Property


    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Missing names stop acceptance, so DialogResult stays unset and the dialog remains open.
        If NomEscenarioTextBox.Text = "" Then
            MsgBox(My.Resources.msgNombreEscenario, vbCritical)
            Exit Sub
        End If

        If NomModeloTextBox.Text = "" Then
            MsgBox(My.Resources.msgNombreModelo, vbCritical)
            Exit Sub
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class
