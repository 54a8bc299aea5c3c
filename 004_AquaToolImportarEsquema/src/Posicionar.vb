''' <summary>
''' Dialog that shows an initial rectangle and an import rectangle, both set by the caller
''' beforehand. Loading fills the text boxes from them, and accepting copies the edited position
''' back into rcImportar.
''' </summary>
Public Class Posicionar
    Public rcInicial As New RectangleF
    Public rcImportar As New RectangleF

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Only X and Y are written back, so width, height and rcInicial stay unchanged. The text
        ' is converted to a number implicitly, so non-numeric input raises a conversion error.
        rcImportar.X = txtImpX.Text
        rcImportar.Y = txtImpY.Text
    End Sub

    Private Sub Posicionar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtImpX.DataBindings.Clear()
        txtImpX.DataBindings.Add("Text", rcImportar.Location, "X")
        txtImpY.DataBindings.Clear()
        txtImpY.DataBindings.Add("Text", rcImportar.Location, "Y")
        txtImpHeight.Text = rcImportar.Height
        txtImpWitdh.Text = rcImportar.Width

        txtIniHeight.Text = rcInicial.Height
        txtIniWidth.Text = rcInicial.Width
        txtIniX.Text = rcInicial.X
        txtIniY.Text = rcInicial.Y
        txtDeltaL.Text = "1,0"


    End Sub
End Class
