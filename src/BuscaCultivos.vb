' Crop lookup form that searches CATALOGO_CULTIVO1 by scientific or common name and shows up to
' 100 matches in DataGrid1. Choosing a row copies the crop's code, names and profile into the
' Prospeccion form and loads its phenology and plant-organ combo lists. All handlers share one
' connection, command, adapter and dataset held as fields. Each search handler rewires these from
' Login.coneccion, so MenuItem1 depends on a search having run first.
Imports System
Imports System.Data
Imports System.Data.SqlServerCe
Imports System.Windows.Forms

Public Class BuscaCultivos

    ''' <summary>
    ''' Shared by every handler. The command is rebuilt on each use, so its text and parameters only
    ''' hold for the current handler.
    ''' </summary>
    Dim adapter As New SqlCeDataAdapter
    Dim connection As New SqlCeConnection
    Dim command As New SqlCeCommand
    Dim dtset As New DataSet
    ''' <summary>
    ''' Loop counter for the combo-filling loops in MenuItem1_Click.
    ''' </summary>
    Dim i As Integer



    ''' <summary>
    ''' Uses a contains match ("%text%"), unlike the prefix match used while typing. For example,
    ''' "mat" finds "tomate" here but not in TextBoxNom_TextChanged.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Try
            connection.ConnectionString = Login.coneccion
            command.Connection = connection
            adapter.SelectCommand = command
            command.Parameters.Clear()
            ' Index 0 searches scientific names and index 1 common names. Any other index leaves
            ' CommandText as the previous handler set it.
            If ComboBox1.SelectedIndex = 0 Then
                command.CommandText = "SELECT CODI_CULT_INT as Codigo, NOMB_CIEN_CUL as [Nombre Cient.], NOMB_COMU_PAI as [Nombre Comun], CODI_PERF_FEN as Perfil FROM CATALOGO_CULTIVO1 WHERE " & _
               "NOMB_CIEN_CUL LIKE @nombre"

            End If

            If ComboBox1.SelectedIndex = 1 Then
                command.CommandText = "SELECT CODI_CULT_INT as Codigo, NOMB_CIEN_CUL as [Nombre Cient.], NOMB_COMU_PAI as [Nombre Comun], CODI_PERF_FEN as Perfil FROM CATALOGO_CULTIVO1 WHERE " & _
                "NOMB_COMU_PAI LIKE @nombre"

            End If
            command.Parameters.AddWithValue("@nombre", "%" & TextBoxNom.Text.Trim & "%")

            ' Dropping the old tables lets Fill create a fresh CATALOGO_CULTIVO1 table, so
            ' Tables(0) is always the new result.
            dtset.Tables.Clear()
            ' Reads from record 0 and caps the result at 100 rows.
            adapter.Fill(dtset, 0, 100, "CATALOGO_CULTIVO1")
            DataGrid1.DataSource = dtset.Tables(0)
            ' MappingName must equal the table name given to Fill for the style to apply to the
            ' bound table. Column styles are looked up by the SELECT aliases, so renaming an alias
            ' needs the same change here.
            Dim dgstile As New DataGridTableStyle
            dgstile.MappingName = "CATALOGO_CULTIVO1"
            DataGrid1.TableStyles.Clear()
            DataGrid1.TableStyles.Add(dgstile)
            ' Width 1 nearly hides Codigo and Perfil but keeps them as columns 0 and 3, which
            ' MenuItem1_Click reads by position.
            DataGrid1.TableStyles("CATALOGO_CULTIVO1").GridColumnStyles.Item("Codigo").Width = 1
            DataGrid1.TableStyles("CATALOGO_CULTIVO1").GridColumnStyles.Item("Nombre Comun").Width = 111
            DataGrid1.TableStyles("CATALOGO_CULTIVO1").GridColumnStyles.Item("Nombre Cient.").Width = 111
            DataGrid1.TableStyles("CATALOGO_CULTIVO1").GridColumnStyles.Item("Perfil").Width = 1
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
            ' Columns are read by position in SELECT order: 0 code, 1 scientific name, 2 common
            ' name, 3 profile. For example, "Zea mays" and "Maiz" become "Zea mays- Maiz".
            Prospeccion.TextBoxCodCult.Text = DataGrid1.Item(DataGrid1.CurrentRowIndex, 0)
            Prospeccion.TextBoxCultivo.Text = DataGrid1.Item(DataGrid1.CurrentRowIndex, 1) + "- " + DataGrid1.Item(DataGrid1.CurrentRowIndex, 2)
            Prospeccion.TextBoxCodFeno.Text = DataGrid1.Item(DataGrid1.CurrentRowIndex, 3)
            ' Uses a separate dataset so the search results in dtset stay bound to the grid.
            Dim dtset_RE As New DataSet

            command.Parameters.Clear()
            ' Reuses the connection and adapter that the last search handler set on the shared
            ' command.
            command.CommandText = "SELECT DES_NIVE_UNO, CODI_NIVE_UNO FROM PERFIL_FENOLOGICO_VEGETAL WHERE CODI_PERF_FEN=@perfil"
            command.Parameters.AddWithValue("@perfil", DataGrid1.Item(DataGrid1.CurrentRowIndex, 3))
            dtset_RE.Tables.Clear()
            adapter.Fill(dtset_RE)

            Prospeccion.ComboBoxFenologia.Items.Clear()
            For i = 0 To dtset_RE.Tables(0).Rows.Count - 1
                ' Item text is the description, a run of spaces, then the code, so the code sits
                ' at the end of the string.
                Prospeccion.ComboBoxFenologia.Items.Add(dtset_RE.Tables(0).Rows(i).Item(0).ToString + "                                        " + dtset_RE.Tables(0).Rows(i).Item(1).ToString)
            Next

            command.Parameters.Clear()
            ' SELECT * makes column positions follow the table definition. Item(1) is shown first
            ' and Item(0) is appended after the padding.
            command.CommandText = "SELECT * FROM ORGANO_PLANTA"
            ' Clearing first makes Tables(0) the organ rows rather than the profile rows.
            dtset_RE.Tables.Clear()
            adapter.Fill(dtset_RE)

            Prospeccion.ComboBoxOrganoEvaluado.Items.Clear()

            For i = 0 To dtset_RE.Tables(0).Rows.Count - 1
                Prospeccion.ComboBoxOrganoEvaluado.Items.Add(dtset_RE.Tables(0).Rows(i).Item(1).ToString + "                                              " + dtset_RE.Tables(0).Rows(i).Item(0).ToString)
            Next
            Prospeccion.Show()
            Me.Hide()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Prefix search run on every keystroke. Empty text gives "%", which matches all rows up to the
    ''' 100 cap.
    ''' </summary>
    Private Sub TextBoxNom_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxNom.TextChanged
        Try
            connection.ConnectionString = Login.coneccion
            command.Connection = connection
            adapter.SelectCommand = command
            command.Parameters.Clear()
            If ComboBox1.SelectedIndex = 0 Then
                command.CommandText = "SELECT CODI_CULT_INT as Codigo, NOMB_CIEN_CUL as [Nombre Cient.], NOMB_COMU_PAI as [Nombre Comun], CODI_PERF_FEN as Perfil FROM CATALOGO_CULTIVO1 WHERE " & _
               "NOMB_CIEN_CUL LIKE @nombre"
            End If

            If ComboBox1.SelectedIndex = 1 Then
                command.CommandText = "SELECT CODI_CULT_INT as Codigo, NOMB_CIEN_CUL as [Nombre Cient.], NOMB_COMU_PAI as [Nombre Comun], CODI_PERF_FEN as Perfil FROM CATALOGO_CULTIVO1 WHERE " & _
                "NOMB_COMU_PAI LIKE @nombre"

            End If
            command.Parameters.AddWithValue("@nombre", TextBoxNom.Text.Trim & "%")

            dtset.Tables.Clear()
            adapter.Fill(dtset, 0, 100, "CATALOGO_CULTIVO1")
            DataGrid1.DataSource = dtset.Tables(0)
            Dim dgstile As New DataGridTableStyle
            dgstile.MappingName = "CATALOGO_CULTIVO1"
            DataGrid1.TableStyles.Clear()
            DataGrid1.TableStyles.Add(dgstile)
            DataGrid1.TableStyles("CATALOGO_CULTIVO1").GridColumnStyles.Item("Codigo").Width = 1
            DataGrid1.TableStyles("CATALOGO_CULTIVO1").GridColumnStyles.Item("Nombre Comun").Width = 111
            DataGrid1.TableStyles("CATALOGO_CULTIVO1").GridColumnStyles.Item("Nombre Cient.").Width = 111
            DataGrid1.TableStyles("CATALOGO_CULTIVO1").GridColumnStyles.Item("Perfil").Width = 1
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    Private Sub BuscaCultivos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Assigning index 0 raises SelectedIndexChanged, which runs the first search with the
        ' current, usually empty, text.
        ComboBox1.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Re-runs the prefix search when the name field switches. It does not reset the grid's table
    ''' style.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Try
            connection.ConnectionString = Login.coneccion
            command.Connection = connection
            adapter.SelectCommand = command
            command.Parameters.Clear()
            If ComboBox1.SelectedIndex = 0 Then
                command.CommandText = "SELECT CODI_CULT_INT as Codigo, NOMB_CIEN_CUL as [Nombre Cient.], NOMB_COMU_PAI as [Nombre Comun], CODI_PERF_FEN as Perfil FROM CATALOGO_CULTIVO1 WHERE " & _
               "NOMB_CIEN_CUL LIKE @nombre"

            End If

            If ComboBox1.SelectedIndex = 1 Then
                command.CommandText = "SELECT CODI_CULT_INT as Codigo, NOMB_CIEN_CUL as [Nombre Cient.], NOMB_COMU_PAI as [Nombre Comun], CODI_PERF_FEN as Perfil FROM CATALOGO_CULTIVO1 WHERE " & _
                "NOMB_COMU_PAI LIKE @nombre"

            End If
            command.Parameters.AddWithValue("@nombre", TextBoxNom.Text.Trim & "%")

            dtset.Tables.Clear()
            adapter.Fill(dtset, 0, 100, "CATALOGO_CULTIVO1")
            DataGrid1.DataSource = dtset.Tables(0)

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Clearing TextBoxNom raises TextChanged, which runs a full "%" search before the grid is
    ''' rebound to an empty DataSet.
    ''' </summary>
    Public Sub limpiaGrid()
        Dim ds_Grid As New DataSet
        TextBoxNom.Text = ""
        DataGrid1.DataSource = ds_Grid
    End Sub
End Class
