' Stand-in: OleDbCommand と OleDbDataAdapter を Mono.Data.Sqlite の上で動かす代わり。
' ? のパラメーターは順番どおりに SQLite へ渡す。Fill と Update は DbDataAdapter そのもの。

Namespace Global.System.Data.OleDb

    Public Class OleDbCommand
        Inherits Common.DbCommand

        Private 接続 As OleDbConnection
        Private 一覧 As New OleDbParameterCollection()

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            接続 = connection
        End Sub

        Public Overrides Property CommandText() As String
        Public Overrides Property CommandTimeout() As Integer
        Public Overrides Property CommandType() As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible() As Boolean
        Public Overrides Property UpdatedRowSource() As UpdateRowSource = UpdateRowSource.None
        Protected Overrides Property DbTransaction() As Common.DbTransaction

        Public Shadows Property Connection() As OleDbConnection
            Get
                Return 接続
            End Get
            Set(ByVal value As OleDbConnection)
                接続 = value
            End Set
        End Property

        Protected Overrides Property DbConnection() As Common.DbConnection
            Get
                Return 接続
            End Get
            Set(ByVal value As Common.DbConnection)
                接続 = value
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters() As OleDbParameterCollection
            Get
                Return 一覧
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection() As Common.DbParameterCollection
            Get
                Return 一覧
            End Get
        End Property

        ''' <summary>
        ''' Cancel and Prepare do nothing here. The library's OleDbCommand.Prepare creates a
        ''' prepared version of the command on the data source.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As Common.DbParameter
            Return New OleDbParameter()
        End Function

        ''' <summary>
        ''' SQLite のコマンドを作り、パラメーターの値を順に付ける。
        ''' </summary>
        Private Function 作成() As Global.Mono.Data.Sqlite.SqliteCommand
            Dim c As New Global.Mono.Data.Sqlite.SqliteCommand(CommandText, 接続.本体)
            Dim p As OleDbParameter
            For Each p In 一覧
                c.Parameters.AddWithValue(Nothing, If(p.Value, DBNull.Value))
            Next
            Return c
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As Common.DbDataReader
            Return 作成().ExecuteReader(behavior)
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Return 作成().ExecuteNonQuery()
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Return 作成().ExecuteScalar()
        End Function
    End Class

    ''' <summary>
    ''' Only the DbDataAdapter members exist here. The library's OleDbDataAdapter adds constructors
    ''' taking commands or SQL text, plus OleDbCommand-typed command properties.
    ''' </summary>
    Public Class OleDbDataAdapter
        Inherits Common.DbDataAdapter
    End Class
End Namespace
