''' <summary>
''' Lists the prospection records of one property in DataGrid1 and moves the user to other forms
''' through their shared default instances. The menu item returns to Predios. Button1 opens
''' Prospeccion blank for a new record. Button2 loads the selected record from the EVALUACION table
''' of the local SQL Server Compact database into Prospeccion. Button3 deletes that record after
''' confirmation and then calls Predios.irProspeccion. Edit and delete build the same key from
''' fixed-length prefixes of Login's sede combo and this form's productor and predio boxes, plus
''' column 0 of the current grid row, and every handler that leaves hides this form rather than
''' closing it, so its contents survive.
''' </summary>
Public Class BaseProspeccion

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' Predios is a default instance, so it reappears with whatever state it had when it was
        ' hidden.
        Predios.Show()
        Me.Hide()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            '''''parámetros iniciales''''''
            Prospeccion.Text = "Registro Prospeccion"

            Dim valor As Decimal = 0
            ' Val reads only the leading numeric part of each cell and gives 0 for text, so cells
            ' "3", "4.5" and "abc" sum to 7.5.
            For i As Integer = 0 To DataGrid1.VisibleRowCount - 1
                valor = valor + Val(DataGrid1.Item(i, 2))
            Next

            '''''''datos del predio'''''''''''
            Prospeccion.TextBoxProductor.Text = TextBoxProductor.Text
            Prospeccion.TextBoxPredio.Text = TextBoxPredio.Text
            Prospeccion.DateTimePickerFecha.Value = Date.Now
            Prospeccion.TextBoxCodCult.Text = ""
            ' These two combos are emptied rather than deselected because their item lists are
            ' loaded per record when a record is edited.
            Prospeccion.ComboBoxFenologia.Items.Clear()
            Prospeccion.ComboBoxOrganoEvaluado.Items.Clear()
            ' SelectedIndex -1 clears the choice but keeps the fixed item lists that editing later
            ' searches.
            Prospeccion.ComboBoxNOA.SelectedIndex = -1
            Prospeccion.ComboBoxNOM.SelectedIndex = -1
            Prospeccion.TextBoxInsEstado.Text = ""
            Prospeccion.ComboBoxNidColonia.SelectedIndex = -1
            Prospeccion.TextBoxAreaAfect.Text = ""
            Prospeccion.ComboBoxTperatura.SelectedIndex = -1
            Prospeccion.ComboBoxHumedad.SelectedIndex = -1
            ' Both are unchecked so that neither distribution pattern is preselected for a new
            ' record.
            Prospeccion.RadioButtonContinuo.Checked = False
            Prospeccion.RadioButtonDisperso.Checked = False
            Prospeccion.TextBoxTodasParcelas.Text = ""
            Prospeccion.TextBoxCuantasParcelas.Text = ""
            Prospeccion.TextBoxParcelasProspec.Text = ""
            Prospeccion.TextBoxUMprospecto.Text = ""
            Prospeccion.TextBoxAreaProspectada.Text = ""
            Prospeccion.TextBoxCodPlaga.Text = ""
            Prospeccion.ComboBoxDistrib.SelectedIndex = -1
            Prospeccion.ComboBoxManejo.SelectedIndex = -1
            Prospeccion.TextBoxCodResponsable.Text = ""
            Prospeccion.DateTimePickerFID.Value = Date.Now
            Prospeccion.TextBoxLongitud.Text = ""
            Prospeccion.TextBoxLatitud.Text = ""
            Prospeccion.TextBoxAltitud.Text = ""
            Prospeccion.TextBoxObservacion.Text = ""
            ''''nuevos''''''
            Prospeccion.TextBoxCultivo.Text = ""
            Prospeccion.TextBoxPlaga.Text = ""
            Prospeccion.TextBoxResponsable.Text = ""

            ' Returns Prospeccion to its first tab, since the instance keeps the tab it was left
            ' on.
            Prospeccion.TabControl1.SelectedIndex = 0
            Prospeccion.Show()
            Me.Hide()

        Catch ex As Exception
            ' An exception raised before Hide leaves this form visible, with the full exception
            ' text shown.
            MessageBox.Show(ex.ToString)
        End Try
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Prospeccion.LabelEstadoGPS.Visible = False
            Prospeccion.Text = "Editar Prospeccion"
            Dim Adapter As New SqlServerCe.SqlCeDataAdapter
            Dim conn As New SqlServerCe.SqlCeConnection
            Dim cmd As New SqlServerCe.SqlCeCommand
            Dim dataset1 As New DataSet()
            Dim Dataset2 As New DataSet
            Dim i As Integer
            conn.ConnectionString = Login.coneccion
            cmd.Connection = conn
            cmd.CommandText = "SELECT * FROM EVALUACION WHERE " + "CODIGO_SEDE=@sede" + " AND CODIGO_PRODUCTOR=@productor" + " AND CODIGO_PREDIO=@predio" + " AND NUMERO_EVALUACION=@numero"
            ' Substring throws if the text is shorter than 3, 5 or 2 characters, and the outer
            ' Catch reports it; for example "001 North" gives "001".
            cmd.Parameters.AddWithValue("@sede", Login.ComboBoxSede.Text.Substring(0, 3))
            cmd.Parameters.AddWithValue("@productor", TextBoxProductor.Text.Substring(0, 5))
            cmd.Parameters.AddWithValue("@predio", TextBoxPredio.Text.Substring(0, 2))
            ' An empty grid has no current row, which makes this lookup throw into the Catch.
            cmd.Parameters.AddWithValue("@numero", CStr(DataGrid1.Item(DataGrid1.CurrentRowIndex, 0)))
            Adapter.SelectCommand = cmd
            ' Fill opens and closes the connection itself when it finds it closed, so no explicit
            ' Open is needed here.
            Adapter.Fill(dataset1)

            Prospeccion.TabControl1.SelectedIndex = 0


            Prospeccion.TextBoxProductor.Text = TextBoxProductor.Text
            Prospeccion.TextBoxPredio.Text = TextBoxPredio.Text
            ' Rows(0) throws when no record matched, and every field below is read by column
            ' position from SELECT *, so the EVALUACION column order must not change.
            Prospeccion.DateTimePickerFecha.Value = dataset1.Tables(0).Rows(0).Item(4)
            Prospeccion.TextBoxCodCult.Text = dataset1.Tables(0).Rows(0).Item(5).ToString.Trim
            Prospeccion.TextBoxCultivo.Text = dataset1.Tables(0).Rows(0).Item(36).ToString.Trim
            cmd.CommandText = "SELECT DES_NIVE_UNO, CODI_NIVE_UNO FROM PERFIL_FENOLOGICO_VEGETAL WHERE CODI_NIVE_UNO=@codigo"
            ' The same command and adapter are reused, so the previous four parameters must be
            ' cleared before the single new one is added.
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@codigo", dataset1.Tables(0).Rows(0).Item(6).ToString.Trim)

            ' Clearing the tables ensures that Tables(0) after the next Fill holds this query's
            ' result and not the one before.
            Dataset2.Tables.Clear()
            Adapter.Fill(Dataset2)
            Prospeccion.ComboBoxFenologia.Items.Clear()
            ' Items are description, padding, then code, so the code ends the string; the Distrib
            ' and Manejo lookups below rely on the same layout with EndsWith.
            Prospeccion.ComboBoxFenologia.Items.Add(Dataset2.Tables(0).Rows(0).Item(0).ToString + "                                        " + Dataset2.Tables(0).Rows(0).Item(1).ToString)
            Prospeccion.ComboBoxFenologia.SelectedIndex = 0
            cmd.CommandText = "SELECT * FROM ORGANO_PLANTA"
            cmd.Parameters.Clear()
            Dataset2.Tables.Clear()
            Adapter.Fill(Dataset2)
            Prospeccion.ComboBoxOrganoEvaluado.Items.Clear()
            For i = 0 To Dataset2.Tables(0).Rows.Count - 1
                Prospeccion.ComboBoxOrganoEvaluado.Items.Add(Dataset2.Tables(0).Rows(i).Item(1).ToString + "                                              " + Dataset2.Tables(0).Rows(i).Item(0).ToString)
                ' The organ whose code in column 0 equals the record's column 7 is selected; if
                ' several match, the last one wins.
                If Dataset2.Tables(0).Rows(i).Item(0).ToString.Trim = dataset1.Tables(0).Rows(0).Item(7).ToString.Trim Then
                    Prospeccion.ComboBoxOrganoEvaluado.SelectedIndex = i
                End If
            Next

            i = 0
            Prospeccion.ComboBoxNOA.SelectedIndex = -1
            ' These values are set through Text rather than by index, so the stored strings are
            ' placed directly in the combos.
            Prospeccion.ComboBoxNOM.Text = dataset1.Tables(0).Rows(0).Item(8).ToString.Trim
            Prospeccion.ComboBoxNOA.Text = dataset1.Tables(0).Rows(0).Item(9).ToString.Trim
            Prospeccion.TextBoxInsEstado.Text = dataset1.Tables(0).Rows(0).Item(10).ToString.Trim
            Prospeccion.ComboBoxNidColonia.Text = dataset1.Tables(0).Rows(0).Item(11).ToString.Trim
            Prospeccion.TextBoxAreaAfect.Text = dataset1.Tables(0).Rows(0).Item(12).ToString.Trim
            Prospeccion.ComboBoxTperatura.Text = dataset1.Tables(0).Rows(0).Item(13).ToString.Trim
            Prospeccion.ComboBoxHumedad.Text = dataset1.Tables(0).Rows(0).Item(14).ToString.Trim
            ' Only the code "01" selects continuous; any other stored value selects dispersed.
            If dataset1.Tables(0).Rows(0).Item(15).ToString.Trim = "01" Then
                Prospeccion.RadioButtonContinuo.Checked = True
                Prospeccion.RadioButtonDisperso.Checked = False
            Else
                Prospeccion.RadioButtonContinuo.Checked = False
                Prospeccion.RadioButtonDisperso.Checked = True
            End If
            Prospeccion.TextBoxTodasParcelas.Text = dataset1.Tables(0).Rows(0).Item(16).ToString.Trim
            Prospeccion.TextBoxCuantasParcelas.Text = dataset1.Tables(0).Rows(0).Item(17).ToString.Trim
            Prospeccion.TextBoxParcelasProspec.Text = dataset1.Tables(0).Rows(0).Item(18).ToString.Trim
            Prospeccion.TextBoxUMprospecto.Text = dataset1.Tables(0).Rows(0).Item(19).ToString.Trim
            Prospeccion.TextBoxAreaProspectada.Text = dataset1.Tables(0).Rows(0).Item(20).ToString.Trim
            Prospeccion.TextBoxCodPlaga.Text = dataset1.Tables(0).Rows(0).Item(21).ToString.Trim
            Prospeccion.TextBoxPlaga.Text = dataset1.Tables(0).Rows(0).Item(38).ToString.Trim
            For i = 0 To Prospeccion.ComboBoxDistrib.Items.Count - 1
                If Prospeccion.ComboBoxDistrib.Items.Item(i).ToString.EndsWith(dataset1.Tables(0).Rows(0).Item(22).ToString.Trim) Then
                    Prospeccion.ComboBoxDistrib.SelectedIndex = i
                    ' Setting i to Count makes Next step past the upper bound, which ends the
                    ' search at the first item whose text ends with the stored code.
                    i = Prospeccion.ComboBoxDistrib.Items.Count
                End If
            Next
            For i = 0 To Prospeccion.ComboBoxManejo.Items.Count - 1
                If Prospeccion.ComboBoxManejo.Items.Item(i).ToString.EndsWith(dataset1.Tables(0).Rows(0).Item(23).ToString.Trim) Then
                    Prospeccion.ComboBoxManejo.SelectedIndex = i
                    i = Prospeccion.ComboBoxManejo.Items.Count
                End If
            Next
            Prospeccion.TextBoxCodResponsable.Text = dataset1.Tables(0).Rows(0).Item(24).ToString.Trim
            Prospeccion.TextBoxResponsable.Text = dataset1.Tables(0).Rows(0).Item(39).ToString.Trim
            ' The stored value is assigned directly, so a null in this column throws and aborts
            ' the whole load.
            Prospeccion.DateTimePickerFID.Value = dataset1.Tables(0).Rows(0).Item(25)
            Prospeccion.TextBoxObservacion.Text = dataset1.Tables(0).Rows(0).Item(30).ToString.Trim
            Prospeccion.TextBoxLongitud.Text = dataset1.Tables(0).Rows(0).Item(26).ToString.Trim
            Prospeccion.TextBoxLatitud.Text = dataset1.Tables(0).Rows(0).Item(27).ToString.Trim
            Prospeccion.TextBoxAltitud.Text = dataset1.Tables(0).Rows(0).Item(28).ToString.Trim
            Prospeccion.Show()
            Me.Hide()

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            Dim Adapter As New SqlServerCe.SqlCeDataAdapter
            Dim conn As New SqlServerCe.SqlCeConnection
            Dim cmd As New SqlServerCe.SqlCeCommand
            Dim ds As New DataSet
            conn.ConnectionString = Login.coneccion
            cmd.Connection = conn
            ' Nothing is deleted unless the user answers OK.
            If MessageBox.Show("Se eliminará permanentemente el registro seleccionado...  " + Chr(13) + Chr(10) + "¿DESEA CONTINUAR?", "?", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.OK Then
                ' Uses the same key as the edit handler, so it removes exactly the record the edit
                ' handler would load.
                cmd.CommandText = "DELETE FROM EVALUACION WHERE " + "CODIGO_SEDE=@sede" + " AND CODIGO_PRODUCTOR=@productor" + " AND CODIGO_PREDIO=@predio" + " AND NUMERO_EVALUACION=@numero"
                cmd.Parameters.AddWithValue("@sede", Login.ComboBoxSede.Text.Substring(0, 3))
                cmd.Parameters.AddWithValue("@productor", TextBoxProductor.Text.Substring(0, 5))
                cmd.Parameters.AddWithValue("@predio", TextBoxPredio.Text.Substring(0, 2))
                cmd.Parameters.AddWithValue("@numero", CStr(DataGrid1.Item(DataGrid1.CurrentRowIndex, 0)))
                ' Unlike Fill, ExecuteNonQuery needs an open connection, and the Finally block
                ' closes it even when the delete throws.
                conn.Open()
                Try
                    ' A result of zero means no row was removed, and that case is reported with
                    ' this message.
                    If cmd.ExecuteNonQuery() = 0 Then
                        MessageBox.Show("No se puede eliminar el Predio porque esta registrado en el servidor de ELLADEX...")
                    End If
                Finally
                    conn.Close()
                End Try
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
        ' Sits outside the Try, so it runs after a delete, a cancel or an error alike.
        Predios.irProspeccion()
    End Sub
End Class
