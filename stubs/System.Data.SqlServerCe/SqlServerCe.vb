' Stand-in for SQL Server Compact (System.Data.SqlServerCe), which can't be had on Linux. It holds
' only the members that Prospección calls and hands the work on to SQLite through Mono.Data.Sqlite.
' The database file is the connection string's Data Source; its password isn't checked, as SQLite
' here has no encryption.
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Public Class SqlCeConnection
    Friend ReadOnly Sqlite As New SqliteConnection()
    Private cadena As String = ""

    ''' <summary>
    ''' Under Mono the program's Data Source reads "file:/folder\file.sdf": the scheme is dropped
    ''' and a backslash is read as a separator.
    ''' </summary>
    Public Property ConnectionString As String
        Get
            Return cadena
        End Get
        Set(ByVal value As String)
            cadena = value
            Dim partes As New DbConnectionStringBuilder()
            partes.ConnectionString = value
            Dim archivo As String = CStr(partes("Data Source"))
            If archivo.StartsWith("file:") Then archivo = archivo.Substring(5)
            Sqlite.ConnectionString = "Data Source=" & archivo.Replace("\"c, IO.Path.DirectorySeparatorChar)
        End Set
    End Property

    Public Sub Open()
        Sqlite.Open()
    End Sub

    Public Sub Close()
        Sqlite.Close()
    End Sub

    Public Function CreateCommand() As SqlCeCommand
        Dim comando As New SqlCeCommand()
        comando.Connection = Me
        Return comando
    End Function
End Class

Public Class SqlCeParameter
    Public ReadOnly ParameterName As String
    Public ReadOnly Value As Object

    Public Sub New(ByVal name As String, ByVal value As Object)
        ParameterName = name
        Me.Value = value
    End Sub
End Class

Public Class SqlCeParameterCollection
    Inherits ObjectModel.Collection(Of SqlCeParameter)

    Public Function AddWithValue(ByVal name As String, ByVal value As Object) As SqlCeParameter
        Dim parametro As New SqlCeParameter(name, value)
        Add(parametro)
        Return parametro
    End Function
End Class

Public Class SqlCeCommand
    Public Connection As SqlCeConnection
    Public CommandText As String = ""
    Public ReadOnly Parameters As New SqlCeParameterCollection()

    ''' <summary>Like SQL Server Compact, it needs the connection open.</summary>
    Public Function ExecuteNonQuery() As Integer
        Using comando As SqliteCommand = ParaSqlite()
            Return comando.ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>The same command for SQLite: CONVERT(NVARCHAR, x) runs as a cast to text.</summary>
    Friend Function ParaSqlite() As SqliteCommand
        Dim texto As String = Regex.Replace(CommandText, "CONVERT\s*\(\s*NVARCHAR\s*,\s*([^)]*)\)", "CAST($1 AS TEXT)", RegexOptions.IgnoreCase)
        Dim comando As New SqliteCommand(texto, Connection.Sqlite)
        For Each parametro As SqlCeParameter In Parameters
            comando.Parameters.Add(New SqliteParameter(parametro.ParameterName, parametro.Value))
        Next
        Return comando
    End Function
End Class

''' <summary>Fill opens and closes the connection itself when it is closed.</summary>
Public Class SqlCeDataAdapter
    Public SelectCommand As SqlCeCommand

    Public Function Fill(ByVal dataSet As DataSet) As Integer
        Using comando As SqliteCommand = SelectCommand.ParaSqlite()
            Return New SqliteDataAdapter(comando).Fill(dataSet)
        End Using
    End Function

    Public Function Fill(ByVal dataSet As DataSet, ByVal startRecord As Integer, ByVal maxRecords As Integer, ByVal srcTable As String) As Integer
        Using comando As SqliteCommand = SelectCommand.ParaSqlite()
            Return New SqliteDataAdapter(comando).Fill(dataSet, startRecord, maxRecords, srcTable)
        End Using
    End Function
End Class
