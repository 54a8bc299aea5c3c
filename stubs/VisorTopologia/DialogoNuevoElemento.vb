' Sustituto de VisorTopologia.Visor: ventana para elegir el tipo y las uniones de un elemento nuevo
' (en el editor real se dibuja con el ratón).

''' <summary>
''' Elige el tipo del elemento nuevo y, según el tipo, los elementos que une: las tomas,
''' conducciones, bombeos, recargas y centrales tienen origen; éstos, los retornos, las aportaciones y
''' las subcuencas tienen destino.
''' </summary>
Friend Class DialogoNuevoElemento

    Private Class Opcion
        Public Codigo As Integer
        Public Texto As String
        Public Overrides Function ToString() As String
            Return Texto
        End Function
    End Class

    Friend Sub Cargar(ByVal Tipos As IEnumerable(Of KeyValuePair(Of Integer, String)), ByVal Elementos As IEnumerable(Of KeyValuePair(Of Integer, String)))
        cmbTipo.Items.Clear()
        For Each t In Tipos.OrderBy(Function(o) o.Key)
            cmbTipo.Items.Add(New Opcion With {.Codigo = t.Key, .Texto = t.Value})
        Next
        For Each cmb As ComboBox In {cmbOrigen, cmbDestino}
            cmb.Items.Clear()
            cmb.Items.Add(New Opcion With {.Codigo = 0, .Texto = "(ninguno)"})
            For Each el In Elementos
                cmb.Items.Add(New Opcion With {.Codigo = el.Key, .Texto = el.Value & " (" & el.Key & ")"})
            Next
            cmb.SelectedIndex = 0
        Next
        If cmbTipo.Items.Count > 0 Then cmbTipo.SelectedIndex = 0
    End Sub

    Friend ReadOnly Property Tipo As Integer
        Get
            Return If(cmbTipo.SelectedItem Is Nothing, 0, CType(cmbTipo.SelectedItem, Opcion).Codigo)
        End Get
    End Property

    Friend ReadOnly Property NudoOrigen As Integer
        Get
            Return If(cmbOrigen.Enabled AndAlso cmbOrigen.SelectedItem IsNot Nothing, CType(cmbOrigen.SelectedItem, Opcion).Codigo, 0)
        End Get
    End Property

    Friend ReadOnly Property NudoDestino As Integer
        Get
            Return If(cmbDestino.Enabled AndAlso cmbDestino.SelectedItem IsNot Nothing, CType(cmbDestino.SelectedItem, Opcion).Codigo, 0)
        End Get
    End Property

    ''' <summary>Si el tipo une un elemento de origen.</summary>
    Friend Shared Function TieneOrigen(ByVal Tipo As Integer) As Boolean
        Return Tipo = 40 OrElse (Tipo >= 50 AndAlso Tipo <= 80)
    End Function

    ''' <summary>Si el tipo une un elemento de destino.</summary>
    Friend Shared Function TieneDestino(ByVal Tipo As Integer) As Boolean
        Return Tipo = 20 OrElse Tipo = 25 OrElse (Tipo >= 40 AndAlso Tipo <= 80) OrElse Tipo = 90
    End Function

    Private Sub cmbTipo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTipo.SelectedIndexChanged
        cmbOrigen.Enabled = TieneOrigen(Tipo)
        cmbDestino.Enabled = TieneDestino(Tipo)
    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        If Tipo = 0 Then Exit Sub
        ' Un elemento que une otros necesita sus dos extremos (o el único que tenga).
        If (cmbOrigen.Enabled AndAlso NudoOrigen = 0) OrElse (cmbDestino.Enabled AndAlso NudoDestino = 0) Then
            MessageBox.Show(Me, "Elija los elementos que une.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

End Class
