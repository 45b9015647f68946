' Stand-in for the System.Data.OracleClient types that YA0310 uses: Oracle's client and server can't
' be had here, so each call is handed on to SQLite through Mono.Data.Sqlite. The connection string
' is SQLite's ("Data Source=YA0310.db"); the SQL and its :NAME parameters go to SQLite as they are.
Imports System.Collections.Generic
Imports Mono.Data.Sqlite

Namespace System.Data.OracleClient
    Public Enum OracleType
        Number
    End Enum

    Public Class OracleConnection
        Friend ReadOnly mcnnSqlite As SqliteConnection

        Public Sub New(ByVal strConnectionString As String)
            mcnnSqlite = New SqliteConnection(strConnectionString)
        End Sub

        Public Sub Open()
            mcnnSqlite.Open()
        End Sub
    End Class

    Public Class OracleParameter
        Public Property Value As Object
    End Class

    Public Class OracleParameterCollection
        Friend ReadOnly mdicParams As New Dictionary(Of String, OracleParameter)

        ''' <summary>
        ''' The OracleType argument is ignored in this stub, and values go to SQLite untyped.
        ''' System.Data.OracleClient binds the parameter as that Oracle type.
        ''' </summary>
        Public Function Add(ByVal strName As String, ByVal typOracle As OracleType) As OracleParameter
            Dim objParam As New OracleParameter
            mdicParams(strName) = objParam
            Return objParam
        End Function

        Public Sub Clear()
            mdicParams.Clear()
        End Sub
    End Class

    Public Class OracleCommand
        Public Property CommandText As String
        Public Property Connection As OracleConnection
        Public ReadOnly Property Parameters As New OracleParameterCollection

        Public Function ExecuteReader() As OracleDataReader
            Dim cmdSqlite As New SqliteCommand(CommandText, Connection.mcnnSqlite)
            For Each kv As KeyValuePair(Of String, OracleParameter) In Parameters.mdicParams
                cmdSqlite.Parameters.AddWithValue(":" & kv.Key, kv.Value.Value)
            Next
            Return New OracleDataReader(cmdSqlite.ExecuteReader())
        End Function
    End Class

    Public Class OracleDataReader
        Private ReadOnly mdrSqlite As SqliteDataReader

        Friend Sub New(ByVal drSqlite As SqliteDataReader)
            mdrSqlite = drSqlite
        End Sub

        Public ReadOnly Property HasRows As Boolean
            Get
                Return mdrSqlite.HasRows
            End Get
        End Property

        Public ReadOnly Property IsClosed As Boolean
            Get
                Return mdrSqlite.IsClosed
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal strName As String) As Object
            Get
                Return mdrSqlite.Item(strName)
            End Get
        End Property

        Public Function Read() As Boolean
            Return mdrSqlite.Read()
        End Function

        Public Sub Close()
            mdrSqlite.Close()
        End Sub
    End Class
End Namespace
