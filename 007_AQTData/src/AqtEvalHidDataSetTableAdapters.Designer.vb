Option Strict Off
Option Explicit On

'TableAdapters de AqtEvalHidDataSet, con las consultas que usan Data y sus llamadores. Los nombres
'OleDb van sin calificar: el sustituto del motor de base de datos los declara en el espacio de
'nombres global, y esos nombres ganan a los de System.Data.OleDb.

Imports System.Data.OleDb

Namespace AqtEvalHidDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class EHDCuencaTableAdapter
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
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM EHDCuenca WHERE (CodEscenario = ? AND CodElemento = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodElemento", OleDbType.[Integer], 0, "CodElemento") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.InsertCommand = New OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO EHDCuenca (CodEscenario, CodElemento, TipoModeloCca, TipoModeloNieve, AcuDest, AcuDestAE, Superficie, FuenteDatosPre, FuenteDatosETP, FuenteDatosTem, AjustPre, AjustETP, AjustTem, ResultParciales) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("TipoModeloCca", OleDbType.SmallInt, 0, "TipoModeloCca"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("TipoModeloNieve", OleDbType.SmallInt, 0, "TipoModeloNieve"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("AcuDest", OleDbType.[Integer], 0, "AcuDest"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("AcuDestAE", OleDbType.SmallInt, 0, "AcuDestAE"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("Superficie", OleDbType.[Single], 0, "Superficie"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("FuenteDatosPre", OleDbType.SmallInt, 0, "FuenteDatosPre"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("FuenteDatosETP", OleDbType.SmallInt, 0, "FuenteDatosETP"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("FuenteDatosTem", OleDbType.SmallInt, 0, "FuenteDatosTem"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("AjustPre", OleDbType.[Single], 0, "AjustPre"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("AjustETP", OleDbType.[Single], 0, "AjustETP"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("AjustTem", OleDbType.[Single], 0, "AjustTem"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("ResultParciales", OleDbType.[Boolean], 0, "ResultParciales"))
            Me._adapter.UpdateCommand = New OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE EHDCuenca SET CodEscenario = ?, CodElemento = ?, TipoModeloCca = ?, TipoModeloNieve = ?, AcuDest = ?, AcuDestAE = ?, Superficie = ?, FuenteDatosPre = ?, FuenteDatosETP = ?, FuenteDatosTem = ?, AjustPre = ?, AjustETP = ?, AjustTem = ?, ResultParciales = ? WHERE (CodEscenario = ? AND CodElemento = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("TipoModeloCca", OleDbType.SmallInt, 0, "TipoModeloCca"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("TipoModeloNieve", OleDbType.SmallInt, 0, "TipoModeloNieve"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("AcuDest", OleDbType.[Integer], 0, "AcuDest"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("AcuDestAE", OleDbType.SmallInt, 0, "AcuDestAE"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Superficie", OleDbType.[Single], 0, "Superficie"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("FuenteDatosPre", OleDbType.SmallInt, 0, "FuenteDatosPre"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("FuenteDatosETP", OleDbType.SmallInt, 0, "FuenteDatosETP"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("FuenteDatosTem", OleDbType.SmallInt, 0, "FuenteDatosTem"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("AjustPre", OleDbType.[Single], 0, "AjustPre"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("AjustETP", OleDbType.[Single], 0, "AjustETP"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("AjustTem", OleDbType.[Single], 0, "AjustTem"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("ResultParciales", OleDbType.[Boolean], 0, "ResultParciales"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodElemento", OleDbType.[Integer], 0, "CodElemento") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(2) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO EHDCuenca (CodEscenario, CodElemento, TipoModeloCca, TipoModeloNieve, AcuDest, AcuDestAE, Superficie, FuenteDatosPre, FuenteDatosETP, FuenteDatosTem, AjustPre, AjustETP, AjustTem, ResultParciales) SELECT ?, CodElemento, TipoModeloCca, TipoModeloNieve, AcuDest, AcuDestAE, Superficie, FuenteDatosPre, FuenteDatosETP, FuenteDatosTem, AjustPre, AjustETP, AjustTem, ResultParciales FROM EHDCuenca WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM EHDCuenca WHERE CodEscenario = ? AND CodElemento = ?"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(2) = New OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT CodEscenario, CodElemento, TipoModeloCca, TipoModeloNieve, AcuDest, AcuDestAE, Superficie, FuenteDatosPre, FuenteDatosETP, FuenteDatosTem, AjustPre, AjustETP, AjustTem, ResultParciales FROM EHDCuenca WHERE CodEscenario = ? AND CodElemento = ?"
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
        
        Public Overloads Overridable Function BorrarSubcuenca(ByVal CodEscenario As Integer, ByVal CodElemento As Integer) As Integer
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
        
        Public Overloads Overridable Function GetDataByCodElemento(ByVal CodEscenario As Integer, ByVal CodElemento As Integer) As AqtEvalHidDataSet.EHDCuencaDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodEscenario,Integer)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(CodElemento,Integer)
            Dim dataTable As AqtEvalHidDataSet.EHDCuencaDataTable = New AqtEvalHidDataSet.EHDCuencaDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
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
    Partial Public Class EHDModelosTableAdapter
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
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(0) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT CodModelo, Nombre FROM EHDModelos ORDER BY CodModelo"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        Public Overloads Overridable Function GetData() As AqtEvalHidDataSet.EHDModelosDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As AqtEvalHidDataSet.EHDModelosDataTable = New AqtEvalHidDataSet.EHDModelosDataTable()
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
    Partial Public Class EHDParametrosTableAdapter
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
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM EHDParametros WHERE (CodEscenario = ? AND CodElemento = ? AND CodPar = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodElemento", OleDbType.[Integer], 0, "CodElemento") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodPar", OleDbType.SmallInt, 0, "CodPar") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.InsertCommand = New OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO EHDParametros (CodEscenario, CodElemento, codModelo, CodPar, Valor) VALUES (?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("codModelo", OleDbType.SmallInt, 0, "codModelo"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodPar", OleDbType.SmallInt, 0, "CodPar"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("Valor", OleDbType.[Single], 0, "Valor"))
            Me._adapter.UpdateCommand = New OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE EHDParametros SET CodEscenario = ?, CodElemento = ?, codModelo = ?, CodPar = ?, Valor = ? WHERE (CodEscenario = ? AND CodElemento = ? AND CodPar = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("codModelo", OleDbType.SmallInt, 0, "codModelo"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodPar", OleDbType.SmallInt, 0, "CodPar"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Valor", OleDbType.[Single], 0, "Valor"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodElemento", OleDbType.[Integer], 0, "CodElemento") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodPar", OleDbType.SmallInt, 0, "CodPar") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(2) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO EHDParametros (CodEscenario, CodElemento, codModelo, CodPar, Valor) SELECT ?, CodElemento, codModelo, CodPar, Valor FROM EHDParametros WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM EHDParametros WHERE CodEscenario = ? AND CodElemento = ?"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(2) = New OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT CodEscenario, CodElemento, codModelo, CodPar, Valor FROM EHDParametros WHERE CodEscenario = ? AND CodElemento = ? ORDER BY CodPar"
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
        
        Public Overloads Overridable Function BorrarSubCuencaParametros(ByVal CodEscenario As Integer, ByVal CodElemento As Integer) As Integer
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
        
        Public Overloads Overridable Function GetDataByCodElemento(ByVal CodEscenario As Integer, ByVal CodElemento As Integer) As AqtEvalHidDataSet.EHDParametrosDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodEscenario,Integer)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(CodElemento,Integer)
            Dim dataTable As AqtEvalHidDataSet.EHDParametrosDataTable = New AqtEvalHidDataSet.EHDParametrosDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As AqtEvalHidDataSet.EHDParametrosDataTable) As Integer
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
    Partial Public Class EHDVarEstadoTableAdapter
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
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM EHDVarEstado WHERE (CodEscenario = ? AND CodElemento = ? AND CodVar = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodElemento", OleDbType.[Integer], 0, "CodElemento") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodVar", OleDbType.SmallInt, 0, "CodVar") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.InsertCommand = New OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO EHDVarEstado (CodEscenario, CodElemento, codModelo, CodVar, Valor) VALUES (?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("codModelo", OleDbType.SmallInt, 0, "codModelo"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodVar", OleDbType.SmallInt, 0, "CodVar"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("Valor", OleDbType.[Single], 0, "Valor"))
            Me._adapter.UpdateCommand = New OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE EHDVarEstado SET CodEscenario = ?, CodElemento = ?, codModelo = ?, CodVar = ?, Valor = ? WHERE (CodEscenario = ? AND CodElemento = ? AND CodVar = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("codModelo", OleDbType.SmallInt, 0, "codModelo"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodVar", OleDbType.SmallInt, 0, "CodVar"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Valor", OleDbType.[Single], 0, "Valor"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodElemento", OleDbType.[Integer], 0, "CodElemento") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodVar", OleDbType.SmallInt, 0, "CodVar") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(2) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO EHDVarEstado (CodEscenario, CodElemento, codModelo, CodVar, Valor) SELECT ?, CodElemento, codModelo, CodVar, Valor FROM EHDVarEstado WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM EHDVarEstado WHERE CodEscenario = ? AND CodElemento = ?"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodElemento", OleDbType.[Integer], 0, "CodElemento"))
            Me._commandCollection(2) = New OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT CodEscenario, CodElemento, codModelo, CodVar, Valor FROM EHDVarEstado WHERE CodEscenario = ? AND CodElemento = ? ORDER BY CodVar"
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
        
        Public Overloads Overridable Function BorrarSubcuencaVarEstado(ByVal CodEscenario As Integer, ByVal CodElemento As Integer) As Integer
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
        
        Public Overloads Overridable Function GetDataByCodElemento(ByVal CodEscenario As Integer, ByVal CodElemento As Integer) As AqtEvalHidDataSet.EHDVarEstadoDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodEscenario,Integer)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(CodElemento,Integer)
            Dim dataTable As AqtEvalHidDataSet.EHDVarEstadoDataTable = New AqtEvalHidDataSet.EHDVarEstadoDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As AqtEvalHidDataSet.EHDVarEstadoDataTable) As Integer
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
    Partial Public Class EHDValores0TableAdapter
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
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM EHDValores0 WHERE (CodParVar = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodParVar", OleDbType.SmallInt, 0, "CodParVar") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.InsertCommand = New OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO EHDValores0 (CodParVar, CodModelo, esParVarCcaNve, Nombre, Unidades, Descripcion, Valor0) VALUES (?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodParVar", OleDbType.SmallInt, 0, "CodParVar"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodModelo", OleDbType.SmallInt, 0, "CodModelo"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("esParVarCcaNve", OleDbType.SmallInt, 0, "esParVarCcaNve"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("Nombre", OleDbType.WChar, 0, "Nombre"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("Unidades", OleDbType.WChar, 0, "Unidades"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("Descripcion", OleDbType.WChar, 0, "Descripcion"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("Valor0", OleDbType.[Single], 0, "Valor0"))
            Me._adapter.UpdateCommand = New OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE EHDValores0 SET CodParVar = ?, CodModelo = ?, esParVarCcaNve = ?, Nombre = ?, Unidades = ?, Descripcion = ?, Valor0 = ? WHERE (CodParVar = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodParVar", OleDbType.SmallInt, 0, "CodParVar"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodModelo", OleDbType.SmallInt, 0, "CodModelo"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("esParVarCcaNve", OleDbType.SmallInt, 0, "esParVarCcaNve"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Nombre", OleDbType.WChar, 0, "Nombre"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Unidades", OleDbType.WChar, 0, "Unidades"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Descripcion", OleDbType.WChar, 0, "Descripcion"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Valor0", OleDbType.[Single], 0, "Valor0"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodParVar", OleDbType.SmallInt, 0, "CodParVar") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(1) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT CodParVar, CodModelo, esParVarCcaNve, Nombre, Unidades, Descripcion, Valor0 FROM EHDValores0 ORDER BY CodParVar"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT CodParVar, CodModelo, esParVarCcaNve, Nombre, Unidades, Descripcion, Valor0 FROM EHDValores0 WHERE CodModelo = ? ORDER BY CodParVar"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodModelo", OleDbType.[Integer], 0, "CodModelo"))
        End Sub
        
        Public Overloads Overridable Function GetData() As AqtEvalHidDataSet.EHDValores0DataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As AqtEvalHidDataSet.EHDValores0DataTable = New AqtEvalHidDataSet.EHDValores0DataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByCodModelo(ByVal CodModelo As Integer) As AqtEvalHidDataSet.EHDValores0DataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodModelo,Integer)
            Dim dataTable As AqtEvalHidDataSet.EHDValores0DataTable = New AqtEvalHidDataSet.EHDValores0DataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As AqtEvalHidDataSet.EHDValores0DataTable) As Integer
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
    Partial Public Class ArchivosTableAdapter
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
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM Archivos WHERE (CodEscenario = ? AND CodArchivo = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.DeleteCommand.Parameters.Add(New OleDbParameter("Original_CodArchivo", OleDbType.[Integer], 0, "CodArchivo") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.InsertCommand = New OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO Archivos (CodEscenario, CodArchivo, Nombre) VALUES (?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("CodArchivo", OleDbType.[Integer], 0, "CodArchivo"))
            Me._adapter.InsertCommand.Parameters.Add(New OleDbParameter("Nombre", OleDbType.WChar, 0, "Nombre"))
            Me._adapter.UpdateCommand = New OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE Archivos SET CodEscenario = ?, CodArchivo = ?, Nombre = ? WHERE (CodEscenario = ? AND CodArchivo = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("CodArchivo", OleDbType.[Integer], 0, "CodArchivo"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Nombre", OleDbType.WChar, 0, "Nombre"))
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodEscenario", OleDbType.[Integer], 0, "CodEscenario") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
            Me._adapter.UpdateCommand.Parameters.Add(New OleDbParameter("Original_CodArchivo", OleDbType.[Integer], 0, "CodArchivo") With {.SourceVersion = Global.System.Data.DataRowVersion.Original})
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(1) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT CodEscenario, CodArchivo, Nombre FROM Archivos WHERE CodEscenario = ? ORDER BY CodArchivo"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(1) = New OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "INSERT INTO Archivos (CodEscenario, CodArchivo, Nombre) SELECT ?, CodArchivo, Nombre FROM Archivos WHERE CodEscenario = ?"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(1).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer], 0, "CodEscenario"))
        End Sub
        
        Public Overloads Overridable Function GetDataByCodEscenario(ByVal CodEscenario As Integer) As AqtEvalHidDataSet.ArchivosDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodEscenario,Integer)
            Dim dataTable As AqtEvalHidDataSet.ArchivosDataTable = New AqtEvalHidDataSet.ArchivosDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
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
        
        Public Overloads Overridable Function Update(ByVal dataTable As AqtEvalHidDataSet.ArchivosDataTable) As Integer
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
    Partial Public Class EHDUnidadesTableAdapter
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
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New OleDbConnection()
            Me._connection.ConnectionString = Global.AQTData.My.MySettings.Default.AQTConnectionString
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New OleDbCommand(0) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO EHDUnidades (CodEscenario, CodPar, Factor) SELECT ?, CodPar, Factor FROM EHDUnidades WHERE CodEscenario = ?"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenario", OleDbType.[Integer], 0, "CodEscenario"))
            Me._commandCollection(0).Parameters.Add(New OleDbParameter("CodEscenarioOrigen", OleDbType.[Integer], 0, "CodEscenario"))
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
End Namespace
