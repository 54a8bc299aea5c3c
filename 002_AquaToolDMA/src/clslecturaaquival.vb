Public Class clsLecturaAquival

    ''' <summary>
    ''' On success this returns True. An invalid structure code replaces aErrs with one message,
    ''' while any exception appends a line-numbered message to the existing text and returns False.
    ''' </summary>
    Public Function CargaArchivo(ByVal aBD As String, ByVal aEsc As Integer, ByVal aCodAcu As Integer, ByVal aFich As String, ByRef aErrs As String) As Boolean
        Dim NMallas As Integer
        Dim Estructura As Integer
        Dim i As Integer
        Dim Fila As Integer = 0

        Try
            Using sr As New IO.StreamReader(aFich)

                NMallas = sr.ReadLine
                Estructura = sr.ReadLine
                If (Estructura <> 1 And Estructura <> 101) Then
                    aErrs = My.Resources.msgTipoAcuifErroneo
                    Return False
                End If

                Fila = 3

                Dim Linea As String = sr.ReadLine
                ' Each SigValor call consumes one token from Linea. For example, "10 20 5" gives
                ' HMallas 10, VMallas 20 and NMallas2 5, and a missing token yields "", which Val
                ' turns into 0.
                Dim HMallas As Integer = CInt(Val(SigValor(Linea)))
                Dim VMallas As Integer = CInt(Val(SigValor(Linea)))
                Dim NMallas2 As Integer = CInt(Val(SigValor(Linea)))

                Fila = Fila + 1

                Linea = sr.ReadLine
                Dim X0 As Integer = CInt(Val(SigValor(Linea)))
                Dim Y0 As Integer = CInt(Val(SigValor(Linea)))

                For i = 0 To VMallas - 1
                Next

                For i = 0 To NMallas2 - 1
                Next

            End Using

            Return True
        Catch ex As Exception
            aErrs = aErrs & vbCrLf & String.Format(My.Resources.msgErrorLecturaAcuif, Fila)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Fills Vector in index order and reads a new line whenever the current one runs out of
    ''' tokens. lnL goes up once per line read, so the caller's line counter stays in step.
    ''' </summary>
    Private Function LeeVector(ByVal aDim As Integer, ByRef lnL As Integer, ByVal sw As IO.StreamReader) As Double()
        Dim i As Integer = 0
        Dim s As String
        Dim v As String
        Dim Vector(aDim - 1) As Double

        Do
            lnL = lnL + 1
            s = sw.ReadLine
            v = SigValor(s)
            ' A blank line or one with only delimiters yields "" at once, so it adds no value and
            ' the outer loop reads the next line.
            Do While v <> ""
                Vector(i) = Val(v)
                If i = aDim - 1 Then
                    Exit Do
                Else
                    i = i + 1
                    v = SigValor(s)
                End If
            Loop
        Loop While i < aDim

        Return Vector
    End Function

    ''' <summary>
    ''' Returns the next token delimited by space, semicolon or tab, skipping leading delimiters,
    ''' and cuts aStr so it starts at the delimiter after that token. For example, "12 34;5" returns
    ''' "12" and leaves " 34;5". If the token runs to the end of the string, aStr is left empty.
    ''' </summary>
    Private Function SigValor(ByRef aStr As String) As String
        Dim ch As Char
        Dim s As String = ""

        For j As Integer = 1 To aStr.Length
            ch = Mid(aStr, j, 1)
            If ch = " " Or ch = ";" Or ch = ControlChars.Tab Then
                If Len(s) > 0 Then
                    aStr = Mid(aStr, j)
                    Return s
                End If
            Else
                s = s & ch
            End If
        Next

        ' Returning "" once no token remains is what LeeVector's inner loop uses as its
        ' end-of-line signal.
        aStr = ""
        Return s
    End Function

End Class
