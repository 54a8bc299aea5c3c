' Sustituto del proveedor OLE DB / Jet (System.Data.OleDb), que Mono no tiene: pasa a SQLite.
' Este módulo traduce a SQLite las formas de SQL propias de Jet que usa el código, y nada más.
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' Traducción de las órdenes antes de que lleguen a SQLite. Las cadenas entre comillas se apartan
''' primero (ninguna regla las toca) y se devuelven al final. Los "?" de OleDb van por posición: se
''' numeran (@p1, @p2…) para que cada uno siga ligado a su parámetro aunque una regla cambie el orden
''' de las cláusulas, y para que un mismo nombre pueda repetirse.
''' TRUE y FALSE no se traducen: SQLite (3.23 o posterior) los lee como 1 y 0, y los Sí/No se guardan
''' como 1/0 (los parámetros Boolean, y el -1 que escribe el código en un INSERT, regla 6).
''' </summary>
Friend Module TraductorJet

    Private Const Opciones As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline
    Private ReadOnly FinDeSet As New Regex("\G(?:WHERE|FROM)\b", RegexOptions.IgnoreCase)

    ''' <summary>
    ''' Devuelve la orden para SQLite y, en numParametros, cuántos "?" lleva. columnasSiNo da las
    ''' columnas Sí/No de una tabla (para la regla 6); columnas, la definición de cada columna de una
    ''' tabla (para la regla 8).
    ''' </summary>
    Friend Function Traducir(ByVal sql As String, ByRef numParametros As Integer,
                             ByVal columnasSiNo As Func(Of String, ICollection(Of String)),
                             Optional ByVal columnas As Func(Of String, IList(Of String)) = Nothing) As String
        Dim literales As New List(Of String)
        Dim t As String = ApartarLiterales(sql, literales)

        Dim n As Integer = 0
        t = Regex.Replace(t, "\?", Function(m As Match)
                                       n += 1
                                       Return "@p" & n
                                   End Function)
        numParametros = n

        ' 1. "UPDATE(Modelos)SET …": SQLite quiere "UPDATE Modelos SET …".
        t = Regex.Replace(t, "^\s*UPDATE\s*\(\s*([^\s()]+)\s*\)\s*SET\b", "UPDATE $1 SET", Opciones)

        ' 2. "UPDATE A INNER JOIN B ON cond SET … [WHERE w]" (actualización con combinación) pasa a
        '    "UPDATE A SET … FROM B WHERE (cond) [AND (w)]".
        Dim m2 As Match = Regex.Match(t, "^\s*UPDATE\s+(\S+)\s+INNER\s+JOIN\s+(\S+)\s+ON\s+(.+?)\s+SET\s+(.+?)(?:\s+WHERE\s+(.+?))?\s*;?\s*$", Opciones)
        If m2.Success Then
            t = "UPDATE " & m2.Groups(1).Value & " SET " & m2.Groups(4).Value & " FROM " & m2.Groups(2).Value & " WHERE (" & m2.Groups(3).Value & ")"
            If m2.Groups(5).Success Then t &= " AND (" & m2.Groups(5).Value & ")"
        End If

        ' 3. "UPDATE T SET T.col = …": SQLite no admite la tabla delante de la columna asignada.
        t = QuitarTablaEnSet(t)

        ' 4. "DELETE T.* FROM T …" pasa a "DELETE FROM T …".
        t = Regex.Replace(t, "^\s*DELETE\s+\S+\.\*\s+FROM\b", "DELETE FROM", Opciones)

        ' 5. Jet lee "=1and" como "=1 and"; SQLite no separa el número de la palabra.
        t = Regex.Replace(t, "(?<![\w.])(\d+(?:\.\d+)?)(and|or)\b", "$1 $2", RegexOptions.IgnoreCase)

        ' 6. "INSERT INTO T (…) VALUES (…)" con -1 (el True de Jet) en una columna Sí/No: se guarda 1.
        t = SiNoEnInsert(t, columnasSiNo)

        ' 7. "ALTER TABLE T ADD [COLUMN] a tipo, b tipo…": SQLite añade una columna por orden, así que
        '    pasa a una orden por columna, con el tipo de Jet en su nombre de SQLite.
        Dim m7 As Match = Regex.Match(t, "^\s*ALTER\s+TABLE\s+(\S+)\s+ADD\s+(?:COLUMN\s+)?(.+?)\s*;?\s*$", Opciones)
        If m7.Success Then
            t = String.Join("; ", PartirPorComas(m7.Groups(2).Value).Select(
                Function(c) "ALTER TABLE " & m7.Groups(1).Value & " ADD COLUMN " & TipoSqlite(c.Trim())))
        End If

        ' 8. "ALTER TABLE T DROP CONSTRAINT nombre" (la clave principal; el código la cierra a veces con
        '    un ")" de más): SQLite no quita restricciones, así que se rehace la tabla sin ellas (misma
        '    definición de columnas), se copian las filas y toma el nombre de la vieja.
        Dim m8 As Match = Regex.Match(t, "^\s*ALTER\s+TABLE\s+(\S+)\s+DROP\s+CONSTRAINT\s+[^\s)]+\s*\)?\s*;?\s*$", Opciones)
        If m8.Success AndAlso columnas IsNot Nothing Then
            Dim tabla As String = m8.Groups(1).Value
            Dim nueva As String = "[" & tabla.Trim("["c, "]"c) & "_sinclave]"
            t = "CREATE TABLE " & nueva & " (" & String.Join(", ", columnas(tabla.Trim("["c, "]"c))) & "); " &
                "INSERT INTO " & nueva & " SELECT * FROM " & tabla & "; DROP TABLE " & tabla & "; " &
                "ALTER TABLE " & nueva & " RENAME TO " & tabla
        End If

        Return DevolverLiterales(t, literales)
    End Function

    ''' <summary>Cambia cada '…' o "…" por una marca (Chr(1) número Chr(2)) y lo guarda en la lista.</summary>
    Private Function ApartarLiterales(ByVal sql As String, ByVal literales As List(Of String)) As String
        Dim sb As New StringBuilder
        Dim i As Integer = 0
        While i < sql.Length
            Dim c As Char = sql(i)
            If c = "'"c OrElse c = """"c Then
                Dim j As Integer = i + 1
                Do While j < sql.Length
                    If sql(j) = c Then
                        ' Una comilla doblada dentro del literal es parte de él.
                        If j + 1 < sql.Length AndAlso sql(j + 1) = c Then
                            j += 2
                            Continue Do
                        End If
                        Exit Do
                    End If
                    j += 1
                Loop
                j = Math.Min(j, sql.Length - 1)
                literales.Add(sql.Substring(i, j - i + 1))
                sb.Append(ChrW(1)).Append(literales.Count - 1).Append(ChrW(2))
                i = j + 1
            Else
                sb.Append(c)
                i += 1
            End If
        End While
        Return sb.ToString()
    End Function

    Private Function DevolverLiterales(ByVal t As String, ByVal literales As List(Of String)) As String
        Return Regex.Replace(t, ChrW(1) & "(\d+)" & ChrW(2), Function(m As Match) literales(CInt(m.Groups(1).Value)))
    End Function

    Private Function QuitarTablaEnSet(ByVal t As String) As String
        Dim m As Match = Regex.Match(t, "^\s*UPDATE\s+\S+\s+SET\s+", Opciones)
        If Not m.Success Then Return t
        Dim inicio As Integer = m.Index + m.Length
        ' La lista de asignaciones acaba en el primer FROM o WHERE fuera de paréntesis.
        Dim fin As Integer = t.Length
        Dim nivel As Integer = 0
        For i As Integer = inicio To t.Length - 1
            If t(i) = "("c Then
                nivel += 1
            ElseIf t(i) = ")"c Then
                nivel -= 1
            ElseIf nivel = 0 AndAlso Char.IsWhiteSpace(t(i - 1)) AndAlso FinDeSet.Match(t, i).Success Then
                fin = i
                Exit For
            End If
        Next
        Dim asignaciones As List(Of String) = PartirPorComas(t.Substring(inicio, fin - inicio))
        For i As Integer = 0 To asignaciones.Count - 1
            asignaciones(i) = Regex.Replace(asignaciones(i), "^(\s*)[^\s.=,]+\.(?=[^\s.=,]+\s*=)", "$1")
        Next
        Return t.Substring(0, inicio) & String.Join(",", asignaciones) & t.Substring(fin)
    End Function

    Private Function SiNoEnInsert(ByVal t As String, ByVal columnasSiNo As Func(Of String, ICollection(Of String))) As String
        Dim m As Match = Regex.Match(t, "^(\s*INSERT\s+INTO\s+)(\S+?)(\s*\()([^)]*)(\)\s*VALUES\s*\()(.*)(\)\s*;?\s*)$", Opciones)
        If Not m.Success OrElse columnasSiNo Is Nothing Then Return t
        Dim siNo As ICollection(Of String) = columnasSiNo(m.Groups(2).Value.Trim("["c, "]"c, "`"c))
        If siNo Is Nothing OrElse siNo.Count = 0 Then Return t
        Dim columnas As List(Of String) = PartirPorComas(m.Groups(4).Value)
        Dim valores As List(Of String) = PartirPorComas(m.Groups(6).Value)
        If columnas.Count <> valores.Count Then Return t
        For i As Integer = 0 To columnas.Count - 1
            If siNo.Contains(columnas(i).Trim().Trim("["c, "]"c, "`"c)) AndAlso valores(i).Trim() = "-1" Then valores(i) = "1"
        Next
        Return m.Groups(1).Value & m.Groups(2).Value & m.Groups(3).Value & m.Groups(4).Value & m.Groups(5).Value & String.Join(",", valores) & m.Groups(7).Value
    End Function

    ''' <summary>
    ''' Una definición de columna ("nombre tipo …") con el tipo de Jet cambiado por el de SQLite:
    ''' LONG → INTEGER, SHORT → SMALLINT, BIT → BOOLEAN, CHAR(n) → TEXT; los demás quedan.
    ''' </summary>
    Private Function TipoSqlite(ByVal definicion As String) As String
        Return Regex.Replace(definicion, "^(\S+\s+)(LONG|SHORT|BIT|CHAR\s*\(\s*\d+\s*\))(?=\s|$)",
            Function(m As Match)
                Dim tipo As String = m.Groups(2).Value.ToUpperInvariant()
                If tipo.StartsWith("CHAR") Then Return m.Groups(1).Value & "TEXT"
                Return m.Groups(1).Value & If(tipo = "LONG", "INTEGER", If(tipo = "SHORT", "SMALLINT", "BOOLEAN"))
            End Function, RegexOptions.IgnoreCase)
    End Function

    ''' <summary>Parte una lista por las comas que no están entre paréntesis.</summary>
    Private Function PartirPorComas(ByVal s As String) As List(Of String)
        Dim partes As New List(Of String)
        Dim nivel As Integer = 0
        Dim desde As Integer = 0
        For i As Integer = 0 To s.Length - 1
            If s(i) = "("c Then
                nivel += 1
            ElseIf s(i) = ")"c Then
                nivel -= 1
            ElseIf s(i) = ","c AndAlso nivel = 0 Then
                partes.Add(s.Substring(desde, i - desde))
                desde = i + 1
            End If
        Next
        partes.Add(s.Substring(desde))
        Return partes
    End Function

End Module
