''' <summary>
''' Dialog that binds a GeometriaEmbalse array to DataGridView1 when the property is set, and closes
''' with DialogResult OK or Cancel.
''' </summary>
Public Class EditorGeometriaEmbalse

    Public Property GeometriaEmbalse() As GeometriaEmbalse()
        Get
            Return mGeometriaEmbalse
        End Get
        Set(ByVal Value As GeometriaEmbalse())
            mGeometriaEmbalse = Value
            ' The grid is bound only here, so it stays empty until the property is assigned.
            Me.DataGridView1.DataSource = mGeometriaEmbalse
            ' With Modelo.Optiges true, the grid must have a column named Cota, since it is looked
            ' up by name and then hidden.
            If Modelo.Optiges Then
                Me.DataGridView1.Columns("Cota").Visible = False
            End If
        End Set
    End Property
    Private mGeometriaEmbalse() As GeometriaEmbalse

    ''' <summary>
    ''' OK_Button has no designer DialogResult, unlike Cancel_Button, so it is set here.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' ShowDialog then returns Cancel.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

End Class
