Imports Xunit
Imports AQTData

''' <summary>La base de datos del proyecto a través de los TableAdapters.</summary>
Public Class BaseDatosPruebas

    ''' <summary>
    ''' Every test gets a fresh project file, so the largest escenario code read right after the
    ''' insert is taken as the code of the new row.
    ''' </summary>
    Private Shared Function NuevoEscenario(datos As Data) As Integer
        datos.dtEscenarios.Insert("Modelo", "Base", 1, 0, "esquema.tpa", "escenario001", "simges.apo", "salanupp.tmp", 1980, 1, False, 2, 2, False, 2, 1, 20000, 10000, 0, 0, 0, False, 1, String.Empty, False, Nothing, Nothing, 2, 2)
        Return datos.dtEscenarios.MaxCodEscenario()
    End Function

    <Fact>
    Public Sub ElementoSeGuardaLeeCambiaYBorra()
        Dim datos As New Data
        datos.praBaseDatos = Proyecto.NuevoArchivo()
        datos.ConnectString()
        Dim esc As Integer = NuevoEscenario(datos)

        datos.dtaEscElem.Insert(esc, 7, Data.TipoElemento.Embalse, "Embalse 7", 0, 0, 1, "")
        ' Single() fails if the new escenario has no row or more than one, so it also checks that
        ' the insert added exactly one element.
        Dim fila As AQTDataSet.TAuxEscElemRow = datos.dtaEscElem.GetDataByListaElementos(esc).Single()
        Assert.Equal("Embalse 7", fila.NomElem)
        Assert.Equal(CInt(Data.TipoElemento.Embalse), datos.dtaEscElem.TipoElemento(esc, 7))

        fila.NomElem = "Embalse de cabecera"
        ' Update writes the changed row back; the next line reads it again from the database
        ' instead of trusting the row in memory.
        datos.dtaEscElem.Update(fila)
        Assert.Equal("Embalse de cabecera", datos.dtaEscElem.GetDataByListaElementos(esc).Single().NomElem)

        datos.dtaEscElem.BorrarElemento(esc, 7)
        ' After the delete, the escenario has no elements left.
        Assert.Empty(datos.dtaEscElem.GetDataByListaElementos(esc))
    End Sub

    <Fact>
    Public Sub CopiarDesdeEscenarioDuplicaLasFilasConElNuevoCodigo()
        Dim datos As New Data
        datos.praBaseDatos = Proyecto.NuevoArchivo()
        datos.ConnectString()
        Dim esc1 As Integer = NuevoEscenario(datos)
        datos.dtaEscElem.Insert(esc1, 1, Data.TipoElemento.Nudo, "Nudo 1", 0, 0, 1, "")
        datos.dtaEscElem.Insert(esc1, 2, Data.TipoElemento.Embalse, "Embalse 2", 0, 0, 2, "")
        Dim esc2 As Integer = NuevoEscenario(datos)

        ' The destination escenario comes first and the source second.
        datos.dtaEscElem.CopiarDesdeEscenario(esc2, esc1)

        Dim copia As AQTDataSet.TAuxEscElemDataTable = datos.dtaEscElem.GetDataByListaElementos(esc2)
        ' Rows are sorted by CodElemento, so codes 1 and 2 give "Nudo 1" then "Embalse 2".
        Assert.Equal({"Nudo 1", "Embalse 2"}, copia.OrderBy(Function(f) f.CodElemento).Select(Function(f) f.NomElem).ToArray())
        ' The source escenario keeps both rows, so the rows are copied, not moved.
        Assert.Equal(2, datos.dtaEscElem.GetDataByListaElementos(esc1).Count)
    End Sub

End Class
