''' <summary>
''' Ventana de entrada de datos: la abre LlamadaProgramas cuando la línea de órdenes no sirve o la
''' escritura falla. Pide el proyecto, el escenario y el modelo de cálculo y llama a los mismos
''' escritores de DraveZa.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CmbModelo.SelectedIndex = 0
    End Sub

    Private Sub BtnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscar.Click
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            TxtProyecto.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub BtnEscribir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEscribir.Click
        Dim Proyecto As String = TxtProyecto.Text.Trim
        Dim Escenario As Integer = CInt(NudEscenario.Value)
        ' Como con la línea de órdenes, sin proyecto no se escribe nada.
        If Proyecto.Length = 0 Then
            LabEstado.Text = "Indique el archivo del proyecto."
            TxtProyecto.Focus()
            Exit Sub
        End If
        If Not IO.File.Exists(Proyecto) Then
            LabEstado.Text = "No se encuentra el proyecto " & Proyecto
            Exit Sub
        End If

        Dim NombreModeloDeCalculo As String = CmbModelo.Text
        LabEstado.Text = "Escribiendo datos " & NombreModeloDeCalculo
        Application.DoEvents()
        Dim estado As String = ""
        Dim OldCursor As Cursor = Cursor
        Cursor = Cursors.WaitCursor
        Try
            If NombreModeloDeCalculo = "SIMGES" Then
                Using escribe As New DraveZa.simges
                    estado = escribe.EscribeSimges(Proyecto, Escenario)
                End Using
            ElseIf NombreModeloDeCalculo = "GESCAL" Then
                Using escribe As New DraveZa.EscrituraGescal
                    estado = escribe.EscribeGescal(Proyecto, Escenario)
                End Using
            ElseIf NombreModeloDeCalculo = "EVALHID-SIMGES" Then
                Using herramienta As New DraveZa.HerramientasEvalHid
                    ' Esta herramienta devuelve True si todo fue bien.
                    If Not herramienta.ActualizaAportacionesEvalHidASimges(Proyecto, Escenario, True) Then estado = "False"
                End Using
            End If
        Catch ex As Exception
            estado = ex.Message
        End Try
        Cursor = OldCursor

        If estado = "" Then
            LabEstado.Text = "Datos " & NombreModeloDeCalculo & " escritos."
        Else
            LabEstado.Text = estado
            MsgBox(estado, MsgBoxStyle.Critical)
        End If
    End Sub

End Class
