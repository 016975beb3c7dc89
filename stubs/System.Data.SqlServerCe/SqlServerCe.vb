' Stand-in for SQL Server Compact (System.Data.SqlServerCe), which is not served here and whose
' engine runs on Windows only. It holds just the members that the table adapters call and hands
' the work on to Microsoft.Data.Sqlite, keeping the data in the file that the connection string names.
Namespace System.Data.SqlServerCe

    Public Class SqlCeConnection
        Inherits SqliteConnection

        ''' <summary>
        ''' Expands |DataDirectory| as SQL Server Compact does: the AppDomain's "DataDirectory"
        ''' value, else the program's folder. A backslash is read as a path separator.
        ''' </summary>
        Public Overrides Property ConnectionString() As String
            Get
                Return MyBase.ConnectionString
            End Get
            Set(ByVal value As String)
                If value IsNot Nothing Then
                    Dim dataDirectory As String = TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String)
                    If String.IsNullOrEmpty(dataDirectory) Then
                        dataDirectory = AppDomain.CurrentDomain.BaseDirectory
                    End If
                    value = value.Replace("|DataDirectory|", dataDirectory.TrimEnd("\"c, "/"c) & "\")
                    value = value.Replace("\"c, IO.Path.DirectorySeparatorChar)
                End If
                MyBase.ConnectionString = value
            End Set
        End Property
    End Class

    Public Class SqlCeCommand
        Inherits SqliteCommand

        ''' <summary>
        ''' Only Nothing can be handed in (see SqlCeTransaction), so the command runs without one.
        ''' </summary>
        Public Shadows Property Transaction() As SqlCeTransaction
    End Class

    Public Class SqlCeParameter
        Inherits SqliteParameter

        Public Sub New(ByVal parameterName As String, ByVal dbType As SqlDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal sourceColumn As String, ByVal sourceVersion As DataRowVersion, ByVal value As Object)
            MyBase.New(parameterName, value)
            Me.SourceColumn = sourceColumn
            Me.SourceVersion = sourceVersion
        End Sub
    End Class

    ''' <summary>
    ''' The table adapters only hand a transaction on to their commands; nothing in the program
    ''' begins one, so this type has no instances.
    ''' </summary>
    Public MustInherit Class SqlCeTransaction
        Inherits Common.DbTransaction
    End Class

    Public Class SqlCeDataAdapter
        Inherits Common.DbDataAdapter
    End Class

End Namespace
