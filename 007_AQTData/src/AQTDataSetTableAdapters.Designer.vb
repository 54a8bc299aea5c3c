Option Strict Off
Option Explicit On

'TableAdapters de AQTDataSet. Los nombres OleDb van sin calificar: el sustituto del motor de base de
'datos los declara en el espacio de nombres global, y esos nombres ganan a los de System.Data.OleDb.

Imports System.Data.OleDb

Namespace AQTDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class EscenarioTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
            Me._adapter.DeleteCommand = New OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM Escenario WHERE (CodEscenario = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.InsertCommand = New OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO Escenario (NomModelo, NomEscenario, TipoModelo, CodNudoFinal, ArchTopo, PathEscenario, ArchAport, ArchResul, Agnio1, NumAgnios, SimulaGescal, DatosAportacionesGesCal, DatosAportacionesSimGes, SimulaSimRisk, DatosAportacionesOptiGes, OTNumOpti, OTTamOpti, OTPerDatosInt, OTKConducciones, OTKDemandas, OTKByPass, SimulaOptiges, TopologiaDB, ImagenFondo, SimulaEvalHid, EHDFechaIni, EHDFechaFin, EHDPasoTiempo, EHDAcumula) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("NomModelo", OleDbType.WChar, 0, "NomModelo"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("NomEscenario", OleDbType.WChar, 0, "NomEscenario"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("TipoModelo", OleDbType.[Integer], 0, "TipoModelo"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodNudoFinal", OleDbType.[Integer], 0, "CodNudoFinal"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("ArchTopo", OleDbType.WChar, 0, "ArchTopo"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("PathEscenario", OleDbType.WChar, 0, "PathEscenario"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("ArchAport", OleDbType.WChar, 0, "ArchAport"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("ArchResul", OleDbType.WChar, 0, "ArchResul"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("Agnio1", OleDbType.[Integer], 0, "Agnio1"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("NumAgnios", OleDbType.[Integer], 0, "NumAgnios"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("SimulaGescal", OleDbType.[Boolean], 0, "SimulaGescal"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("DatosAportacionesGesCal", OleDbType.[Integer], 0, "DatosAportacionesGesCal"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("DatosAportacionesSimGes", OleDbType.[Integer], 0, "DatosAportacionesSimGes"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("SimulaSimRisk", OleDbType.[Boolean], 0, "SimulaSimRisk"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("DatosAportacionesOptiGes", OleDbType.[Integer], 0, "DatosAportacionesOptiGes"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("OTNumOpti", OleDbType.[Integer], 0, "OTNumOpti"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("OTTamOpti", OleDbType.[Integer], 0, "OTTamOpti"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("OTPerDatosInt", OleDbType.[Integer], 0, "OTPerDatosInt"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("OTKConducciones", OleDbType.[Double], 0, "OTKConducciones"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("OTKDemandas", OleDbType.[Double], 0, "OTKDemandas"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("OTKByPass", OleDbType.[Double], 0, "OTKByPass"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("SimulaOptiges", OleDbType.[Boolean], 0, "SimulaOptiges"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("TopologiaDB", OleDbType.[Integer], 0, "TopologiaDB"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("ImagenFondo", OleDbType.WChar, 0, "ImagenFondo"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("SimulaEvalHid", OleDbType.[Boolean], 0, "SimulaEvalHid"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("EHDFechaIni", OleDbType.[Date], 0, "EHDFechaIni"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("EHDFechaFin", OleDbType.[Date], 0, "EHDFechaFin"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("EHDPasoTiempo", OleDbType.[Integer], 0, "EHDPasoTiempo"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("EHDAcumula", OleDbType.[Integer], 0, "EHDAcumula"))
            Me._adapter.UpdateCommand = New OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE Escenario SET NomModelo = ?, NomEscenario = ?, TipoModelo = ?, CodNudoFinal = ?, ArchTopo = ?, PathEscenario = ?, ArchAport = ?, ArchResul = ?, Agnio1 = ?, NumAgnios = ?, SimulaGescal = ?, DatosAportacionesGesCal = ?, DatosAportacionesSimGes = ?, SimulaSimRisk = ?, DatosAportacionesOptiGes = ?, OTNumOpti = ?, OTTamOpti = ?, OTPerDatosInt = ?, OTKConducciones = ?, OTKDemandas = ?, OTKByPass = ?, SimulaOptiges = ?, TopologiaDB = ?, ImagenFondo = ?, SimulaEvalHid = ?, EHDFechaIni = ?, EHDFechaFin = ?, EHDPasoTiempo = ?, EHDAcumula = ? WHERE (CodEscenario = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("NomModelo", OleDbType.WChar, 0, "NomModelo"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("NomEscenario", OleDbType.WChar, 0, "NomEscenario"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("TipoModelo", OleDbType.[Integer], 0, "TipoModelo"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodNudoFinal", OleDbType.[Integer], 0, "CodNudoFinal"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("ArchTopo", OleDbType.WChar, 0, "ArchTopo"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("PathEscenario", OleDbType.WChar, 0, "PathEscenario"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("ArchAport", OleDbType.WChar, 0, "ArchAport"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("ArchResul", OleDbType.WChar, 0, "ArchResul"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Agnio1", OleDbType.[Integer], 0, "Agnio1"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("NumAgnios", OleDbType.[Integer], 0, "NumAgnios"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("SimulaGescal", OleDbType.[Boolean], 0, "SimulaGescal"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("DatosAportacionesGesCal", OleDbType.[Integer], 0, "DatosAportacionesGesCal"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("DatosAportacionesSimGes", OleDbType.[Integer], 0, "DatosAportacionesSimGes"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("SimulaSimRisk", OleDbType.[Boolean], 0, "SimulaSimRisk"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("DatosAportacionesOptiGes", OleDbType.[Integer], 0, "DatosAportacionesOptiGes"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("OTNumOpti", OleDbType.[Integer], 0, "OTNumOpti"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("OTTamOpti", OleDbType.[Integer], 0, "OTTamOpti"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("OTPerDatosInt", OleDbType.[Integer], 0, "OTPerDatosInt"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("OTKConducciones", OleDbType.[Double], 0, "OTKConducciones"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("OTKDemandas", OleDbType.[Double], 0, "OTKDemandas"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("OTKByPass", OleDbType.[Double], 0, "OTKByPass"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("SimulaOptiges", OleDbType.[Boolean], 0, "SimulaOptiges"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("TopologiaDB", OleDbType.[Integer], 0, "TopologiaDB"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("ImagenFondo", OleDbType.WChar, 0, "ImagenFondo"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("SimulaEvalHid", OleDbType.[Boolean], 0, "SimulaEvalHid"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("EHDFechaIni", OleDbType.[Date], 0, "EHDFechaIni"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("EHDFechaFin", OleDbType.[Date], 0, "EHDFechaFin"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("EHDPasoTiempo", OleDbType.[Integer], 0, "EHDPasoTiempo"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("EHDAcumula", OleDbType.[Integer], 0, "EHDAcumula"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(3) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT CodEscenario, NomModelo, NomEscenario, TipoModelo, CodNudoFinal, ArchTopo, PathEscenario, ArchAport, ArchResul, Agnio1, NumAgnios, SimulaGescal, DatosAportacionesGesCal, DatosAportacionesSimGes, SimulaSimRisk, DatosAportacionesOptiGes, OTNumOpti, OTTamOpti, OTPerDatosInt, OTKConducciones, OTKDemandas, OTKByPass, SimulaOptiges, TopologiaDB, ImagenFondo, SimulaEvalHid, EHDFechaIni, EHDFechaFin, EHDPasoTiempo, EHDAcumula FROM Escenario"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT CodEscenario, NomModelo, NomEscenario, TipoModelo, CodNudoFinal, ArchTopo, PathEscenario, ArchAport, ArchResul, Agnio1, NumAgnios, SimulaGescal, DatosAportacionesGesCal, DatosAportacionesSimGes, SimulaSimRisk, DatosAportacionesOptiGes, OTNumOpti, OTTamOpti, OTPerDatosInt, OTKConducciones, OTKDemandas, OTKByPass, SimulaOptiges, TopologiaDB, ImagenFondo, SimulaEvalHid, EHDFechaIni, EHDFechaFin, EHDPasoTiempo, EHDAcumula FROM Escenario WHERE CodEscenario = ?"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(2) = New OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT CodEscenario, NomModelo, NomEscenario, TipoModelo, CodNudoFinal, ArchTopo, PathEscenario, ArchAport, ArchResul, Agnio1, NumAgnios, SimulaGescal, DatosAportacionesGesCal, DatosAportacionesSimGes, SimulaSimRisk, DatosAportacionesOptiGes, OTNumOpti, OTTamOpti, OTPerDatosInt, OTKConducciones, OTKDemandas, OTKByPass, SimulaOptiges, TopologiaDB, ImagenFondo, SimulaEvalHid, EHDFechaIni, EHDFechaFin, EHDPasoTiempo, EHDAcumula FROM Escenario WHERE CodEscenario = ?"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(3) = New OleDbCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT MAX(CodEscenario) FROM Escenario"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        Public Overloads Overridable Function GetData() As AQTDataSet.EscenarioDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As AQTDataSet.EscenarioDataTable = New AQTDataSet.EscenarioDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByCodEscenario(ByVal CodEscenario As Integer) As AQTDataSet.EscenarioDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodEscenario,Integer)
            Dim dataTable As AQTDataSet.EscenarioDataTable = New AQTDataSet.EscenarioDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function FillByCodEscenario(ByVal dataTable As AQTDataSet.EscenarioDataTable, ByVal CodEscenario As Integer) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodEscenario,Integer)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        Public Overloads Overridable Function MaxCodEscenario() As Object
            Dim command As OleDbCommand = Me.CommandCollection(3)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Object
            Try 
                returnValue = command.ExecuteScalar
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            If ((returnValue Is Nothing)  _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return Nothing
            Else
                Return CType(returnValue,Object)
            End If
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As AQTDataSet.EscenarioDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        Public Overloads Overridable Function Insert(ByVal NomModelo As String, ByVal NomEscenario As String, ByVal TipoModelo As Global.System.Nullable(Of Integer), ByVal CodNudoFinal As Global.System.Nullable(Of Integer), ByVal ArchTopo As String, ByVal PathEscenario As String, ByVal ArchAport As String, ByVal ArchResul As String, ByVal Agnio1 As Global.System.Nullable(Of Integer), ByVal NumAgnios As Global.System.Nullable(Of Integer), ByVal SimulaGescal As Global.System.Nullable(Of Boolean), ByVal DatosAportacionesGesCal As Global.System.Nullable(Of Integer), ByVal DatosAportacionesSimGes As Global.System.Nullable(Of Integer), ByVal SimulaSimRisk As Global.System.Nullable(Of Boolean), ByVal DatosAportacionesOptiGes As Global.System.Nullable(Of Integer), ByVal OTNumOpti As Global.System.Nullable(Of Integer), ByVal OTTamOpti As Global.System.Nullable(Of Integer), ByVal OTPerDatosInt As Global.System.Nullable(Of Integer), ByVal OTKConducciones As Global.System.Nullable(Of Double), ByVal OTKDemandas As Global.System.Nullable(Of Double), ByVal OTKByPass As Global.System.Nullable(Of Double), ByVal SimulaOptiges As Global.System.Nullable(Of Boolean), ByVal TopologiaDB As Global.System.Nullable(Of Integer), ByVal ImagenFondo As String, ByVal SimulaEvalHid As Global.System.Nullable(Of Boolean), ByVal EHDFechaIni As Global.System.Nullable(Of Date), ByVal EHDFechaFin As Global.System.Nullable(Of Date), ByVal EHDPasoTiempo As Global.System.Nullable(Of Integer), ByVal EHDAcumula As Global.System.Nullable(Of Integer)) As Integer
            If (NomModelo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(NomModelo,String)
            End If
            If (NomEscenario Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(NomEscenario,String)
            End If
            If (TipoModelo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(TipoModelo.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (CodNudoFinal.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(CodNudoFinal.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (ArchTopo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(ArchTopo,String)
            End If
            If (PathEscenario Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(PathEscenario,String)
            End If
            If (ArchAport Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(ArchAport,String)
            End If
            If (ArchResul Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(ArchResul,String)
            End If
            If (Agnio1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(Agnio1.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (NumAgnios.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(NumAgnios.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (SimulaGescal.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(SimulaGescal.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (DatosAportacionesGesCal.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(DatosAportacionesGesCal.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (DatosAportacionesSimGes.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(DatosAportacionesSimGes.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (SimulaSimRisk.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(SimulaSimRisk.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (DatosAportacionesOptiGes.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(DatosAportacionesOptiGes.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (OTNumOpti.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(OTNumOpti.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (OTTamOpti.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(OTTamOpti.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (OTPerDatosInt.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(OTPerDatosInt.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (OTKConducciones.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(OTKConducciones.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (OTKDemandas.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(OTKDemandas.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (OTKByPass.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(OTKByPass.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (SimulaOptiges.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(SimulaOptiges.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (TopologiaDB.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(TopologiaDB.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (ImagenFondo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(ImagenFondo,String)
            End If
            If (SimulaEvalHid.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(SimulaEvalHid.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (EHDFechaIni.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(EHDFechaIni.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (EHDFechaFin.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(EHDFechaFin.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (EHDPasoTiempo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(EHDPasoTiempo.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (EHDAcumula.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(EHDAcumula.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = Me.Adapter.InsertCommand.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class TAuxEscElemTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
            Me._adapter.DeleteCommand = New OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM TAuxEscElem WHERE (CodEscenario = ?) AND (CodElemento = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodElemento", OleDbType.[Integer], 0, "CodElemento") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.InsertCommand = New OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO TAuxEscElem (CodEscenario, CodElemento, CodTipoElem, NomElem, NudoOrigen, NudoDestino, NumUser, RefExterna) VALUES (?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodTipoElem", OleDbType.[Integer], 0, "CodTipoElem"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("NomElem", OleDbType.WChar, 0, "NomElem"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("NudoOrigen", OleDbType.[Integer], 0, "NudoOrigen"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("NudoDestino", OleDbType.[Integer], 0, "NudoDestino"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("NumUser", OleDbType.[Integer], 0, "NumUser"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("RefExterna", OleDbType.WChar, 0, "RefExterna"))
            Me._adapter.UpdateCommand = New OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE TAuxEscElem SET CodEscenario = ?, CodElemento = ?, CodTipoElem = ?, NomElem = ?, NudoOrigen = ?, NudoDestino = ?, NumUser = ?, RefExterna = ? WHERE (CodEscenario = ?) AND (CodElemento = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodTipoElem", OleDbType.[Integer], 0, "CodTipoElem"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("NomElem", OleDbType.WChar, 0, "NomElem"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("NudoOrigen", OleDbType.[Integer], 0, "NudoOrigen"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("NudoDestino", OleDbType.[Integer], 0, "NudoDestino"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("NumUser", OleDbType.[Integer], 0, "NumUser"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("RefExterna", OleDbType.WChar, 0, "RefExterna"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodElemento", OleDbType.[Integer], 0, "CodElemento") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(10) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO TAuxEscElem (CodEscenario, CodElemento, CodTipoElem, NomElem, NudoOrigen, NudoDestino, NumUser, RefExterna) SELECT ?, CodElemento, CodTipoElem, NomElem, NudoOrigen, NudoDestino, NumUser, RefExterna FROM TAuxEscElem WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM TAuxEscElem WHERE CodEscenario = ? AND CodElemento = ?"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(2) = New OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT MAX(CodElemento) FROM TAuxEscElem WHERE CodEscenario = ?"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(3) = New OleDbCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT NudoOrigen FROM TAuxEscElem WHERE CodEscenario = ? AND CodElemento = ?"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(3).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(4) = New OleDbCommand()
            Me._commandCollection(4).Connection = Me.Connection
            Me._commandCollection(4).CommandText = "SELECT NudoDestino FROM TAuxEscElem WHERE CodEscenario = ? AND CodElemento = ?"
            Me._commandCollection(4).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(4).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(4).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(5) = New OleDbCommand()
            Me._commandCollection(5).Connection = Me.Connection
            Me._commandCollection(5).CommandText = "SELECT CodTipoElem FROM TAuxEscElem WHERE CodEscenario = ? AND CodElemento = ?"
            Me._commandCollection(5).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(5).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(5).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(6) = New OleDbCommand()
            Me._commandCollection(6).Connection = Me.Connection
            Me._commandCollection(6).CommandText = "SELECT E.CodEscenario, E.CodElemento, E.CodTipoElem, E.NomElem, E.NudoOrigen, E.NudoDestino, E.NumUser, E.RefExterna, E.NudoDestino AS Cod_Esp FROM TAuxEscElem AS E INNER JOIN EHDCuenca AS C ON (C.CodEscenario = E.CodEscenario AND C.CodElemento = E.CodElemento) WHERE E.CodTipoElem = 25 AND (C.TipoModeloCca = ? OR C.TipoModeloNieve = ?) ORDER BY E.CodElemento"
            Me._commandCollection(6).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(6).Parameters.Add(New OleDbParameter("TipoModeloCca", OleDbType.[Integer]))
            Me._commandCollection(6).Parameters.Add(New OleDbParameter("TipoModeloNieve", OleDbType.[Integer]))
            Me._commandCollection(7) = New OleDbCommand()
            Me._commandCollection(7).Connection = Me.Connection
            Me._commandCollection(7).CommandText = "SELECT CodEscenario, CodElemento, CodTipoElem, NomElem, NudoOrigen, NudoDestino, NumUser, RefExterna FROM TAuxEscElem WHERE CodEscenario = ? AND CodTipoElem IN (12, 40, 50, 51, 52, 53, 54, 90, 110, 111, 112, 113, 114, 115, 116, 117) ORDER BY CodElemento"
            Me._commandCollection(7).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(7).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(8) = New OleDbCommand()
            Me._commandCollection(8).Connection = Me.Connection
            Me._commandCollection(8).CommandText = "SELECT CodEscenario, CodElemento, CodTipoElem, NomElem, NudoOrigen, NudoDestino, NumUser, RefExterna FROM TAuxEscElem WHERE CodEscenario = ? ORDER BY CodElemento"
            Me._commandCollection(8).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(8).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(9) = New OleDbCommand()
            Me._commandCollection(9).Connection = Me.Connection
            Me._commandCollection(9).CommandText = "SELECT CodEscenario, CodElemento, CodTipoElem, NomElem, NudoOrigen, NudoDestino, NumUser, RefExterna FROM TAuxEscElem WHERE CodEscenario = ? AND CodElemento NOT IN (SELECT CodNudoFinal FROM Escenario WHERE CodEscenario = TAuxEscElem.CodEscenario AND CodNudoFinal IS NOT NULL) ORDER BY CodElemento"
            Me._commandCollection(9).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(9).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(10) = New OleDbCommand()
            Me._commandCollection(10).Connection = Me.Connection
            Me._commandCollection(10).CommandText = "SELECT CodEscenario, CodElemento, CodTipoElem, NomElem, NudoOrigen, NudoDestino, NumUser, RefExterna FROM TAuxEscElem WHERE (NudoOrigen = ? AND CodEscenario = ?) OR (NudoDestino = ? AND CodEscenario = ?) ORDER BY CodElemento"
            Me._commandCollection(10).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(10).Parameters.Add(New OleDbParameter("NudoOrigen", OleDbType.[Integer], 0, "NudoOrigen"))
            Me._commandCollection(10).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(10).Parameters.Add(New OleDbParameter("NudoDestino", OleDbType.[Integer], 0, "NudoDestino"))
            Me._commandCollection(10).Parameters.Add(New OleDbParameter("CodEscenario1", OleDbType.[Integer]))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarElemento(ByVal CodEscenario As Integer, ByVal CodElemento As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodElemento,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function MaximoNudo(ByVal CodEscenario As Integer) As Object
            Dim command As OleDbCommand = Me.CommandCollection(2)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Object
            Try 
                returnValue = command.ExecuteScalar
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            If ((returnValue Is Nothing)  _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return Nothing
            Else
                Return CType(returnValue,Object)
            End If
        End Function
        
        Public Overloads Overridable Function NudoOrigen(ByVal CodEscenario As Integer, ByVal CodElemento As Integer) As Object
            Dim command As OleDbCommand = Me.CommandCollection(3)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodElemento,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Object
            Try 
                returnValue = command.ExecuteScalar
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            If ((returnValue Is Nothing)  _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return Nothing
            Else
                Return CType(returnValue,Object)
            End If
        End Function
        
        Public Overloads Overridable Function NudoDestino(ByVal CodEscenario As Integer, ByVal CodElemento As Integer) As Object
            Dim command As OleDbCommand = Me.CommandCollection(4)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodElemento,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Object
            Try 
                returnValue = command.ExecuteScalar
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            If ((returnValue Is Nothing)  _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return Nothing
            Else
                Return CType(returnValue,Object)
            End If
        End Function
        
        Public Overloads Overridable Function TipoElemento(ByVal CodEscenario As Integer, ByVal CodElemento As Integer) As Object
            Dim command As OleDbCommand = Me.CommandCollection(5)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodElemento,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Object
            Try 
                returnValue = command.ExecuteScalar
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            If ((returnValue Is Nothing)  _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return Nothing
            Else
                Return CType(returnValue,Object)
            End If
        End Function
        
        Public Overloads Overridable Function GetDataByListaSubcuencasModelos(ByVal TipoModeloCca As Integer, ByVal TipoModeloNieve As Integer) As AQTDataSet.TAuxEscElemDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(6)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(TipoModeloCca,Integer)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(TipoModeloNieve,Integer)
            Dim dataTable As AQTDataSet.TAuxEscElemDataTable = New AQTDataSet.TAuxEscElemDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByElemContaPrimerOrden(ByVal CodEscenario As Integer) As AQTDataSet.TAuxEscElemDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(7)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodEscenario,Integer)
            Dim dataTable As AQTDataSet.TAuxEscElemDataTable = New AQTDataSet.TAuxEscElemDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByListaElementos(ByVal CodEscenario As Integer) As AQTDataSet.TAuxEscElemDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(8)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodEscenario,Integer)
            Dim dataTable As AQTDataSet.TAuxEscElemDataTable = New AQTDataSet.TAuxEscElemDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByListaElementosNoNudoFinal(ByVal CodEscenario As Integer) As AQTDataSet.TAuxEscElemDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(9)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodEscenario,Integer)
            Dim dataTable As AQTDataSet.TAuxEscElemDataTable = New AQTDataSet.TAuxEscElemDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByElementosConectados(ByVal NudoOrigen As Integer, ByVal CodEscenario As Integer, ByVal NudoDestino As Integer, ByVal CodEscenario1 As Integer) As AQTDataSet.TAuxEscElemDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(10)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(NudoOrigen,Integer)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(CodEscenario,Integer)
            Me.Adapter.SelectCommand.Parameters(2).Value = CType(NudoDestino,Integer)
            Me.Adapter.SelectCommand.Parameters(3).Value = CType(CodEscenario1,Integer)
            Dim dataTable As AQTDataSet.TAuxEscElemDataTable = New AQTDataSet.TAuxEscElemDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As AQTDataSet.TAuxEscElemDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        Public Overloads Overridable Function Insert(ByVal CodEscenario As Integer, ByVal CodElemento As Integer, ByVal CodTipoElem As Global.System.Nullable(Of Integer), ByVal NomElem As String, ByVal NudoOrigen As Global.System.Nullable(Of Integer), ByVal NudoDestino As Global.System.Nullable(Of Integer), ByVal NumUser As Global.System.Nullable(Of Integer), ByVal RefExterna As String) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(CodEscenario,Integer)
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(CodElemento,Integer)
            If (CodTipoElem.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(CodTipoElem.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (NomElem Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(NomElem,String)
            End If
            If (NudoOrigen.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(NudoOrigen.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (NudoDestino.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(NudoDestino.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (NumUser.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(NumUser.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (RefExterna Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(RefExterna,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = Me.Adapter.InsertCommand.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class TAuxElemTipoTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(0) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT CodElem, Nombre FROM TAuxElemTipo"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        Public Overloads Overridable Function GetData() As AQTDataSet.TAuxElemTipoDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As AQTDataSet.TAuxElemTipoDataTable = New AQTDataSet.TAuxElemTipoDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class ElementosTiposTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
            End Set
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class TAuxInfoAnexTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
            Me._adapter.InsertCommand = New OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO TAuxInfoAnex (CodEscenario, CodElemento, Archivo) VALUES (?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("Archivo", OleDbType.WChar, 0, "Archivo"))
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(2) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO TAuxInfoAnex (CodEscenario, CodElemento, Archivo) SELECT ?, CodElemento, Archivo FROM TAuxInfoAnex WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM TAuxInfoAnex WHERE CodEscenario = ? AND CodElemento = ?"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(2) = New OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT CodEscenario, CodElemento, Archivo FROM TAuxInfoAnex WHERE CodEscenario = ? AND CodElemento = ?"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(2).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarAdjunto(ByVal CodEscenario As Integer, ByVal CodElemento As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodElemento,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function GetDataByCodElemento(ByVal CodEscenario As Integer, ByVal CodElemento As Integer) As AQTDataSet.TAuxInfoAnexDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodEscenario,Integer)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(CodElemento,Integer)
            Dim dataTable As AQTDataSet.TAuxInfoAnexDataTable = New AQTDataSet.TAuxInfoAnexDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Insert(ByVal CodEscenario As Integer, ByVal CodElemento As Integer, ByVal Archivo As String) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(CodEscenario,Integer)
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(CodElemento,Integer)
            If (Archivo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(Archivo,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = Me.Adapter.InsertCommand.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class VersionTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(3) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT BaseDatos, Simges, Gescal, Idioma FROM Version"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT Idioma FROM Version"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2) = New OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "UPDATE Version SET Idioma = ?"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New OleDbParameter("Idioma", OleDbType.WChar, 0, "Idioma"))
            Me._commandCollection(3) = New OleDbCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "UPDATE Version SET Simges = ?"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New OleDbParameter("Simges", OleDbType.[Decimal], 0, "Simges"))
        End Sub
        
        Public Overloads Overridable Function GetData() As AQTDataSet.VersionDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As AQTDataSet.VersionDataTable = New AQTDataSet.VersionDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function DameIdioma() As String
            Dim command As OleDbCommand = Me.CommandCollection(1)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Object
            Try 
                returnValue = command.ExecuteScalar
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            If ((returnValue Is Nothing)  _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return Nothing
            Else
                Return CType(returnValue,String)
            End If
        End Function
        
        Public Overloads Overridable Function ActualizaIdioma(ByVal Idioma As String) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(2)
            If (Idioma Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(Idioma,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function ActualizaSimGes(ByVal Simges As Decimal) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(3)
            command.Parameters(0).Value = CType(Simges,Decimal)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class ConduccionesTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
            Me._adapter.DeleteCommand = New OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM Conducciones WHERE (CodElemento = ?) AND (CodEscenario = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodElemento", OleDbType.[Integer], 0, "CodElemento") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.InsertCommand = New OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO Conducciones (CodElemento, CodEscenario, pCodAcuifInfilt, gtIndAlarma, pCotaEntrada, pCotaSalida, pInfCoefA, pInfCoefB, pInfCoefC, coefRepConAcu, gtCosteFlujo, pAccElemInfilt, gtPriQMin, gtVMaxAnual, pParControl, gtIndCosteFlujo, gtAccIndA, aNivelFallo, OP_N1, OP_N2, OP_N3) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("pCodAcuifInfilt", OleDbType.[Integer], 0, "pCodAcuifInfilt"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("gtIndAlarma", OleDbType.[Integer], 0, "gtIndAlarma"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("pCotaEntrada", OleDbType.[Single], 0, "pCotaEntrada"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("pCotaSalida", OleDbType.[Single], 0, "pCotaSalida"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("pInfCoefA", OleDbType.[Single], 0, "pInfCoefA"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("pInfCoefB", OleDbType.[Single], 0, "pInfCoefB"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("pInfCoefC", OleDbType.[Single], 0, "pInfCoefC"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("coefRepConAcu", OleDbType.[Single], 0, "coefRepConAcu"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("gtCosteFlujo", OleDbType.[Single], 0, "gtCosteFlujo"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("pAccElemInfilt", OleDbType.[Integer], 0, "pAccElemInfilt"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("gtPriQMin", OleDbType.[Integer], 0, "gtPriQMin"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("gtVMaxAnual", OleDbType.[Single], 0, "gtVMaxAnual"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("pParControl", OleDbType.[Integer], 0, "pParControl"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("gtIndCosteFlujo", OleDbType.[Integer], 0, "gtIndCosteFlujo"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("gtAccIndA", OleDbType.SmallInt, 0, "gtAccIndA"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("aNivelFallo", OleDbType.[Integer], 0, "aNivelFallo"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("OP_N1", OleDbType.[Integer], 0, "OP_N1"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("OP_N2", OleDbType.[Integer], 0, "OP_N2"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("OP_N3", OleDbType.[Integer], 0, "OP_N3"))
            Me._adapter.UpdateCommand = New OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE Conducciones SET CodElemento = ?, CodEscenario = ?, pCodAcuifInfilt = ?, gtIndAlarma = ?, pCotaEntrada = ?, pCotaSalida = ?, pInfCoefA = ?, pInfCoefB = ?, pInfCoefC = ?, coefRepConAcu = ?, gtCosteFlujo = ?, pAccElemInfilt = ?, gtPriQMin = ?, gtVMaxAnual = ?, pParControl = ?, gtIndCosteFlujo = ?, gtAccIndA = ?, aNivelFallo = ?, OP_N1 = ?, OP_N2 = ?, OP_N3 = ? WHERE (CodElemento = ?) AND (CodEscenario = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("pCodAcuifInfilt", OleDbType.[Integer], 0, "pCodAcuifInfilt"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("gtIndAlarma", OleDbType.[Integer], 0, "gtIndAlarma"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("pCotaEntrada", OleDbType.[Single], 0, "pCotaEntrada"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("pCotaSalida", OleDbType.[Single], 0, "pCotaSalida"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("pInfCoefA", OleDbType.[Single], 0, "pInfCoefA"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("pInfCoefB", OleDbType.[Single], 0, "pInfCoefB"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("pInfCoefC", OleDbType.[Single], 0, "pInfCoefC"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("coefRepConAcu", OleDbType.[Single], 0, "coefRepConAcu"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("gtCosteFlujo", OleDbType.[Single], 0, "gtCosteFlujo"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("pAccElemInfilt", OleDbType.[Integer], 0, "pAccElemInfilt"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("gtPriQMin", OleDbType.[Integer], 0, "gtPriQMin"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("gtVMaxAnual", OleDbType.[Single], 0, "gtVMaxAnual"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("pParControl", OleDbType.[Integer], 0, "pParControl"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("gtIndCosteFlujo", OleDbType.[Integer], 0, "gtIndCosteFlujo"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("gtAccIndA", OleDbType.SmallInt, 0, "gtAccIndA"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("aNivelFallo", OleDbType.[Integer], 0, "aNivelFallo"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("OP_N1", OleDbType.[Integer], 0, "OP_N1"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("OP_N2", OleDbType.[Integer], 0, "OP_N2"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("OP_N3", OleDbType.[Integer], 0, "OP_N3"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodElemento", OleDbType.[Integer], 0, "CodElemento") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(1) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO Conducciones (CodElemento, CodEscenario, pCodAcuifInfilt, gtIndAlarma, pCotaEntrada, pCotaSalida, pInfCoefA, pInfCoefB, pInfCoefC, coefRepConAcu, gtCosteFlujo, pAccElemInfilt, gtPriQMin, gtVMaxAnual, pParControl, gtIndCosteFlujo, gtAccIndA, aNivelFallo, OP_N1, OP_N2, OP_N3) SELECT CodElemento, ?, pCodAcuifInfilt, gtIndAlarma, pCotaEntrada, pCotaSalida, pInfCoefA, pInfCoefB, pInfCoefC, coefRepConAcu, gtCosteFlujo, pAccElemInfilt, gtPriQMin, gtVMaxAnual, pParControl, gtIndCosteFlujo, gtAccIndA, aNivelFallo, OP_N1, OP_N2, OP_N3 FROM Conducciones WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM Conducciones WHERE CodElemento = ? AND CodEscenario = ?"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarConduccion(ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(CodElemento,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        Public Overloads Overridable Function Insert(ByVal CodElemento As Integer, ByVal CodEscenario As Integer, ByVal pCodAcuifInfilt As Global.System.Nullable(Of Integer), ByVal gtIndAlarma As Global.System.Nullable(Of Integer), ByVal pCotaEntrada As Global.System.Nullable(Of Single), ByVal pCotaSalida As Global.System.Nullable(Of Single), ByVal pInfCoefA As Global.System.Nullable(Of Single), ByVal pInfCoefB As Global.System.Nullable(Of Single), ByVal pInfCoefC As Global.System.Nullable(Of Single), ByVal coefRepConAcu As Global.System.Nullable(Of Single), ByVal gtCosteFlujo As Global.System.Nullable(Of Single), ByVal pAccElemInfilt As Global.System.Nullable(Of Integer), ByVal gtPriQMin As Global.System.Nullable(Of Integer), ByVal gtVMaxAnual As Global.System.Nullable(Of Single), ByVal pParControl As Global.System.Nullable(Of Integer), ByVal gtIndCosteFlujo As Global.System.Nullable(Of Integer), ByVal gtAccIndA As Global.System.Nullable(Of Short), ByVal aNivelFallo As Global.System.Nullable(Of Integer), ByVal OP_N1 As Global.System.Nullable(Of Integer), ByVal OP_N2 As Global.System.Nullable(Of Integer), ByVal OP_N3 As Global.System.Nullable(Of Integer)) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(CodElemento,Integer)
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(CodEscenario,Integer)
            If (pCodAcuifInfilt.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(pCodAcuifInfilt.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (gtIndAlarma.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(gtIndAlarma.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (pCotaEntrada.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(pCotaEntrada.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (pCotaSalida.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(pCotaSalida.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (pInfCoefA.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(pInfCoefA.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (pInfCoefB.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(pInfCoefB.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (pInfCoefC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(pInfCoefC.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (coefRepConAcu.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(coefRepConAcu.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (gtCosteFlujo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(gtCosteFlujo.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (pAccElemInfilt.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(pAccElemInfilt.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (gtPriQMin.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(gtPriQMin.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (gtVMaxAnual.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(gtVMaxAnual.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (pParControl.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(pParControl.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (gtIndCosteFlujo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(gtIndCosteFlujo.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (gtAccIndA.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(gtAccIndA.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (aNivelFallo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(aNivelFallo.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (OP_N1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(OP_N1.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (OP_N2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(OP_N2.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (OP_N3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(OP_N3.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = Me.Adapter.InsertCommand.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class TAuxMensualMedioTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
            Me._adapter.DeleteCommand = New OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM TAuxMensualMedio WHERE (CodEscenario = ?) AND (CodElemento = ?) AND (TipoDato = ?) AND (Mes = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodElemento", OleDbType.[Integer], 0, "CodElemento") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_TipoDato", OleDbType.[Integer], 0, "TipoDato") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_Mes", OleDbType.[Integer], 0, "Mes") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.InsertCommand = New OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO TAuxMensualMedio (Mes, Valor, TipoDato, CodElemento, CodEscenario) VALUES (?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("Mes", OleDbType.[Integer], 0, "Mes"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("Valor", OleDbType.[Single], 0, "Valor"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("TipoDato", OleDbType.[Integer], 0, "TipoDato"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.UpdateCommand = New OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE TAuxMensualMedio SET Mes = ?, Valor = ?, TipoDato = ?, CodElemento = ?, CodEscenario = ? WHERE (CodEscenario = ?) AND (CodElemento = ?) AND (TipoDato = ?) AND (Mes = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Mes", OleDbType.[Integer], 0, "Mes"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Valor", OleDbType.[Single], 0, "Valor"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("TipoDato", OleDbType.[Integer], 0, "TipoDato"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodElemento", OleDbType.[Integer], 0, "CodElemento") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_TipoDato", OleDbType.[Integer], 0, "TipoDato") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_Mes", OleDbType.[Integer], 0, "Mes") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(14) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO TAuxMensualMedio (Mes, Valor, TipoDato, CodElemento, CodEscenario) SELECT Mes, Valor, TipoDato, CodElemento, ? FROM TAuxMensualMedio WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT Mes, Valor, TipoDato, CodElemento, CodEscenario FROM TAuxMensualMedio WHERE CodEscenario = ? ORDER BY CodElemento, TipoDato, Mes"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(2) = New OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "DELETE FROM TAuxMensualMedio WHERE CodElemento = ? AND CodEscenario = ? AND TipoDato = 101"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(2).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(3) = New OleDbCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "DELETE FROM TAuxMensualMedio WHERE CodElemento = ? AND CodEscenario = ? AND TipoDato = 102"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(3).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(4) = New OleDbCommand()
            Me._commandCollection(4).Connection = Me.Connection
            Me._commandCollection(4).CommandText = "DELETE FROM TAuxMensualMedio WHERE CodElemento = ? AND CodEscenario = ? AND TipoDato = 103"
            Me._commandCollection(4).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(4).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(4).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(5) = New OleDbCommand()
            Me._commandCollection(5).Connection = Me.Connection
            Me._commandCollection(5).CommandText = "DELETE FROM TAuxMensualMedio WHERE CodElemento = ? AND CodEscenario = ? AND TipoDato = 121"
            Me._commandCollection(5).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(5).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(5).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(6) = New OleDbCommand()
            Me._commandCollection(6).Connection = Me.Connection
            Me._commandCollection(6).CommandText = "DELETE FROM TAuxMensualMedio WHERE CodElemento = ? AND CodEscenario = ? AND TipoDato = 208"
            Me._commandCollection(6).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(6).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(6).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(7) = New OleDbCommand()
            Me._commandCollection(7).Connection = Me.Connection
            Me._commandCollection(7).CommandText = "DELETE FROM TAuxMensualMedio WHERE CodElemento = ? AND CodEscenario = ? AND TipoDato = 209"
            Me._commandCollection(7).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(7).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(7).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(8) = New OleDbCommand()
            Me._commandCollection(8).Connection = Me.Connection
            Me._commandCollection(8).CommandText = "DELETE FROM TAuxMensualMedio WHERE CodElemento = ? AND CodEscenario = ? AND TipoDato = 210"
            Me._commandCollection(8).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(8).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(8).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(9) = New OleDbCommand()
            Me._commandCollection(9).Connection = Me.Connection
            Me._commandCollection(9).CommandText = "DELETE FROM TAuxMensualMedio WHERE CodElemento = ? AND CodEscenario = ? AND TipoDato = 211"
            Me._commandCollection(9).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(9).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(9).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(10) = New OleDbCommand()
            Me._commandCollection(10).Connection = Me.Connection
            Me._commandCollection(10).CommandText = "DELETE FROM TAuxMensualMedio WHERE CodElemento = ? AND CodEscenario = ? AND TipoDato = 212"
            Me._commandCollection(10).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(10).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(10).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(11) = New OleDbCommand()
            Me._commandCollection(11).Connection = Me.Connection
            Me._commandCollection(11).CommandText = "DELETE FROM TAuxMensualMedio WHERE CodElemento = ? AND CodEscenario = ? AND TipoDato = 213"
            Me._commandCollection(11).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(11).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(11).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(12) = New OleDbCommand()
            Me._commandCollection(12).Connection = Me.Connection
            Me._commandCollection(12).CommandText = "DELETE FROM TAuxMensualMedio WHERE CodElemento = ? AND CodEscenario = ? AND TipoDato = 214"
            Me._commandCollection(12).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(12).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(12).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(13) = New OleDbCommand()
            Me._commandCollection(13).Connection = Me.Connection
            Me._commandCollection(13).CommandText = "DELETE FROM TAuxMensualMedio WHERE CodElemento = ? AND CodEscenario = ? AND TipoDato = 215"
            Me._commandCollection(13).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(13).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(13).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(14) = New OleDbCommand()
            Me._commandCollection(14).Connection = Me.Connection
            Me._commandCollection(14).CommandText = "DELETE FROM TAuxMensualMedio WHERE CodElemento = ? AND CodEscenario = ? AND TipoDato = 220"
            Me._commandCollection(14).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(14).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(14).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function GetDataByCodEscenario(ByVal CodEscenario As Integer) As AQTDataSet.TAuxMensualMedioDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodEscenario,Integer)
            Dim dataTable As AQTDataSet.TAuxMensualMedioDataTable = New AQTDataSet.TAuxMensualMedioDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function BorrarEmbalseVolumenMaximo(ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(2)
            command.Parameters(0).Value = CType(CodElemento,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarEmbalseVolumenObjetivo(ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(3)
            command.Parameters(0).Value = CType(CodElemento,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarEmbalseVolumenMinimo(ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(4)
            command.Parameters(0).Value = CType(CodElemento,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarEmbalseTasaEvaporacion(ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(5)
            command.Parameters(0).Value = CType(CodElemento,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarConduccionCaudalMaximo(ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(6)
            command.Parameters(0).Value = CType(CodElemento,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarConduccionCaudalMinimo(ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(7)
            command.Parameters(0).Value = CType(CodElemento,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarTomaPuntaMensual(ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(8)
            command.Parameters(0).Value = CType(CodElemento,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarCentralCaudalObjetivo(ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(9)
            command.Parameters(0).Value = CType(CodElemento,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarAcuiferoCaudal(ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(10)
            command.Parameters(0).Value = CType(CodElemento,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarAcuiferoRecarga(ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(11)
            command.Parameters(0).Value = CType(CodElemento,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarDemandaMensualMedio(ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(12)
            command.Parameters(0).Value = CType(CodElemento,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarAcuiferoAlfaEvaporacion(ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(13)
            command.Parameters(0).Value = CType(CodElemento,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarConduccionCosteTramo(ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(14)
            command.Parameters(0).Value = CType(CodElemento,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As AQTDataSet.TAuxMensualMedioDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class TAuxMensualHistorTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
            Me._adapter.DeleteCommand = New OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM TAuxMensualHistor WHERE (CodEscenario = ?) AND (CodElemento = ?) AND (TipoDato = ?) AND (Annio = ?) AND (Mes = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodElemento", OleDbType.[Integer], 0, "CodElemento") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_TipoDato", OleDbType.[Integer], 0, "TipoDato") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_Annio", OleDbType.SmallInt, 0, "Annio") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_Mes", OleDbType.UnsignedTinyInt, 0, "Mes") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.InsertCommand = New OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO TAuxMensualHistor (Annio, Mes, Valor, TipoDato, CodElemento, CodEscenario) VALUES (?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("Annio", OleDbType.SmallInt, 0, "Annio"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("Mes", OleDbType.UnsignedTinyInt, 0, "Mes"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("Valor", OleDbType.[Single], 0, "Valor"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("TipoDato", OleDbType.[Integer], 0, "TipoDato"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.UpdateCommand = New OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE TAuxMensualHistor SET Annio = ?, Mes = ?, Valor = ?, TipoDato = ?, CodElemento = ?, CodEscenario = ? WHERE (CodEscenario = ?) AND (CodElemento = ?) AND (TipoDato = ?) AND (Annio = ?) AND (Mes = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Annio", OleDbType.SmallInt, 0, "Annio"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Mes", OleDbType.UnsignedTinyInt, 0, "Mes"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Valor", OleDbType.[Single], 0, "Valor"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("TipoDato", OleDbType.[Integer], 0, "TipoDato"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodElemento", OleDbType.[Integer], 0, "CodElemento") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_TipoDato", OleDbType.[Integer], 0, "TipoDato") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_Annio", OleDbType.SmallInt, 0, "Annio") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_Mes", OleDbType.UnsignedTinyInt, 0, "Mes") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(4) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO TAuxMensualHistor (Annio, Mes, Valor, TipoDato, CodElemento, CodEscenario) SELECT Annio, Mes, Valor, TipoDato, CodElemento, ? FROM TAuxMensualHistor WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT Annio, Mes, Valor, TipoDato, CodElemento, CodEscenario FROM TAuxMensualHistor WHERE CodEscenario = ? AND TipoDato = ? ORDER BY CodElemento, Annio, Mes"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("TipoDato", OleDbType.[Integer], 0, "TipoDato"))
            Me._commandCollection(2) = New OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT Annio, Mes, Valor, TipoDato, CodElemento, CodEscenario FROM TAuxMensualHistor WHERE CodEscenario = ? AND TipoDato = ? AND Annio = ? AND Mes = ? ORDER BY CodElemento"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(2).Parameters.Add(New OleDbParameter("TipoDato", OleDbType.[Integer], 0, "TipoDato"))
            Me._commandCollection(2).Parameters.Add(New OleDbParameter("Annio", OleDbType.SmallInt, 0, "Annio"))
            Me._commandCollection(2).Parameters.Add(New OleDbParameter("Mes", OleDbType.UnsignedTinyInt, 0, "Mes"))
            Me._commandCollection(3) = New OleDbCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT Annio, Mes, Valor, TipoDato, CodElemento, CodEscenario FROM TAuxMensualHistor WHERE CodEscenario = ? AND TipoDato > 1100 AND Annio = ? AND Mes = ? ORDER BY CodElemento, TipoDato"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(3).Parameters.Add(New OleDbParameter("Annio", OleDbType.SmallInt, 0, "Annio"))
            Me._commandCollection(3).Parameters.Add(New OleDbParameter("Mes", OleDbType.UnsignedTinyInt, 0, "Mes"))
            Me._commandCollection(4) = New OleDbCommand()
            Me._commandCollection(4).Connection = Me.Connection
            Me._commandCollection(4).CommandText = "DELETE FROM TAuxMensualHistor WHERE TipoDato = ? AND CodElemento = ? AND CodEscenario = ?"
            Me._commandCollection(4).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(4).Parameters.Add(New OleDbParameter("TipoDato", OleDbType.[Integer], 0, "TipoDato"))
            Me._commandCollection(4).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(4).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function GetDataBySimRiskApo(ByVal CodEscenario As Integer, ByVal TipoDato As Integer) As AQTDataSet.TAuxMensualHistorDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodEscenario,Integer)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(TipoDato,Integer)
            Dim dataTable As AQTDataSet.TAuxMensualHistorDataTable = New AQTDataSet.TAuxMensualHistorDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataBySimRiskEmbalse(ByVal CodEscenario As Integer, ByVal TipoDato As Integer, ByVal Annio As Short, ByVal Mes As Byte) As AQTDataSet.TAuxMensualHistorDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodEscenario,Integer)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(TipoDato,Integer)
            Me.Adapter.SelectCommand.Parameters(2).Value = CType(Annio,Short)
            Me.Adapter.SelectCommand.Parameters(3).Value = CType(Mes,Byte)
            Dim dataTable As AQTDataSet.TAuxMensualHistorDataTable = New AQTDataSet.TAuxMensualHistorDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataBySimRiskAcuifero(ByVal CodEscenario As Integer, ByVal Annio As Short, ByVal Mes As Byte) As AQTDataSet.TAuxMensualHistorDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodEscenario,Integer)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(Annio,Short)
            Me.Adapter.SelectCommand.Parameters(2).Value = CType(Mes,Byte)
            Dim dataTable As AQTDataSet.TAuxMensualHistorDataTable = New AQTDataSet.TAuxMensualHistorDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function DeleteByCodElem(ByVal TipoDato As Integer, ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(4)
            command.Parameters(0).Value = CType(TipoDato,Integer)
            command.Parameters(1).Value = CType(CodElemento,Integer)
            command.Parameters(2).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As AQTDataSet.TAuxMensualHistorDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class IndicAlarmaTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
            Me._adapter.DeleteCommand = New OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM IndicAlarma WHERE (CodElemento = ?) AND (CodEscenario = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodElemento", OleDbType.[Integer], 0, "CodElemento") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.InsertCommand = New OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO IndicAlarma (CodElemento, CodEscenario, gtNombre, tipoElemento, tipoCurva, tipoAccion, mesesAportacion) VALUES (?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("gtNombre", OleDbType.WChar, 0, "gtNombre"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("tipoElemento", OleDbType.[Integer], 0, "tipoElemento"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("tipoCurva", OleDbType.[Integer], 0, "tipoCurva"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("tipoAccion", OleDbType.[Integer], 0, "tipoAccion"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("mesesAportacion", OleDbType.[Integer], 0, "mesesAportacion"))
            Me._adapter.UpdateCommand = New OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE IndicAlarma SET CodElemento = ?, CodEscenario = ?, gtNombre = ?, tipoElemento = ?, tipoCurva = ?, tipoAccion = ?, mesesAportacion = ? WHERE (CodElemento = ?) AND (CodEscenario = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("gtNombre", OleDbType.WChar, 0, "gtNombre"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("tipoElemento", OleDbType.[Integer], 0, "tipoElemento"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("tipoCurva", OleDbType.[Integer], 0, "tipoCurva"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("tipoAccion", OleDbType.[Integer], 0, "tipoAccion"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("mesesAportacion", OleDbType.[Integer], 0, "mesesAportacion"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodElemento", OleDbType.[Integer], 0, "CodElemento") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(2) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO IndicAlarma (CodElemento, CodEscenario, gtNombre, tipoElemento, tipoCurva, tipoAccion, mesesAportacion) SELECT CodElemento, ?, gtNombre, tipoElemento, tipoCurva, tipoAccion, mesesAportacion FROM IndicAlarma WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT CodElemento, CodEscenario, gtNombre, tipoElemento, tipoCurva, tipoAccion, mesesAportacion FROM IndicAlarma WHERE CodEscenario = ? ORDER BY CodElemento"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(2) = New OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT CodElemento, CodEscenario, gtNombre, tipoElemento, tipoCurva, tipoAccion, mesesAportacion FROM IndicAlarma WHERE CodEscenario = ? ORDER BY gtNombre"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function GetDataByCodEscenario(ByVal CodEscenario As Integer) As AQTDataSet.IndicAlarmaDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodEscenario,Integer)
            Dim dataTable As AQTDataSet.IndicAlarmaDataTable = New AQTDataSet.IndicAlarmaDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByListaIndicadores(ByVal CodEscenario As Integer) As AQTDataSet.IndicAlarmaDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodEscenario,Integer)
            Dim dataTable As AQTDataSet.IndicAlarmaDataTable = New AQTDataSet.IndicAlarmaDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As AQTDataSet.IndicAlarmaDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class TAuxIAEmbalsesTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
            Me._adapter.DeleteCommand = New OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM TAuxIAEmbalses WHERE (CodEscenario = ?) AND (CodElemento = ?) AND (gtCodEmbalse = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodElemento", OleDbType.[Integer], 0, "CodElemento") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_gtCodEmbalse", OleDbType.[Integer], 0, "gtCodEmbalse") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.InsertCommand = New OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO TAuxIAEmbalses (CodEscenario, CodElemento, gtCodEmbalse) VALUES (?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("gtCodEmbalse", OleDbType.[Integer], 0, "gtCodEmbalse"))
            Me._adapter.UpdateCommand = New OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE TAuxIAEmbalses SET CodEscenario = ?, CodElemento = ?, gtCodEmbalse = ? WHERE (CodEscenario = ?) AND (CodElemento = ?) AND (gtCodEmbalse = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("gtCodEmbalse", OleDbType.[Integer], 0, "gtCodEmbalse"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodElemento", OleDbType.[Integer], 0, "CodElemento") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_gtCodEmbalse", OleDbType.[Integer], 0, "gtCodEmbalse") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(2) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO TAuxIAEmbalses (CodEscenario, CodElemento, gtCodEmbalse) SELECT ?, CodElemento, gtCodEmbalse FROM TAuxIAEmbalses WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT CodEscenario, CodElemento, gtCodEmbalse FROM TAuxIAEmbalses WHERE CodEscenario = ? ORDER BY CodElemento, gtCodEmbalse"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(2) = New OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "DELETE FROM TAuxIAEmbalses WHERE gtCodEmbalse = ? AND CodEscenario = ?"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New OleDbParameter("gtCodEmbalse", OleDbType.[Integer], 0, "gtCodEmbalse"))
            Me._commandCollection(2).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function GetDataByCodEscenario(ByVal CodEscenario As Integer) As AQTDataSet.TAuxIAEmbalsesDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodEscenario,Integer)
            Dim dataTable As AQTDataSet.TAuxIAEmbalsesDataTable = New AQTDataSet.TAuxIAEmbalsesDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function DeleteElemento(ByVal gtCodEmbalse As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(2)
            command.Parameters(0).Value = CType(gtCodEmbalse,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As AQTDataSet.TAuxIAEmbalsesDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class TAuxIAVolCoefTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
            Me._adapter.DeleteCommand = New OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM TAuxIAVolCoef WHERE (CodEscenario = ?) AND (CodElemento = ?) AND (orden = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodElemento", OleDbType.[Integer], 0, "CodElemento") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_orden", OleDbType.[Integer], 0, "orden") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.InsertCommand = New OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO TAuxIAVolCoef (CodEscenario, CodElemento, gtMes, gtVolumen, gtCoeficiente, orden) VALUES (?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("gtMes", OleDbType.[Integer], 0, "gtMes"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("gtVolumen", OleDbType.[Single], 0, "gtVolumen"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("gtCoeficiente", OleDbType.[Single], 0, "gtCoeficiente"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("orden", OleDbType.[Integer], 0, "orden"))
            Me._adapter.UpdateCommand = New OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE TAuxIAVolCoef SET CodEscenario = ?, CodElemento = ?, gtMes = ?, gtVolumen = ?, gtCoeficiente = ?, orden = ? WHERE (CodEscenario = ?) AND (CodElemento = ?) AND (orden = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("gtMes", OleDbType.[Integer], 0, "gtMes"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("gtVolumen", OleDbType.[Single], 0, "gtVolumen"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("gtCoeficiente", OleDbType.[Single], 0, "gtCoeficiente"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("orden", OleDbType.[Integer], 0, "orden"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodElemento", OleDbType.[Integer], 0, "CodElemento") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_orden", OleDbType.[Integer], 0, "orden") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(1) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO TAuxIAVolCoef (CodEscenario, CodElemento, gtMes, gtVolumen, gtCoeficiente, orden) SELECT ?, CodElemento, gtMes, gtVolumen, gtCoeficiente, orden FROM TAuxIAVolCoef WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT CodEscenario, CodElemento, gtMes, gtVolumen, gtCoeficiente, orden FROM TAuxIAVolCoef WHERE CodEscenario = ? ORDER BY CodElemento, orden"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function GetDataByCodEscenario(ByVal CodEscenario As Integer) As AQTDataSet.TAuxIAVolCoefDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodEscenario,Integer)
            Dim dataTable As AQTDataSet.TAuxIAVolCoefDataTable = New AQTDataSet.TAuxIAVolCoefDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As AQTDataSet.TAuxIAVolCoefDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class AportacionTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
            Me._adapter.DeleteCommand = New OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM Aportacion WHERE (CodElemento = ?) AND (CodEscenario = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodElemento", OleDbType.[Integer], 0, "CodElemento") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.InsertCommand = New OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO Aportacion (FuenteDatos, CodElemento, CodEscenario, FuenteDatosCalidad, FuenteDatosCalidadToxicos) VALUES (?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("FuenteDatos", OleDbType.[Integer], 0, "FuenteDatos"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("FuenteDatosCalidad", OleDbType.SmallInt, 0, "FuenteDatosCalidad"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("FuenteDatosCalidadToxicos", OleDbType.SmallInt, 0, "FuenteDatosCalidadToxicos"))
            Me._adapter.UpdateCommand = New OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE Aportacion SET FuenteDatos = ?, CodElemento = ?, CodEscenario = ?, FuenteDatosCalidad = ?, FuenteDatosCalidadToxicos = ? WHERE (CodElemento = ?) AND (CodEscenario = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("FuenteDatos", OleDbType.[Integer], 0, "FuenteDatos"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("FuenteDatosCalidad", OleDbType.SmallInt, 0, "FuenteDatosCalidad"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("FuenteDatosCalidadToxicos", OleDbType.SmallInt, 0, "FuenteDatosCalidadToxicos"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodElemento", OleDbType.[Integer], 0, "CodElemento") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(1) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO Aportacion (FuenteDatos, CodElemento, CodEscenario, FuenteDatosCalidad, FuenteDatosCalidadToxicos) SELECT FuenteDatos, CodElemento, ?, FuenteDatosCalidad, FuenteDatosCalidadToxicos FROM Aportacion WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM Aportacion WHERE CodElemento = ? AND CodEscenario = ?"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarAportacion(ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(CodElemento,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        Public Overloads Overridable Function Insert(ByVal FuenteDatos As Global.System.Nullable(Of Integer), ByVal CodElemento As Integer, ByVal CodEscenario As Integer, ByVal FuenteDatosCalidad As Global.System.Nullable(Of Short), ByVal FuenteDatosCalidadToxicos As Global.System.Nullable(Of Short)) As Integer
            If (FuenteDatos.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(FuenteDatos.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(CodElemento,Integer)
            Me.Adapter.InsertCommand.Parameters(2).Value = CType(CodEscenario,Integer)
            If (FuenteDatosCalidad.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(FuenteDatosCalidad.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (FuenteDatosCalidadToxicos.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(FuenteDatosCalidadToxicos.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = Me.Adapter.InsertCommand.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class AportacionArchivoTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
            Me._adapter.DeleteCommand = New OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM TAuxArchivos WHERE (CodEscenario = ?) AND (CodDato = ?) AND (TipoDato = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodDato", OleDbType.[Integer], 0, "CodDato") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_TipoDato", OleDbType.[Integer], 0, "TipoDato") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.InsertCommand = New OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO TAuxArchivos (CodDato, Columna, Titulo, TipoDato, CodEscenario) VALUES (?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodDato", OleDbType.[Integer], 0, "CodDato"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("Columna", OleDbType.[Integer], 0, "Columna"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("Titulo", OleDbType.WChar, 0, "Titulo"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("TipoDato", OleDbType.[Integer], 0, "TipoDato"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.UpdateCommand = New OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE TAuxArchivos SET CodDato = ?, Columna = ?, Titulo = ?, TipoDato = ?, CodEscenario = ? WHERE (CodEscenario = ?) AND (CodDato = ?) AND (TipoDato = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodDato", OleDbType.[Integer], 0, "CodDato"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Columna", OleDbType.[Integer], 0, "Columna"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Titulo", OleDbType.WChar, 0, "Titulo"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("TipoDato", OleDbType.[Integer], 0, "TipoDato"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodDato", OleDbType.[Integer], 0, "CodDato") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_TipoDato", OleDbType.[Integer], 0, "TipoDato") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(2) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO TAuxArchivos (CodDato, Columna, Titulo, TipoDato, CodEscenario) SELECT CodDato, Columna, Titulo, TipoDato, ? FROM TAuxArchivos WHERE CodEscenario = ? AND TipoDato IN (202, 620, 621, 622)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM TAuxArchivos WHERE CodDato = ? AND CodEscenario = ? AND TipoDato = 202"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodDato", OleDbType.[Integer], 0, "CodDato"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(2) = New OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "DELETE FROM TAuxArchivos WHERE CodDato = ? AND CodEscenario = ? AND TipoDato IN (620, 621, 622)"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New OleDbParameter("CodDato", OleDbType.[Integer], 0, "CodDato"))
            Me._commandCollection(2).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarAportacionArchivo(ByVal CodDato As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(CodDato,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarEvalHidArchivos(ByVal CodDato As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(2)
            command.Parameters(0).Value = CType(CodDato,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As AQTDataSet.AportacionArchivoDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class BombeosAdicTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
            Me._adapter.DeleteCommand = New OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM BombeosAdic WHERE (CodElemento = ?) AND (CodEscenario = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodElemento", OleDbType.[Integer], 0, "CodElemento") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.InsertCommand = New OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO BombeosAdic (gtQMaxBombeo, gtValUmbPC, gtNPrioridad, gtNivelSumMax, pCodAcuifBombeo, CodElemento, CodEscenario, pAccElemBombeo, pParContBombeo, OP_NivDem) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("gtQMaxBombeo", OleDbType.[Single], 0, "gtQMaxBombeo"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("gtValUmbPC", OleDbType.[Single], 0, "gtValUmbPC"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("gtNPrioridad", OleDbType.[Integer], 0, "gtNPrioridad"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("gtNivelSumMax", OleDbType.[Single], 0, "gtNivelSumMax"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("pCodAcuifBombeo", OleDbType.[Integer], 0, "pCodAcuifBombeo"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("pAccElemBombeo", OleDbType.[Integer], 0, "pAccElemBombeo"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("pParContBombeo", OleDbType.[Integer], 0, "pParContBombeo"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("OP_NivDem", OleDbType.[Double], 0, "OP_NivDem"))
            Me._adapter.UpdateCommand = New OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE BombeosAdic SET gtQMaxBombeo = ?, gtValUmbPC = ?, gtNPrioridad = ?, gtNivelSumMax = ?, pCodAcuifBombeo = ?, CodElemento = ?, CodEscenario = ?, pAccElemBombeo = ?, pParContBombeo = ?, OP_NivDem = ? WHERE (CodElemento = ?) AND (CodEscenario = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("gtQMaxBombeo", OleDbType.[Single], 0, "gtQMaxBombeo"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("gtValUmbPC", OleDbType.[Single], 0, "gtValUmbPC"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("gtNPrioridad", OleDbType.[Integer], 0, "gtNPrioridad"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("gtNivelSumMax", OleDbType.[Single], 0, "gtNivelSumMax"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("pCodAcuifBombeo", OleDbType.[Integer], 0, "pCodAcuifBombeo"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("pAccElemBombeo", OleDbType.[Integer], 0, "pAccElemBombeo"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("pParContBombeo", OleDbType.[Integer], 0, "pParContBombeo"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("OP_NivDem", OleDbType.[Double], 0, "OP_NivDem"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodElemento", OleDbType.[Integer], 0, "CodElemento") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(1) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO BombeosAdic (gtQMaxBombeo, gtValUmbPC, gtNPrioridad, gtNivelSumMax, pCodAcuifBombeo, CodElemento, CodEscenario, pAccElemBombeo, pParContBombeo, OP_NivDem) SELECT gtQMaxBombeo, gtValUmbPC, gtNPrioridad, gtNivelSumMax, pCodAcuifBombeo, CodElemento, ?, pAccElemBombeo, pParContBombeo, OP_NivDem FROM BombeosAdic WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM BombeosAdic WHERE CodElemento = ? AND CodEscenario = ?"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarBombeo(ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(CodElemento,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        Public Overloads Overridable Function Insert(ByVal gtQMaxBombeo As Global.System.Nullable(Of Single), ByVal gtValUmbPC As Global.System.Nullable(Of Single), ByVal gtNPrioridad As Global.System.Nullable(Of Integer), ByVal gtNivelSumMax As Global.System.Nullable(Of Single), ByVal pCodAcuifBombeo As Global.System.Nullable(Of Integer), ByVal CodElemento As Integer, ByVal CodEscenario As Integer, ByVal pAccElemBombeo As Global.System.Nullable(Of Integer), ByVal pParContBombeo As Global.System.Nullable(Of Integer), ByVal OP_NivDem As Global.System.Nullable(Of Double)) As Integer
            If (gtQMaxBombeo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(gtQMaxBombeo.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (gtValUmbPC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(gtValUmbPC.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (gtNPrioridad.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(gtNPrioridad.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (gtNivelSumMax.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(gtNivelSumMax.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (pCodAcuifBombeo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(pCodAcuifBombeo.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(5).Value = CType(CodElemento,Integer)
            Me.Adapter.InsertCommand.Parameters(6).Value = CType(CodEscenario,Integer)
            If (pAccElemBombeo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(pAccElemBombeo.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (pParContBombeo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(pParContBombeo.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (OP_NivDem.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(OP_NivDem.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = Me.Adapter.InsertCommand.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class TAuxAccElemTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
            Me._adapter.InsertCommand = New OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO TAuxAccElem (CodEscenario, CodAcu, CODAcElem, NOMBRE, TipoAE, XG, YG, Lx, Ly) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodAcu", OleDbType.[Integer], 0, "CodAcu"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CODAcElem", OleDbType.[Integer], 0, "CODAcElem"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("NOMBRE", OleDbType.WChar, 0, "NOMBRE"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("TipoAE", OleDbType.[Integer], 0, "TipoAE"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("XG", OleDbType.[Single], 0, "XG"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("YG", OleDbType.[Single], 0, "YG"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("Lx", OleDbType.[Single], 0, "Lx"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("Ly", OleDbType.[Single], 0, "Ly"))
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(1) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO TAuxAccElem (CodEscenario, CodAcu, CODAcElem, NOMBRE, TipoAE, XG, YG, Lx, Ly) SELECT ?, CodAcu, CODAcElem, NOMBRE, TipoAE, XG, YG, Lx, Ly FROM TAuxAccElem WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM TAuxAccElem WHERE CodEscenario = ? AND CodAcu = ?"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodAcu", OleDbType.[Integer], 0, "CodAcu"))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarAccionesElementalesAcuifero(ByVal CodEscenario As Integer, ByVal CodAcu As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodAcu,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function Insert(ByVal CodEscenario As Integer, ByVal CodAcu As Integer, ByVal CODAcElem As Integer, ByVal NOMBRE As String, ByVal TipoAE As Global.System.Nullable(Of Integer), ByVal XG As Global.System.Nullable(Of Single), ByVal YG As Global.System.Nullable(Of Single), ByVal Lx As Global.System.Nullable(Of Single), ByVal Ly As Global.System.Nullable(Of Single)) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(CodEscenario,Integer)
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(CodAcu,Integer)
            Me.Adapter.InsertCommand.Parameters(2).Value = CType(CODAcElem,Integer)
            If (NOMBRE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(NOMBRE,String)
            End If
            If (TipoAE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(TipoAE.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (XG.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(XG.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (YG.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(YG.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (Lx.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(Lx.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (Ly.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(Ly.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = Me.Adapter.InsertCommand.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class TAuxParContTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
            Me._adapter.InsertCommand = New OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO TAuxParCont (CodParCont, CodAcu, Nombre, CodEscenario) VALUES (?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodParCont", OleDbType.[Integer], 0, "CodParCont"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodAcu", OleDbType.[Integer], 0, "CodAcu"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("Nombre", OleDbType.WChar, 0, "Nombre"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(1) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO TAuxParCont (CodParCont, CodAcu, Nombre, CodEscenario) SELECT CodParCont, CodAcu, Nombre, ? FROM TAuxParCont WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM TAuxParCont WHERE CodAcu = ? AND CodEscenario = ?"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodAcu", OleDbType.[Integer], 0, "CodAcu"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarParametrosControlAcuifero(ByVal CodAcu As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(CodAcu,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function Insert(ByVal CodParCont As Integer, ByVal CodAcu As Integer, ByVal Nombre As String, ByVal CodEscenario As Integer) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(CodParCont,Integer)
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(CodAcu,Integer)
            If (Nombre Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(Nombre,String)
            End If
            Me.Adapter.InsertCommand.Parameters(3).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = Me.Adapter.InsertCommand.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class DemandaConsTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
            Me._adapter.DeleteCommand = New OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM DemandaCons WHERE (CodElemento = ?) AND (CodEscenario = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodElemento", OleDbType.[Integer], 0, "CodElemento") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.InsertCommand = New OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO DemandaCons (pAccElemBombeo, pParContBombeo, pAccElemRecarga, aGC10A, aGC2A, aGC1A, aGFAFA, aGFAFM, aGFM, gtQMaxBombeo, gtCodDTM, gtValUmbPC, CodElemento, CodEscenario, pAcuBombeo, pAcuRecarga, RKCoefRestr, aGCUm, aGCU10a, OP_N1, OP_N2, OP_N3, OP_ElemRetorno, OP_CoefRetorno, OP_NPrioridad, gtIndAlarma, OP_NivDemBom, OP_NpriBom) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("pAccElemBombeo", OleDbType.[Integer], 0, "pAccElemBombeo"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("pParContBombeo", OleDbType.[Integer], 0, "pParContBombeo"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("pAccElemRecarga", OleDbType.[Integer], 0, "pAccElemRecarga"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("aGC10A", OleDbType.[Single], 0, "aGC10A"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("aGC2A", OleDbType.[Single], 0, "aGC2A"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("aGC1A", OleDbType.[Single], 0, "aGC1A"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("aGFAFA", OleDbType.[Single], 0, "aGFAFA"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("aGFAFM", OleDbType.[Single], 0, "aGFAFM"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("aGFM", OleDbType.[Single], 0, "aGFM"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("gtQMaxBombeo", OleDbType.[Single], 0, "gtQMaxBombeo"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("gtCodDTM", OleDbType.SmallInt, 0, "gtCodDTM"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("gtValUmbPC", OleDbType.[Single], 0, "gtValUmbPC"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("pAcuBombeo", OleDbType.[Integer], 0, "pAcuBombeo"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("pAcuRecarga", OleDbType.[Integer], 0, "pAcuRecarga"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("RKCoefRestr", OleDbType.[Double], 0, "RKCoefRestr"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("aGCUm", OleDbType.[Integer], 0, "aGCUm"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("aGCU10a", OleDbType.[Integer], 0, "aGCU10a"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("OP_N1", OleDbType.SmallInt, 0, "OP_N1"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("OP_N2", OleDbType.SmallInt, 0, "OP_N2"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("OP_N3", OleDbType.SmallInt, 0, "OP_N3"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("OP_ElemRetorno", OleDbType.SmallInt, 0, "OP_ElemRetorno"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("OP_CoefRetorno", OleDbType.[Single], 0, "OP_CoefRetorno"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("OP_NPrioridad", OleDbType.SmallInt, 0, "OP_NPrioridad"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("gtIndAlarma", OleDbType.[Integer], 0, "gtIndAlarma"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("OP_NivDemBom", OleDbType.[Double], 0, "OP_NivDemBom"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("OP_NpriBom", OleDbType.[Integer], 0, "OP_NpriBom"))
            Me._adapter.UpdateCommand = New OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE DemandaCons SET pAccElemBombeo = ?, pParContBombeo = ?, pAccElemRecarga = ?, aGC10A = ?, aGC2A = ?, aGC1A = ?, aGFAFA = ?, aGFAFM = ?, aGFM = ?, gtQMaxBombeo = ?, gtCodDTM = ?, gtValUmbPC = ?, CodElemento = ?, CodEscenario = ?, pAcuBombeo = ?, pAcuRecarga = ?, RKCoefRestr = ?, aGCUm = ?, aGCU10a = ?, OP_N1 = ?, OP_N2 = ?, OP_N3 = ?, OP_ElemRetorno = ?, OP_CoefRetorno = ?, OP_NPrioridad = ?, gtIndAlarma = ?, OP_NivDemBom = ?, OP_NpriBom = ? WHERE (CodElemento = ?) AND (CodEscenario = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("pAccElemBombeo", OleDbType.[Integer], 0, "pAccElemBombeo"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("pParContBombeo", OleDbType.[Integer], 0, "pParContBombeo"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("pAccElemRecarga", OleDbType.[Integer], 0, "pAccElemRecarga"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("aGC10A", OleDbType.[Single], 0, "aGC10A"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("aGC2A", OleDbType.[Single], 0, "aGC2A"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("aGC1A", OleDbType.[Single], 0, "aGC1A"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("aGFAFA", OleDbType.[Single], 0, "aGFAFA"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("aGFAFM", OleDbType.[Single], 0, "aGFAFM"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("aGFM", OleDbType.[Single], 0, "aGFM"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("gtQMaxBombeo", OleDbType.[Single], 0, "gtQMaxBombeo"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("gtCodDTM", OleDbType.SmallInt, 0, "gtCodDTM"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("gtValUmbPC", OleDbType.[Single], 0, "gtValUmbPC"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("pAcuBombeo", OleDbType.[Integer], 0, "pAcuBombeo"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("pAcuRecarga", OleDbType.[Integer], 0, "pAcuRecarga"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("RKCoefRestr", OleDbType.[Double], 0, "RKCoefRestr"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("aGCUm", OleDbType.[Integer], 0, "aGCUm"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("aGCU10a", OleDbType.[Integer], 0, "aGCU10a"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("OP_N1", OleDbType.SmallInt, 0, "OP_N1"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("OP_N2", OleDbType.SmallInt, 0, "OP_N2"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("OP_N3", OleDbType.SmallInt, 0, "OP_N3"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("OP_ElemRetorno", OleDbType.SmallInt, 0, "OP_ElemRetorno"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("OP_CoefRetorno", OleDbType.[Single], 0, "OP_CoefRetorno"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("OP_NPrioridad", OleDbType.SmallInt, 0, "OP_NPrioridad"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("gtIndAlarma", OleDbType.[Integer], 0, "gtIndAlarma"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("OP_NivDemBom", OleDbType.[Double], 0, "OP_NivDemBom"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("OP_NpriBom", OleDbType.[Integer], 0, "OP_NpriBom"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodElemento", OleDbType.[Integer], 0, "CodElemento") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(1) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO DemandaCons (pAccElemBombeo, pParContBombeo, pAccElemRecarga, aGC10A, aGC2A, aGC1A, aGFAFA, aGFAFM, aGFM, gtQMaxBombeo, gtCodDTM, gtValUmbPC, CodElemento, CodEscenario, pAcuBombeo, pAcuRecarga, RKCoefRestr, aGCUm, aGCU10a, OP_N1, OP_N2, OP_N3, OP_ElemRetorno, OP_CoefRetorno, OP_NPrioridad, gtIndAlarma, OP_NivDemBom, OP_NpriBom) SELECT pAccElemBombeo, pParContBombeo, pAccElemRecarga, aGC10A, aGC2A, aGC1A, aGFAFA, aGFAFM, aGFM, gtQMaxBombeo, gtCodDTM, gtValUmbPC, CodElemento, ?, pAcuBombeo, pAcuRecarga, RKCoefRestr, aGCUm, aGCU10a, OP_N1, OP_N2, OP_N3, OP_ElemRetorno, OP_CoefRetorno, OP_NPrioridad, gtIndAlarma, OP_NivDemBom, OP_NpriBom FROM DemandaCons WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM DemandaCons WHERE CodElemento = ? AND CodEscenario = ?"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarDemanda(ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(CodElemento,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class ElemRetornoTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(2) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO ElemRetorno (pNombre, pNudoConecta, CodElemento, CodEscenario) SELECT pNombre, pNudoConecta, CodElemento, ? FROM ElemRetorno WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM ElemRetorno WHERE CodElemento = ? AND CodEscenario = ?"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(2) = New OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "INSERT INTO ElemRetorno (pNombre, pNudoConecta, CodElemento, CodEscenario) VALUES (?, ?, ?, ?)"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New OleDbParameter("pNombre", OleDbType.WChar, 0, "pNombre"))
            Me._commandCollection(2).Parameters.Add(New OleDbParameter("pNudoConecta", OleDbType.[Integer], 0, "pNudoConecta"))
            Me._commandCollection(2).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(2).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarRetorno(ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(CodElemento,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function

        Public Overloads Overridable Function NuevoRetorno(ByVal pNombre As String, ByVal pNudoConecta As Integer, ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(2)
            command.Parameters(0).Value = CType(pNombre,String)
            command.Parameters(1).Value = CType(pNudoConecta,Integer)
            command.Parameters(2).Value = CType(CodElemento,Integer)
            command.Parameters(3).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class RecargaArtifTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(1) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO RecargaArtif (AccElemRecarga, CodAcuifDestino, QMaxRecarga, CodElemento, CodEscenario) SELECT AccElemRecarga, CodAcuifDestino, QMaxRecarga, CodElemento, ? FROM RecargaArtif WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "UPDATE RecargaArtif SET AccElemRecarga = ?, CodAcuifDestino = ?, QMaxRecarga = ? WHERE CodElemento = ? AND CodEscenario = ?"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("AccElemRecarga", OleDbType.[Integer], 0, "AccElemRecarga"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodAcuifDestino", OleDbType.[Integer], 0, "CodAcuifDestino"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("QMaxRecarga", OleDbType.[Decimal], 0, "QMaxRecarga"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function Actualizar(ByVal AccElemRecarga As Integer, ByVal CodAcuifDestino As Integer, ByVal QMaxRecarga As Decimal, ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(AccElemRecarga,Integer)
            command.Parameters(1).Value = CType(CodAcuifDestino,Integer)
            command.Parameters(2).Value = CType(QMaxRecarga,Decimal)
            command.Parameters(3).Value = CType(CodElemento,Integer)
            command.Parameters(4).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class TomaDemandaTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(1) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO TomaDemanda (CodElemento, CodEscenario, gtDotAnual, gtIndAlarma, gtNPrioridad, gtQAnualMensual, pCoefConsumo, pCoefRetorno, pCotaToma, pElemRetorno, RKCoefRestr) SELECT CodElemento, ?, gtDotAnual, gtIndAlarma, gtNPrioridad, gtQAnualMensual, pCoefConsumo, pCoefRetorno, pCotaToma, pElemRetorno, RKCoefRestr FROM TomaDemanda WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM TomaDemanda WHERE CodElemento = ? AND CodEscenario = ?"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarToma(ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(CodElemento,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class CentralHidroTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
            Me._adapter.DeleteCommand = New OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM CentralHidro WHERE (CodElemento = ?) AND (CodEscenario = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodElemento", OleDbType.[Integer], 0, "CodElemento") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.InsertCommand = New OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO CentralHidro (pQMax, pQMinTurb, pCoefEnergia, pCMinTurb, pCodEmbalsePie, PSBCBC, gtNPrioridad, gtIndAlarma, CodElemento, CodEscenario, RKCoefRestr) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("pQMax", OleDbType.[Single], 0, "pQMax"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("pQMinTurb", OleDbType.[Single], 0, "pQMinTurb"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("pCoefEnergia", OleDbType.[Single], 0, "pCoefEnergia"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("pCMinTurb", OleDbType.[Single], 0, "pCMinTurb"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("pCodEmbalsePie", OleDbType.[Integer], 0, "pCodEmbalsePie"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("PSBCBC", OleDbType.[Single], 0, "PSBCBC"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("gtNPrioridad", OleDbType.[Integer], 0, "gtNPrioridad"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("gtIndAlarma", OleDbType.[Integer], 0, "gtIndAlarma"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("RKCoefRestr", OleDbType.[Double], 0, "RKCoefRestr"))
            Me._adapter.UpdateCommand = New OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE CentralHidro SET pQMax = ?, pQMinTurb = ?, pCoefEnergia = ?, pCMinTurb = ?, pCodEmbalsePie = ?, PSBCBC = ?, gtNPrioridad = ?, gtIndAlarma = ?, CodElemento = ?, CodEscenario = ?, RKCoefRestr = ? WHERE (CodElemento = ?) AND (CodEscenario = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("pQMax", OleDbType.[Single], 0, "pQMax"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("pQMinTurb", OleDbType.[Single], 0, "pQMinTurb"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("pCoefEnergia", OleDbType.[Single], 0, "pCoefEnergia"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("pCMinTurb", OleDbType.[Single], 0, "pCMinTurb"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("pCodEmbalsePie", OleDbType.[Integer], 0, "pCodEmbalsePie"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("PSBCBC", OleDbType.[Single], 0, "PSBCBC"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("gtNPrioridad", OleDbType.[Integer], 0, "gtNPrioridad"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("gtIndAlarma", OleDbType.[Integer], 0, "gtIndAlarma"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("RKCoefRestr", OleDbType.[Double], 0, "RKCoefRestr"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodElemento", OleDbType.[Integer], 0, "CodElemento") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(1) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO CentralHidro (pQMax, pQMinTurb, pCoefEnergia, pCMinTurb, pCodEmbalsePie, PSBCBC, gtNPrioridad, gtIndAlarma, CodElemento, CodEscenario, RKCoefRestr) SELECT pQMax, pQMinTurb, pCoefEnergia, pCMinTurb, pCodEmbalsePie, PSBCBC, gtNPrioridad, gtIndAlarma, CodElemento, ?, RKCoefRestr FROM CentralHidro WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM CentralHidro WHERE CodElemento = ? AND CodEscenario = ?"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarCentralHidro(ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(CodElemento,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        Public Overloads Overridable Function Insert(ByVal pQMax As Global.System.Nullable(Of Single), ByVal pQMinTurb As Global.System.Nullable(Of Single), ByVal pCoefEnergia As Global.System.Nullable(Of Single), ByVal pCMinTurb As Global.System.Nullable(Of Single), ByVal pCodEmbalsePie As Global.System.Nullable(Of Integer), ByVal PSBCBC As Global.System.Nullable(Of Single), ByVal gtNPrioridad As Global.System.Nullable(Of Integer), ByVal gtIndAlarma As Global.System.Nullable(Of Integer), ByVal CodElemento As Integer, ByVal CodEscenario As Integer, ByVal RKCoefRestr As Global.System.Nullable(Of Double)) As Integer
            If (pQMax.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(pQMax.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (pQMinTurb.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(pQMinTurb.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (pCoefEnergia.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(pCoefEnergia.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (pCMinTurb.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(pCMinTurb.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (pCodEmbalsePie.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(pCodEmbalsePie.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (PSBCBC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(PSBCBC.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (gtNPrioridad.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(gtNPrioridad.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (gtIndAlarma.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(gtIndAlarma.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(8).Value = CType(CodElemento,Integer)
            Me.Adapter.InsertCommand.Parameters(9).Value = CType(CodEscenario,Integer)
            If (RKCoefRestr.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(RKCoefRestr.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = Me.Adapter.InsertCommand.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class EmbalsesTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
            Me._adapter.DeleteCommand = New OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM Embalses WHERE (CodElemento = ?) AND (CodEscenario = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodElemento", OleDbType.[Integer], 0, "CodElemento") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.InsertCommand = New OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO Embalses (CodElemento, CodEscenario, aVInicial, CTApoHMA, gtNPrioridad, pAccElemInfilt, pCodAcuifInfilt, pInfCoefA, pInfCoefB, pInfCoefC, pNVertidos, pQMaxSueltas) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("aVInicial", OleDbType.[Single], 0, "aVInicial"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CTApoHMA", OleDbType.[Integer], 0, "CTApoHMA"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("gtNPrioridad", OleDbType.[Integer], 0, "gtNPrioridad"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("pAccElemInfilt", OleDbType.[Integer], 0, "pAccElemInfilt"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("pCodAcuifInfilt", OleDbType.[Integer], 0, "pCodAcuifInfilt"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("pInfCoefA", OleDbType.[Single], 0, "pInfCoefA"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("pInfCoefB", OleDbType.[Single], 0, "pInfCoefB"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("pInfCoefC", OleDbType.[Single], 0, "pInfCoefC"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("pNVertidos", OleDbType.[Integer], 0, "pNVertidos"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("pQMaxSueltas", OleDbType.[Single], 0, "pQMaxSueltas"))
            Me._adapter.UpdateCommand = New OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE Embalses SET CodElemento = ?, CodEscenario = ?, aVInicial = ?, CTApoHMA = ?, gtNPrioridad = ?, pAccElemInfilt = ?, pCodAcuifInfilt = ?, pInfCoefA = ?, pInfCoefB = ?, pInfCoefC = ?, pNVertidos = ?, pQMaxSueltas = ? WHERE (CodElemento = ?) AND (CodEscenario = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("aVInicial", OleDbType.[Single], 0, "aVInicial"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CTApoHMA", OleDbType.[Integer], 0, "CTApoHMA"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("gtNPrioridad", OleDbType.[Integer], 0, "gtNPrioridad"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("pAccElemInfilt", OleDbType.[Integer], 0, "pAccElemInfilt"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("pCodAcuifInfilt", OleDbType.[Integer], 0, "pCodAcuifInfilt"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("pInfCoefA", OleDbType.[Single], 0, "pInfCoefA"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("pInfCoefB", OleDbType.[Single], 0, "pInfCoefB"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("pInfCoefC", OleDbType.[Single], 0, "pInfCoefC"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("pNVertidos", OleDbType.[Integer], 0, "pNVertidos"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("pQMaxSueltas", OleDbType.[Single], 0, "pQMaxSueltas"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodElemento", OleDbType.[Integer], 0, "CodElemento") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(1) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO Embalses (CodElemento, CodEscenario, aVInicial, CTApoHMA, gtNPrioridad, pAccElemInfilt, pCodAcuifInfilt, pInfCoefA, pInfCoefB, pInfCoefC, pNVertidos, pQMaxSueltas) SELECT CodElemento, ?, aVInicial, CTApoHMA, gtNPrioridad, pAccElemInfilt, pCodAcuifInfilt, pInfCoefA, pInfCoefB, pInfCoefC, pNVertidos, pQMaxSueltas FROM Embalses WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM Embalses WHERE CodElemento = ? AND CodEscenario = ?"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarEmbalse(ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(CodElemento,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class TAuxGeomEmbTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(2) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO TAuxGeomEmb (CodEscenario, CodElemento, id, pCota, pSuperficie, pVolumen) SELECT ?, CodElemento, id, pCota, pSuperficie, pVolumen FROM TAuxGeomEmb WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM TAuxGeomEmb WHERE CodElemento = ? AND CodEscenario = ?"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(2) = New OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT CodEscenario, CodElemento, id, pCota, pSuperficie, pVolumen FROM TAuxGeomEmb WHERE CodEscenario = ? ORDER BY CodElemento, id"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarEmbalseGeometria(ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(CodElemento,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function GetDataByCodEscenario(ByVal CodEscenario As Integer) As AQTDataSet.TAuxGeomEmbDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodEscenario,Integer)
            Dim dataTable As AQTDataSet.TAuxGeomEmbDataTable = New AQTDataSet.TAuxGeomEmbDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class AcuiferosTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
            Me._adapter.InsertCommand = New OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO Acuiferos (CodElemento, CodEscenario, pAlfa, aVInicial, gtValUmbPC, gtContBombeos, AlfaRio, VolA_3n, VolB_3n, cS_rect, Tx_rect, Ty_rect, Lx_rect, Ly_rect) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("pAlfa", OleDbType.[Single], 0, "pAlfa"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("aVInicial", OleDbType.[Single], 0, "aVInicial"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("gtValUmbPC", OleDbType.[Single], 0, "gtValUmbPC"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("gtContBombeos", OleDbType.[Integer], 0, "gtContBombeos"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("AlfaRio", OleDbType.[Single], 0, "AlfaRio"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("VolA_3n", OleDbType.[Single], 0, "VolA_3n"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("VolB_3n", OleDbType.[Single], 0, "VolB_3n"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("cS_rect", OleDbType.[Single], 0, "cS_rect"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("Tx_rect", OleDbType.[Single], 0, "Tx_rect"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("Ty_rect", OleDbType.[Single], 0, "Ty_rect"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("Lx_rect", OleDbType.[Single], 0, "Lx_rect"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("Ly_rect", OleDbType.[Single], 0, "Ly_rect"))
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(1) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO Acuiferos (CodElemento, CodEscenario, pAlfa, aVInicial, gtValUmbPC, gtContBombeos, AlfaRio, VolA_3n, VolB_3n, cS_rect, Tx_rect, Ty_rect, Lx_rect, Ly_rect) SELECT CodElemento, ?, pAlfa, aVInicial, gtValUmbPC, gtContBombeos, AlfaRio, VolA_3n, VolB_3n, cS_rect, Tx_rect, Ty_rect, Lx_rect, Ly_rect FROM Acuiferos WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM Acuiferos WHERE CodElemento = ? AND CodEscenario = ?"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarAcuifero(ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(CodElemento,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function Insert(ByVal CodElemento As Integer, ByVal CodEscenario As Integer, ByVal pAlfa As Global.System.Nullable(Of Single), ByVal aVInicial As Global.System.Nullable(Of Single), ByVal gtValUmbPC As Global.System.Nullable(Of Single), ByVal gtContBombeos As Global.System.Nullable(Of Integer), ByVal AlfaRio As Global.System.Nullable(Of Single), ByVal VolA_3n As Global.System.Nullable(Of Single), ByVal VolB_3n As Global.System.Nullable(Of Single), ByVal cS_rect As Global.System.Nullable(Of Single), ByVal Tx_rect As Global.System.Nullable(Of Single), ByVal Ty_rect As Global.System.Nullable(Of Single), ByVal Lx_rect As Global.System.Nullable(Of Single), ByVal Ly_rect As Global.System.Nullable(Of Single)) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(CodElemento,Integer)
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(CodEscenario,Integer)
            If (pAlfa.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(pAlfa.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (aVInicial.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(aVInicial.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (gtValUmbPC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(gtValUmbPC.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (gtContBombeos.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(gtContBombeos.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (AlfaRio.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(AlfaRio.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (VolA_3n.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(VolA_3n.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (VolB_3n.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(VolB_3n.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (cS_rect.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(cS_rect.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (Tx_rect.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(Tx_rect.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (Ty_rect.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(Ty_rect.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (Lx_rect.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(Lx_rect.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (Ly_rect.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(Ly_rect.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = Me.Adapter.InsertCommand.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class AcuifAutovaloresTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(2) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO AcuifAutovalores (CodEscenario, CodElemento, IndiceAutovalor, Valor) SELECT ?, CodElemento, IndiceAutovalor, Valor FROM AcuifAutovalores WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM AcuifAutovalores WHERE CodElemento = ? AND CodEscenario = ?"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(2) = New OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT CodEscenario, CodElemento, IndiceAutovalor, Valor FROM AcuifAutovalores WHERE CodEscenario = ? ORDER BY CodElemento, IndiceAutovalor"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarAcuiferoAutoValores(ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(CodElemento,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function GetDataByCodEscenario(ByVal CodEscenario As Integer) As AQTDataSet.AcuifAutovaloresDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodEscenario,Integer)
            Dim dataTable As AQTDataSet.AcuifAutovaloresDataTable = New AQTDataSet.AcuifAutovaloresDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class AcuifEstadoInicialTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
            Me._adapter.InsertCommand = New OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO AcuifEstadoInicial (CodEscenario, CodElemento, IndiceAutovalor, Valor) VALUES (?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("IndiceAutovalor", OleDbType.[Integer], 0, "IndiceAutovalor"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("Valor", OleDbType.[Single], 0, "Valor"))
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(2) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO AcuifEstadoInicial (CodEscenario, CodElemento, IndiceAutovalor, Valor) SELECT ?, CodElemento, IndiceAutovalor, Valor FROM AcuifEstadoInicial WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM AcuifEstadoInicial WHERE CodElemento = ? AND CodEscenario = ?"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(2) = New OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT CodEscenario, CodElemento, IndiceAutovalor, Valor FROM AcuifEstadoInicial WHERE CodEscenario = ? ORDER BY CodElemento, IndiceAutovalor"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarAcuiferoEstadoInicial(ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(CodElemento,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function GetDataByCodEscenario(ByVal CodEscenario As Integer) As AQTDataSet.AcuifEstadoInicialDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodEscenario,Integer)
            Dim dataTable As AQTDataSet.AcuifEstadoInicialDataTable = New AQTDataSet.AcuifEstadoInicialDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Insert(ByVal CodEscenario As Integer, ByVal CodElemento As Integer, ByVal IndiceAutovalor As Integer, ByVal Valor As Global.System.Nullable(Of Single)) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(CodEscenario,Integer)
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(CodElemento,Integer)
            Me.Adapter.InsertCommand.Parameters(2).Value = CType(IndiceAutovalor,Integer)
            If (Valor.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(Valor.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = Me.Adapter.InsertCommand.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class AcuifAEPozosTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(1) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO AcuifAEPozos (CodEscenario, CodAcu, CODAcElem, x, y, valor) SELECT ?, CodAcu, CODAcElem, x, y, valor FROM AcuifAEPozos WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM AcuifAEPozos WHERE CodEscenario = ? AND CodAcu = ?"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodAcu", OleDbType.[Integer], 0, "CodAcu"))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarAEPozos(ByVal CodEscenario As Integer, ByVal CodAcu As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodAcu,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class AcuifMatrizdePasoTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
            Me._adapter.DeleteCommand = New OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM AcuifMatrizdePaso WHERE (CodEscenario = ?) AND (CodElemento = ?) AND (CODAcElem = ?) AND (IndiceAutoValor = ?) AND (Indice2 = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodElemento", OleDbType.[Integer], 0, "CodElemento") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CODAcElem", OleDbType.[Integer], 0, "CODAcElem") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_IndiceAutoValor", OleDbType.[Integer], 0, "IndiceAutoValor") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_Indice2", OleDbType.[Integer], 0, "Indice2") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.InsertCommand = New OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO AcuifMatrizdePaso (CodElemento, CodEscenario, CODAcElem, IndiceAutoValor, Valor, Indice2) VALUES (?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CODAcElem", OleDbType.[Integer], 0, "CODAcElem"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("IndiceAutoValor", OleDbType.[Integer], 0, "IndiceAutoValor"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("Valor", OleDbType.[Single], 0, "Valor"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("Indice2", OleDbType.[Integer], 0, "Indice2"))
            Me._adapter.UpdateCommand = New OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE AcuifMatrizdePaso SET CodElemento = ?, CodEscenario = ?, CODAcElem = ?, IndiceAutoValor = ?, Valor = ?, Indice2 = ? WHERE (CodEscenario = ?) AND (CodElemento = ?) AND (CODAcElem = ?) AND (IndiceAutoValor = ?) AND (Indice2 = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CODAcElem", OleDbType.[Integer], 0, "CODAcElem"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("IndiceAutoValor", OleDbType.[Integer], 0, "IndiceAutoValor"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Valor", OleDbType.[Single], 0, "Valor"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Indice2", OleDbType.[Integer], 0, "Indice2"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodElemento", OleDbType.[Integer], 0, "CodElemento") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CODAcElem", OleDbType.[Integer], 0, "CODAcElem") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_IndiceAutoValor", OleDbType.[Integer], 0, "IndiceAutoValor") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_Indice2", OleDbType.[Integer], 0, "Indice2") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(3) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT CodElemento, CodEscenario, CODAcElem, IndiceAutoValor, Valor, Indice2 FROM AcuifMatrizdePaso"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "INSERT INTO AcuifMatrizdePaso (CodElemento, CodEscenario, CODAcElem, IndiceAutoValor, Valor, Indice2) SELECT CodElemento, ?, CODAcElem, IndiceAutoValor, Valor, Indice2 FROM AcuifMatrizdePaso WHERE CodEscenario = ?"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(2) = New OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "DELETE FROM AcuifMatrizdePaso WHERE CodElemento = ? AND CodEscenario = ?"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(2).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(3) = New OleDbCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT CodElemento, CodEscenario, CODAcElem, IndiceAutoValor, Valor, Indice2 FROM AcuifMatrizdePaso WHERE CodEscenario = ? ORDER BY CodElemento, Indice2, CODAcElem, IndiceAutoValor"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Public Overloads Overridable Function Fill(ByVal dataTable As AQTDataSet.AcuifMatrizdePasoDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarAcuiferoMatrizPaso(ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(2)
            command.Parameters(0).Value = CType(CodElemento,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function GetDataByCodEscenario(ByVal CodEscenario As Integer) As AQTDataSet.AcuifMatrizdePasoDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodEscenario,Integer)
            Dim dataTable As AQTDataSet.AcuifMatrizdePasoDataTable = New AQTDataSet.AcuifMatrizdePasoDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As AQTDataSet.AcuifMatrizdePasoDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class TauxArchivosTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
            Me._adapter.InsertCommand = New OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO TAuxArchivos (CodDato, Columna, Titulo, TipoDato, CodEscenario) VALUES (?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodDato", OleDbType.[Integer], 0, "CodDato"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("Columna", OleDbType.[Integer], 0, "Columna"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("Titulo", OleDbType.WChar, 0, "Titulo"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("TipoDato", OleDbType.[Integer], 0, "TipoDato"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(0) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO TAuxArchivos (CodDato, Columna, Titulo, TipoDato, CodEscenario) SELECT CodDato, Columna, Titulo, TipoDato, ? FROM TAuxArchivos WHERE CodEscenario = ? AND TipoDato NOT IN (202, 620, 621, 622)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function Insert(ByVal CodDato As Integer, ByVal Columna As Global.System.Nullable(Of Integer), ByVal Titulo As String, ByVal TipoDato As Integer, ByVal CodEscenario As Integer) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(CodDato,Integer)
            If (Columna.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(Columna.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (Titulo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(Titulo,String)
            End If
            Me.Adapter.InsertCommand.Parameters(3).Value = CType(TipoDato,Integer)
            Me.Adapter.InsertCommand.Parameters(4).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = Me.Adapter.InsertCommand.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class ArchivosSimulacionTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
            Me._adapter.DeleteCommand = New OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM ArchivosSimulacion WHERE (CodEscenario = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.InsertCommand = New OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO ArchivosSimulacion (CodEscenario, ArchFis, ArchEco, ArchEva, ArchCost, ArchAnu, ArchRes, ArchIGR, ArchBal, ArchObj, MesInicial, IndEco, IndResul, IndGraf, IndBal, IndObj, RKArchSimrisk, RKArchGenesis, RKArchBDApo, RKArchBDVol, RKArchBDAcu, RKMesInicioSimulacion, RKAnioInicioSimulacion, RKMesesSimulacion, RKNumeroSimulaciones, RKProbExcedenciaPunteo) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("ArchFis", OleDbType.WChar, 0, "ArchFis"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("ArchEco", OleDbType.WChar, 0, "ArchEco"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("ArchEva", OleDbType.WChar, 0, "ArchEva"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("ArchCost", OleDbType.WChar, 0, "ArchCost"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("ArchAnu", OleDbType.WChar, 0, "ArchAnu"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("ArchRes", OleDbType.WChar, 0, "ArchRes"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("ArchIGR", OleDbType.WChar, 0, "ArchIGR"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("ArchBal", OleDbType.WChar, 0, "ArchBal"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("ArchObj", OleDbType.WChar, 0, "ArchObj"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("MesInicial", OleDbType.[Integer], 0, "MesInicial"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("IndEco", OleDbType.[Integer], 0, "IndEco"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("IndResul", OleDbType.[Integer], 0, "IndResul"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("IndGraf", OleDbType.[Integer], 0, "IndGraf"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("IndBal", OleDbType.[Integer], 0, "IndBal"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("IndObj", OleDbType.[Integer], 0, "IndObj"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("RKArchSimrisk", OleDbType.WChar, 0, "RKArchSimrisk"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("RKArchGenesis", OleDbType.WChar, 0, "RKArchGenesis"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("RKArchBDApo", OleDbType.WChar, 0, "RKArchBDApo"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("RKArchBDVol", OleDbType.WChar, 0, "RKArchBDVol"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("RKArchBDAcu", OleDbType.WChar, 0, "RKArchBDAcu"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("RKMesInicioSimulacion", OleDbType.[Integer], 0, "RKMesInicioSimulacion"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("RKAnioInicioSimulacion", OleDbType.[Integer], 0, "RKAnioInicioSimulacion"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("RKMesesSimulacion", OleDbType.[Integer], 0, "RKMesesSimulacion"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("RKNumeroSimulaciones", OleDbType.[Integer], 0, "RKNumeroSimulaciones"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("RKProbExcedenciaPunteo", OleDbType.[Double], 0, "RKProbExcedenciaPunteo"))
            Me._adapter.UpdateCommand = New OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE ArchivosSimulacion SET CodEscenario = ?, ArchFis = ?, ArchEco = ?, ArchEva = ?, ArchCost = ?, ArchAnu = ?, ArchRes = ?, ArchIGR = ?, ArchBal = ?, ArchObj = ?, MesInicial = ?, IndEco = ?, IndResul = ?, IndGraf = ?, IndBal = ?, IndObj = ?, RKArchSimrisk = ?, RKArchGenesis = ?, RKArchBDApo = ?, RKArchBDVol = ?, RKArchBDAcu = ?, RKMesInicioSimulacion = ?, RKAnioInicioSimulacion = ?, RKMesesSimulacion = ?, RKNumeroSimulaciones = ?, RKProbExcedenciaPunteo = ? WHERE (CodEscenario = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("ArchFis", OleDbType.WChar, 0, "ArchFis"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("ArchEco", OleDbType.WChar, 0, "ArchEco"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("ArchEva", OleDbType.WChar, 0, "ArchEva"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("ArchCost", OleDbType.WChar, 0, "ArchCost"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("ArchAnu", OleDbType.WChar, 0, "ArchAnu"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("ArchRes", OleDbType.WChar, 0, "ArchRes"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("ArchIGR", OleDbType.WChar, 0, "ArchIGR"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("ArchBal", OleDbType.WChar, 0, "ArchBal"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("ArchObj", OleDbType.WChar, 0, "ArchObj"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("MesInicial", OleDbType.[Integer], 0, "MesInicial"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("IndEco", OleDbType.[Integer], 0, "IndEco"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("IndResul", OleDbType.[Integer], 0, "IndResul"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("IndGraf", OleDbType.[Integer], 0, "IndGraf"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("IndBal", OleDbType.[Integer], 0, "IndBal"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("IndObj", OleDbType.[Integer], 0, "IndObj"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("RKArchSimrisk", OleDbType.WChar, 0, "RKArchSimrisk"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("RKArchGenesis", OleDbType.WChar, 0, "RKArchGenesis"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("RKArchBDApo", OleDbType.WChar, 0, "RKArchBDApo"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("RKArchBDVol", OleDbType.WChar, 0, "RKArchBDVol"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("RKArchBDAcu", OleDbType.WChar, 0, "RKArchBDAcu"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("RKMesInicioSimulacion", OleDbType.[Integer], 0, "RKMesInicioSimulacion"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("RKAnioInicioSimulacion", OleDbType.[Integer], 0, "RKAnioInicioSimulacion"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("RKMesesSimulacion", OleDbType.[Integer], 0, "RKMesesSimulacion"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("RKNumeroSimulaciones", OleDbType.[Integer], 0, "RKNumeroSimulaciones"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("RKProbExcedenciaPunteo", OleDbType.[Double], 0, "RKProbExcedenciaPunteo"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(2) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO ArchivosSimulacion (CodEscenario, ArchFis, ArchEco, ArchEva, ArchCost, ArchAnu, ArchRes, ArchIGR, ArchBal, ArchObj, MesInicial, IndEco, IndResul, IndGraf, IndBal, IndObj, RKArchSimrisk, RKArchGenesis, RKArchBDApo, RKArchBDVol, RKArchBDAcu, RKMesInicioSimulacion, RKAnioInicioSimulacion, RKMesesSimulacion, RKNumeroSimulaciones, RKProbExcedenciaPunteo) SELECT ?, ArchFis, ArchEco, ArchEva, ArchCost, ArchAnu, ArchRes, ArchIGR, ArchBal, ArchObj, MesInicial, IndEco, IndResul, IndGraf, IndBal, IndObj, RKArchSimrisk, RKArchGenesis, RKArchBDApo, RKArchBDVol, RKArchBDAcu, RKMesInicioSimulacion, RKAnioInicioSimulacion, RKMesesSimulacion, RKNumeroSimulaciones, RKProbExcedenciaPunteo FROM ArchivosSimulacion WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT CodEscenario, ArchFis, ArchEco, ArchEva, ArchCost, ArchAnu, ArchRes, ArchIGR, ArchBal, ArchObj, MesInicial, IndEco, IndResul, IndGraf, IndBal, IndObj, RKArchSimrisk, RKArchGenesis, RKArchBDApo, RKArchBDVol, RKArchBDAcu, RKMesInicioSimulacion, RKAnioInicioSimulacion, RKMesesSimulacion, RKNumeroSimulaciones, RKProbExcedenciaPunteo FROM ArchivosSimulacion WHERE CodEscenario = ?"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(2) = New OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "INSERT INTO ArchivosSimulacion (CodEscenario, ArchFis, ArchEco, ArchEva, ArchCost, ArchAnu, ArchRes, ArchIGR, ArchBal, ArchObj, MesInicial, IndEco, IndResul, IndGraf, IndBal, IndObj, RKArchSimrisk, RKArchGenesis, RKArchBDApo, RKArchBDVol, RKArchBDAcu, RKMesInicioSimulacion, RKAnioInicioSimulacion, RKMesesSimulacion, RKNumeroSimulaciones, RKProbExcedenciaPunteo) VALUES (?, 'simges.fis', 'simges.eco', 'simges.eva', 'costos.dat', 'simges.anu', 'simges.res', 'simges.igr', 'simges.bal', 'simges.obj', 10, 1, 1, 1, 1, 0, 'simrisk.fis', 'genesis.gen', 'apo.bd', 'vol.bd', 'acu.bd', 10, 1, 12, 100, 50)"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function GetDataByCodEscenario(ByVal CodEscenario As Integer) As AQTDataSet.ArchivosSimulacionDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodEscenario,Integer)
            Dim dataTable As AQTDataSet.ArchivosSimulacionDataTable = New AQTDataSet.ArchivosSimulacionDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function NuevoEscenario(ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(2)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As AQTDataSet.ArchivosSimulacionDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class MC_ArchivosSimulacionTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(1) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO MC_ArchivosSimulacion (CodEscenario, ArchFCal, ArchCoef, ArchCondParc, ArchEmbParc, ArchResultCsv, IndCondCalibr, ArchCondCalibr, IndEmbCalibr, ArchEmbCalibr, ArchErr) SELECT ?, ArchFCal, ArchCoef, ArchCondParc, ArchEmbParc, ArchResultCsv, IndCondCalibr, ArchCondCalibr, IndEmbCalibr, ArchEmbCalibr, ArchErr FROM MC_ArchivosSimulacion WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "INSERT INTO MC_ArchivosSimulacion (CodEscenario, ArchFCal, ArchCoef, ArchCondParc, ArchEmbParc, ArchResultCsv, IndCondCalibr, ArchCondCalibr, IndEmbCalibr, ArchEmbCalibr, ArchErr) VALUES (?, 'gescal.cal', 'Coeftes.cal', 'condparc.sal', 'embparc.sal', 'gescal.csv', 0, '', 0, '', 'gescal.err')"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function NuevoEscenario(ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class MC_DatosGeneralesTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(1) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO MC_DatosGenerales (CodEscenario, Titulo1, Titulo2, IdModelo, ModTemper, ModOD, ModNitrogeno, ModFito, ModContArbitrarios, NumToxicos, MetodoTemp, ArchAport, ArchResul) SELECT ?, Titulo1, Titulo2, IdModelo, ModTemper, ModOD, ModNitrogeno, ModFito, ModContArbitrarios, NumToxicos, MetodoTemp, ArchAport, ArchResul FROM MC_DatosGenerales WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "INSERT INTO MC_DatosGenerales (CodEscenario, Titulo1, Titulo2, IdModelo, ModTemper, ModOD, ModNitrogeno, ModFito, ModContArbitrarios, NumToxicos, MetodoTemp, ArchAport, ArchResul) VALUES (?, '', '', 1, 0, 0, 0, 0, 0, 0, 1, 'Apo_etiquetas.inp', 'gescal.sal')"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function NuevoEscenario(ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class MCDatosGeneralesContaminantesTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(2) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO MCDatosGeneralesContaminantes (CodEscenario, IdCont, NombreContaminante, ValorTectaContaminante) SELECT ?, IdCont, NombreContaminante, ValorTectaContaminante FROM MCDatosGeneralesContaminantes WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "INSERT INTO MCDatosGeneralesContaminantes (CodEscenario, IdCont, NombreContaminante, ValorTectaContaminante) SELECT ?, IdCont, NombreContaminante, ValorTectaContaminante FROM MCDatosGeneralesContaminantes WHERE CodEscenario = ?"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(2) = New OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT CodEscenario, IdCont, NombreContaminante, ValorTectaContaminante FROM MCDatosGeneralesContaminantes WHERE CodEscenario = ? AND IdCont > 9 ORDER BY IdCont"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function NuevoEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function GetDataByContaminantesEspecificos(ByVal CodEscenario As Integer) As AQTDataSet.MCDatosGeneralesContaminantesDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodEscenario,Integer)
            Dim dataTable As AQTDataSet.MCDatosGeneralesContaminantesDataTable = New AQTDataSet.MCDatosGeneralesContaminantesDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class MC_curvasModulacionTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(1) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO MC_curvasModulacion (CodEscenario, NomCurva, ene, feb, mar, abr, may, jun, jul, ago, sep, oct, nov, dic) SELECT ?, NomCurva, ene, feb, mar, abr, may, jun, jul, ago, sep, oct, nov, dic FROM MC_curvasModulacion WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "INSERT INTO MC_curvasModulacion (NomCurva, CodEscenario, ene, feb, mar, abr, may, jun, jul, ago, sep, oct, nov, dic) VALUES (?, ?, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("NomCurva", OleDbType.WChar, 0, "NomCurva"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function NuevoEscenario(ByVal NomCurva As String, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(1)
            If (NomCurva Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(NomCurva,String)
            End If
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class MCTX_DatosGeneralesTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(0) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO MCTX_DatosGenerales (CodEscenario, IdCont, NombreContaminante, Valor) VALUES (?, 1, ?, 0)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("NombreContaminante", OleDbType.WChar, 0, "NombreContaminante"))
        End Sub
        
        Public Overloads Overridable Function InsertarSolidosSuspendidos(ByVal CodEscenario As Integer, ByVal NombreContaminante As String) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            If (NombreContaminante Is Nothing) Then
                command.Parameters(1).Value = Global.System.DBNull.Value
            Else
                command.Parameters(1).Value = CType(NombreContaminante,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class MCTX_ConcentracionesTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
            End Set
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class MCTX_SolidosSuspTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
            End Set
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class MCTX_ToxicosTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
            End Set
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class MC_DGConduccionesTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
            Me._adapter.InsertCommand = New OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO MC_DGConducciones (gtCodOrigen, FormHidraul, resultParciales, difCalculo, longitud, dispersion, seSimula, coefHidraul, anchoExpHidraul, pteSoCoefHidaul, pteTrExpHidraul, salinInicio, salinFinal, CodEscenario, SimulaContDifusa) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("gtCodOrigen", OleDbType.[Integer], 0, "gtCodOrigen"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("FormHidraul", OleDbType.[Integer], 0, "FormHidraul"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("resultParciales", OleDbType.[Boolean], 0, "resultParciales"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("difCalculo", OleDbType.[Single], 0, "difCalculo"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("longitud", OleDbType.[Single], 0, "longitud"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("dispersion", OleDbType.[Single], 0, "dispersion"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("seSimula", OleDbType.UnsignedTinyInt, 0, "seSimula"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("coefHidraul", OleDbType.[Single], 0, "coefHidraul"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("anchoExpHidraul", OleDbType.[Single], 0, "anchoExpHidraul"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("pteSoCoefHidaul", OleDbType.[Single], 0, "pteSoCoefHidaul"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("pteTrExpHidraul", OleDbType.[Single], 0, "pteTrExpHidraul"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("salinInicio", OleDbType.[Single], 0, "salinInicio"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("salinFinal", OleDbType.[Single], 0, "salinFinal"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("SimulaContDifusa", OleDbType.[Boolean], 0, "SimulaContDifusa"))
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(1) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO MC_DGConducciones (gtCodOrigen, FormHidraul, resultParciales, difCalculo, longitud, dispersion, seSimula, coefHidraul, anchoExpHidraul, pteSoCoefHidaul, pteTrExpHidraul, salinInicio, salinFinal, CodEscenario, SimulaContDifusa) SELECT gtCodOrigen, FormHidraul, resultParciales, difCalculo, longitud, dispersion, seSimula, coefHidraul, anchoExpHidraul, pteSoCoefHidaul, pteTrExpHidraul, salinInicio, salinFinal, ?, SimulaContDifusa FROM MC_DGConducciones WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM MC_DGConducciones WHERE gtCodOrigen = ? AND CodEscenario = ?"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("gtCodOrigen", OleDbType.[Integer], 0, "gtCodOrigen"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarDGConduccion(ByVal gtCodOrigen As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(gtCodOrigen,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function Insert(ByVal gtCodOrigen As Integer, ByVal FormHidraul As Global.System.Nullable(Of Integer), ByVal resultParciales As Global.System.Nullable(Of Boolean), ByVal difCalculo As Global.System.Nullable(Of Single), ByVal longitud As Global.System.Nullable(Of Single), ByVal dispersion As Global.System.Nullable(Of Single), ByVal seSimula As Global.System.Nullable(Of Byte), ByVal coefHidraul As Global.System.Nullable(Of Single), ByVal anchoExpHidraul As Global.System.Nullable(Of Single), ByVal pteSoCoefHidaul As Global.System.Nullable(Of Single), ByVal pteTrExpHidraul As Global.System.Nullable(Of Single), ByVal salinInicio As Global.System.Nullable(Of Single), ByVal salinFinal As Global.System.Nullable(Of Single), ByVal CodEscenario As Integer, ByVal SimulaContDifusa As Global.System.Nullable(Of Boolean)) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(gtCodOrigen,Integer)
            If (FormHidraul.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(FormHidraul.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (resultParciales.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(resultParciales.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (difCalculo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(difCalculo.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (longitud.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(longitud.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (dispersion.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(dispersion.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (seSimula.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(seSimula.Value,Byte)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (coefHidraul.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(coefHidraul.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (anchoExpHidraul.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(anchoExpHidraul.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (pteSoCoefHidaul.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(pteSoCoefHidaul.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (pteTrExpHidraul.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(pteTrExpHidraul.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (salinInicio.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(salinInicio.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (salinFinal.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(salinFinal.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(13).Value = CType(CodEscenario,Integer)
            If (SimulaContDifusa.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(SimulaContDifusa.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = Me.Adapter.InsertCommand.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class MC_DGEmbalsesTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
            Me._adapter.InsertCommand = New OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO MC_DGEmbalses (gtCodOrigen, NumCurvaDisp, ncQentEpi, ncQsalEpi, ncTermoclina, dispEpiHipo, fracEpiVIni, fracQentEpi, fracQsalEpi, valTermoclina, intTpoCalculo, resParciales, srEpilimnion, CodEscenario, srHipolimnion, SimulaFlujoSedimentos) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("gtCodOrigen", OleDbType.[Integer], 0, "gtCodOrigen"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("NumCurvaDisp", OleDbType.[Integer], 0, "NumCurvaDisp"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("ncQentEpi", OleDbType.[Integer], 0, "ncQentEpi"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("ncQsalEpi", OleDbType.[Integer], 0, "ncQsalEpi"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("ncTermoclina", OleDbType.[Integer], 0, "ncTermoclina"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("dispEpiHipo", OleDbType.[Single], 0, "dispEpiHipo"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("fracEpiVIni", OleDbType.[Single], 0, "fracEpiVIni"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("fracQentEpi", OleDbType.[Single], 0, "fracQentEpi"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("fracQsalEpi", OleDbType.[Single], 0, "fracQsalEpi"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("valTermoclina", OleDbType.[Single], 0, "valTermoclina"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("intTpoCalculo", OleDbType.[Integer], 0, "intTpoCalculo"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("resParciales", OleDbType.[Boolean], 0, "resParciales"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("srEpilimnion", OleDbType.[Boolean], 0, "srEpilimnion"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("srHipolimnion", OleDbType.[Boolean], 0, "srHipolimnion"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("SimulaFlujoSedimentos", OleDbType.[Boolean], 0, "SimulaFlujoSedimentos"))
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(1) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO MC_DGEmbalses (gtCodOrigen, NumCurvaDisp, ncQentEpi, ncQsalEpi, ncTermoclina, dispEpiHipo, fracEpiVIni, fracQentEpi, fracQsalEpi, valTermoclina, intTpoCalculo, resParciales, srEpilimnion, CodEscenario, srHipolimnion, SimulaFlujoSedimentos) SELECT gtCodOrigen, NumCurvaDisp, ncQentEpi, ncQsalEpi, ncTermoclina, dispEpiHipo, fracEpiVIni, fracQentEpi, fracQsalEpi, valTermoclina, intTpoCalculo, resParciales, srEpilimnion, ?, srHipolimnion, SimulaFlujoSedimentos FROM MC_DGEmbalses WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM MC_DGEmbalses WHERE gtCodOrigen = ? AND CodEscenario = ?"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("gtCodOrigen", OleDbType.[Integer], 0, "gtCodOrigen"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarDGEmbalse(ByVal gtCodOrigen As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(gtCodOrigen,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function Insert(ByVal gtCodOrigen As Integer, ByVal NumCurvaDisp As Global.System.Nullable(Of Integer), ByVal ncQentEpi As Global.System.Nullable(Of Integer), ByVal ncQsalEpi As Global.System.Nullable(Of Integer), ByVal ncTermoclina As Global.System.Nullable(Of Integer), ByVal dispEpiHipo As Global.System.Nullable(Of Single), ByVal fracEpiVIni As Global.System.Nullable(Of Single), ByVal fracQentEpi As Global.System.Nullable(Of Single), ByVal fracQsalEpi As Global.System.Nullable(Of Single), ByVal valTermoclina As Global.System.Nullable(Of Single), ByVal intTpoCalculo As Global.System.Nullable(Of Integer), ByVal resParciales As Global.System.Nullable(Of Boolean), ByVal srEpilimnion As Global.System.Nullable(Of Boolean), ByVal CodEscenario As Integer, ByVal srHipolimnion As Global.System.Nullable(Of Boolean), ByVal SimulaFlujoSedimentos As Global.System.Nullable(Of Boolean)) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(gtCodOrigen,Integer)
            If (NumCurvaDisp.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(NumCurvaDisp.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (ncQentEpi.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(ncQentEpi.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (ncQsalEpi.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(ncQsalEpi.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (ncTermoclina.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(ncTermoclina.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (dispEpiHipo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(dispEpiHipo.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (fracEpiVIni.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(fracEpiVIni.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (fracQentEpi.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(fracQentEpi.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (fracQsalEpi.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(fracQsalEpi.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (valTermoclina.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(valTermoclina.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (intTpoCalculo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(intTpoCalculo.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (resParciales.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(resParciales.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (srEpilimnion.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(srEpilimnion.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(13).Value = CType(CodEscenario,Integer)
            If (srHipolimnion.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(srHipolimnion.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (SimulaFlujoSedimentos.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(SimulaFlujoSedimentos.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = Me.Adapter.InsertCommand.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class MC_OxigenoDisueltoTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
            Me._adapter.InsertCommand = New OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO MC_OxigenoDisuelto (gtCodOrigen, ctteReairKA, ctteDegrMatOrgKd, ctteSedimMatOrgVsd, ctteNitrifAmo, ctteDegrNitOrgKnoa, ctteDesnitrif, VelSedimNitOrg, ctteDegrFosOrg, velSedimFosOrg, ctteCrecimFito, CtteRespirFito, Isat, Kfosf, AlfaFit, Ke, ncVariacFotop, Fotoperiodo, ncVariacRadAtm, radiacMedia, velocViento, ncVariacVelocVto, CodEscenario, VelSedimFito) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("gtCodOrigen", OleDbType.[Integer], 0, "gtCodOrigen"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("ctteReairKA", OleDbType.[Single], 0, "ctteReairKA"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("ctteDegrMatOrgKd", OleDbType.[Single], 0, "ctteDegrMatOrgKd"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("ctteSedimMatOrgVsd", OleDbType.[Single], 0, "ctteSedimMatOrgVsd"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("ctteNitrifAmo", OleDbType.[Single], 0, "ctteNitrifAmo"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("ctteDegrNitOrgKnoa", OleDbType.[Single], 0, "ctteDegrNitOrgKnoa"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("ctteDesnitrif", OleDbType.[Single], 0, "ctteDesnitrif"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("VelSedimNitOrg", OleDbType.[Single], 0, "VelSedimNitOrg"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("ctteDegrFosOrg", OleDbType.[Single], 0, "ctteDegrFosOrg"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("velSedimFosOrg", OleDbType.[Single], 0, "velSedimFosOrg"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("ctteCrecimFito", OleDbType.[Single], 0, "ctteCrecimFito"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CtteRespirFito", OleDbType.[Single], 0, "CtteRespirFito"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("Isat", OleDbType.[Single], 0, "Isat"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("Kfosf", OleDbType.[Single], 0, "Kfosf"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("AlfaFit", OleDbType.[Single], 0, "AlfaFit"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("Ke", OleDbType.[Single], 0, "Ke"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("ncVariacFotop", OleDbType.[Integer], 0, "ncVariacFotop"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("Fotoperiodo", OleDbType.[Single], 0, "Fotoperiodo"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("ncVariacRadAtm", OleDbType.[Integer], 0, "ncVariacRadAtm"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("radiacMedia", OleDbType.[Single], 0, "radiacMedia"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("velocViento", OleDbType.[Single], 0, "velocViento"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("ncVariacVelocVto", OleDbType.[Integer], 0, "ncVariacVelocVto"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("VelSedimFito", OleDbType.[Single], 0, "VelSedimFito"))
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(1) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO MC_OxigenoDisuelto (gtCodOrigen, ctteReairKA, ctteDegrMatOrgKd, ctteSedimMatOrgVsd, ctteNitrifAmo, ctteDegrNitOrgKnoa, ctteDesnitrif, VelSedimNitOrg, ctteDegrFosOrg, velSedimFosOrg, ctteCrecimFito, CtteRespirFito, Isat, Kfosf, AlfaFit, Ke, ncVariacFotop, Fotoperiodo, ncVariacRadAtm, radiacMedia, velocViento, ncVariacVelocVto, CodEscenario, VelSedimFito) SELECT gtCodOrigen, ctteReairKA, ctteDegrMatOrgKd, ctteSedimMatOrgVsd, ctteNitrifAmo, ctteDegrNitOrgKnoa, ctteDesnitrif, VelSedimNitOrg, ctteDegrFosOrg, velSedimFosOrg, ctteCrecimFito, CtteRespirFito, Isat, Kfosf, AlfaFit, Ke, ncVariacFotop, Fotoperiodo, ncVariacRadAtm, radiacMedia, velocViento, ncVariacVelocVto, ?, VelSedimFito FROM MC_OxigenoDisuelto WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM MC_OxigenoDisuelto WHERE gtCodOrigen = ? AND CodEscenario = ?"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("gtCodOrigen", OleDbType.[Integer], 0, "gtCodOrigen"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarMCOxigenoDisuelto(ByVal gtCodOrigen As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(gtCodOrigen,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function Insert(ByVal gtCodOrigen As Integer, ByVal ctteReairKA As Global.System.Nullable(Of Single), ByVal ctteDegrMatOrgKd As Global.System.Nullable(Of Single), ByVal ctteSedimMatOrgVsd As Global.System.Nullable(Of Single), ByVal ctteNitrifAmo As Global.System.Nullable(Of Single), ByVal ctteDegrNitOrgKnoa As Global.System.Nullable(Of Single), ByVal ctteDesnitrif As Global.System.Nullable(Of Single), ByVal VelSedimNitOrg As Global.System.Nullable(Of Single), ByVal ctteDegrFosOrg As Global.System.Nullable(Of Single), ByVal velSedimFosOrg As Global.System.Nullable(Of Single), ByVal ctteCrecimFito As Global.System.Nullable(Of Single), ByVal CtteRespirFito As Global.System.Nullable(Of Single), ByVal Isat As Global.System.Nullable(Of Single), ByVal Kfosf As Global.System.Nullable(Of Single), ByVal AlfaFit As Global.System.Nullable(Of Single), ByVal Ke As Global.System.Nullable(Of Single), ByVal ncVariacFotop As Global.System.Nullable(Of Integer), ByVal Fotoperiodo As Global.System.Nullable(Of Single), ByVal ncVariacRadAtm As Global.System.Nullable(Of Integer), ByVal radiacMedia As Global.System.Nullable(Of Single), ByVal velocViento As Global.System.Nullable(Of Single), ByVal ncVariacVelocVto As Global.System.Nullable(Of Integer), ByVal CodEscenario As Integer, ByVal VelSedimFito As Global.System.Nullable(Of Single)) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(gtCodOrigen,Integer)
            If (ctteReairKA.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(ctteReairKA.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (ctteDegrMatOrgKd.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(ctteDegrMatOrgKd.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (ctteSedimMatOrgVsd.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(ctteSedimMatOrgVsd.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (ctteNitrifAmo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(ctteNitrifAmo.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (ctteDegrNitOrgKnoa.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(ctteDegrNitOrgKnoa.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (ctteDesnitrif.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(ctteDesnitrif.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (VelSedimNitOrg.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(VelSedimNitOrg.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (ctteDegrFosOrg.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(ctteDegrFosOrg.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (velSedimFosOrg.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(velSedimFosOrg.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (ctteCrecimFito.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(ctteCrecimFito.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (CtteRespirFito.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(CtteRespirFito.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (Isat.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(Isat.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (Kfosf.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(Kfosf.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (AlfaFit.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(AlfaFit.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (Ke.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(Ke.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (ncVariacFotop.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(ncVariacFotop.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (Fotoperiodo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(Fotoperiodo.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (ncVariacRadAtm.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(ncVariacRadAtm.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (radiacMedia.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(radiacMedia.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (velocViento.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(velocViento.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (ncVariacVelocVto.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(ncVariacVelocVto.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(22).Value = CType(CodEscenario,Integer)
            If (VelSedimFito.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(VelSedimFito.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = Me.Adapter.InsertCommand.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class MC_TemperaturaTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
            Me._adapter.InsertCommand = New OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO MC_Temperatura (gtCodOrigen, tempBase, CoefIntercCalor, numeroCurva, EpiHipolimnion, CodEscenario, HSW, HumRel, KeLum, Nub, Taire, VelViento, ncHSW, ncHumRel, ncNub, ncTaire, ncVelViento) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("gtCodOrigen", OleDbType.[Integer], 0, "gtCodOrigen"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("tempBase", OleDbType.[Single], 0, "tempBase"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CoefIntercCalor", OleDbType.[Single], 0, "CoefIntercCalor"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("numeroCurva", OleDbType.[Integer], 0, "numeroCurva"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("EpiHipolimnion", OleDbType.[Boolean], 0, "EpiHipolimnion"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("HSW", OleDbType.[Single], 0, "HSW"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("HumRel", OleDbType.[Single], 0, "HumRel"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("KeLum", OleDbType.[Single], 0, "KeLum"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("Nub", OleDbType.[Single], 0, "Nub"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("Taire", OleDbType.[Single], 0, "Taire"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("VelViento", OleDbType.[Single], 0, "VelViento"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("ncHSW", OleDbType.[Integer], 0, "ncHSW"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("ncHumRel", OleDbType.[Integer], 0, "ncHumRel"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("ncNub", OleDbType.[Integer], 0, "ncNub"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("ncTaire", OleDbType.[Integer], 0, "ncTaire"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("ncVelViento", OleDbType.[Integer], 0, "ncVelViento"))
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(1) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO MC_Temperatura (gtCodOrigen, tempBase, CoefIntercCalor, numeroCurva, EpiHipolimnion, CodEscenario, HSW, HumRel, KeLum, Nub, Taire, VelViento, ncHSW, ncHumRel, ncNub, ncTaire, ncVelViento) SELECT gtCodOrigen, tempBase, CoefIntercCalor, numeroCurva, EpiHipolimnion, ?, HSW, HumRel, KeLum, Nub, Taire, VelViento, ncHSW, ncHumRel, ncNub, ncTaire, ncVelViento FROM MC_Temperatura WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM MC_Temperatura WHERE gtCodOrigen = ? AND CodEscenario = ?"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("gtCodOrigen", OleDbType.[Integer], 0, "gtCodOrigen"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarTemperatura(ByVal gtCodOrigen As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(gtCodOrigen,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function Insert(ByVal gtCodOrigen As Integer, ByVal tempBase As Global.System.Nullable(Of Single), ByVal CoefIntercCalor As Global.System.Nullable(Of Single), ByVal numeroCurva As Global.System.Nullable(Of Integer), ByVal EpiHipolimnion As Boolean, ByVal CodEscenario As Integer, ByVal HSW As Global.System.Nullable(Of Single), ByVal HumRel As Global.System.Nullable(Of Single), ByVal KeLum As Global.System.Nullable(Of Single), ByVal Nub As Global.System.Nullable(Of Single), ByVal Taire As Global.System.Nullable(Of Single), ByVal VelViento As Global.System.Nullable(Of Single), ByVal ncHSW As Global.System.Nullable(Of Integer), ByVal ncHumRel As Global.System.Nullable(Of Integer), ByVal ncNub As Global.System.Nullable(Of Integer), ByVal ncTaire As Global.System.Nullable(Of Integer), ByVal ncVelViento As Global.System.Nullable(Of Integer)) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(gtCodOrigen,Integer)
            If (tempBase.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(tempBase.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (CoefIntercCalor.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(CoefIntercCalor.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (numeroCurva.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(numeroCurva.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(4).Value = CType(EpiHipolimnion,Boolean)
            Me.Adapter.InsertCommand.Parameters(5).Value = CType(CodEscenario,Integer)
            If (HSW.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(HSW.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (HumRel.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(HumRel.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (KeLum.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(KeLum.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (Nub.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(Nub.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (Taire.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(Taire.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (VelViento.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(VelViento.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (ncHSW.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(ncHSW.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (ncHumRel.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(ncHumRel.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (ncNub.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(ncNub.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (ncTaire.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(ncTaire.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (ncVelViento.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(ncVelViento.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = Me.Adapter.InsertCommand.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class MC_ctmt1ordenTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
            Me._adapter.InsertCommand = New OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO MC_ctmt1orden (gtCodOrigen, codCtte, ctteDegradacion, velocSediment, CodEscenario) VALUES (?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("gtCodOrigen", OleDbType.[Integer], 0, "gtCodOrigen"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("codCtte", OleDbType.[Integer], 0, "codCtte"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("ctteDegradacion", OleDbType.[Single], 0, "ctteDegradacion"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("velocSediment", OleDbType.[Single], 0, "velocSediment"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(2) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO MC_ctmt1orden (gtCodOrigen, codCtte, ctteDegradacion, velocSediment, CodEscenario) SELECT gtCodOrigen, codCtte, ctteDegradacion, velocSediment, ? FROM MC_ctmt1orden WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM MC_ctmt1orden WHERE gtCodOrigen = ? AND CodEscenario = ?"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("gtCodOrigen", OleDbType.[Integer], 0, "gtCodOrigen"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(2) = New OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "DELETE FROM MC_ctmt1orden WHERE codCtte = ? AND CodEscenario = ?"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New OleDbParameter("codCtte", OleDbType.[Integer], 0, "codCtte"))
            Me._commandCollection(2).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarConta1erOrden(ByVal gtCodOrigen As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(gtCodOrigen,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarContaminante(ByVal codCtte As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(2)
            command.Parameters(0).Value = CType(codCtte,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function Insert(ByVal gtCodOrigen As Integer, ByVal codCtte As Integer, ByVal ctteDegradacion As Global.System.Nullable(Of Single), ByVal velocSediment As Global.System.Nullable(Of Single), ByVal CodEscenario As Integer) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(gtCodOrigen,Integer)
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(codCtte,Integer)
            If (ctteDegradacion.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(ctteDegradacion.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (velocSediment.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(velocSediment.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(4).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = Me.Adapter.InsertCommand.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class MC_CondInicialTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(2) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO MC_CondInicial (CodEscenario, codOrigen, TipoContam, carga1, cargaHipo) SELECT ?, codOrigen, TipoContam, carga1, cargaHipo FROM MC_CondInicial WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM MC_CondInicial WHERE CodEscenario = ? AND codOrigen = ?"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("codOrigen", OleDbType.[Integer], 0, "codOrigen"))
            Me._commandCollection(2) = New OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "DELETE FROM MC_CondInicial WHERE CodEscenario = ? AND TipoContam = ?"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(2).Parameters.Add(New OleDbParameter("TipoContam", OleDbType.[Integer], 0, "TipoContam"))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarMCCondInicial(ByVal CodEscenario As Integer, ByVal codOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(codOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarContaminante(ByVal CodEscenario As Integer, ByVal TipoContam As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(2)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(TipoContam,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class MC_TAuxCargaContDifusaTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(2) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO MC_TAuxCargaContDifusa (CodEscenario, codOrigen, TipoContam, carga) SELECT ?, codOrigen, TipoContam, carga FROM MC_TAuxCargaContDifusa WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM MC_TAuxCargaContDifusa WHERE codOrigen = ? AND CodEscenario = ?"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("codOrigen", OleDbType.[Integer], 0, "codOrigen"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(2) = New OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "DELETE FROM MC_TAuxCargaContDifusa WHERE TipoContam = ? AND CodEscenario = ?"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New OleDbParameter("TipoContam", OleDbType.[Integer], 0, "TipoContam"))
            Me._commandCollection(2).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarCargaDifusa(ByVal codOrigen As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(codOrigen,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarContaminante(ByVal TipoContam As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(2)
            command.Parameters(0).Value = CType(TipoContam,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class MC_DepuracionTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(2) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO MC_Depuracion (CodEscenario, codOrigen, TipoContam, concSalida) SELECT ?, codOrigen, TipoContam, concSalida FROM MC_Depuracion WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM MC_Depuracion WHERE codOrigen = ? AND CodEscenario = ?"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("codOrigen", OleDbType.[Integer], 0, "codOrigen"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(2) = New OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "DELETE FROM MC_Depuracion WHERE TipoContam = ? AND CodEscenario = ?"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New OleDbParameter("TipoContam", OleDbType.[Integer], 0, "TipoContam"))
            Me._commandCollection(2).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarMC_Depuracion(ByVal codOrigen As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(codOrigen,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Overloads Overridable Function BorrarContaminante(ByVal TipoContam As Integer, ByVal CodEscenario As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(2)
            command.Parameters(0).Value = CType(TipoContam,Integer)
            command.Parameters(1).Value = CType(CodEscenario,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class MC_TAuxTablasTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
            End Set
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class MC_ContaminantesArbitrariosTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
            End Set
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class MC_ContaminacionDifusaTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
            End Set
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class RK_EstadisticasTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
            Me._adapter.DeleteCommand = New OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM RK_Estadisticas WHERE (CodEscenario = ?) AND (CodElemento = ?) AND (TipoDato = ?) AND (Valor = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodElemento", OleDbType.[Integer], 0, "CodElemento") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_TipoDato", OleDbType.[Integer], 0, "TipoDato") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_Valor", OleDbType.[Single], 0, "Valor") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.InsertCommand = New OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO RK_Estadisticas (CodEscenario, CodElemento, TipoDato, Valor) VALUES (?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("TipoDato", OleDbType.[Integer], 0, "TipoDato"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("Valor", OleDbType.[Single], 0, "Valor"))
            Me._adapter.UpdateCommand = New OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE RK_Estadisticas SET CodEscenario = ?, CodElemento = ?, TipoDato = ?, Valor = ? WHERE (CodEscenario = ?) AND (CodElemento = ?) AND (TipoDato = ?) AND (Valor = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("TipoDato", OleDbType.[Integer], 0, "TipoDato"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Valor", OleDbType.[Single], 0, "Valor"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodElemento", OleDbType.[Integer], 0, "CodElemento") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_TipoDato", OleDbType.[Integer], 0, "TipoDato") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_Valor", OleDbType.[Single], 0, "Valor") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(1) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT CodEscenario, CodElemento, TipoDato, Valor FROM RK_Estadisticas WHERE CodEscenario = ? AND CodElemento = ? AND TipoDato = ? ORDER BY Valor"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("TipoDato", OleDbType.[Integer], 0, "TipoDato"))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT CodEscenario, CodElemento, TipoDato, Valor FROM RK_Estadisticas WHERE CodEscenario = ? ORDER BY CodElemento, TipoDato, Valor"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Public Overloads Overridable Function GetDataByTipoDato(ByVal CodEscenario As Integer, ByVal CodElemento As Integer, ByVal TipoDato As Integer) As AQTDataSet.RK_EstadisticasDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodEscenario,Integer)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(CodElemento,Integer)
            Me.Adapter.SelectCommand.Parameters(2).Value = CType(TipoDato,Integer)
            Dim dataTable As AQTDataSet.RK_EstadisticasDataTable = New AQTDataSet.RK_EstadisticasDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByEscenario(ByVal CodEscenario As Integer) As AQTDataSet.RK_EstadisticasDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodEscenario,Integer)
            Dim dataTable As AQTDataSet.RK_EstadisticasDataTable = New AQTDataSet.RK_EstadisticasDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As AQTDataSet.RK_EstadisticasDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class RK_IsopTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
            Me._adapter.DeleteCommand = New OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM RK_Isop WHERE (CodEscenario = ?) AND (NGrupo = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_NGrupo", OleDbType.[Integer], 0, "NGrupo") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.InsertCommand = New OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO RK_Isop (CodEscenario, NGrupo, CoefRestr) VALUES (?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("NGrupo", OleDbType.[Integer], 0, "NGrupo"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CoefRestr", OleDbType.[Single], 0, "CoefRestr"))
            Me._adapter.UpdateCommand = New OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE RK_Isop SET CodEscenario = ?, NGrupo = ?, CoefRestr = ? WHERE (CodEscenario = ?) AND (NGrupo = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("NGrupo", OleDbType.[Integer], 0, "NGrupo"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CoefRestr", OleDbType.[Single], 0, "CoefRestr"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_NGrupo", OleDbType.[Integer], 0, "NGrupo") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(1) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT CodEscenario, NGrupo, CoefRestr FROM RK_Isop WHERE CodEscenario = ? AND NGrupo <> -1000 ORDER BY NGrupo"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT CodEscenario, NGrupo, CoefRestr FROM RK_Isop WHERE CodEscenario = ? AND NGrupo = -1000"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Public Overloads Overridable Function GetDataByGruposIsoP(ByVal CodEscenario As Integer) As AQTDataSet.RK_IsopDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodEscenario,Integer)
            Dim dataTable As AQTDataSet.RK_IsopDataTable = New AQTDataSet.RK_IsopDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function FillByGrupoIsoCentral(ByVal dataTable As AQTDataSet.RK_IsopDataTable, ByVal CodEscenario As Integer) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodEscenario,Integer)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As AQTDataSet.RK_IsopDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class AportacionHistoricaTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(1) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT M.CodEscenario, M.CodElemento, M.TipoDato, E.NomElem, E.CodTipoElem, E.NumUser, COUNT(M.Valor) AS NumMeses, M.Annio, SUM(M.Valor) AS Total, SUM(CASE WHEN M.Mes = 10 THEN M.Valor END) AS Oct, SUM(CASE WHEN M.Mes = 11 THEN M.Valor END) AS Nov, SUM(CASE WHEN M.Mes = 12 THEN M.Valor END) AS Dic, SUM(CASE WHEN M.Mes = 1 THEN M.Valor END) AS Ene, SUM(CASE WHEN M.Mes = 2 THEN M.Valor END) AS Feb, SUM(CASE WHEN M.Mes = 3 THEN M.Valor END) AS Mar, SUM(CASE WHEN M.Mes = 4 THEN M.Valor END) AS Abr, SUM(CASE WHEN M.Mes = 5 THEN M.Valor END) AS May, SUM(CASE WHEN M.Mes = 6 THEN M.Valor END) AS Jun, SUM(CASE WHEN M.Mes = 7 THEN M.Valor END) AS Jul, SUM(CASE WHEN M.Mes = 8 THEN M.Valor END) AS Ago, SUM(CASE WHEN M.Mes = 9 THEN M.Valor END) AS Sep FROM TAuxMensualHistor AS M LEFT JOIN TAuxEscElem AS E ON (E.CodEscenario = M.CodEscenario AND E.CodElemento = M.CodElemento) WHERE M.CodEscenario = ? AND M.CodElemento = ? AND M.TipoDato = ? GROUP BY M.CodEscenario, M.CodElemento, M.TipoDato, E.NomElem, E.CodTipoElem, E.NumUser, M.Annio ORDER BY M.Annio"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("TipoDato", OleDbType.[Integer], 0, "TipoDato"))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT M.CodEscenario, M.CodElemento, M.TipoDato, E.NomElem, E.CodTipoElem, E.NumUser, COUNT(M.Valor) AS NumMeses, M.Annio, SUM(M.Valor) AS Total, SUM(CASE WHEN M.Mes = 10 THEN M.Valor END) AS Oct, SUM(CASE WHEN M.Mes = 11 THEN M.Valor END) AS Nov, SUM(CASE WHEN M.Mes = 12 THEN M.Valor END) AS Dic, SUM(CASE WHEN M.Mes = 1 THEN M.Valor END) AS Ene, SUM(CASE WHEN M.Mes = 2 THEN M.Valor END) AS Feb, SUM(CASE WHEN M.Mes = 3 THEN M.Valor END) AS Mar, SUM(CASE WHEN M.Mes = 4 THEN M.Valor END) AS Abr, SUM(CASE WHEN M.Mes = 5 THEN M.Valor END) AS May, SUM(CASE WHEN M.Mes = 6 THEN M.Valor END) AS Jun, SUM(CASE WHEN M.Mes = 7 THEN M.Valor END) AS Jul, SUM(CASE WHEN M.Mes = 8 THEN M.Valor END) AS Ago, SUM(CASE WHEN M.Mes = 9 THEN M.Valor END) AS Sep FROM TAuxMensualHistor AS M LEFT JOIN TAuxEscElem AS E ON (E.CodEscenario = M.CodEscenario AND E.CodElemento = M.CodElemento) WHERE M.CodEscenario = ? AND M.CodElemento = ? GROUP BY M.CodEscenario, M.CodElemento, M.TipoDato, E.NomElem, E.CodTipoElem, E.NumUser, M.Annio ORDER BY M.TipoDato, M.Annio"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
        End Sub
        
        Public Overloads Overridable Function GetData(ByVal CodEscenario As Integer, ByVal CodElemento As Integer, ByVal TipoDato As Integer) As AQTDataSet.AportacionHistoricaDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodEscenario,Integer)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(CodElemento,Integer)
            Me.Adapter.SelectCommand.Parameters(2).Value = CType(TipoDato,Integer)
            Dim dataTable As AQTDataSet.AportacionHistoricaDataTable = New AQTDataSet.AportacionHistoricaDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByCodElemento(ByVal CodEscenario As Integer, ByVal CodElemento As Integer) As AQTDataSet.AportacionHistoricaDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodEscenario,Integer)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(CodElemento,Integer)
            Dim dataTable As AQTDataSet.AportacionHistoricaDataTable = New AQTDataSet.AportacionHistoricaDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class AportacionMediaTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(1) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT M.CodEscenario, M.CodElemento, M.TipoDato, E.NomElem, E.CodTipoElem, E.NumUser, SUM(M.Valor) AS Total, SUM(CASE WHEN M.Mes = 10 THEN M.Valor END) AS Oct, SUM(CASE WHEN M.Mes = 11 THEN M.Valor END) AS Nov, SUM(CASE WHEN M.Mes = 12 THEN M.Valor END) AS Dic, SUM(CASE WHEN M.Mes = 1 THEN M.Valor END) AS Ene, SUM(CASE WHEN M.Mes = 2 THEN M.Valor END) AS Feb, SUM(CASE WHEN M.Mes = 3 THEN M.Valor END) AS Mar, SUM(CASE WHEN M.Mes = 4 THEN M.Valor END) AS Abr, SUM(CASE WHEN M.Mes = 5 THEN M.Valor END) AS May, SUM(CASE WHEN M.Mes = 6 THEN M.Valor END) AS Jun, SUM(CASE WHEN M.Mes = 7 THEN M.Valor END) AS Jul, SUM(CASE WHEN M.Mes = 8 THEN M.Valor END) AS Ago, SUM(CASE WHEN M.Mes = 9 THEN M.Valor END) AS Sep FROM TAuxMensualMedio AS M LEFT JOIN TAuxEscElem AS E ON (E.CodEscenario = M.CodEscenario AND E.CodElemento = M.CodElemento) WHERE M.CodEscenario = ? AND M.CodElemento = ? AND M.TipoDato = ? GROUP BY M.CodEscenario, M.CodElemento, M.TipoDato, E.NomElem, E.CodTipoElem, E.NumUser"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("TipoDato", OleDbType.[Integer], 0, "TipoDato"))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT M.CodEscenario, M.CodElemento, M.TipoDato, E.NomElem, E.CodTipoElem, E.NumUser, SUM(M.Valor) AS Total, SUM(CASE WHEN M.Mes = 10 THEN M.Valor END) AS Oct, SUM(CASE WHEN M.Mes = 11 THEN M.Valor END) AS Nov, SUM(CASE WHEN M.Mes = 12 THEN M.Valor END) AS Dic, SUM(CASE WHEN M.Mes = 1 THEN M.Valor END) AS Ene, SUM(CASE WHEN M.Mes = 2 THEN M.Valor END) AS Feb, SUM(CASE WHEN M.Mes = 3 THEN M.Valor END) AS Mar, SUM(CASE WHEN M.Mes = 4 THEN M.Valor END) AS Abr, SUM(CASE WHEN M.Mes = 5 THEN M.Valor END) AS May, SUM(CASE WHEN M.Mes = 6 THEN M.Valor END) AS Jun, SUM(CASE WHEN M.Mes = 7 THEN M.Valor END) AS Jul, SUM(CASE WHEN M.Mes = 8 THEN M.Valor END) AS Ago, SUM(CASE WHEN M.Mes = 9 THEN M.Valor END) AS Sep FROM TAuxMensualMedio AS M LEFT JOIN TAuxEscElem AS E ON (E.CodEscenario = M.CodEscenario AND E.CodElemento = M.CodElemento) WHERE M.CodEscenario = ? AND M.CodElemento = ? GROUP BY M.CodEscenario, M.CodElemento, M.TipoDato, E.NomElem, E.CodTipoElem, E.NumUser ORDER BY M.TipoDato"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
        End Sub
        
        Public Overloads Overridable Function GetData(ByVal CodEscenario As Integer, ByVal CodElemento As Integer, ByVal TipoDato As Integer) As AQTDataSet.AportacionMediaDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodEscenario,Integer)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(CodElemento,Integer)
            Me.Adapter.SelectCommand.Parameters(2).Value = CType(TipoDato,Integer)
            Dim dataTable As AQTDataSet.AportacionMediaDataTable = New AQTDataSet.AportacionMediaDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByCodElemento(ByVal CodEscenario As Integer, ByVal CodElemento As Integer) As AQTDataSet.AportacionMediaDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodEscenario,Integer)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(CodElemento,Integer)
            Dim dataTable As AQTDataSet.AportacionMediaDataTable = New AQTDataSet.AportacionMediaDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class GisCapasTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(0) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO GisCapas (CodEscenario, Capa, Shapefile, Grupo, Orden, CodArea, CodTipoMasa, CampoID, CampoEtiqueta) SELECT ?, Capa, Shapefile, Grupo, Orden, CodArea, CodTipoMasa, CampoID, CampoEtiqueta FROM GisCapas WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class GistoSimGesTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(0) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO GistoSimGes (CodEscenario, IdGis, IdCapa, CodElem, CodTipoElem, Area, Etiqueta) SELECT ?, IdGis, IdCapa, CodElem, CodTipoElem, Area, Etiqueta FROM GistoSimGes WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class TAuxFuncionesCapaTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
            End Set
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class GIS_ElementosTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(0) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO GIS_Elementos (CodEscenario, CodElemento, X, Y, NombrePosX, NombrePosY, Color, TextoGiro, NombreTamanyo, Tamanyo, VerNombre, ColorLinea, ConecSec1, ConecSec2, NomTamRelativo, EtiquetaMovida) SELECT ?, CodElemento, X, Y, NombrePosX, NombrePosY, Color, TextoGiro, NombreTamanyo, Tamanyo, VerNombre, ColorLinea, ConecSec1, ConecSec2, NomTamRelativo, EtiquetaMovida FROM GIS_Elementos WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class GIS_PuntosTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(0) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO GIS_Puntos (CodEscenario, CodElemento, X, Y, Orden, Trazado) SELECT ?, CodElemento, X, Y, Orden, Trazado FROM GIS_Puntos WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class GISCoordenadasTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(0) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO GISCoordenadas (CodEscenario, SumaX, SumaY, multX, multY) SELECT ?, SumaX, SumaY, multX, multY FROM GISCoordenadas WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer]))
        End Sub
        
        Public Overloads Overridable Function CopiarDesdeEscenario(ByVal CodEscenario As Integer, ByVal CodEscenarioOrigen As Integer) As Integer
            Dim command As OleDbCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CodEscenario,Integer)
            command.Parameters(1).Value = CType(CodEscenarioOrigen,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class PlayDatosTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As OleDbDataAdapter
        
        Private _connection As OleDbConnection
        
        Private _commandCollection() As OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
            End Set
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
    End Class
    
End Namespace
