''' <summary>
''' Fills the AcuifMatrizdePaso table when the form loads and sends edits back to the database on
''' save.
''' </summary>
Public Class Form2
    Private Sub AcuifMatrizdePasoBindingNavigatorSaveItem_Click(sender As Object, e As EventArgs) Handles AcuifMatrizdePasoBindingNavigatorSaveItem.Click
        ' Validating and ending the edit first commits pending changes so Update sees them.
        Me.Validate()
        Me.AcuifMatrizdePasoBindingSource.EndEdit()
        Me.AcuifMatrizdePasoTableAdapter.Update(Me.AQTDataSet.AcuifMatrizdePaso)

    End Sub

    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.AcuifMatrizdePasoTableAdapter.Fill(Me.AQTDataSet.AcuifMatrizdePaso)

    End Sub
End Class
