''' <summary>
''' Datos de la licencia del usuario (Ayuda › Licencia, y al arrancar sin licencia válida): nombre,
''' NIF, correo y código, y en ex el estado de la licencia y los límites de uso. La ventana no hace
''' ninguna clave: sólo acepta unos datos que DraveZa.Licencia reconoce en el archivo de licencias
''' instalado; si no, los rechaza y sigue abierta.
''' </summary>
Public Class Licencia

    Public Property Nombre As String
        Get
            Return txtNombre.Text.Trim
        End Get
        Set(value As String)
            txtNombre.Text = value
        End Set
    End Property

    Public Property Nif As String
        Get
            Return txtNif.Text.Trim
        End Get
        Set(value As String)
            txtNif.Text = value
        End Set
    End Property

    Public Property Email As String
        Get
            Return txtEmail.Text.Trim
        End Get
        Set(value As String)
            txtEmail.Text = value
        End Set
    End Property

    Public Property Codigo As String
        Get
            Return txtCodigo.Text.Trim
        End Get
        Set(value As String)
            txtCodigo.Text = value
        End Set
    End Property

    ''' <summary>Estado de la licencia y límites de uso que se muestran debajo de los datos.</summary>
    Public Property ex As String
        Get
            Return txtInfo.Text
        End Get
        Set(value As String)
            txtInfo.Text = If(value, "").Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf)
        End Set
    End Property

    ''' <summary>
    ''' Comprueba los datos con DraveZa.Licencia (en todos sus módulos). Sin archivo de licencias o con
    ''' datos que no están en él, la licencia no es válida.
    ''' </summary>
    Public Function DatosValidos() As Boolean
        If Nombre = "" OrElse Nif = "" OrElse Email = "" OrElse Codigo = "" Then Return False
        Try
            Dim lic As New DraveZa.Licencia
            Return lic.Ver(Nombre, Nif, Email, Codigo)
        Catch err As Exception
            Return False
        End Try
    End Function

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If Not DatosValidos() Then
            MsgBox(My.Resources.msgLicenciaNoEncontrada, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
