''' <summary>
''' Dialog for editing a node's name, reached two ways. Setting Elemento copies the row's NomElem
''' into the text box, and reading it writes the edited text back into that row before returning it.
''' Setting fc instead binds the text box to the node's Nombre property. Accept closes with OK.
''' </summary>
Public Class Nudo
    Private m_elem As AQTData.AQTDataSet.TAuxEscElemRow
    Private _Nudo As AquaTool.Elementos.Nudo

    Public Property Elemento() As AQTData.AQTDataSet.TAuxEscElemRow
        Get
            m_elem.NomElem = txtNombre.Text
            Return m_elem
        End Get
        Set(ByVal value As AQTData.AQTDataSet.TAuxEscElemRow)
            m_elem = value
            txtNombre.Text = m_elem.NomElem
        End Set
    End Property
    Public Property fc() As AquaTool.Elementos.Nudo
        Get
            Return _Nudo
        End Get
        Set(ByVal Value As AquaTool.Elementos.Nudo)
            _Nudo = Value
            txtNombre.DataBindings.Clear()
            txtNombre.DataBindings.Add("text", _Nudo, "Nombre")
        End Set
    End Property

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
