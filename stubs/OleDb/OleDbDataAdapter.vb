' Stand-in for System.Data.OleDb.OleDbDataAdapter (see OleDbConnection.vb for why the framework's
' OleDb is replaced). Fill and Update are the framework's DbDataAdapter ones, working on the
' stand-in commands; a filled typed table converts the values to its columns' types.
Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbDataAdapter
        Inherits Common.DbDataAdapter

        Public Sub New()
        End Sub

        Public Shadows Property SelectCommand As OleDbCommand
            Get
                Return DirectCast(MyBase.SelectCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property

    End Class

End Namespace
