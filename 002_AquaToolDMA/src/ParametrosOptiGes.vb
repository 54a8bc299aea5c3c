' Edits the parameters of one scenario row through data-bound controls. Assigning Escenario binds
' the row to the form's binding source. Accept checks four text boxes in a fixed order, shows the
' message for the first empty one and leaves the form open. Only when all four are filled does it
' close with OK.
Imports System.ComponentModel
Imports AQTData

Public Class ParametrosOptiGes
    Private m_Escenario As AQTDataSet.EscenarioRow

    Public Property Escenario() As AQTDataSet.EscenarioRow
        Get
            Return Me.m_Escenario
        End Get
        Set(ByVal escenario As AQTDataSet.EscenarioRow)
            Me.m_Escenario = escenario
            ' Rebinding here lets the bound controls show and write this row, so Escenario must be
            ' set before the form is shown.
            EscenarioBindingSource.DataSource = Me.m_Escenario
        End Set
    End Property

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        If NomEscenarioTextBox.Text = "" Then
            MsgBox(My.Resources.msgNombreEscenario, vbCritical)
            Exit Sub
        ElseIf NomModeloTextBox.Text = "" Then
            MsgBox(My.Resources.msgNombreModelo, vbCritical)
            Exit Sub
        ElseIf Agnio1TextBox.Text = "" Then
            MsgBox(My.Resources.msgAgnioInicial, vbCritical)
            Exit Sub
        ElseIf OTTamOptiTextBox.Text = "" Then
            MsgBox(My.Resources.msgNumAgnios, vbCritical)
            Exit Sub
        End If

        ' Setting DialogResult closes a modal form and reports OK to the caller.
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub ParametrosOptiGes_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Validated

    End Sub

    Private Sub ParametrosOptiGes_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Validating

    End Sub

    Private Sub EscenarioBindingSource_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.BindingManagerDataErrorEventArgs) Handles EscenarioBindingSource.DataError
        ' Shows the message of any conversion or binding failure between a control and the row.
        MsgBox(e.Exception.Message)
    End Sub
End Class
