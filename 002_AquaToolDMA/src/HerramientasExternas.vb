''' <summary>
''' Editor de las herramientas externas del menú Herramientas: cada fila es una herramienta, con el
''' título del menú, la orden que la arranca y qué datos recibe (proyecto, escenario, modelo y
''' código, nombre y tipo del elemento seleccionado). Se guardan en XML en
''' My.Settings.HerramientasExternas, de donde la ventana principal rehace el menú.
''' </summary>
Public Class HerramientasExternas

    Public Sub New()
        InitializeComponent()
        ' Antes de que se enlace la rejilla: la de Mono no muestra las filas que llegan después.
        Cargar(My.Settings.HerramientasExternas)
    End Sub

    ''' <summary>Llena la tabla con la lista guardada (vacía si no hay ninguna o no se puede leer).</summary>
    Public Sub Cargar(ByVal Xml As String)
        HerramientasDataSet1.Herramientas.Clear()
        If Xml <> "" Then
            Try
                HerramientasDataSet1.ReadXml(New IO.StringReader(Xml))
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End If
        HerramientasDataSet1.AcceptChanges()
    End Sub

    ''' <summary>
    ''' La lista en XML, sin las filas sin título (no tendrían entrada en el menú); vacía si no queda
    ''' ninguna herramienta.
    ''' </summary>
    Public Function Guardar() As String
        For Each fila As HerramientasDataSet.HerramientasRow In HerramientasDataSet1.Herramientas.ToList
            If fila.RowState <> DataRowState.Deleted AndAlso (fila.IsNull("Titulo") OrElse fila.Titulo.Trim = "") Then fila.Delete()
        Next
        HerramientasDataSet1.AcceptChanges()
        If HerramientasDataSet1.Herramientas.Count = 0 Then Return ""
        Return HerramientasDataSet1.GetXml()
    End Function

    Private Sub btnExaminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExaminar.Click
        If HerramientasBindingSource.Current Is Nothing Then
            ' Sin herramientas la rejilla está en su fila nueva y AddNew la rompe (Mono): se quita mientras se añade.
            dgvHerramientas.AllowUserToAddRows = False
            HerramientasDataSet1.Herramientas.Rows.Add()
            dgvHerramientas.AllowUserToAddRows = True
        End If
        Using dlg As New OpenFileDialog
            dlg.Filter = "*.exe|*.exe|*.*|*.*"
            If dlg.ShowDialog(Me) = DialogResult.OK Then
                Dim fila As DataRowView = CType(HerramientasBindingSource.Current, DataRowView)
                fila("Comando") = dlg.FileName
                If fila.Row.IsNull("Titulo") Then fila("Titulo") = IO.Path.GetFileNameWithoutExtension(dlg.FileName)
                HerramientasBindingSource.EndEdit()
            End If
        End Using
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        dgvHerramientas.EndEdit()
        HerramientasBindingSource.EndEdit()
        My.Settings.HerramientasExternas = Guardar()
        My.Settings.Save()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
