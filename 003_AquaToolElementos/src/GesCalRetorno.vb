''' <summary>
''' Holds a GesCalRetornoDatos object and, on assignment, binds its MCDepuracion and Toxicos lists
''' to two grids through their binding sources.
''' </summary>
Public Class GesCalRetorno

    Public Property Valores() As Retorno.GesCalRetornoDatos
        Get
            Return _Valores
        End Get
        Set(ByVal value As Retorno.GesCalRetornoDatos)
            _Valores = value
            ' Columns are not generated from the bound data, so the grid keeps only the columns it
            ' already has.
            dwMCDepuracion.AutoGenerateColumns = False
            Me.MCDepuracionBindingSource.DataSource = _Valores.MCDepuracion
            dwToxicos.AutoGenerateColumns = False
            Me.MCTXConcentracionesBindingSource.DataSource = _Valores.Toxicos
        End Set
    End Property

    Private _Valores As Retorno.GesCalRetornoDatos
End Class
