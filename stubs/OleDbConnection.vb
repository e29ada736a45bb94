' Stand-in: System.Data.OleDb のうち、このプログラムが使う部分だけを Mono.Data.Sqlite で動かす代わり。
' Linux には Jet エンジンがなく、Mono の OleDb は未実装なので、data.mdb を SQLite のファイルとして開く。
' Windows のビルドには入らない (part.vbproj の Condition)。

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Inherits Common.DbConnection

        Private 接続文字列 As String = ""
        Friend 本体 As New Global.Mono.Data.Sqlite.SqliteConnection()

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ''' <summary>
        ''' Data Source だけを使う。|DataDirectory| はデータディレクトリかプログラムのフォルダー。
        ''' </summary>
        Public Overrides Property ConnectionString() As String
            Get
                Return 接続文字列
            End Get
            Set(ByVal value As String)
                接続文字列 = value
                ' Every keyword except Data Source is ignored here, including Provider. The
                ' library's OleDbConnection requires a Provider keyword.
                Dim b As New Common.DbConnectionStringBuilder()
                b.ConnectionString = value
                Dim dir As String = AppDomain.CurrentDomain.GetData("DataDirectory")
                If dir Is Nothing Then dir = AppDomain.CurrentDomain.BaseDirectory
                Dim path As String = Replace(b("Data Source"), "|DataDirectory|", dir & "\")
                本体.ConnectionString = "Data Source=" & Replace(path, "\", "/")
            End Set
        End Property

        Public Overrides ReadOnly Property Database() As String
            Get
                Return 本体.Database
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource() As String
            Get
                Return 本体.DataSource
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion() As String
            Get
                Return 本体.ServerVersion
            End Get
        End Property

        Public Overrides ReadOnly Property State() As ConnectionState
            Get
                Return 本体.State
            End Get
        End Property

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            本体.ChangeDatabase(databaseName)
        End Sub

        Public Overrides Sub Open()
            本体.Open()
        End Sub

        Public Overrides Sub Close()
            本体.Close()
        End Sub

        Public Shadows Function BeginTransaction() As OleDbTransaction
            Return BeginDbTransaction(IsolationLevel.Unspecified)
        End Function

        ''' <summary>
        ''' The requested isolation level is ignored here and SQLite's own default applies, whereas
        ''' the library's OleDbConnection hands the level to the provider.
        ''' </summary>
        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As Common.DbTransaction
            Return New OleDbTransaction(Me, 本体.BeginTransaction())
        End Function

        Protected Overrides Function CreateDbCommand() As Common.DbCommand
            Return New OleDbCommand("", Me)
        End Function
    End Class

    Public Class OleDbTransaction
        Inherits Common.DbTransaction

        Private 接続 As OleDbConnection
        Private 本体 As Global.Mono.Data.Sqlite.SqliteTransaction

        Friend Sub New(ByVal connection As OleDbConnection, ByVal transaction As Global.Mono.Data.Sqlite.SqliteTransaction)
            接続 = connection
            本体 = transaction
        End Sub

        Protected Overrides ReadOnly Property DbConnection() As Common.DbConnection
            Get
                Return 接続
            End Get
        End Property

        Public Overrides ReadOnly Property IsolationLevel() As IsolationLevel
            Get
                Return 本体.IsolationLevel
            End Get
        End Property

        Public Overrides Sub Commit()
            本体.Commit()
        End Sub

        Public Overrides Sub Rollback()
            本体.Rollback()
        End Sub
    End Class
End Namespace
