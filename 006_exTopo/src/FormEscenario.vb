''' <summary>
''' Elección del escenario de un proyecto con varios (BT_Abrir de Main): Main llena CB_Escenario en
''' el orden de las filas de Escenario y lee IndEscenario, o NoEscenario si no se eligió ninguno.
''' </summary>
Public Class FormEscenario

    ''' <summary>Verdadero si se cerró sin elegir un escenario.</summary>
    Public ReadOnly Property NoEscenario As Boolean
        Get
            Return DialogResult <> DialogResult.OK OrElse CB_Escenario.SelectedIndex < 0
        End Get
    End Property

    ''' <summary>Posición del escenario elegido en la lista (-1 si ninguno).</summary>
    Public ReadOnly Property IndEscenario As Integer
        Get
            Return CB_Escenario.SelectedIndex
        End Get
    End Property

    Private Sub FormEscenario_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        If CB_Escenario.SelectedIndex < 0 AndAlso CB_Escenario.Items.Count > 0 Then CB_Escenario.SelectedIndex = 0
    End Sub

End Class
