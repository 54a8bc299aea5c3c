Imports System.Windows
Public Class EditorMensualMedio


    Private mMensualMedio() As MensualMedio
    Property MensualMedio() As MensualMedio()
        Get
            Return mMensualMedio
        End Get
        Set(ByVal value As MensualMedio())
            ' The getter hands back this same array reference, so a caller reads the array the
            ' grid is currently bound to rather than a copy.
            mMensualMedio = value
            Me.DataGridView1.DataSource = mMensualMedio
            ' Must follow the DataSource assignment, because binding generates the columns;
            ' assigning Nothing leaves no column 0 to lock.
            Me.DataGridView1.Columns(0).ReadOnly = True
        End Set
    End Property

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' A caller that opened this form with ShowDialog gets OK here and Cancel from the other
        ' button, so it can tell whether the user accepted or dismissed the edits.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
