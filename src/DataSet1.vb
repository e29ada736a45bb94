''' <summary>
''' 型付きデータセット。コードが読む表を一つずつ持つ。
''' </summary>
Public Class DataSet1
    Inherits System.Data.DataSet

    Public Sub New()
        Tables.Add("steel")
        Tables.Add("shouhin")
        Tables.Add("kokyaku")
        ' 売上は伝票画面が行を足して書き込むので列を決めておく
        With Tables.Add("uriage").Columns
            .Add("no")
            .Add("gyo", GetType(Integer))
            .Add("hiduke")
            .Add("kokyaku")
            .Add("kenmei")
            .Add("shouhin")
            .Add("suuryou", GetType(Integer))
            .Add("tanka", GetType(Integer))
            .Add("kingaku", GetType(Integer))
            .Add("bikou")
        End With
    End Sub

    Public ReadOnly Property steel() As DataTable
        Get
            Return Tables("steel")
        End Get
    End Property

    Public ReadOnly Property shouhin() As DataTable
        Get
            Return Tables("shouhin")
        End Get
    End Property

    Public ReadOnly Property kokyaku() As DataTable
        Get
            Return Tables("kokyaku")
        End Get
    End Property

    Public ReadOnly Property uriage() As DataTable
        Get
            Return Tables("uriage")
        End Get
    End Property
End Class
