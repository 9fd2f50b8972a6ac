' Stand-in for SQL Server Compact (System.Data.SqlServerCe), which does not run here. It holds only
' the members that Strategy.vb calls and hands each query to SQLite through Mono's Mono.Data.Sqlite
' provider, so the .sdf file it opens is a SQLite database.
Imports System.Collections.Generic
Imports System.Data
Imports System.Data.Common

Namespace System.Data.SqlServerCe

    Friend Module Sqlite
        Friend ReadOnly Factory As DbProviderFactory = DbProviderFactories.GetFactory("Mono.Data.Sqlite")
    End Module

    Public Class SqlCeConnection
        Friend ReadOnly Connection As DbConnection

        ''' <summary>
        ''' Only the Data Source is handed on: the SQLite file has no password. Like SQL Server
        ''' Compact, a missing database file is an error when the connection opens; it is never created.
        ''' </summary>
        Public Sub New(ByVal connectionString As String)
            Dim given As New DbConnectionStringBuilder With {.ConnectionString = connectionString}
            Dim handed As New DbConnectionStringBuilder
            handed("Data Source") = given("Data Source")
            handed("FailIfMissing") = "True"
            Connection = Factory.CreateConnection()
            Connection.ConnectionString = handed.ConnectionString
        End Sub
    End Class

    Public Class SqlCeParameterCollection
        Friend ReadOnly Values As New Dictionary(Of String, Object)

        Public Sub Clear()
            Values.Clear()
        End Sub

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Values.Add(parameterName, value)
        End Sub
    End Class

    Public Class SqlCeCommand
        Public Connection As SqlCeConnection
        Public CommandText As String
        Public ReadOnly Parameters As New SqlCeParameterCollection
    End Class

    Public Class SqlCeDataAdapter
        Public SelectCommand As SqlCeCommand

        ''' <summary>
        ''' Runs SelectCommand and adds its rows to dataSet as a new table; the connection is
        ''' opened and closed here.
        ''' </summary>
        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Dim command As DbCommand = SelectCommand.Connection.Connection.CreateCommand()
            command.CommandText = SelectCommand.CommandText
            For Each value As KeyValuePair(Of String, Object) In SelectCommand.Parameters.Values
                Dim parameter As DbParameter = command.CreateParameter()
                parameter.ParameterName = value.Key
                parameter.Value = value.Value
                command.Parameters.Add(parameter)
            Next
            Dim adapter As DbDataAdapter = Factory.CreateDataAdapter()
            adapter.SelectCommand = command
            Return adapter.Fill(dataSet)
        End Function
    End Class

End Namespace
