Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Muestra en la barra de estado el avance de una tarea: su título y Valor de Maximo. Un Valor
    ''' negativo la da por terminada y vacía la barra.
    ''' </summary>
    Private Sub MostrarProgreso(ByVal Titulo As String, ByVal Valor As Integer, ByVal Maximo As Integer)
        If Valor < 0 Then
            lblEstado.Text = ""
            BarraProgreso.Value = 0
            BarraProgreso.Visible = False
        Else
            lblEstado.Text = Titulo
            BarraProgreso.Visible = True
            BarraProgreso.Maximum = Math.Max(Maximo, 1)
            BarraProgreso.Value = Math.Min(Valor, BarraProgreso.Maximum)
        End If
        StatusStrip.Refresh()
    End Sub

End Class
