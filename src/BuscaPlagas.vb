' Searches the pest catalogue in a SQL Server Compact database and lets the user send the chosen
' pest back to the Prospeccion form. The class-level adapter, connection, command and DataSet are
' shared by three search handlers: typing in TextBoxNom, changing ComboBox1 and pressing Button1.
' Each one rebuilds the query, fills at most 100 rows into the grid, and sizes its columns.
' ComboBox1 index 0 searches the scientific name and index 1 the common name. MenuItem1 copies the
' selected row into Prospeccion, while limpiaGrid empties the search box and the grid.
Imports System.Data.SqlServerCe
Public Class BuscaPlagas
    ''' <summary>
    ''' These objects are reused by every search, so each handler must reset the connection string,
    ''' command text and parameters before filling.
    ''' </summary>
    Dim adapter As New SqlCeDataAdapter
    Dim connection As New SqlCeConnection
    Dim command As New SqlCeCommand
    Dim dtset As New DataSet

    Private Sub BuscaPlagas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' If this changes the index, SelectedIndexChanged runs and shows the first 100 rows
        ' ordered by nothing, matched by scientific name, since the search text is still empty.
        Me.ComboBox1.SelectedIndex = 0
    End Sub

    Private Sub TextBoxNom_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxNom.TextChanged
        Try

            ' The connection string is read again on each search, so a value changed in Login
            ' takes effect on the next keystroke.
            Me.connection.ConnectionString = Login.coneccion
            Me.command.Connection = Me.connection
            Me.adapter.SelectCommand = Me.command
            If Me.ComboBox1.SelectedIndex = 0 Then
                Me.command.CommandText = "SELECT CODI_PLAG_INT AS Codigo, NOMB_CIEN_PLA AS [Nombre Cient.], NOMB_COMU_PLA AS [Nombre Comun] FROM CATALOGO_PLAGA WHERE NOMB_CIEN_PLA LIKE @nombre"
            End If
            If Me.ComboBox1.SelectedIndex = 1 Then
                Me.command.CommandText = "SELECT CODI_PLAG_INT AS Codigo, NOMB_CIEN_PLA AS [Nombre Cient.], NOMB_COMU_PLA AS [Nombre Comun] FROM CATALOGO_PLAGA WHERE NOMB_COMU_PLA LIKE @nombre"
            End If
            ' The command is shared, so without clearing it a second @nombre parameter would be
            ' added on each search.
            Me.command.Parameters.Clear()
            ' This is a prefix match: typing "mos" searches for "mos%" and finds names that start
            ' with mos, and empty text gives "%", which matches every row.
            Me.command.Parameters.Add(New SqlCeParameter("@nombre", Me.TextBoxNom.Text.Trim + "%"))
            ' Clearing the old tables makes Tables(0) below the fresh result instead of a previous
            ' search.
            Me.dtset.Tables.Clear()
            ' The fill starts at record 0 and keeps at most 100 rows, under the table name that
            ' the grid style maps to.
            Me.adapter.Fill(Me.dtset, 0, 100, "CATALOGO_PLAGA")
            Me.DataGrid1.DataSource = Me.dtset.Tables(0)
            Dim Style As New DataGridTableStyle
            Style.MappingName = "CATALOGO_PLAGA"
            Me.DataGrid1.TableStyles.Clear()
            Me.DataGrid1.TableStyles.Add(Style)
            ' The column styles are found by the SQL aliases, so renaming an alias in the query
            ' breaks these lookups. Codigo is squeezed to 1 pixel, yet MenuItem1_Click still reads
            ' it as column 0.
            Me.DataGrid1.TableStyles("CATALOGO_PLAGA").GridColumnStyles("Codigo").Width = 1
            Me.DataGrid1.TableStyles("CATALOGO_PLAGA").GridColumnStyles("Nombre Comun").Width = 111
            Me.DataGrid1.TableStyles("CATALOGO_PLAGA").GridColumnStyles("Nombre Cient.").Width = 111
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Prospeccion.Show()
        Me.Hide()
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click

        Try
            ' Column 0 is the code, and columns 1 and 2 are joined as "scientific- common", so "A"
            ' and "B" give "A- B". With no current row the error is shown in a message box and the
            ' form stays open.
            Prospeccion.TextBoxCodPlaga.Text = Me.DataGrid1.Item(Me.DataGrid1.CurrentRowIndex, 0)
            Prospeccion.TextBoxPlaga.Text = Me.DataGrid1.Item(Me.DataGrid1.CurrentRowIndex, 1) + "- " + Me.DataGrid1.Item(Me.DataGrid1.CurrentRowIndex, 2)
            Prospeccion.Show()
            Me.Hide()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try

    End Sub
    Public Sub limpiaGrid()

        Dim dat As New DataSet
        ' Clearing the text can raise TextChanged, which reloads the grid, so the empty DataSet is
        ' bound afterwards to leave the grid blank.
        Me.TextBoxNom.Text = ""
        Me.DataGrid1.DataSource = dat

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Me.connection.ConnectionString = Login.coneccion
            Me.command.Connection = Me.connection
            Me.adapter.SelectCommand = Me.command
            If Me.ComboBox1.SelectedIndex = 0 Then
                Me.command.CommandText = "SELECT CODI_PLAG_INT AS Codigo, NOMB_CIEN_PLA AS [Nombre Cient.], NOMB_COMU_PLA AS [Nombre Comun] FROM CATALOGO_PLAGA WHERE NOMB_CIEN_PLA LIKE @nombre"
            End If
            If Me.ComboBox1.SelectedIndex = 1 Then
                Me.command.CommandText = "SELECT CODI_PLAG_INT AS Codigo, NOMB_CIEN_PLA AS [Nombre Cient.], NOMB_COMU_PLA AS [Nombre Comun] FROM CATALOGO_PLAGA WHERE NOMB_COMU_PLA LIKE @nombre"
            End If
            Me.command.Parameters.Clear()
            ' Unlike typing, the button matches anywhere in the name: "mos" becomes "%mos%".
            Me.command.Parameters.Add(New SqlCeParameter("@nombre", "%" + Me.TextBoxNom.Text.Trim + "%"))
            Me.dtset.Tables.Clear()
            Me.adapter.Fill(Me.dtset, 0, 100, "CATALOGO_PLAGA")

            Me.DataGrid1.DataSource = Me.dtset.Tables(0)
            Dim Style As New DataGridTableStyle
            Style.MappingName = "CATALOGO_PLAGA"
            Me.DataGrid1.TableStyles.Clear()
            Me.DataGrid1.TableStyles.Add(Style)
            Me.DataGrid1.TableStyles("CATALOGO_PLAGA").GridColumnStyles("Codigo").Width = 1
            Me.DataGrid1.TableStyles("CATALOGO_PLAGA").GridColumnStyles("Nombre Comun").Width = 111
            Me.DataGrid1.TableStyles("CATALOGO_PLAGA").GridColumnStyles("Nombre Cient.").Width = 111
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Try

            Me.connection.ConnectionString = Login.coneccion
            Me.command.Connection = Me.connection
            Me.adapter.SelectCommand = Me.command
            If Me.ComboBox1.SelectedIndex = 0 Then
                Me.command.CommandText = "SELECT CODI_PLAG_INT AS Codigo, NOMB_CIEN_PLA AS [Nombre Cient.], NOMB_COMU_PLA AS [Nombre Comun] FROM CATALOGO_PLAGA WHERE NOMB_CIEN_PLA LIKE @nombre"
            End If
            If Me.ComboBox1.SelectedIndex = 1 Then
                Me.command.CommandText = "SELECT CODI_PLAG_INT AS Codigo, NOMB_CIEN_PLA AS [Nombre Cient.], NOMB_COMU_PLA AS [Nombre Comun] FROM CATALOGO_PLAGA WHERE NOMB_COMU_PLA LIKE @nombre"
            End If
            Me.command.Parameters.Clear()
            Me.command.Parameters.Add(New SqlCeParameter("@nombre", Me.TextBoxNom.Text.Trim + "%"))
            Me.dtset.Tables.Clear()
            Me.adapter.Fill(Me.dtset, 0, 100, "CATALOGO_PLAGA")
            Me.DataGrid1.DataSource = Me.dtset.Tables(0)
            Dim Style As New DataGridTableStyle
            Style.MappingName = "CATALOGO_PLAGA"
            Me.DataGrid1.TableStyles.Clear()
            Me.DataGrid1.TableStyles.Add(Style)
            Me.DataGrid1.TableStyles("CATALOGO_PLAGA").GridColumnStyles("Codigo").Width = 1
            Me.DataGrid1.TableStyles("CATALOGO_PLAGA").GridColumnStyles("Nombre Comun").Width = 111
            Me.DataGrid1.TableStyles("CATALOGO_PLAGA").GridColumnStyles("Nombre Cient.").Width = 111
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try


    End Sub


End Class
