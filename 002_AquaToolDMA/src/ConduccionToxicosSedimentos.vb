''' <summary>
''' Shows the sediment fields of one suspended-solids row in six text boxes. The constructor adds
''' the text bindings only when the license manager reports runtime use, so the designer never binds
''' to the data. The bindings use formatting, so values are converted between column types and text.
''' Setting SolidosSuspendidos makes the row the binding source's data source, and all six bound
''' boxes follow it. In design mode the setter ignores the value and the getter returns Nothing.
''' </summary>
Public Class ConduccionToxicosSedimentos

    Public Sub New()
        Call InitializeComponent()
        If System.ComponentModel.LicenseManager.UsageMode = System.ComponentModel.LicenseUsageMode.Runtime Then
            Call Me.TxVlcSedimTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MCTX_SolidosSuspBindingSource, "TxVlcSedim", True))
            Call Me.TxVlcResuspTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MCTX_SolidosSuspBindingSource, "TxVlcResusp", True))
            Call Me.TxVlcCompacTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MCTX_SolidosSuspBindingSource, "TxVlcCompac", True))
            Call Me.TXDensSedimTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MCTX_SolidosSuspBindingSource, "TXDensSedim", True))
            Call Me.TxPorosSedimTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MCTX_SolidosSuspBindingSource, "TxPorosSedim", True))
            Call Me.TxAltSedimTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MCTX_SolidosSuspBindingSource, "TxAltSedim", True))
        End If
    End Sub

#Region " Miembros de datos"
    Public Property SolidosSuspendidos() As AQTData.AQTDataSet.MCTX_SolidosSuspRow
        Get
            If Me.DesignMode Then
                Return Nothing
            Else
                Return CType(Me.MCTX_SolidosSuspBindingSource.DataSource, AQTData.AQTDataSet.MCTX_SolidosSuspRow)
            End If
        End Get
        Set(ByVal value As AQTData.AQTDataSet.MCTX_SolidosSuspRow)
            If Me.DesignMode Then Return
            Me.MCTX_SolidosSuspBindingSource.DataSource = value
        End Set
    End Property

#End Region

End Class
