Imports System.IO

Module GlobalGescal

    Friend ModNitrogeno As Boolean
    Friend ModFito As Boolean
    Friend ModTemp As Boolean
    Friend ModOD As Boolean
    Friend pNumContArbi As Integer
    Friend Escenario As Integer
    Friend msPathEsc As String
    Friend wr As StreamWriter
    Friend mNVERSIBD, mNVERSIGESCAL As Single ' Números de Versión de las BD del Simulador, versión de Gescal para editar 

    Friend OriginalCulture As String = My.Application.Culture.Name

    Friend Function cCom(ByVal cadena As String) As String
        Return Chr(34) & cadena.Trim & Chr(34)
    End Function

    ' Devuelve el valor mínimo de un variable de hasta 6
    Friend Function Min(ByVal r1 As Single, ByVal r2 As Single, Optional ByVal r3 As Single = Single.MaxValue,
            Optional ByVal r4 As Single = Single.MaxValue, Optional ByVal r5 As Single = Single.MaxValue,
            Optional ByVal r6 As Single = Single.MaxValue) As Single

        Min = IIf(r1 < r2, r1, r2)
        If r3 < Min Then Min = r3
        If r4 < Min Then Min = r4
        If r5 < Min Then Min = r5
        If r6 < Min Then Min = r6

    End Function
    ' Devuelve el valor mínimo de un variable de hasta 6
    Friend Function Min(ByVal r1 As Integer, ByVal r2 As Integer, Optional ByVal r3 As Integer = Integer.MaxValue,
            Optional ByVal r4 As Integer = Integer.MaxValue, Optional ByVal r5 As Integer = Integer.MaxValue,
            Optional ByVal r6 As Integer = Integer.MaxValue) As Integer

        Min = IIf(r1 < r2, r1, r2)
        If r3 < Min Then Min = r3
        If r4 < Min Then Min = r4
        If r5 < Min Then Min = r5
        If r6 < Min Then Min = r6

    End Function

End Module
