Imports System.Data.OleDb
Module modMain
    ''' <summary>
    ''' Set from the first command-line argument before frmMain runs; CDataServices builds its
    ''' connection string from it.
    ''' </summary>
    Public g_sDbLocation As String = ""
    Public g_sUserName As String = ""
    Public g_ID As String
    Public g_bOk As Boolean
    Public CDataSvcs As CDataServices
    ''' <summary>
    ''' Shared by CDataServices, CTreeView, Form1 and studentdetail; the CDataServices constructor
    ''' replaces this unopened instance with an opened one.
    ''' </summary>
    Public m_cn As New OleDbConnection
    Public g_myAppConsts As New AppConsts

    Public Class AppConsts
        Public MsgCaption As String = "编程自学软件"
        Public ImageIndexBranch As Integer = 0
        Public SelectedImageIndexBranch As Integer = 1
        Public ImageIndexLeaf As Integer = 2
        Public SelectedImageIndexLeaf As Integer = 3
    End Class

    Public Function GetAppPath() As String
        ' TrimEnd strips every trailing separator and one is added back, so the path ends in
        ' exactly one separator.
        Return AppDomain.CurrentDomain.BaseDirectory.TrimEnd(IO.Path.DirectorySeparatorChar) & IO.Path.DirectorySeparatorChar
    End Function

    Public Sub Main(ByVal args() As String)
        If args.Length > 0 Then g_sDbLocation = args(0)
        Application.EnableVisualStyles()
        Application.Run(New frmMain)
    End Sub
End Module
