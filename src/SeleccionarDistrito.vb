' When the current grid cell changes, the selected row's department, province, district and code
' are copied into EditarPredio. The populated centres of that district are then loaded from the
' SQL Server CE database named by Login's connection string into EditarPredio's combo box. Finally
' EditarPredio is shown and this form hidden.
Imports System.Data.SqlServerCe

Public Class SeleccionarDistrito

    Private Sub DataGrid1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.CurrentCellChanged
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        My.Forms.EditarPredio.TextBoxUdepartamento.Text = DataGrid1(DataGrid1.CurrentRowIndex, 1).ToString
        My.Forms.EditarPredio.TextBoxUprovincia.Text = DataGrid1(DataGrid1.CurrentRowIndex, 2).ToString
        My.Forms.EditarPredio.TextBoxUdistrito.Text = DataGrid1(DataGrid1.CurrentRowIndex, 3).ToString
        ' The trimmed code's first six characters are split below into three two-character keys,
        ' so a code shorter than six characters makes Substring throw.
        My.Forms.EditarPredio.TextBoxcCodigos.Text = DataGrid1(DataGrid1.CurrentRowIndex, 4).ToString.Trim


        Dim comandBD As SqlCeCommand
        Dim adaptadorBD As New SqlCeDataAdapter
        Dim conexionBD As New System.Data.SqlServerCe.SqlCeConnection
        Dim dsCentrosPoblados As New DataSet()

        conexionBD.ConnectionString = My.Forms.Login.coneccion
        comandBD = conexionBD.CreateCommand()
        adaptadorBD.SelectCommand = comandBD
        comandBD.CommandText = "SELECT " & _
                                   "NOMB_CCPP_TCP, " & _
                                   "CODI_CCPP_TCP " & _
                                   "FROM CENTROS_POBLADOS " & _
                                   "WHERE CODI_DEPA_DPT=@depa" & _
                                       " AND CODI_PROV_TPR = @prov" & _
                                        " AND CODI_DIST_TDI = @dist" & _
                                   " ORDER BY NOMB_CCPP_TCP"
        ' For example, code "150101" gives depa "15", prov "01" and dist "01".
        comandBD.Parameters.AddWithValue("@depa", My.Forms.EditarPredio.TextBoxcCodigos.Text.Substring(0, 2))
        comandBD.Parameters.AddWithValue("@prov", My.Forms.EditarPredio.TextBoxcCodigos.Text.Substring(2, 2))
        comandBD.Parameters.AddWithValue("@dist", My.Forms.EditarPredio.TextBoxcCodigos.Text.Substring(4, 2))
        ' Fill opens the closed connection itself and closes it again afterwards.
        adaptadorBD.Fill(dsCentrosPoblados)


        Dim n As Integer
        My.Forms.EditarPredio.ComboBoxCCPP.Items.Clear()
        For n = 0 To dsCentrosPoblados.Tables(0).Rows.Count - 1
            ' Each item is the name, wide space padding, then the code, so the code trails the
            ' name within the item text.
            My.Forms.EditarPredio.ComboBoxCCPP.Items.Add(dsCentrosPoblados.Tables(0).Rows(n).Item(0) + "                                                             " + dsCentrosPoblados.Tables(0).Rows(n).Item(1))
        Next
        ' No centre starts selected, so the user must choose one.
        My.Forms.EditarPredio.ComboBoxCCPP.SelectedIndex = -1
        System.Windows.Forms.Cursor.Current = Cursors.Default
        My.Forms.EditarPredio.Show()
        Me.Hide()

    End Sub
End Class
