Imports System.Data.OleDb
Public Class CDataServices

    ''' <summary>
    ''' Opens the connection shared through m_cn, so g_sDbLocation must be set before construction;
    ''' each method here runs its command on that connection.
    ''' </summary>
    Public Sub New()
        m_cn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & g_sDbLocation)
        m_cn.Open()
        ' Only the first Users row is read; if there is none, g_sUserName keeps its earlier value.
        Dim dr As OleDbDataReader = GetReader("SELECT Name FROM [Users];")
        If dr.Read Then g_sUserName = dr("Name").ToString
        dr.Close()
    End Sub

    Public Function GetReader(ByVal sSql As String) As OleDbDataReader
        Return New OleDbCommand(sSql, m_cn).ExecuteReader()
    End Function

    Public Function ExecuteNonQuery(ByVal sSql As String) As Integer
        Return New OleDbCommand(sSql, m_cn).ExecuteNonQuery()
    End Function

    ' Binds values, in order, to the ? marks in sSql.
    Public Sub UpdateRecord(ByVal sSql As String, ByVal ParamArray values() As Object)
        Dim cmd As New OleDbCommand(sSql, m_cn)
        For Each value As Object In values
            cmd.Parameters.AddWithValue("?", value)
        Next
        cmd.ExecuteNonQuery()
    End Sub

    Public Sub UpdatePassword(ByVal sSql As String)
        Dim d As frmDemo
        ' The change counts as made only when at least one row is affected; zero rows, as when the
        ' WHERE clause matches nothing, shows the failure message.
        If ExecuteNonQuery(sSql) > 0 Then
            d = New frmDemo("密码已经修改。")
        Else
            d = New frmDemo("用户名或原密码不正确，密码没有修改。")
        End If
        d.ShowDialog()
    End Sub
End Class
