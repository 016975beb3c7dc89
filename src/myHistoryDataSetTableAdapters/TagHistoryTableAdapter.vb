Namespace myHistoryDataSetTableAdapters

    '''<summary>
    '''Stores and removes the tags of an activity in the TagHistory table.
    '''</summary>
    Public Class TagHistoryTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Created on first use from the application setting and shared by the insert and delete
        ''' commands.
        ''' </summary>
        Private _connection As Global.System.Data.SqlServerCe.SqlCeConnection

        ''' <summary>
        ''' Slot 0 inserts one tag for one activity, and slot 1 deletes all of an activity's tags.
        ''' Both are built once and reused, with their parameter values overwritten on each call.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.SqlServerCe.SqlCeCommand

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

        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlServerCe.SqlCeConnection
            Me._connection.ConnectionString = My.MySettings.Default.myHistoryConnectionString
        End Sub

        Private Sub InitCommandCollection()
            ' The bound of 1 gives two slots, indexes 0 and 1.
            Me._commandCollection = New Global.System.Data.SqlServerCe.SqlCeCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlServerCe.SqlCeCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO [TagHistory] ([TagName], [HistoryID]) VALUES (@TagName, @HistoryID)"
            ' NVarChar of size 100, marked nullable. Insert relies on this when it passes DBNull
            ' for a missing name.
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@TagName", Global.System.Data.SqlDbType.NVarChar, 100, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "TagName", Global.System.Data.DataRowVersion.Current, Nothing))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@HistoryID", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, false, CType(0,Byte), CType(0,Byte), "HistoryID", Global.System.Data.DataRowVersion.Current, Nothing))
            Me._commandCollection(1) = New Global.System.Data.SqlServerCe.SqlCeCommand
            Me._commandCollection(1).Connection = Me.Connection
            ' Removes every tag row of one activity. A caller can replace an activity's tags by
            ' running this first and then calling Insert once per tag.
            Me._commandCollection(1).CommandText = "DELETE FROM [TagHistory] WHERE ([HistoryID] = @HistoryID)"
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@HistoryID", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, false, CType(0,Byte), CType(0,Byte), "HistoryID", Global.System.Data.DataRowVersion.Current, Nothing))
        End Sub

        Public Overloads Overridable Function Insert(ByVal TagName As String, ByVal HistoryID As Integer) As Integer
            Dim command As Global.System.Data.SqlServerCe.SqlCeCommand = Me.CommandCollection(0)
            ' A name of Nothing is sent as DBNull, so the row is stored with a SQL NULL name.
            If (TagName Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(TagName,String)
            End If
            command.Parameters(1).Value = CType(HistoryID,Integer)
            ' Returns the affected row count, which is 1 for each stored tag.
            Return Me.ExecuteNonQuery(command)
        End Function

        Public Overloads Overridable Function DeleteByHistoryID(ByVal HistoryID As Integer) As Integer
            Dim command As Global.System.Data.SqlServerCe.SqlCeCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(HistoryID,Integer)
            ' Returns the number of tag rows removed. The result is 0 when the activity had no
            ' tags, and that is not an error.
            Return Me.ExecuteNonQuery(command)
        End Function

        Private Function ExecuteNonQuery(ByVal command As Global.System.Data.SqlServerCe.SqlCeCommand) As Integer
            ' Remembers the starting state so the Finally block can restore it.
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            ' Tests the Open flag bitwise and opens the connection only when it is not already
            ' open.
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Try 
                ' Try/Finally restores the connection state even when the command throws.
                Return command.ExecuteNonQuery
            Finally
                ' Closes only a connection that was closed on entry. A caller that opened it
                ' beforehand keeps it open across several calls.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
        End Function
    End Class

End Namespace
