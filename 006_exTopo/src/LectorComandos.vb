''' <summary>
''' Lee comandos en formato xml.
''' </summary>
Friend Class LectorComandos
    Private mXMLDoc
    Public Sub New()
        mXMLDoc = New Xml.XmlDocument
        ' External DTDs and entities are not fetched while loading.
        mXMLDoc.XmlResolver = Nothing
    End Sub
    ''' <summary>
    ''' Lee un documento xml
    ''' </summary>
    ''' <param name="lsComando">String que contiene la ruta a un documento xml</param>
    ''' <returns>boolean, true si se ha leido con exito</returns>
    Public Function Lee(ByVal lsComando As String) As Boolean
        Dim lbValor As Boolean
        Try
            ' The string is tried first as a path or URI. If that fails, it is parsed below as raw
            ' XML text.
            mXMLDoc.load(lsComando)
            lbValor = True
        Catch error1 As Exception
            Try
                mXMLDoc.loadXML(lsComando)
                lbValor = True
            Catch ex As Exception
                lbValor = False
            End Try
        End Try
        Return lbValor
    End Function
    ''' <summary>
    ''' Busca una determinada etiqueta en el documento xml y retorna su InnerXml
    ''' </summary>
    ''' <param name="lsNode">Etiqueta a buscar</param>
    ''' <returns>String, el InnerXml o "False"</returns>
    Public Function DameValor(ByRef lsNode As String, Optional ByVal indice As Integer = 0) As String
        Try
            Dim loLista As Xml.XmlNodeList = mXMLDoc.getElementsByTagName(lsNode)
            If loLista.Count = 0 Then
                Return "False"
            End If
            ' This returns the element's markup, not just its text. An index out of range throws
            ' and is caught, so it returns "False" like a missing tag.
            Return loLista(indice).InnerXml
        Catch ex As Exception
            Return "False"
        End Try

    End Function
    ''' <summary>
    ''' Cuantos elementos hay en el documento xml
    ''' </summary>
    ''' <param name="etiqueta">Etiqueta a contar</param>
    ''' <returns>int, número de elementos</returns>
    Public Function DimeCuantos(ByVal etiqueta As String) As Integer
        Try
            Dim loLista As Xml.XmlNodeList = mXMLDoc.getElementsByTagName(etiqueta)
            Return loLista.Count
        Catch ex As Exception
            ' This returns 0 on any error, the same as an absent tag.
            Return 0
        End Try
    End Function
End Class
