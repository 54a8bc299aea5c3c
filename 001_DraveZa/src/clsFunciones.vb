Friend Class clsFunciones
    Dim miNDec As Integer = 2
    ''' <summary>
    ''' Declared without a type, so it is Object and its calls are late-bound; that is why the
    ''' lowercase loadXML and load resolve.
    ''' </summary>
    Private mXMLDoc = New System.Xml.XmlDocument
#Region " Control de Errores de Ejecución "

    Friend Function msg(ByVal iCod As Integer) As String
        ' Toma el mensaje correspondiente a iCod de DALVOLOR001.TXT 
        ' Por ahora utilizo el mensaje de la DLL
        Dim lsMsg As String

        Try
            Using sr As New System.IO.StreamReader(My.Application.Info.DirectoryPath & "\dalvolor001.txt")
                Dim laMsg() As String
                Do
                    lsMsg = sr.ReadLine
                    ' The message is the text between the first and second double quotes, e.g. 12
                    ' "Sin datos" gives Sin datos.
                    laMsg = lsMsg.Split(CChar(""""))
                    If Val(lsMsg) = iCod Then
                        Return laMsg(1)
                    End If
                Loop
            End Using

        Catch ex As Exception

        End Try

        ' Any exception ends up here, including a missing file or end of file, where ReadLine
        ' returns Nothing.
        Return msgdeFuente(iCod)

    End Function

    Friend Sub ecoMensajes()
        ' Teniendo todos
        ' Son: 0 al 1999, 6000 al 9999, xxxx al 32767
        Try
            Using sw As New System.IO.StreamWriter(My.Application.Info.DirectoryPath & "\copia.txt")
                Dim iCod As Integer
                Dim lsMsg As String
                ' Each code reopens the text file through msg.
                For iCod = 0 To 10000
                    lsMsg = msg(iCod)
                    If lsMsg <> "" Then
                        ' Writes the same code "message" layout that msg parses.
                        sw.WriteLine(iCod & " """ & lsMsg & """")
                    End If
                Next
                sw.Close()
            End Using
        Catch ex As Exception

        End Try
    End Sub

    Private Function msgdeFuente(ByVal iCod As Integer) As String
        ' Toma el mensaje correspondiente a iCod de mis recursos
        Select Case iCod
            Case 4001
                Return My.Resources.Err4001
            Case 4002
                Return My.Resources.Err4002
            Case 4003
                Return My.Resources.Err4003
            Case 4004
                Return My.Resources.Err4004
            Case 4005
                Return My.Resources.Err4005
        End Select

        Return ""

    End Function

    Friend Function RevisaDato(aDato As Object, Optional ByVal pruebaMenos1 As Boolean = True)
        ' Revisa que aDato sea correcto para SQL Server
        '  pasa el contenido de aDato a lsDato
        '  si es Vacío o es menor que 0 (-1) (si pruebaMenos1 = True)
        '  devuelve 0
        Dim lsDato As String
        lsDato = aDato.ToString
        ' DBNull.Value.ToString is empty, so a database null becomes 0.
        If lsDato = "" Then
            Return 0
        ElseIf lsDato = "-1" And pruebaMenos1 Then
            Return 0
        End If
        Return lsDato
    End Function

    Friend Function Formato(ByVal valor As Double, Optional ByVal nDec As Integer = 0) As String
        ' Devuelve un valor con el formato que indica ndec
        ' si ndec > 0 Usa ese formato
        ' si ndec < 0 Usa ese formato y asigna miNDec = -ndec
        '  ndec = 0    Usa el formato actual de miNDec
        '              Inicialmente miNDec = 2

        Dim lsFormato() As String = {"0.", "0.0", "0.00", "0.000", "0.0000", "0.00000", "0.000000"}

        ' A negative nDec also changes the default for later calls. Formato(3.14159, -3) gives
        ' 3.142, and then Formato(x) uses 3 decimals.
        If nDec < 0 Then
            miNDec = -nDec
        End If
        If nDec <= 0 Then
            nDec = miNDec
        End If
        ' The effective nDec must be 0 to 6, the indices of lsFormato.
        Return Format(valor, lsFormato(nDec))
    End Function

#End Region

#Region " Leer archivos XML "

    Friend Function LeeXML(ByVal lsComando As String) As Boolean
        'Devuelve True si hubo error procesando el comando
        Try
            mXMLDoc.loadXML(lsComando)

            ' Returns False on success, the opposite of leeArchivoXML.
            Return False

        Catch ex As Exception

            Return True

        End Try

    End Function

    Friend Function leeArchivoXML(ByVal lsArchivo As String, Optional ByVal sinEtiquetaGlobal As Boolean = False) As Boolean
        Try
            If (sinEtiquetaGlobal) Then
                ' The added root lets a file with several top-level elements load as one document.
                mXMLDoc.loadXML("<eGraf>" & My.Computer.FileSystem.ReadAllText(lsArchivo) & "</eGraf>")   'Si el archivo no tiene una sola etiqueta se le pone.
            Else
                mXMLDoc.load(lsArchivo)
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return False
        End Try

        Return True

    End Function

    Public Function DameValor(ByRef lsNode As String, Optional ByVal iNodo As Integer = 0) As String
        'Devuelve Nothing si hubo error
        Try
            ' An absent tag or an out-of-range iNodo also returns Nothing. InnerXml keeps the
            ' child markup.
            Return CType(mXMLDoc.getElementsByTagName(lsNode), System.Xml.XmlNodeList)(iNodo).InnerXml
        Catch ex As Exception
            Return Nothing
        End Try

    End Function


#End Region

End Class
