' A designer-hosted control shows one toxics row: the Toxicos property stores that row as the
' binding source's data source, so the controls bound to that source read and write it.
Imports System.ComponentModel

Public Class ConduccionToxicosResto
    Sub New()

        ' Llamada necesaria para el Diseñador.
        InitializeComponent()

    End Sub

#Region " Miembros de datos"
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
   Public Property Toxicos() As AQTData.AQTDataSet.MCTX_ToxicosRow
        Get
            ' At design time there is no row to show, so the getter returns Nothing instead of
            ' casting the binding source's data source.
            If Me.DesignMode Then
                Return Nothing
            Else
                Return CType(MCTX_ToxicosBindingSource.DataSource, AQTData.AQTDataSet.MCTX_ToxicosRow)
            End If
        End Get
        Set(ByVal value As AQTData.AQTDataSet.MCTX_ToxicosRow)
            MCTX_ToxicosBindingSource.DataSource = value
        End Set
    End Property
#End Region

End Class
