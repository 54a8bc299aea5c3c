''' <summary>
''' Control de usuario vacío que coloca Form1, el formulario de pruebas; no declara miembros.
''' </summary>
Public Class UserControl1

End Class
