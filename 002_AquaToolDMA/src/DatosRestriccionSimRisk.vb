''' <summary>
''' Edits the rows of an RK_Isop table in a grid, and shows a single central row through a binding
''' source. Setting GruposIso binds the grid and hooks the table's new-row event, so keys are filled
''' as soon as the table creates a row. The grid's default-values event then sets the scenario code
''' again.
''' </summary>
Public Class DatosRestriccionSimRisk

    Private mGruposIso As AQTData.AQTDataSet.RK_IsopDataTable
    Private mGrupoCentral As AQTData.AQTDataSet.RK_IsopRow

    Public Property GruposIso() As AQTData.AQTDataSet.RK_IsopDataTable

        Get
            Return Me.mGruposIso
        End Get

        Set(ByVal value As AQTData.AQTDataSet.RK_IsopDataTable)
            Me.mGruposIso = value
            dwGruposIso.DataSource = Me.mGruposIso
            ' The handler reads this same table for the next group number, so it is attached to
            ' whichever table was just assigned.
            AddHandler Me.mGruposIso.TableNewRow, AddressOf mGruposIso_TableNewRow
        End Set

    End Property

    Public Property GrupoIsoCentral() As AQTData.AQTDataSet.RK_IsopRow

        Get
            Return Me.mGrupoCentral
        End Get

        Set(ByVal value As AQTData.AQTDataSet.RK_IsopRow)
            Me.mGrupoCentral = value
            Me.RKIsopBindingSource.DataSource = Me.mGrupoCentral

        End Set
    End Property

    ''' <summary>
    ''' Las claves de una fila nueva se ponen al crearla, pues la rejilla de Mono la confirma antes de
    ''' DefaultValuesNeeded: el escenario abierto y el grupo siguiente al mayor.
    ''' </summary>
    Private Sub mGruposIso_TableNewRow(sender As Object, e As System.Data.DataTableNewRowEventArgs)
        ' Max over every row; an empty table yields DBNull.
        Dim mayor As Object = Me.mGruposIso.Compute("Max(NGrupo)", "")
        e.Row("CodEscenario") = My.Forms.Main.AqtData.praCodEscenario
        ' For example, groups 1, 2 and 4 give 5, and an empty table gives 1.
        e.Row("NGrupo") = If(IsDBNull(mayor), 1, CInt(mayor) + 1)
    End Sub

    Private Sub dwGruposIso_DefaultValuesNeeded(sender As System.Object, e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dwGruposIso.DefaultValuesNeeded

        ' Only the grid's placeholder row takes the default.
        If e.Row.IsNewRow Then
            e.Row.Cells("codEscenario").Value = My.Forms.Main.AqtData.praCodEscenario
        End If

    End Sub


End Class
