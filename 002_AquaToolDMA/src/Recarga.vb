' Edits an AquaTool.Elementos.Recarga in a dialog. Assigning fd asks the element's parent to list
' elementary actions for its target aquifer, fills the action combo box with that list and binds
' the element's SimGes data to the form. EsOptiGes only switches the tdSimGes label, and the
' accept button closes with DialogResult OK.
Imports AquaTool.Elementos

Public Class Recarga

    ''' <summary>
    '''  Indica si es para Optimizacion o SimGes
    ''' </summary>
    ''' <remarks></remarks>
    Private _EsOptiGes As Boolean
    Public Property EsOptiGes() As Boolean
        Get
            Return _EsOptiGes
        End Get
        Set(ByVal value As Boolean)
            _EsOptiGes = value
            ' The label is rewritten on each assignment, so it always matches the flag.
            If _EsOptiGes = True Then
                Me.tdSimGes.Text = "OptiGes"
            Else
                Me.tdSimGes.Text = "SimGes"
            End If
        End Set
    End Property

    Private _EsGesCal As Boolean
    Public Property EsGesCal() As Boolean
        Get
            Return _EsGesCal
        End Get
        Set(ByVal value As Boolean)
            _EsGesCal = value
        End Set
    End Property

    Private _Recarga As AquaTool.Elementos.Recarga
    Public Property fd() As AquaTool.Elementos.Recarga
        Get
            Return _Recarga
        End Get
        Set(ByVal value As AquaTool.Elementos.Recarga)
            Me._Recarga = value
            ' Runs before the list is read on the next line. Assigning Nothing fails here with a
            ' NullReferenceException.
            Me._Recarga.Parent.ListarAccionesElementales(Me._Recarga.SimGes.CodAcuifDestino)
            Me.cmbAccionElem.DataSource = Me._Recarga.Parent.ListaAccionesParaAcuifero
            Me.SimGesRecargaBindingSource.DataSource = Me._Recarga.SimGes
        End Set
    End Property

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Lets a ShowDialog caller tell acceptance apart from closing the window.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
