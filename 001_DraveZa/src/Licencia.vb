Imports System.IO
''' <summary>
''' Comprobación de licencia
''' </summary>
''' <remarks></remarks>
Public Class Licencia
    Implements IDisposable
    ''' <summary>
    ''' Key text prefixed to the padded code field. `corrige` uses the combined string both to
    ''' encode the record being looked for and to decode its date field.
    ''' </summary>
    Private Const CLAVE As String = "CLAVE_PLACEHOLDER"
    ''' <summary>
    ''' Licence file name under the all-users application data folder. `encontrar_lic` reads it as
    ''' Unicode text made of consecutive 140-character records.
    ''' </summary>
    Private Const ARCHIVO As String = "aqt.usl"

    ''' <summary>
    ''' Filled by `encontrar_lic` when a record matches: the decoded 8-character date field, which
    ''' `Ver1` reads as month (chars 1-2), day (3-4) and year (5-8).
    ''' </summary>
    Private sFecha As String = ""
    ''' <summary>
    ''' Accumulates one line per checked module (not found, expired or found). Nothing here clears
    ''' it, so repeated `Ver` calls keep appending.
    ''' </summary>
    Private _Info As String = ""
    ''' <summary>
    ''' Padded fields left by the last `Ver1` call, reused by `ecoLicencia` after stripping leading
    ''' zeros.
    ''' </summary>
    Private cif, nombre, modulo, email As String
    ' Revisa la licencia en disco

    Public Property Info() As String
        Get
            Return _Info
        End Get
        Set(ByVal value As String)
            _Info = value
        End Set
    End Property
    ''' <summary>
    ''' Reads a separate "aqt.lic" file whose first four lines are name, id, mail and code, and
    ''' passes them to the five-argument overload. Any failure, such as a missing file or fewer than
    ''' four lines, lands in the Catch and returns False.
    ''' </summary>
    Public Function Ver(Optional ByVal asPrograma As String = "") As Boolean

        Ver = False
        Try
            Dim sFicheroLic As String = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData, "aqt.lic")
            ' Splitting on CR only leaves the LF of each CRLF at the start of the following piece,
            ' which the `Trim(Chr(10))` calls below remove.
            Dim res() As String = My.Computer.FileSystem.ReadAllText(sFicheroLic).Split(Chr(13))
            ' A first line of exactly "DEMO" returns False before any module is checked.
            If res(0) = "DEMO" Then Return False
            Ver = Ver(res(0).Trim(Chr(10)), res(1).Trim(Chr(10)), res(2).Trim(Chr(10)), res(3).Trim(Chr(10)), asPrograma)

        Catch ex As Exception
            Ver = False
        End Try
    End Function
    ''' <summary>
    ''' With no module name, all four listed modules are tried and the result is True if at least
    ''' one passes. Every module is still checked, so `Info` gets a line for each. Unlike the
    ''' one-argument overload, exceptions from reading the licence file propagate to the caller.
    ''' </summary>
    Public Function Ver(ByVal asNombre As String, ByVal asNIF As String, ByVal asMail As String,
                        ByVal asCodigo As String, Optional ByVal asPrograma As String = "") As Boolean

        Ver = False
        If asPrograma = "" Then
            For Each s As String In New String() {"SIMGES", "OPTIGES", "SIMRISK", "GESCAL"}
                If Ver1(asNombre, asNIF, asMail, asCodigo, s) Then Ver = True
            Next
        Else
            ' Siempre comprueba un módulo 
            Ver = Ver1(asNombre, asNIF, asMail, asCodigo, asPrograma)
        End If
    End Function
    ' Plantea el problema pensato que viene el módulo, el asunto es que hubiese licencia del SIMGES pero del OPTIGES no.
    Private Function Ver1(ByVal asNombre As String, ByVal asNIF As String, ByVal asMail As String, ByVal asCodigo As String,
                       ByVal asPrograma As String) As Boolean

        ' Each field is forced to a fixed width, giving 20+50+6+6+50 = 132 characters, the record
        ' length compared in `encontrar_lic`. For example, NIF "B123" becomes sixteen zeros
        ' followed by "B123".
        cif = revisa_y_rellena(asNIF, 20)
        nombre = revisa_y_rellena(asNombre, 50)
        modulo = revisa_y_rellena(asPrograma, 6)
        Dim codigo As String = revisa_y_rellena(asCodigo, 6)
        email = revisa_y_rellena(asMail, 50)
        Dim cad As String = cif & nombre & modulo & codigo & email
        ' The concatenation is encoded with the key plus this code, so the same user data with a
        ' different code produces a different record.
        cad = corrige(CLAVE & codigo, cad, 1)
        ' Besides the match result, `encontrar_lic` sets `sFecha`, which the expiry check below
        ' depends on.
        Ver1 = encontrar_lic(cad, codigo)
        If Not Ver1 Then
            Info &= vbCrLf & asPrograma & ": " & My.Resources.Lic_NoLicencia
        End If
        If Ver1 Then
            ' Compruebo que no esté expirada
            Dim mes As Integer = Val(Mid(sFecha, 1, 2))
            Dim dia As Integer = Val(Mid(sFecha, 3, 2))
            Dim anno As Integer = Val(Mid(sFecha, 5, 4))
            ' Both sides are year*100 plus a two-digit field, and the licence counts as expired
            ' only when `iFecha` is strictly smaller. Example: `sFecha` "06152030" gives mes 6,
            ' dia 15, anno 2030, so `iFecha` is 203015. Today in March 2025 gives `iHoy` 202503,
            ' so the licence is not expired.
            Dim iFecha As Integer = anno * 100 + dia
            Dim hoy As Date = Today
            Dim iHoy As Integer = hoy.Year * 100 + hoy.Month
            If iFecha < iHoy Then
                ' The message shows the decoded date as month/day/year.
                Info &= vbCrLf & asPrograma & ": " & My.Resources.Lic_Expirada & mes & "/" & dia & "/" & anno
                Ver1 = False
            End If
        End If
        If Ver1 Then Info &= vbCrLf & asPrograma & ": " & My.Resources.Lic_Encontrada

    End Function
    ''' <summary>
    ''' Returns exactly `tope` characters. Shorter values are left-padded with "0"; longer ones keep
    ''' only their first `tope` characters. For example, ("ABC", 6) gives "000ABC" and ("ABCDEFGH",
    ''' 6) gives "ABCDEF".
    ''' </summary>
    Private Function revisa_y_rellena(ByVal valor As String, ByVal tope As Integer)

        valor = valor.ToString
        Dim lenvalor, ceros As Integer
        Dim cadena As String = ""

        lenvalor = Len(valor)
        ceros = tope - lenvalor

        If ceros < 0 Then ceros = 0

        For i As Integer = 0 To ceros - 1
            cadena = cadena & "0"
        Next

        ' Positions after the padding take the characters of `valor` in order, starting from its
        ' first character.
        For i As Integer = ceros To tope - 1
            cadena = cadena & Mid(valor, i - ceros + 1, 1)
        Next
        Return cadena
    End Function
    ''' <summary>
    ''' Walks the file in steps of 140 characters. Each record is a 132-character encoded key at
    ''' offset 140*i, followed by an 8-character encoded date at 140*i+132. A missing or unreadable
    ''' file throws from `ReadAllText`.
    ''' </summary>
    Private Function encontrar_lic(ByVal cad As String, Optional ByVal asCodigo As String = "") As Boolean

        encontrar_lic = False
        Dim cad_lic As String ' cadena de licencia
        Dim i As Integer

        Dim scontenido As String
        Dim sArchivo As String = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData, ARCHIVO)
        scontenido = System.IO.File.ReadAllText(sArchivo, System.Text.Encoding.Unicode)
        ' `i` starts at 0. The scan stops at the first match or once the record start reaches the
        ' last character of the content.
        Do While 140 * i < scontenido.Length - 1
            cad_lic = scontenido.Substring(140 * i, 132)
            If cad_lic.Equals(cad) Then
                encontrar_lic = True
                Exit Do
            End If
            i = i + 1
        Loop

        If encontrar_lic Then
            ' Si existe la licencia saco la fecha de caducidad
            If asCodigo <> "" Then sFecha = corrige(CLAVE & asCodigo, scontenido.Substring(140 * i + 132, 8), 2)
        End If

    End Function
    ''' <summary>
    ''' Character-by-character shift. Action 1 adds the key character's code plus 174, subtracting
    ''' 593 when the sum exceeds 767. Action 2 subtracts them, adding 593 back when the result is
    ''' negative. With the same key, Action 2 restores any text character whose code is below 593.
    ''' Any other Action returns "".
    ''' </summary>
    Private Function corrige(ByVal UserKey As String, ByVal Text As String, ByVal Action As Single) As String

        Dim UserKeyArray() As Integer
        Dim ab, k, i, indice As Integer
        Dim TextArray() As String
        Dim Temp As Integer
        Dim TextComplete As String = ""
        'Convierte la Clave en Ascci
        ab = Len(UserKey)
        ReDim UserKeyArray(ab - 1)
        For k = 0 To ab - 1
            i = k + 1
            UserKeyArray(k) = AscW(Mid(UserKey, i, 1))
        Next k
        'Crea un array con la comprobacion
        ReDim TextArray(Len(Text))
        ' `TextArray` is used from index 1, and slot 0 stays empty. The array is declared as
        ' String, so the codes are stored as text and converted back inside the sums below.
        For k = 1 To Len(Text)
            TextArray(k) = AscW(Mid(Text, k, 1))
        Next k
        'segun la acción elegida por el usuario. Encriptar o Desencriptar.
        If Action = 1 Then
            ' Encryption activado
            For k = 1 To Len(Text)
                ' The key index cycles 1, 2, …, ab-1 and then back to 1. For example, a
                ' 4-character key is read at indices 1,2,3,1,2,3,…
                indice = IIf(indice + 1 >= ab, 1, indice + 1)
                ' Example: text code 65 with key code 48 gives 65+48+174 = 287, which is below 767
                ' and so unchanged.
                Temp = CInt(TextArray(k) + UserKeyArray(indice) + 174)
                If Temp > 767 Then
                    ' Example: text code 400 with key code 300 gives 874, which exceeds 767, so
                    ' 874-593 = 281 is written.
                    Temp = Temp - 593
                End If
                TextComplete = TextComplete & ChrW(Temp)
            Next k
        ElseIf Action = 2 Then
            'modo Desencriptar
            For k = 1 To Len(Text)
                indice = IIf(indice + 1 >= ab, 1, indice + 1)
                Temp = CInt(TextArray(k) - UserKeyArray(indice) - 174)
                If Temp < 0 Then
                    ' Reverse of the wrap: 281-300-174 = -193, and -193+593 = 400.
                    Temp = Temp + 593
                End If
                TextComplete = TextComplete & ChrW(Temp)
            Next k
        End If
        corrige = TextComplete
    End Function
    ''' <summary>
    ''' Starts with the evaluation values and switches to the licensed ones only after
    ''' `conlicencia`, which `verLimites` calls. `compruebaExcedeLimites` reads `_limites` directly,
    ''' so it sees evaluation limits until `verLimites` has run on this instance.
    ''' </summary>
    Friend ReadOnly Property Limites As limitesPermitidos
        Get
            Return _limites
        End Get
    End Property
    Private _limites As New limitesPermitidos
    Friend Class limitesPermitidos

        ' Límites permitidos en la versión de evaluación
        Private _embalses = 2
        Private _demandas = 10
        Private _tomasDem = 2
        Private _conducciones1 = 20
        Private _conducciones2 = 10
        Private _conducciones3 = 10
        Private _aportaciones = 10
        Private _centralesh = 5
        Private _recargas = 5
        Private _acuiferos = 3
        Private _autovalores = 250
        ''' <summary>
        ''' Held as Object; the `acciones` property converts it to Integer on return.
        ''' </summary>
        Private _acciones As Object = 40

        ''' <summary>
        ''' Raises the limits in place. Nothing resets them, so the instance keeps the licensed
        ''' values from then on.
        ''' </summary>
        Friend Sub conlicencia()
            _embalses = 100
            _demandas = 200
            _tomasDem = 5
            _conducciones1 = 300
            _conducciones2 = 20
            _conducciones3 = 20
            _aportaciones = 50
            _centralesh = 30
            _recargas = 10
            _acuiferos = 20
            _autovalores = 250
            _acciones = 40
        End Sub

        ReadOnly Property embalses As Integer
            Get
                Return _embalses
            End Get
        End Property

        ReadOnly Property demandas As Integer
            Get
                Return _demandas
            End Get
        End Property

        ReadOnly Property tomasDem As Integer
            Get
                Return _tomasDem
            End Get
        End Property

        ReadOnly Property conducciones1 As Integer
            Get
                Return _conducciones1
            End Get
        End Property

        ReadOnly Property conducciones2 As Integer
            Get
                Return _conducciones2
            End Get
        End Property

        ReadOnly Property conducciones3 As Integer
            Get
                Return _conducciones3
            End Get
        End Property

        ReadOnly Property aportaciones As Integer
            Get
                Return _aportaciones
            End Get
        End Property

        ReadOnly Property centralesh As Integer
            Get
                Return _centralesh
            End Get
        End Property

        ReadOnly Property acuiferos As Integer
            Get
                Return _acuiferos
            End Get
        End Property

        ReadOnly Property recargas As Integer
            Get
                Return _recargas
            End Get
        End Property

        ReadOnly Property autovalores As Integer
            Get
                Return _autovalores
            End Get
        End Property
        ReadOnly Property acciones As Integer
            Get
                Return _acciones
            End Get
        End Property
    End Class
    ''' <summary>
    ''' `Or` evaluates both checks, so SIMGES and OPTIGES each add lines to `Info`. Licensed limits
    ''' apply if either passes. The text has one indented line per limit, and `aportaciones` is not
    ''' included.
    ''' </summary>
    Public Function verLimites() As String
        Dim res As String = My.Resources.Lic_MaxElementos

        If Ver("SIMGES") Or Ver("OPTIGES") Then Limites.conlicencia()
        res = res & vbCrLf & "      " & My.Resources.Lic_Embalses & ": " & Limites.embalses
        res = res & vbCrLf & "      " & My.Resources.Lic_Demandas & ": " & Limites.demandas
        res = res & vbCrLf & "      " & My.Resources.Lic_Tomas & ": " & Limites.tomasDem
        res = res & vbCrLf & "      " & My.Resources.Lic_Condu & ": " & Limites.conducciones1
        res = res & vbCrLf & "      " & My.Resources.Lic_CondFiltr & ": " & Limites.conducciones2
        res = res & vbCrLf & "      " & My.Resources.Lic_CondAcuif & ": " & Limites.conducciones3
        res = res & vbCrLf & "      " & My.Resources.Lic_Centrales & ": " & Limites.centralesh
        res = res & vbCrLf & "      " & My.Resources.Lic_Acuiferos & ": " & Limites.acuiferos
        res = res & vbCrLf & "      " & My.Resources.Lic_Autovalores & ": " & Limites.autovalores
        res = res & vbCrLf & "      " & My.Resources.Lic_Acciones & ": " & Limites.acciones
        res = res & vbCrLf & "      " & My.Resources.Lic_Recarga & ": " & Limites.recargas

        Return res
    End Function
    ''' <summary>
    ''' Returns True at the first count above its limit; a count equal to its limit passes.
    ''' `tomasDem`, `autovalores` and `acciones` are not checked. Note that `lAc` is compared with
    ''' `acuiferos`.
    ''' </summary>
    Friend Function compruebaExcedeLimites(ByVal lE As Integer, ByVal lD As Integer, ByVal lC1 As Integer, ByVal lC2 As Integer,
                                         ByVal lC3 As Integer, ByVal lAp As Integer, ByVal lAc As Integer,
                                         ByVal lCH As Integer, ByVal lr As Integer) As Boolean
        If lE > _limites.embalses Then Return True
        If lC1 > _limites.conducciones1 Then Return True
        If lC2 > _limites.conducciones2 Then Return True
        If lC3 > _limites.conducciones3 Then Return True
        If lAp > _limites.aportaciones Then Return True
        If lD > _limites.demandas Then Return True
        If lCH > _limites.centralesh Then Return True
        If lr > _limites.recargas Then Return True
        If lAc > _limites.acuiferos Then Return True
        Return False
    End Function
    ''' <summary>
    ''' Writes the quoted name, id and mail from the last `Ver1` call, with leading zeros removed,
    ''' to a hidden "lic.us" file in `asDir`.
    ''' </summary>
    Friend Sub ecoLicencia(ByVal asDir As String)
        ' 11-2011 Obsoleto
        ' Exporto la licencia utilizada a un archivo de texto

        Dim cadena As String = ""
        Dim us As String = IO.Path.Combine(asDir, "lic.us")
        cadena = cadena & Chr(34) & quitaceros(nombre) & Chr(34) & Chr(13) & Chr(10)
        cadena = cadena & quitaceros(cif) & Chr(13) & Chr(10)
        cadena = cadena & quitaceros(email) & Chr(13) & Chr(10)
        ' A hidden existing file is set back to Normal first, so `WriteAllText` can overwrite it.
        ' The file is hidden again afterwards.
        If IO.File.Exists(us) Then IO.File.SetAttributes(us, IO.FileAttributes.Normal)

        My.Computer.FileSystem.WriteAllText(us, cadena, False, System.Text.Encoding.Default)
        IO.File.SetAttributes(us, IO.FileAttributes.Hidden)
    End Sub
    ''' <summary>
    ''' Strips every leading "0". A value made only of zeros becomes "", and a real value that
    ''' starts with 0 loses those zeros too.
    ''' </summary>
    Private Function quitaceros(ByVal astr1 As String) As String
        ' Quita los ceros a la izquierda
        ' No quita los ceros finales (el string se declara con length fijo)

        quitaceros = astr1
        Try
            Do While quitaceros.StartsWith("0")
                quitaceros = Strings.Right(quitaceros, quitaceros.Length - 1)
            Loop
        Catch ex As Exception

        End Try
    End Function

    '________________________________________________________________________________________________________________________________
    ' Control de Fin de Vida
    '-----------------------

#Region "IDisposable Support"
    Private disposedValue As Boolean = False        ' Para detectar llamadas redundantes

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' The guard makes the culture restore run only on the first Dispose.
        If Not Me.disposedValue Then
            If disposing Then
                ' Para liberar recursos administrados llamados explícitamente
                ' Restaura el idioma del sistema
                My.Application.ChangeCulture(OriginalCulture)
            End If

            ' Para liberar recursos compartidos no administrados
        End If
        Me.disposedValue = True
    End Sub

    ' Visual Basic agrega este código para implementar correctamente el modelo descartable.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' No cambie este código.  Ponga el código de limpieza en Dispose(ByVal disposing As Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

End Class
