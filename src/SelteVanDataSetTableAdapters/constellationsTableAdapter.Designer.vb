Option Strict Off
Option Explicit On

Namespace SelteVanDataSetTableAdapters

    '''<summary>
    '''Represents the connection and commands used to retrieve data.
    '''</summary>
    Public Class constellationsTableAdapter
        Inherits Global.System.ComponentModel.Component

        Private _adapter As Global.System.Data.SqlServerCe.SqlCeDataAdapter

        Private _connection As Global.System.Data.SqlServerCe.SqlCeConnection

        Private _commandCollection() As Global.System.Data.SqlServerCe.SqlCeCommand

        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlServerCe.SqlCeDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property

        Friend ReadOnly Property Connection() As Global.System.Data.SqlServerCe.SqlCeConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
        End Property

        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlServerCe.SqlCeCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property

        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlServerCe.SqlCeDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "constellations"
            tableMapping.ColumnMappings.Add("code", "code")
            tableMapping.ColumnMappings.Add("name", "name")
            tableMapping.ColumnMappings.Add("span_ra_0hr_yn", "span_ra_0hr_yn")
            tableMapping.ColumnMappings.Add("ra_mid_point", "ra_mid_point")
            tableMapping.ColumnMappings.Add("dec_mid_point", "dec_mid_point")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlServerCe.SqlCeConnection()
            Me._connection.ConnectionString = Global.SelteVan.My.MySettings.Default.SelteVanConnectionString
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlServerCe.SqlCeCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlServerCe.SqlCeCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT [code], [name], [span_ra_0hr_yn], [ra_mid_point], [dec_mid_point] FROM [constellations]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlServerCe.SqlCeCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT [code], [name], [span_ra_0hr_yn], [ra_mid_point], [dec_mid_point] FROM [constellations] WHERE [code] = @pConstCode"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@pConstCode", Global.System.Data.SqlDbType.NVarChar, 3, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "code", Global.System.Data.DataRowVersion.Current, Nothing))
        End Sub

        Public Overloads Overridable Function GetData() As SelteVanDataSet.constellationsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As SelteVanDataSet.constellationsDataTable = New SelteVanDataSet.constellationsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        '''<summary>
        '''The rows of the one constellation whose code is pConstCode.
        '''</summary>
        Public Overloads Overridable Function GetDataByConstCode(ByVal pConstCode As String) As SelteVanDataSet.constellationsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(pConstCode,String)
            Dim dataTable As SelteVanDataSet.constellationsDataTable = New SelteVanDataSet.constellationsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

End Namespace
