' Stand-in: OleDbParameter と OleDbType、パラメーターの一覧。値を覚えて OleDbCommand に渡すだけ。

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Only two members are defined here; the library's OleDbType has many more, with the same
    ''' values for these two.
    ''' </summary>
    Public Enum OleDbType
        [Integer] = 3
        VarWChar = 202
    End Enum

    Public Class OleDbParameter
        Inherits Common.DbParameter

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal srcColumn As String)
            ParameterName = name
            OleDbType = dataType
            Me.Size = size
            SourceColumn = srcColumn
        End Sub

        ''' <summary>
        ''' precision and scale are accepted but not stored here, while the library's constructor
        ''' sets Precision and Scale from them.
        ''' </summary>
        Public Sub New(ByVal parameterName As String, ByVal dbType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal srcColumn As String, ByVal srcVersion As DataRowVersion, ByVal value As Object)
            Me.New(parameterName, dbType, size, srcColumn)
            Me.Direction = direction
            Me.IsNullable = isNullable
            SourceVersion = srcVersion
            Me.Value = value
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal precision As Byte, ByVal scale As Byte, ByVal sourceColumn As String, ByVal sourceVersion As DataRowVersion, ByVal sourceColumnNullMapping As Boolean, ByVal value As Object)
            Me.New(parameterName, dbType, size, direction, False, precision, scale, sourceColumn, sourceVersion, value)
            Me.SourceColumnNullMapping = sourceColumnNullMapping
        End Sub

        ''' <summary>
        ''' Setting OleDbType here leaves DbType at Object. In the library the two properties are
        ''' kept in step, so setting one changes the other.
        ''' </summary>
        Public Property OleDbType() As OleDbType
        Public Overrides Property DbType() As DbType = DbType.Object
        Public Overrides Property Direction() As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable() As Boolean
        Public Overrides Property ParameterName() As String
        Public Overrides Property Size() As Integer
        Public Overrides Property SourceColumn() As String
        Public Overrides Property SourceColumnNullMapping() As Boolean
        Public Overrides Property SourceVersion() As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value() As Object

        Public Overrides Sub ResetDbType()
            DbType = DbType.Object
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits Common.DbParameterCollection

        Private 一覧 As New List(Of OleDbParameter)

        Public Overrides ReadOnly Property Count() As Integer
            Get
                Return 一覧.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot() As Object
            Get
                Return 一覧
            End Get
        End Property

        Public Overrides Function Add(ByVal value As Object) As Integer
            一覧.Add(value)
            Return 一覧.Count - 1
        End Function

        Public Overrides Sub AddRange(ByVal values As Array)
            Dim p As Object
            For Each p In values
                Add(p)
            Next
        End Sub

        Public Overrides Sub Clear()
            一覧.Clear()
        End Sub

        Public Overrides Function Contains(ByVal value As Object) As Boolean
            Return 一覧.Contains(value)
        End Function

        Public Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            CType(一覧, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return 一覧.GetEnumerator()
        End Function

        Protected Overrides Function GetParameter(ByVal index As Integer) As Common.DbParameter
            Return 一覧(index)
        End Function

        ''' <summary>
        ''' An unknown name gives index -1 here, so the lookup fails with
        ''' ArgumentOutOfRangeException, where the library throws IndexOutOfRangeException.
        ''' </summary>
        Protected Overrides Function GetParameter(ByVal parameterName As String) As Common.DbParameter
            Return 一覧(IndexOf(parameterName))
        End Function

        Public Overrides Function IndexOf(ByVal value As Object) As Integer
            Return 一覧.IndexOf(value)
        End Function

        Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
            Return 一覧.FindIndex(Function(p) p.ParameterName = parameterName)
        End Function

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            一覧.Insert(index, value)
        End Sub

        Public Overrides Sub Remove(ByVal value As Object)
            一覧.Remove(value)
        End Sub

        Public Overrides Sub RemoveAt(ByVal index As Integer)
            一覧.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(ByVal parameterName As String)
            RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As Common.DbParameter)
            一覧(index) = value
        End Sub

        Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As Common.DbParameter)
            SetParameter(IndexOf(parameterName), value)
        End Sub
    End Class
End Namespace
