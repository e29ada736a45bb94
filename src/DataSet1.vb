''' <summary>
''' 型付きデータセット。コードが読む表を一つずつ持つ。
''' </summary>
Public Class DataSet1
    Inherits System.Data.DataSet

    ''' <summary>
    ''' Builds the four tables at construction. A column added without a type is String, so steel's
    ''' code, coordinates and font size are all text, which is why the row filter compares code with
    ''' '0' in quotes.
    ''' </summary>
    Public Sub New()
        With Tables.Add("steel").Columns
            .Add("code")
            .Add("x座標")
            .Add("y座標")
            .Add("koumoku")
            .Add("font_n")
            .Add("font_s")
        End With
        With Tables.Add("shouhin").Columns
            .Add("code")
            .Add("name")
            .Add("tanka", GetType(Integer))
        End With
        With Tables.Add("kokyaku").Columns
            .Add("code")
            .Add("name")
        End With
        ' One row per slip line: no is the slip number shared by all its lines, and gyo is the
        ' line position counted from 1.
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

    ''' <summary>
    ''' Looks the table up by name on each call rather than holding a reference.
    ''' </summary>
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
