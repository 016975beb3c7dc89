Namespace myHistoryDataSetTableAdapters

    '''<summary>
    '''Reads tag names from the TagHistory table into TagHistorySet.
    '''</summary>
    Public Class TagHistorySetTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Shared by both query methods. Each call points its SelectCommand at its own command
        ''' before filling, so the adapter keeps whichever command ran last.
        ''' </summary>
        Private _adapter As Global.System.Data.SqlServerCe.SqlCeDataAdapter

        ''' <summary>
        ''' Created on first use from the application setting and shared by both commands. Nothing
        ''' here opens it, so Fill opens and closes it around each read.
        ''' </summary>
        Private _connection As Global.System.Data.SqlServerCe.SqlCeConnection

        ''' <summary>
        ''' Two commands, built together on first access. Index 0 lists tag names with duplicates
        ''' removed, and index 1 lists the tags of one history row.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.SqlServerCe.SqlCeCommand

        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlServerCe.SqlCeDataAdapter
            Get
                ' Built lazily, so merely constructing the component never touches the database.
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
            Me._adapter = New Global.System.Data.SqlServerCe.SqlCeDataAdapter
            ' Fill reads its results under the source name "Table". This mapping routes them into
            ' TagHistorySet and its TagName column.
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "TagHistorySet"
            tableMapping.ColumnMappings.Add("TagName", "TagName")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlServerCe.SqlCeConnection
            Me._connection.ConnectionString = My.MySettings.Default.myHistoryConnectionString
        End Sub

        Private Sub InitCommandCollection()
            ' The bound of 1 gives two slots, indexes 0 and 1, which match the two query methods.
            Me._commandCollection = New Global.System.Data.SqlServerCe.SqlCeCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlServerCe.SqlCeCommand
            Me._commandCollection(0).Connection = Me.Connection
            ' DISTINCT makes a tag stored for several activities come back once. For example,
            ' "book" stored for two activities gives a single row.
            Me._commandCollection(0).CommandText = "SELECT DISTINCT TagName FROM TagHistory"
            Me._commandCollection(1) = New Global.System.Data.SqlServerCe.SqlCeCommand
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT TagName FROM TagHistory WHERE (HistoryID = @HistoryID)"
            ' Holds no value until GetDataByHistoryID sets it just before each read.
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@HistoryID", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, false, CType(0,Byte), CType(0,Byte), "HistoryID", Global.System.Data.DataRowVersion.Current, Nothing))
        End Sub

        Public Overloads Overridable Function GetDistinctData() As myHistoryDataSet.TagHistorySetDataTable
            ' This must be set on every call, because GetDataByHistoryID leaves the shared adapter
            ' pointing at the other command.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As myHistoryDataSet.TagHistorySetDataTable = New myHistoryDataSet.TagHistorySetDataTable
            ' Each call fills a new table, so results never merge with an earlier call. An empty
            ' TagHistory table gives an empty result, not Nothing.
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function GetDataByHistoryID(ByVal HistoryID As Integer) As myHistoryDataSet.TagHistorySetDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            ' Overwrites the value left by the previous call. A HistoryID with no stored tags
            ' yields an empty table.
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(HistoryID,Integer)
            Dim dataTable As myHistoryDataSet.TagHistorySetDataTable = New myHistoryDataSet.TagHistorySetDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

End Namespace
