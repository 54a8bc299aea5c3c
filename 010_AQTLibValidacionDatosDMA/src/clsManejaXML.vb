Imports System.IO
Imports System.Xml

''' <summary>
''' Reads model settings from an XML file loaded once in the constructor, and contribution data
''' from text files.
''' </summary>
Friend Class clsManejaXML

   Dim mxD As New XmlDocument
   Dim bCargado As Boolean = False

   Friend Sub New(ByVal afile As String)
      Try
         ' With no resolver, external DTDs and entities referenced by the file are not fetched.
         mxD.XmlResolver = Nothing
         mxD.Load(afile)
         bCargado = True
      Catch e As Exception
         ' A file that fails to load leaves an empty document. Later lookups find no elements
         ' and report failure.
         bCargado = False
      End Try
   End Sub

   Friend Function FechasSimges(ByRef aNANY As Integer, ByRef aNANI As Integer) As Boolean
      Dim b As Boolean = False
      If bCargado Then
         Try
            ' Only the first NANY and NANI elements count, converted to Integer. If NANI is
            ' missing or not numeric, aNANY is already overwritten although the function
            ' returns False.
            aNANY = mxD.GetElementsByTagName("NANY").Item(0).InnerText
            aNANI = mxD.GetElementsByTagName("NANI").Item(0).InnerText
            b = True
         Catch ex As Exception
         End Try
      End If
      Return b
   End Function

   Friend Function NombresApo(ByRef aNoms() As String) As Boolean
      Try  
         Dim L As String = mxD.GetElementsByTagName("NOMAPI").Item(0).InnerText
         Dim N As Integer = mxD.GetElementsByTagName("NAPINT").Item(0).InnerText
         'relleno con basura
         aNoms = L.Split(""""c)
         For i As Integer = 0 To N - 1
            aNoms(i) = aNoms(2 * i + 1)
         Next
         ReDim Preserve aNoms(N - 1)
         Return True
      Catch ex As Exception
         ' Also returned when NOMAPI holds fewer than NAPINT names. aNoms may then already hold
         ' the split text.
         Return False
      End Try
   End Function

   ''' <summary>
   ''' En Nombres de aportación gescal se pasan los "".
   ''' </summary>
   ''' <param name="aNumAnyos"></param>
   ''' <returns>Colección: OK(=True), NumAport, NumCont, AnyoIni, NomAport</returns> 
   Friend Function lecturaDeAportacionesGescal(ByVal MiDireccionGescal As String, ByVal aNumAnyos As Integer) As Collection
      Dim asLinea As String
      Dim aasEle() As String
      Dim iContador, iComponente As Integer
      Dim c As New Collection

      Try
         Using objReader As New StreamReader(MiDireccionGescal)
            ' Three header lines, then a line with NumAport and NumCont in that order. SigValor
            ' consumes each value from asLinea, and both are stored as strings.
            objReader.ReadLine()
            objReader.ReadLine()
            objReader.ReadLine()
            asLinea = objReader.ReadLine()
            c.Add(SigValor(asLinea), "NumAport")
            c.Add(SigValor(asLinea), "NumCont")
            'Salto a la información de la aportación
            For iContador = 0 To c("NumCont") - 1
               ' Each contribution block is 12*aNumAnyos + 2 lines: one skipped line, the name
               ' line, the start-year line and 12*aNumAnyos - 1 more. With aNumAnyos = 10 a
               ' block is 122 lines.
               objReader.ReadLine()
               asLinea = objReader.ReadLine()
               If iContador = 0 Then 'solo de la primera
                  'NomAport
                  aasEle = asLinea.Split(""""c)
                  For iComponente = 0 To c("NumAport") - 1
                     ' The first two quoted fields are skipped, so names start at index 5. With
                     ' NumAport = 2 they come from aasEle(5) and aasEle(7).
                     aasEle(iComponente) = aasEle(iComponente * 2 + 5)
                  Next
                  ReDim Preserve aasEle(c("NumAport") - 1)
                  c.Add(aasEle, "NomAport")
                  'AnyoIni
                  asLinea = objReader.ReadLine()
                  c.Add(SigValor(asLinea), "AnyoIni")
               Else
                  objReader.ReadLine()
               End If
               'Salto un año.
               For iComponente = 1 To aNumAnyos * 12 - 1
                  objReader.ReadLine()
               Next
            Next
            objReader.Close()
            c.Add(True, "OK")
         End Using
      Catch e As Exception
         ' Only OK = True makes the other keys usable; on failure some of them may be missing.
         c.Add(False, "OK")
      End Try
      Return c
   End Function

   ''' <summary>
   ''' Returns the next value of aStr and cuts it, with anything before it, from aStr (ByRef).
   ''' For "12 5" it returns 12 and leaves " 5". The next call returns 5 but leaves "5" in place,
   ''' since a value ending the string is never cut.
   ''' </summary>
   Private Function SigValor(ByRef aStr As String) As String
      Dim indice As Integer = 1
      Dim caracter As Char
      Dim miValor As String = ""
      Dim entreComillas As Boolean = False

      aStr = aStr.Trim
      'Puede haber comillas al inicio del valor y hasta el final del mismo.
      caracter = Mid(aStr, indice, 1)
      If caracter = """"c Then entreComillas = True

      For indice = 1 To aStr.Length
         caracter = Mid(aStr, indice, 1)
         'Si está entre comillas tengo que parar con la comilla de cierre; si no,
         'con un separador.
         If (Not entreComillas And (caracter = " " Or caracter = ";" Or caracter = ControlChars.Tab Or caracter = vbCr Or caracter = vbLf Or caracter = vbCrLf)) Or _
            (entreComillas And caracter = """"c) Then
            'Cortamos el valor solo si llevamos algo
            If Len(miValor) > 0 Then
               If entreComillas Then indice = indice + 1 'Saltamos la comilla de cierre
               aStr = Mid(aStr, indice) 'Truncamos lo leído
               Return miValor
            Else
               ' Delimiters met before any character of the value are skipped, so leading ";"
               ' or spaces are ignored.
               Continue For
            End If
         End If
         miValor = miValor + caracter
      Next indice

      Return miValor
   End Function

End Class
