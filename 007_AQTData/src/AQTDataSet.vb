Option Strict Off
Option Explicit On

'Miembros escritos a mano de las filas de AQTDataSet: columnas que admiten nulo vistas como
'Nullable(Of T). Get da Nothing si la columna es DBNull; Set con Nothing guarda DBNull (salvo
'DemandaConsRow.gtIndAlarmaNull, que es Integer).

Partial Public Class AQTDataSet

    Partial Public Class ConduccionesRow

        ''' <summary>
        ''' Each property here pairs one nullable column with its typed accessor. The getter tests
        ''' the column before reading the typed property. The setter branches on HasValue, so the
        ''' typed setter only ever receives a real value.
        ''' </summary>
        Public Property gtAccIndANull() As Nullable(Of Short)
            Get
                ' The IsNull test must come first because the generated typed getter throws
                ' StrongTypingException on a DBNull column instead of returning a default.
                If Me.IsNull(Me.tableConducciones.gtAccIndAColumn) Then Return Nothing
                ' The Short from the typed getter widens implicitly to Nullable(Of Short). A
                ' stored 0 comes back as 0 with HasValue True, which keeps it distinct from a null
                ' column.
                Return Me.gtAccIndA
            End Get
            Set(ByVal value As Nullable(Of Short))
                If value.HasValue Then
                    ' A value goes through the typed setter, which takes a plain Short. For
                    ' example, assigning 3 stores 3, and the next read returns 3 with HasValue
                    ' True.
                    Me.gtAccIndA = value.Value
                Else
                    ' The null branch writes through the row indexer because the typed setter
                    ' cannot carry DBNull. After this line IsNull on the column is True, so the
                    ' getter returns Nothing.
                    Me(Me.tableConducciones.gtAccIndAColumn) = Global.System.Convert.DBNull
                End If
            End Set
        End Property

        ''' <summary>
        ''' A null here reads as Nothing, unlike DemandaConsRow.gtIndAlarmaNull, so callers of the
        ''' two rows must handle the missing case differently.
        ''' </summary>
        Public Property gtIndAlarmaNull() As Nullable(Of Integer)
            Get
                If Me.IsNull(Me.tableConducciones.gtIndAlarmaColumn) Then Return Nothing
                Return Me.gtIndAlarma
            End Get
            Set(ByVal value As Nullable(Of Integer))
                If value.HasValue Then
                    Me.gtIndAlarma = value.Value
                Else
                    Me(Me.tableConducciones.gtIndAlarmaColumn) = Global.System.Convert.DBNull
                End If
            End Set
        End Property

        ''' <summary>
        ''' For a Single column, a stored 0.0 is a value and stays apart from DBNull, so callers can
        ''' tell a zero from an absent value through HasValue.
        ''' </summary>
        Public Property gtVMaxAnualNull() As Nullable(Of Single)
            Get
                If Me.IsNull(Me.tableConducciones.gtVMaxAnualColumn) Then Return Nothing
                Return Me.gtVMaxAnual
            End Get
            Set(ByVal value As Nullable(Of Single))
                If value.HasValue Then
                    Me.gtVMaxAnual = value.Value
                Else
                    Me(Me.tableConducciones.gtVMaxAnualColumn) = Global.System.Convert.DBNull
                End If
            End Set
        End Property

        ''' <summary>
        ''' EmbalsesRow has properties with this name and behaviour too, but each reads its own
        ''' table's column, so the two rows never share a value.
        ''' </summary>
        Public Property pAccElemInfiltNull() As Nullable(Of Integer)
            Get
                If Me.IsNull(Me.tableConducciones.pAccElemInfiltColumn) Then Return Nothing
                Return Me.pAccElemInfilt
            End Get
            Set(ByVal value As Nullable(Of Integer))
                If value.HasValue Then
                    Me.pAccElemInfilt = value.Value
                Else
                    Me(Me.tableConducciones.pAccElemInfiltColumn) = Global.System.Convert.DBNull
                End If
            End Set
        End Property

        ''' <summary>
        ''' A null code reads as Nothing rather than 0, so a caller that needs a number must check
        ''' HasValue before using Value.
        ''' </summary>
        Public Property pCodAcuifInfiltNull() As Nullable(Of Integer)
            Get
                If Me.IsNull(Me.tableConducciones.pCodAcuifInfiltColumn) Then Return Nothing
                Return Me.pCodAcuifInfilt
            End Get
            Set(ByVal value As Nullable(Of Integer))
                If value.HasValue Then
                    Me.pCodAcuifInfilt = value.Value
                Else
                    Me(Me.tableConducciones.pCodAcuifInfiltColumn) = Global.System.Convert.DBNull
                End If
            End Set
        End Property

    End Class

    Partial Public Class DemandaConsRow

        'Integer y no Nullable: Demanda.vb (Option Strict On) lo asigna a un Integer. Un nulo se lee
        'como -1, el valor por defecto de la columna, que es "sin indicador de alarma".
        Public Property gtIndAlarmaNull() As Integer
            Get
                ' Only the read path maps DBNull. A stored -1 and a null column both read as -1,
                ' so the two cases cannot be told apart through this property.
                If Me.IsNull(Me.tableDemandaCons.gtIndAlarmaColumn) Then Return -1
                Return Me.gtIndAlarma
            End Get
            Set(ByVal value As Integer)
                ' Every assignment, -1 included, goes through the typed setter, so this property
                ' never writes DBNull. A column set once stays non-null when written through it.
                Me.gtIndAlarma = value
            End Set
        End Property

    End Class

    Partial Public Class EmbalsesRow

        ''' <summary>
        ''' The shape matches the ConduccionesRow properties of the same name, but reads and writes
        ''' tableEmbalses columns.
        ''' </summary>
        Public Property pAccElemInfiltNull() As Nullable(Of Integer)
            Get
                If Me.IsNull(Me.tableEmbalses.pAccElemInfiltColumn) Then Return Nothing
                Return Me.pAccElemInfilt
            End Get
            Set(ByVal value As Nullable(Of Integer))
                If value.HasValue Then
                    Me.pAccElemInfilt = value.Value
                Else
                    Me(Me.tableEmbalses.pAccElemInfiltColumn) = Global.System.Convert.DBNull
                End If
            End Set
        End Property

        ''' <summary>
        ''' Setting Nothing clears only this column. pAccElemInfilt on the same row keeps whatever
        ''' it held, so each can be null on its own.
        ''' </summary>
        Public Property pCodAcuifInfiltNull() As Nullable(Of Integer)
            Get
                If Me.IsNull(Me.tableEmbalses.pCodAcuifInfiltColumn) Then Return Nothing
                Return Me.pCodAcuifInfilt
            End Get
            Set(ByVal value As Nullable(Of Integer))
                If value.HasValue Then
                    Me.pCodAcuifInfilt = value.Value
                Else
                    Me(Me.tableEmbalses.pCodAcuifInfiltColumn) = Global.System.Convert.DBNull
                End If
            End Set
        End Property

    End Class

    Partial Public Class TomaDemandaRow

        ''' <summary>
        ''' TomaDemandaRow keeps Nothing for a null alarm indicator, where DemandaConsRow returns -1
        ''' instead.
        ''' </summary>
        Public Property gtIndAlarmaNull() As Nullable(Of Integer)
            Get
                If Me.IsNull(Me.tableTomaDemanda.gtIndAlarmaColumn) Then Return Nothing
                Return Me.gtIndAlarma
            End Get
            Set(ByVal value As Nullable(Of Integer))
                If value.HasValue Then
                    Me.gtIndAlarma = value.Value
                Else
                    Me(Me.tableTomaDemanda.gtIndAlarmaColumn) = Global.System.Convert.DBNull
                End If
            End Set
        End Property

        ''' <summary>
        ''' A null pElemRetorno reads as Nothing, so code that follows the link must check HasValue
        ''' before using Value.
        ''' </summary>
        Public Property pElemRetornoNull() As Nullable(Of Integer)
            Get
                If Me.IsNull(Me.tableTomaDemanda.pElemRetornoColumn) Then Return Nothing
                Return Me.pElemRetorno
            End Get
            Set(ByVal value As Nullable(Of Integer))
                If value.HasValue Then
                    Me.pElemRetorno = value.Value
                Else
                    Me(Me.tableTomaDemanda.pElemRetornoColumn) = Global.System.Convert.DBNull
                End If
            End Set
        End Property

    End Class

    Partial Public Class TAuxEscElemRow

        ''' <summary>
        ''' NudoOrigen and NudoDestino are separate columns, so a row can have one of them set while
        ''' the other is DBNull.
        ''' </summary>
        Public Property NudoOrigenNull() As Nullable(Of Integer)
            Get
                If Me.IsNull(Me.tableTAuxEscElem.NudoOrigenColumn) Then Return Nothing
                Return Me.NudoOrigen
            End Get
            Set(ByVal value As Nullable(Of Integer))
                If value.HasValue Then
                    Me.NudoOrigen = value.Value
                Else
                    Me(Me.tableTAuxEscElem.NudoOrigenColumn) = Global.System.Convert.DBNull
                End If
            End Set
        End Property

        ''' <summary>
        ''' Assigning Nothing here leaves NudoOrigen untouched. Clearing both ends takes two
        ''' assignments.
        ''' </summary>
        Public Property NudoDestinoNull() As Nullable(Of Integer)
            Get
                If Me.IsNull(Me.tableTAuxEscElem.NudoDestinoColumn) Then Return Nothing
                Return Me.NudoDestino
            End Get
            Set(ByVal value As Nullable(Of Integer))
                If value.HasValue Then
                    Me.NudoDestino = value.Value
                Else
                    Me(Me.tableTAuxEscElem.NudoDestinoColumn) = Global.System.Convert.DBNull
                End If
            End Set
        End Property

        ''' <summary>
        ''' Same pattern for NumUser: Nothing on read means the column holds DBNull, not zero.
        ''' </summary>
        Public Property NumUserNull() As Nullable(Of Integer)
            Get
                If Me.IsNull(Me.tableTAuxEscElem.NumUserColumn) Then Return Nothing
                Return Me.NumUser
            End Get
            Set(ByVal value As Nullable(Of Integer))
                If value.HasValue Then
                    Me.NumUser = value.Value
                Else
                    Me(Me.tableTAuxEscElem.NumUserColumn) = Global.System.Convert.DBNull
                End If
            End Set
        End Property

    End Class

    Partial Public Class GIS_ElementosRow

        ''' <summary>
        ''' X = 0.0 is a real coordinate and stays distinct from a DBNull X, which the getter
        ''' returns as Nothing.
        ''' </summary>
        Public Property XNull() As Nullable(Of Double)
            Get
                If Me.IsNull(Me.tableGIS_Elementos.XColumn) Then Return Nothing
                Return Me.X
            End Get
            Set(ByVal value As Nullable(Of Double))
                If value.HasValue Then
                    Me.X = value.Value
                Else
                    Me(Me.tableGIS_Elementos.XColumn) = Global.System.Convert.DBNull
                End If
            End Set
        End Property

        ''' <summary>
        ''' Because X and Y are written independently, setting XNull to a value and YNull to Nothing
        ''' leaves a row with only X filled.
        ''' </summary>
        Public Property YNull() As Nullable(Of Double)
            Get
                If Me.IsNull(Me.tableGIS_Elementos.YColumn) Then Return Nothing
                Return Me.Y
            End Get
            Set(ByVal value As Nullable(Of Double))
                If value.HasValue Then
                    Me.Y = value.Value
                Else
                    Me(Me.tableGIS_Elementos.YColumn) = Global.System.Convert.DBNull
                End If
            End Set
        End Property

    End Class

    Partial Public Class GIS_PuntosRow

        ''' <summary>
        ''' GIS_PuntosRow applies the same rule to vertex coordinates, read from the tableGIS_Puntos
        ''' columns.
        ''' </summary>
        Public Property XNull() As Nullable(Of Double)
            Get
                If Me.IsNull(Me.tableGIS_Puntos.XColumn) Then Return Nothing
                Return Me.X
            End Get
            Set(ByVal value As Nullable(Of Double))
                If value.HasValue Then
                    Me.X = value.Value
                Else
                    Me(Me.tableGIS_Puntos.XColumn) = Global.System.Convert.DBNull
                End If
            End Set
        End Property

        ''' <summary>
        ''' A null Y on a vertex reads as Nothing even when X has a value, so both must be checked
        ''' before the point is used.
        ''' </summary>
        Public Property YNull() As Nullable(Of Double)
            Get
                If Me.IsNull(Me.tableGIS_Puntos.YColumn) Then Return Nothing
                Return Me.Y
            End Get
            Set(ByVal value As Nullable(Of Double))
                If value.HasValue Then
                    Me.Y = value.Value
                Else
                    Me(Me.tableGIS_Puntos.YColumn) = Global.System.Convert.DBNull
                End If
            End Set
        End Property

    End Class

    Partial Public Class EscenarioRow

        ''' <summary>
        ''' A Nullable return type is kept here even though the getter never yields Nothing.
        ''' </summary>
        Public Property EHDFechaIniNull() As Nullable(Of Date)
            Get
                ' On DBNull this returns Date.Today instead of Nothing, so every read gives
                ' HasValue True. A missing date cannot be detected through this property.
                If Me.IsNull(Me.tableEscenario.EHDFechaIniColumn) Then Return Date.Today
                Return Me.EHDFechaIni
            End Get
            Set(ByVal value As Nullable(Of Date))
                If value.HasValue Then
                    Me.EHDFechaIni = value.Value
                Else
                    ' Setting Nothing still stores DBNull. A later Get then returns the current
                    ' day at 00:00, and that value changes from one day to the next while the
                    ' column stays null.
                    Me(Me.tableEscenario.EHDFechaIniColumn) = Global.System.Convert.DBNull
                End If
            End Set
        End Property

        Public Property EHDFechaFinNull() As Nullable(Of Date)
            Get
                ' The end date follows the same rule. If both columns are null, start and end read
                ' as the same day.
                If Me.IsNull(Me.tableEscenario.EHDFechaFinColumn) Then Return Date.Today
                Return Me.EHDFechaFin
            End Get
            Set(ByVal value As Nullable(Of Date))
                If value.HasValue Then
                    ' A value is written through the typed setter, so a Get right after a Set with
                    ' a value returns exactly that date.
                    Me.EHDFechaFin = value.Value
                Else
                    Me(Me.tableEscenario.EHDFechaFinColumn) = Global.System.Convert.DBNull
                End If
            End Set
        End Property

    End Class

End Class
