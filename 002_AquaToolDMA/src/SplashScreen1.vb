''' <summary>
''' Ventana "Acerca de" (Ayuda › Acerca de): título, versión, descripción y derechos del programa,
''' leídos de los datos del ensamblado.
''' </summary>
Public NotInheritable Class SplashScreen1

    Private Sub SplashScreen1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If My.Application.Info.Title <> "" Then
            ApplicationTitle.Text = My.Application.Info.Title
        Else
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        ' La versión sale como la comprueba la base de datos: mayor y menor (6.40).
        Version.Text = String.Format("Versión {0}.{1:00}", My.Application.Info.Version.Major, My.Application.Info.Version.Minor)
        Descripcion.Text = My.Application.Info.Description
        Copyright.Text = My.Application.Info.Copyright
    End Sub

End Class
