''' <summary>
''' Dialog that edits a GISCoordenadasRow's offsets (SumaX, SumaY) and scales (multX, multY) through
''' four text boxes. The caller must assign GisCoor before showing it, because Load fills the boxes
''' from that row. OK checks the inputs, writes them into the row and closes with DialogResult.OK,
''' while Cancel closes without writing. Reading GisCoor copies the current text into the row
''' whichever button closed the form.
''' </summary>
Public Class Reproyectar

    Private _GisCoor As AQTData.AQTDataSet.GISCoordenadasRow
    Public Property GisCoor() As AQTData.AQTDataSet.GISCoordenadasRow
        Get
            ' Reading the property copies the text boxes back into the row. Text in the current
            ' culture's number format is read as such; otherwise Val takes only the
            ' leading numeric part and gives 0 when the text starts with none.
            _GisCoor.SumaX = ToSng(txtSumaX.Text)
            _GisCoor.SumaY = ToSng(txtSumaY.Text)
            _GisCoor.multX = ToSng(txtPorX.Text)
            _GisCoor.multY = ToSng(txtPorY.Text)

            Return _GisCoor
        End Get
        Set(value As AQTData.AQTDataSet.GISCoordenadasRow)
            _GisCoor = value
        End Set
    End Property

    ''' <summary>
    ''' Also used to check the scales: empty text gives Val("") = 0, which fails the positive-scale
    ''' test.
    ''' </summary>
    Private Function ToSng(ByVal s As String) As Single
        Dim v As Single
        If Single.TryParse(s, v) Then Return v
        Return Val(s)
    End Function


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Setting DialogResult back to None keeps the modal dialog open, so the user can correct
        ' the field.
        If txtSumaX.Text = "" Or Not IsNumeric(txtSumaX.Text) Then
            MsgBox(My.Resources.reproy1, vbExclamation)
            Me.DialogResult = Nothing
            Exit Sub
        End If
        If txtSumaY.Text = "" Or Not IsNumeric(txtSumaY.Text) Then
            MsgBox(My.Resources.reproy2, vbExclamation)
            Me.DialogResult = Nothing
            Exit Sub
        End If
        ' Or evaluates every operand, so ToSng runs even on empty text; it returns 0 for that,
        ' never throws. Scales of zero or less are rejected.
        If txtPorX.Text = "" Or Not IsNumeric(txtPorX.Text) Or ToSng(txtPorX.Text) <= 0 Then
            MsgBox(My.Resources.reproy3, vbExclamation)
            Me.DialogResult = Nothing
            Exit Sub
        End If
        If txtPorY.Text = "" Or Not IsNumeric(txtPorY.Text) Or ToSng(txtPorY.Text) <= 0 Then
            MsgBox(My.Resources.reproy4, vbExclamation)
            Me.DialogResult = Nothing
            Exit Sub
        End If

        ' CSng reads the text in the current culture, just as IsNumeric did when it accepted it.
        _GisCoor.SumaX = CSng(txtSumaX.Text)
        _GisCoor.SumaY = CSng(txtSumaY.Text)
        _GisCoor.multX = CSng(txtPorX.Text)
        _GisCoor.multY = CSng(txtPorY.Text)

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Any exception, such as a GisCoor that was never assigned, is ignored and the boxes keep
    ''' their designer text.
    ''' </summary>
    Private Sub Reproyectar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            txtSumaX.Text = _GisCoor.SumaX
            txtSumaY.Text = _GisCoor.SumaY
            txtPorX.Text = _GisCoor.multX
            txtPorY.Text = _GisCoor.multY
        Catch ex As Exception

        End Try

    End Sub
End Class
