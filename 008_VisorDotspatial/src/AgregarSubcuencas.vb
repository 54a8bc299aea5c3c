''' <summary>
''' Elegir la aportación a la que vierten las subcuencas que se van a crear desde la capa SIG.
''' </summary>
Public Class AgregarSubcuencas

    Private _aportaciones As AQTData.AQTDataSet.TAuxEscElemDataTable
    Private _codAportacion As Integer = -1

    ''' <summary>
    ''' Aportaciones del escenario entre las que se elige (se asigna antes de mostrar el diálogo).
    ''' </summary>
    Public Property Aportaciones() As AQTData.AQTDataSet.TAuxEscElemDataTable
        Get
            Return _aportaciones
        End Get
        Set(ByVal value As AQTData.AQTDataSet.TAuxEscElemDataTable)
            _aportaciones = value
        End Set
    End Property

    ''' <summary>
    ''' Código de la aportación elegida, o -1 si no se ha aceptado.
    ''' </summary>
    Public ReadOnly Property CodAportacion() As Integer
        Get
            Return _codAportacion
        End Get
    End Property

    Private Sub AgregarSubcuencas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cmbAportacion.DisplayMember = "NomElem"
        cmbAportacion.ValueMember = "CodElemento"
        cmbAportacion.DataSource = _aportaciones
    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        If cmbAportacion.SelectedValue Is Nothing Then
            MsgBox("Seleccione la aportación a la que vierten las subcuencas.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        _codAportacion = CInt(cmbAportacion.SelectedValue)
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
