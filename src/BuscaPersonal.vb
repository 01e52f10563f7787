' Searches personnel by partial name as the user types or clicks the button, shows matches in a
' grid, and hands the chosen code and name back to the Prospeccion form. The four fields are
' reused by every search, so each run clears the parameters and the dataset tables before filling.
Imports System.Data.SqlServerCe
Public Class BuscaPersonal

    Private adapter As New SqlCeDataAdapter
    Private connection As New SqlCeConnection
    Private command As New SqlCeCommand
    Private dtset As New DataSet


    Private Sub TextBoxNom_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxNom.TextChanged, Button1.Click
        Try

            connection.ConnectionString = Login.coneccion

            command.Connection = connection
            adapter.SelectCommand = command

            command.CommandText = "SELECT CODI_EMPL_PER AS Codigo, NOMB_CORT_PER AS [Apellidos y Nombres] FROM MAESTRO_PERSONALV WHERE NOMB_CORT_PER LIKE @nombre"
            command.Parameters.Clear()
            ' The surrounding % signs let LIKE match the text anywhere in the name, so empty text
            ' matches every row.
            command.Parameters.AddWithValue("@nombre", "%" & TextBoxNom.Text & "%")

            dtset.Tables.Clear()
            ' Reads from record 0 and keeps at most 100 rows.
            adapter.Fill(dtset, 0, 100, "MAESTRO_PERSONALV")

            DataGrid1.DataSource = dtset.Tables(0)

            Dim Table_Style As New DataGridTableStyle
            Table_Style.MappingName = "MAESTRO_PERSONALV"
            DataGrid1.TableStyles.Clear()
            DataGrid1.TableStyles.Add(Table_Style)
            ' Width 1 nearly hides the code column, which stays in the grid so MenuItem1_Click can
            ' read it.
            DataGrid1.TableStyles("MAESTRO_PERSONALV").GridColumnStyles("Codigo").Width = 1
            DataGrid1.TableStyles("MAESTRO_PERSONALV").GridColumnStyles("Apellidos y Nombres").Width = 220

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    Public Sub limpiaGrid()
        Dim datasetLimpio As New DataSet
        ' Clearing the text fires TextChanged and runs a search, so the empty DataSource must be
        ' set afterwards.
        Me.TextBoxNom.Text = ""
        Me.DataGrid1.DataSource = datasetLimpio
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Try
            ' Column 1 holds the name and column 0 the code, following the SELECT column order.
            Prospeccion.TextBoxResponsable.Text = DataGrid1.Item(DataGrid1.CurrentRowIndex, 1)
            Prospeccion.TextBoxCodResponsable.Text = DataGrid1.Item(DataGrid1.CurrentRowIndex, 0)
            Prospeccion.Show()
            Me.Hide()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Prospeccion.Show()
        Me.Hide()
    End Sub
End Class
