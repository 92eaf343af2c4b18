' Stand-in for System.Data.OleDb: Mono's is not implemented and no Access engine can be had here.
' The classes and members the program calls, handing on to SQLite through Mono.Data.Sqlite,
' so that the program's SQL runs unchanged on a SQLite course library file.
Imports Mono.Data.Sqlite

Namespace System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Connection As SqliteConnection

        Public Sub New()
            Me.New("")
        End Sub

        ' Takes the Data Source of an OleDb connection string; the provider is SQLite whatever it names.
        Public Sub New(ByVal connectionString As String)
            Dim sFile As String = ""
            For Each sPart As String In connectionString.Split(";"c)
                Dim kv() As String = sPart.Split(New Char() {"="c}, 2)
                If kv.Length = 2 AndAlso kv(0).Trim().ToLowerInvariant() = "data source" Then sFile = kv(1).Trim()
            Next
            Connection = New SqliteConnection("Data Source=" & sFile & ";FailIfMissing=True")
        End Sub

        Public Sub Open()
            Connection.Open()
        End Sub

        Public Sub Close()
            Connection.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Private ReadOnly m_cmd As SqliteCommand

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            m_cmd = New SqliteCommand(sql, connection.Connection)
            Parameters = New OleDbParameterCollection(m_cmd)
        End Sub

        Public ReadOnly Property Parameters As OleDbParameterCollection

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(m_cmd.ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return m_cmd.ExecuteNonQuery()
        End Function

        Public Function ExecuteScalar() As Object
            Return m_cmd.ExecuteScalar()
        End Function
    End Class

    ' OleDb binds parameters by position to the ? marks, whatever their names.
    Public Class OleDbParameterCollection
        Private ReadOnly m_cmd As SqliteCommand

        Friend Sub New(ByVal cmd As SqliteCommand)
            m_cmd = cmd
        End Sub

        Public Sub AddWithValue(ByVal name As String, ByVal value As Object)
            m_cmd.Parameters.Add(New SqliteParameter With {.Value = value})
        End Sub
    End Class

    Public Class OleDbDataReader
        Private ReadOnly m_dr As SqliteDataReader

        Friend Sub New(ByVal dr As SqliteDataReader)
            m_dr = dr
        End Sub

        Public Function Read() As Boolean
            Return m_dr.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return m_dr(name)
            End Get
        End Property

        Public ReadOnly Property HasRows As Boolean
            Get
                Return m_dr.HasRows
            End Get
        End Property

        Public Sub Close()
            m_dr.Close()
        End Sub
    End Class

End Namespace
