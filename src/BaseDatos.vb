Imports System.Data.SqlServerCe

''' <summary>
''' Queries and commands of the edit forms, on Login's database, and the code that ends a coded
''' list item ("description, padding spaces, code").
''' </summary>
Module BaseDatos

    Private Function Comando(ByVal sql As String, ByVal parametros() As SqlCeParameter) As SqlCeCommand
        Dim conexion As New SqlCeConnection()
        conexion.ConnectionString = Login.coneccion
        Dim cmd As SqlCeCommand = conexion.CreateCommand()
        cmd.CommandText = sql
        For Each parametro As SqlCeParameter In parametros
            cmd.Parameters.Add(parametro)
        Next
        Return cmd
    End Function

    Function Consultar(ByVal sql As String, ByVal ParamArray parametros() As SqlCeParameter) As DataTable
        Dim adaptador As New SqlCeDataAdapter()
        Dim datos As New DataSet()
        adaptador.SelectCommand = Comando(sql, parametros)
        adaptador.Fill(datos)
        Return datos.Tables(0)
    End Function

    Function Ejecutar(ByVal sql As String, ByVal ParamArray parametros() As SqlCeParameter) As Integer
        Dim cmd As SqlCeCommand = Comando(sql, parametros)
        ' ExecuteNonQuery, unlike Fill, needs an open connection.
        cmd.Connection.Open()
        Try
            Return cmd.ExecuteNonQuery()
        Finally
            cmd.Connection.Close()
        End Try
    End Function

    ''' <summary>The code at the end of the chosen item; "" when none is chosen.</summary>
    Function Codigo(ByVal lista As ComboBox) As String
        If lista.SelectedIndex < 0 Then Return ""
        Dim texto As String = lista.SelectedItem.ToString.Trim
        Return texto.Substring(texto.LastIndexOf(" ") + 1)
    End Function
End Module
