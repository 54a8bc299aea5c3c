Imports System.IO
Imports System.Text
Imports System.Data.OleDb
''' <summary>
''' Exports one scenario's database data to "Datos.1" in the scenario folder. The constructor
''' switches the application culture to en-US and Dispose switches it back, so instances need
''' disposing.
''' </summary>
Public Class SimuladorDia
    Implements IDisposable

    ' Escribe Datos.1 dentro del directorio de escenario

    Private mCL As ClaseLectura
    Private miEscenario As Integer
    Private msPathEsc As String
    Private originalculture As String

    ''' <summary>
    ''' Returns the `IniciaDatos` error text if there is one. Otherwise it writes four table blocks
    ''' (Escenario, TAuxEscElem rows with CodTipoElem &gt; 11, TAuxMensualMedio, Embalses) in
    ''' Latin-1 (code page 28591) and returns "".
    ''' </summary>
    Public Function Escribe(ByVal asBD As String, ByVal aiEscenario As Integer) As String

        Dim code As String = IniciaDatos(asBD, aiEscenario)
        If code <> "" Then Return code
        Using sw As New StreamWriter(msPathEsc & "Datos.1", False, Encoding.GetEncoding(28591))
            ' The scenario code is concatenated into the SQL text as an integer.
            Dim str As String = "Select NomModelo, NomEscenario from Escenario where CodEscenario=" & miEscenario
            Dim dTable As Data.DataTable = mCL.dtConsultaBD(str)
            Dim tabla As String
            tabla = listaTabla(dTable, "Escenario")
            sw.WriteLine(tabla)

            str = "Select CodTipoElem, CodElemento,NumUser, NudoOrigen, NudoDestino,NomElem from TAuxEscElem where CodEscenario=" & miEscenario
            str = str & " and CodTipoElem>11 order by CodTipoElem, NumUser"
            dTable = mCL.dtConsultaBD(str)
            tabla = listaTabla(dTable, "TAuxEscElem")
            sw.WriteLine(tabla)

            str = "Select CodElemento,TipoDato,Mes,Valor from TAuxMensualMedio where CodEscenario=" & miEscenario
            dTable = mCL.dtConsultaBD(str)
            tabla = listaTabla(dTable, "TAuxMensualMedio")
            sw.WriteLine(tabla)

            str = "Select CodElemento,pQMaxSueltas,pNVertidos,gtNPrioridad,pInfCoefA,pInfCoefB,pInfCoefC,pCodAcuifInfilt,pAccElemInfilt "
            str = str & "from Embalses where CodEscenario=" & miEscenario
            dTable = mCL.dtConsultaBD(str)
            tabla = listaTabla(dTable, "Embalses")
            sw.WriteLine(tabla)

            sw.Flush()
            sw.Close()
        End Using
        Return code
    End Function

    ''' <summary>
    ''' Block layout: a "&lt;name&gt;" line, a "columns TAB rows" line, the bracketed column names,
    ''' then one line per row. Every value, including the last, is followed by a tab. Example: 2
    ''' columns and 3 rows give "&lt;Embalses&gt;" then "2\t3". Values use `ToString` under the
    ''' current culture, so en-US gives "." decimals.
    ''' </summary>
    Private Function listaTabla(ByRef adt As Data.DataTable, ByVal asTabla As String) As String
        Dim i As Integer
        Dim str1 As String = ""
        Dim lNumColumnas As Integer = adt.Columns.Count
        str1 = "<" & asTabla & ">" & vbCrLf
        str1 = str1 & lNumColumnas & vbTab & adt.Rows.Count & vbCrLf

        '_______________________ Nombres de las columnas_______________
        For Each col As Data.DataColumn In adt.Columns
            str1 = str1 & "[" & col.ColumnName & "]" & vbTab
        Next
        str1 = str1 & vbCrLf

        '_______________________ lista de referencias _________________________________
        For Each adr As Data.DataRow In adt.Rows

            For i = 0 To lNumColumnas - 1
                str1 = str1 & adr(i).ToString & vbTab
            Next
            str1 = str1 & vbCrLf
        Next
        Return str1
    End Function
    ''' <summary>
    ''' Must succeed before `Escribe` writes anything, because it sets `mCL`, `miEscenario` and
    ''' `msPathEsc`. Returns "" on success or the error text plus the path.
    ''' </summary>
    Friend Function IniciaDatos(ByVal asBD As String, ByVal aiEscenario As Integer) As String

        mCL = New ClaseLectura(asBD, aiEscenario)
        If Not mCL.AbrirBDA Then Return My.Resources.Err_AbriendArchi & asBD
        mNVERSIBD = CSng(mCL.sConsultaBD("select BaseDatos from Version"))
        miEscenario = aiEscenario
        ' The scenario folder is the database folder plus PathEscenario. For example,
        ' "C:\m\bd.mdb" and "Esc1" give "C:\m\Esc1\" once the backslash below is added, so
        ' "Datos.1" can be appended directly.
        msPathEsc = Path.GetDirectoryName(asBD) & "\" & mCL.sConsultaBD("Select PathEscenario from Escenario where  CodEscenario=" & miEscenario)
        If Right(msPathEsc, 1) <> "\" Then msPathEsc = msPathEsc & "\"
        Return ""

    End Function


    ' _________________________________________________________________________________________________________________
    '  Liberar recursos explícitamente
    ' Control de Fin de Vida
    '-----------------------

#Region "IDisposable Support"
    Private disposedValue As Boolean = False        ' Para detectar llamadas redundantes

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                ' Para liberar recursos administrados llamados explícitamente
                ' Restaura el idioma del sistema
                My.Application.ChangeCulture(originalculture)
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

    Sub New()

        ' Cambia el idioma a Inglés para que el StreamWriter ponga el punto en los decimales
        originalculture = My.Application.Culture.Name
        My.Application.ChangeCulture("en-US")

    End Sub
#End Region

End Class
