' Reads the rows of the strategy table in BasicStrategy.sdf, found beside the calling assembly,
' whose decks column equals the given count, returning them as a DataTable.
Imports System.IO
Imports System.Reflection
Imports System.Data.SqlServerCe

Public Class Strategy
    Private conn As SqlCeConnection
    Private cmd As New SqlCeCommand

    Public Function GetStrategy(Optional ByVal decks As Integer = 1) As DataTable
        Dim tbl As New DataTable
        Try
            Dim da As SqlCeDataAdapter
            Dim ds As New DataSet
            da = New SqlCeDataAdapter()
            ' CodeBase is a file: URI, so its local path names the calling assembly's file.
            Dim dbPath As String = Path.GetDirectoryName(New Uri(Assembly.GetCallingAssembly().GetName().CodeBase).LocalPath)
            conn = New SqlCeConnection("Data Source=" & Path.Combine(dbPath, "BasicStrategy.sdf") & ";Password=")
            cmd.Connection = conn
            cmd.CommandText = "select * from strategy where decks=@decks"
            ' The command is a field reused across calls, so clearing stops an earlier @decks
            ' parameter from accumulating.
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@decks", decks)
            da.SelectCommand = cmd
            da.Fill(ds)
            tbl = ds.Tables(0)
        Catch ex As Exception

        End Try
        ' If any step throws, the empty table created at the start is returned, with no rows or
        ' columns.
        Return tbl
    End Function
End Class
