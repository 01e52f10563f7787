' Lists the plots of one producer and sends the user on to create, edit, delete or prospect a
' plot. Each handler builds its own SqlCe adapter, connection and command from Login.coneccion. It
' reads the selected plot code from column 0 of DataGrid1's current row and the producer from
' TextBoxCodPro and TextBoxNomPro. It then fills the default instance of EditarPredio or
' BaseProspeccion, shows that form and hides this one. Deletion ends by calling
' Productores.IrPredios.
Imports System.Data.SqlServerCe

Public Class Predios

    ''' <summary>
    ''' Prepares EditarPredio for a new plot. The producer code for the next-code query comes from
    ''' the current row of Productores.DataGrid1, not from TextBoxCodPro.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' Resets EditarPredio to its position view: the position panel is shown, the location
            ' panel is hidden, and the two tab buttons take the colours of ButtonRef1 and
            ' ButtonRef2. Button2_Click repeats the same reset.
            EditarPredio.PanelUbicacion.Top = 169
            EditarPredio.PanelUbicacion.Height = 83
            EditarPredio.ButtonPosicion.BackColor = EditarPredio.ButtonRef1.BackColor
            EditarPredio.ButtonUbicacion.BackColor = EditarPredio.ButtonRef2.BackColor
            EditarPredio.PanelPosicion.Visible = True
            EditarPredio.PanelUbicacion.Visible = False
            EditarPredio.ComboBoxCondicion.SelectedIndex = 0
            EditarPredio.TextBoxProspectar.Text = ""

            Dim Adaptador As SqlCeDataAdapter = New SqlCeDataAdapter
            Dim Cnxn As SqlCeConnection = New SqlCeConnection
            Dim Cmd As New SqlCeCommand
            Dim Ds1 As New DataSet

            Cnxn.ConnectionString = Login.coneccion
            Cmd.Connection = Cnxn
            Cmd.CommandText = "SELECT CODI_PRED_PRE FROM PREDIOS_PADRON WHERE PDA = 1 AND CODI_PROD_PRO=@prod ORDER BY CODI_PRED_PRE DESC"
            Cmd.Parameters.AddWithValue("@prod", Convert.ToString(Productores.DataGrid1.Item(Productores.DataGrid1.CurrentRowIndex, 0)))
            Adaptador.SelectCommand = Cmd
            ' Start record 0 and max 1 load only the first row of the descending order, which is
            ' the highest existing code among this producer's PDA = 1 plots.
            Adaptador.Fill(Ds1, 0, 1, "PREDIOS_PADRON")
            If Ds1.Tables("PREDIOS_PADRON").Rows.Count > 0 Then
                ' The new code is that highest code plus one, so a highest code of 93 gives "94".
                EditarPredio.TextBoxCodPre.Text = Val(Ds1.Tables("PREDIOS_PADRON").Rows(0).Item(0) + 1).ToString
            Else
                ' Used when the producer has no PDA = 1 plot yet.
                EditarPredio.TextBoxCodPre.Text = "91"
            End If

            EditarPredio.Text = "Nuevo Predio."
            EditarPredio.TextBoxCodigo.Text = TextBoxCodPro.Text
            EditarPredio.TextBoxProductor.Text = TextBoxNomPro.Text
            EditarPredio.TextBoxNombrePredio.Text = ""
            EditarPredio.TextBoxArea.Text = ""

            EditarPredio.RadioButtonRural.Checked = True
            EditarPredio.TextBoxAltitud.Text = ""
            EditarPredio.TextBoxLatitud.Text = ""
            EditarPredio.TextBoxLongitud.Text = ""
            EditarPredio.TextBoxUdepartamento.Text = ""

            ' Clears the combo so that no entries from a previously edited plot remain.
            EditarPredio.ComboBoxCCPP.Items.Clear()
            EditarPredio.TextBoxUdistrito.Text = ""
            EditarPredio.TextBoxUprovincia.Text = ""

            EditarPredio.Show()
            Me.Hide()


        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Fills BaseProspeccion's header from the producer and the selected plot, then binds up to 20
    ''' evaluation rows for that plot and blanks repeated values. Grid column 0 is the plot code,
    ''' column 1 its name and column 3 the area to prospect.
    ''' </summary>
    Public Sub irProspeccion()
        BaseProspeccion.TextBoxProductor.Text = TextBoxCodPro.Text + "-" + TextBoxNomPro.Text
        BaseProspeccion.TextBoxPredio.Text = DataGrid1.Item(DataGrid1.CurrentRowIndex, 0) + "-" + DataGrid1.Item(DataGrid1.CurrentRowIndex, 1)

        BaseProspeccion.TextBoxAProspectar.Text = (Me.DataGrid1.Item(Me.DataGrid1.CurrentRowIndex, 3)).ToString

        Dim Adaptador As SqlCeDataAdapter = New SqlCeDataAdapter
        Dim Cnxn As SqlCeConnection = New SqlCeConnection
        Dim Cmd As New SqlCeCommand
        Dim Ds1 As New DataSet
        Cnxn.ConnectionString = Login.coneccion
        Cmd.Connection = Cnxn
        Cmd.CommandText = "SELECT NUMERO_EVALUACION AS [Cod.], NOMBRE_CULTIVO AS Cultivo, CONVERT(NVARCHAR, NUMERO_MUESTRAS_PROSPECTO) AS [Pros(ha)], CONVERT(NVARCHAR, EXTENSION_PARCELAS) AS [Suman] FROM EVALUACION WHERE CODIGO_PRODUCTOR=@prod AND CODIGO_PREDIO=@pred ORDER BY NOMBRE_CULTIVO, EXTENSION_PARCELAS, NUMERO_MUESTRAS_PROSPECTO"
        Cmd.Parameters.AddWithValue("@prod", TextBoxCodPro.Text.Trim)
        Cmd.Parameters.AddWithValue("@pred", Convert.ToString(DataGrid1.Item(DataGrid1.CurrentRowIndex, 0)))

        Adaptador.SelectCommand = Cmd
        ' Only the first 20 rows are loaded. The table name "EVALUACION" must match the
        ' MappingName below so that the table style applies.
        Adaptador.Fill(Ds1, 0, 20, "EVALUACION")

        BaseProspeccion.DataGrid1.DataSource = Ds1.Tables(0)

        Dim TableStyle1 As New DataGridTableStyle()
        ' Column styles are looked up by the aliases in the SELECT, so renaming an alias there
        ' breaks the width lines below.
        TableStyle1.MappingName = "EVALUACION"

        BaseProspeccion.DataGrid1.TableStyles.Clear()
        BaseProspeccion.DataGrid1.TableStyles.Add(TableStyle1)
        ' A width of 1 keeps the evaluation number in the row while making it practically
        ' invisible.
        BaseProspeccion.DataGrid1.TableStyles("EVALUACION").GridColumnStyles("Cod.").Width = 1
        BaseProspeccion.DataGrid1.TableStyles("EVALUACION").GridColumnStyles("Cultivo").Width = 130
        BaseProspeccion.DataGrid1.TableStyles("EVALUACION").GridColumnStyles("Pros(ha)").Width = 50
        BaseProspeccion.DataGrid1.TableStyles("EVALUACION").GridColumnStyles("Suman").Width = 40


        Dim Acuenta As String = ""
        ' Compares each row with the next one on crop, Pros(ha) and Suman, and records the index
        ' of the later row, pipe-terminated. For the last row, i + 1 is past the end, so the throw
        ' is caught and ignored. Example: if rows 0, 1 and 2 match, Acuenta becomes "1|2|".
        For i As Integer = 0 To Ds1.Tables(0).Rows.Count - 1
            Try
                If BaseProspeccion.DataGrid1.Item(i, 1).ToString = BaseProspeccion.DataGrid1.Item(i + 1, 1).ToString And BaseProspeccion.DataGrid1.Item(i, 2).ToString = BaseProspeccion.DataGrid1.Item(i + 1, 2).ToString And BaseProspeccion.DataGrid1.Item(i, 3).ToString = BaseProspeccion.DataGrid1.Item(i + 1, 3).ToString Then
                    Acuenta += (i + 1).ToString + "|"
                End If
            Catch ex As Exception

            End Try
        Next

        ' The trailing pipe leaves an empty last element, which the check below skips.
        Dim coddivididos As String() = Acuenta.Split("|")
        For z As Integer = 0 To coddivididos.Length - 1 'Recorrido por los códigos
            If coddivididos(z) <> "" Then
                ' Blanks the repeated values so that only the first row of a run shows them. Both
                ' columns are converted to NVARCHAR in the query, so they accept "". The
                ' comparison loop has already finished, so blanking cannot change its results.
                BaseProspeccion.DataGrid1.Item(Val(coddivididos(z)), 2) = ""
                BaseProspeccion.DataGrid1.Item(Val(coddivididos(z)), 3) = ""
            End If
        Next
        BaseProspeccion.Show()
    End Sub

    Public Sub irVigilancia()

    End Sub

    Public Sub irOcurrencias()

    End Sub

    ''' <summary>
    ''' Dispatches on the exact button caption. If the caption matches no case, nothing is opened,
    ''' but this form is still hidden.
    ''' </summary>
    Private Sub ButtonModulo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonModulo.Click
        Try

            Select Case ButtonModulo.Text
                Case "Prospección"
                    irProspeccion()
                Case "Vigilancia Activa"
                    irVigilancia()
                Case "Ocurrecias"
                    irOcurrencias()
            End Select

            Me.Hide()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Returns to the producer list.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Productores.Show()
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Shows EditarPredio with whatever values it currently holds. Nothing is reloaded.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        EditarPredio.Show()
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Loads the selected plot into EditarPredio for editing. There is no PDA filter here, so any
    ''' plot of this producer can be opened.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click, MenuItem4.Click

        Dim Adaptador As SqlCeDataAdapter = New SqlCeDataAdapter
        Dim Cnxn As SqlCeConnection = New SqlCeConnection
        Dim Cmd As New SqlCeCommand
        Dim Ds1 As New DataSet
        EditarPredio.TextBoxCodigo.Text = DataGrid1.Item(DataGrid1.CurrentRowIndex, 0)

        Cnxn.ConnectionString = Login.coneccion

        Cmd.Connection = Cnxn
        Cmd.CommandText = "SELECT * FROM PREDIOS_PADRON WHERE CODI_PRED_PRE=@pred AND CODI_PROD_PRO=@prod ORDER BY CODI_PRED_PRE"
        Cmd.Parameters.AddWithValue("@pred", Convert.ToString(DataGrid1.Item(DataGrid1.CurrentRowIndex, 0)))
        Cmd.Parameters.AddWithValue("@prod", TextBoxCodPro.Text)
        Adaptador.SelectCommand = Cmd
        ' Fill opens and closes the connection itself because it is closed here.
        Adaptador.Fill(Ds1)

        EditarPredio.Text = "Editar Predio."
        EditarPredio.TextBoxCodigo.Text = TextBoxCodPro.Text
        EditarPredio.TextBoxProductor.Text = TextBoxNomPro.Text
        ' Fields are read by column position from SELECT *, so the positions used (1 code, 5 name,
        ' 6 area, 12 latitude, 13 longitude, 14 altitude, 26 flag, 36 prospect) depend on the
        ' column order of PREDIOS_PADRON.
        EditarPredio.TextBoxCodPre.Text = (Ds1.Tables(0).Rows(0).Item(1)).ToString
        EditarPredio.TextBoxNombrePredio.Text = (Ds1.Tables(0).Rows(0).Item(5)).ToString
        EditarPredio.TextBoxArea.Text = (Ds1.Tables(0).Rows(0).Item(6)).ToString

        EditarPredio.RadioButtonRural.Checked = True
        EditarPredio.PanelUbicacion.Top = 169
        EditarPredio.PanelUbicacion.Height = 83
        EditarPredio.ButtonPosicion.BackColor = EditarPredio.ButtonRef1.BackColor
        EditarPredio.ButtonUbicacion.BackColor = EditarPredio.ButtonRef2.BackColor
        EditarPredio.PanelPosicion.Visible = True
        EditarPredio.PanelUbicacion.Visible = False
        EditarPredio.TextBoxAltitud.Text = Ds1.Tables(0).Rows(0).Item(14).ToString
        EditarPredio.TextBoxLatitud.Text = Ds1.Tables(0).Rows(0).Item(12).ToString
        EditarPredio.TextBoxLongitud.Text = Ds1.Tables(0).Rows(0).Item(13).ToString

        EditarPredio.TextBoxProspectar.Text = Ds1.Tables(0).Rows(0).Item(36).ToString
        ' Only a value of "S" after trimming checks the box. Any other value, including an empty
        ' one, clears it.
        If Ds1.Tables(0).Rows(0).Item(26).ToString.Trim = "S" Then
            EditarPredio.CheckBoxNombre.Checked = True
        Else
            EditarPredio.CheckBoxNombre.Checked = False
        End If

        Try

            ' Looks up the department, province and district names from the plot's _PRE location
            ' codes through the three lookup tables. The adapter still uses Cmd, so the new text
            ' and parameters take effect.
            Cmd.CommandText = "SELECT TDEPARTAMENTOS.NOMB_DPTO_DPT, TPROVINCIAS.NOMB_PROV_TPR, TDISTRITOS.NOMB_DIST_TDI FROM TDEPARTAMENTOS, TPROVINCIAS,  TDISTRITOS, PREDIOS_PADRON  WHERE TDEPARTAMENTOS.CODI_DEPA_DPT = TPROVINCIAS.CODI_DEPA_DPT AND TPROVINCIAS.CODI_PROV_TPR = TDISTRITOS.CODI_PROV_TPR AND TDEPARTAMENTOS.CODI_DEPA_DPT = TDISTRITOS.CODI_DEPA_DPT AND  PREDIOS_PADRON.CODI_DEPA_PRE = TDISTRITOS.CODI_DEPA_DPT And PREDIOS_PADRON.CODI_PROV_PRE = TDISTRITOS.CODI_PROV_TPR And PREDIOS_PADRON.CODI_DIST_PRE = TDISTRITOS.CODI_DIST_TDI And  PREDIOS_PADRON.CODI_PROD_PRO=@prod AND PREDIOS_PADRON.CODI_PRED_PRE=@pred"
            Cmd.Parameters.Clear()
            Cmd.Parameters.AddWithValue("@prod", TextBoxCodPro.Text)
            Cmd.Parameters.AddWithValue("@pred", EditarPredio.TextBoxCodPre.Text)
            ' Drops the earlier result so that Tables(0) is the result of this lookup.
            Ds1.Tables.Clear()
            Adaptador.Fill(Ds1)
            EditarPredio.TextBoxUdepartamento.Text = (Ds1.Tables(0).Rows(0).Item(0)).ToString
            EditarPredio.TextBoxUprovincia.Text = (Ds1.Tables(0).Rows(0).Item(1)).ToString
            EditarPredio.TextBoxUdistrito.Text = (Ds1.Tables(0).Rows(0).Item(2)).ToString

            Cmd.CommandText = "SELECT TDEPARTAMENTOS.NOMB_DPTO_DPT, TPROVINCIAS.NOMB_PROV_TPR, TDISTRITOS.NOMB_DIST_TDI FROM TDEPARTAMENTOS, TPROVINCIAS,  TDISTRITOS, PREDIOS_PADRON  WHERE TDEPARTAMENTOS.CODI_DEPA_DPT = TPROVINCIAS.CODI_DEPA_DPT AND TPROVINCIAS.CODI_PROV_TPR = TDISTRITOS.CODI_PROV_TPR AND TDEPARTAMENTOS.CODI_DEPA_DPT = TDISTRITOS.CODI_DEPA_DPT AND  PREDIOS_PADRON.CODI_DEPA_PRO = TDISTRITOS.CODI_DEPA_DPT And PREDIOS_PADRON.CODI_PROV_PRO = TDISTRITOS.CODI_PROV_TPR And PREDIOS_PADRON.CODI_DIST_PRO = TDISTRITOS.CODI_DIST_TDI And  PREDIOS_PADRON.CODI_PRED_PRE=@pred"
            Cmd.Parameters.Clear()
            Cmd.Parameters.AddWithValue("@pred", EditarPredio.TextBoxCodPre.Text)
            Ds1.Tables.Clear()

        Catch ex As Exception
            ' A failed lookup, such as a plot with no matching district, only shows the error.
            ' EditarPredio still opens with the fields already filled.
            MessageBox.Show(ex.ToString)
        End Try
        EditarPredio.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Deletes the selected plot after confirmation, but only if no animals are registered under it
    ''' for this producer.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click, MenuItem5.Click
        Try
            Dim Adaptador As SqlCeDataAdapter = New SqlCeDataAdapter
            Dim Cnxn As SqlCeConnection = New SqlCeConnection
            Dim Cmd As New SqlCeCommand
            Dim Ds1 As New DataSet

            Cnxn.ConnectionString = Login.coneccion
            Cmd.Connection = Cnxn
            'VERIFICACIÓN DE EXISTENCIA DE ANIMALES PARA EL PRESENTE PREDIO
            Cmd.CommandText = "SELECT CODI_PRED_PRE FROM ANIMALES_PADRON WHERE CODI_PRED_PRE=@pred AND CODI_PROD_PRO=@prod"
            ' These parameters are also used by the DELETE below, which runs on the same command.
            Cmd.Parameters.AddWithValue("@pred", Convert.ToString(DataGrid1.Item(DataGrid1.CurrentRowIndex, 0)))
            Cmd.Parameters.AddWithValue("@prod", TextBoxCodPro.Text)
            Adaptador.SelectCommand = Cmd
            ' Fill opens and closes the connection on its own. The row count then tells whether
            ' any animals exist.
            Adaptador.Fill(Ds1)


            ' Confirmation is asked first. The animal check only decides what happens after OK.
            If MessageBox.Show("Se eliminará permanentemente el registro seleccionado...  " & vbCrLf & "¿DESEA CONTINUAR?", "?", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.OK Then
                'si el predio no posee registros de animales se ejecuta sentencia
                If (Ds1.Tables(0).Rows.Count <= 0) Then
                    Cmd.CommandText = "DELETE FROM PREDIOS_PADRON WHERE CODI_PRED_PRE=@pred AND CODI_PROD_PRO=@prod AND PDA=1"
                    ' ExecuteNonQuery, unlike Fill, needs an open connection. The Finally block
                    ' closes it even if the delete throws.
                    Cnxn.Open()
                    Try
                        ' Zero affected rows means this producer has no plot with this code and PDA = 1.
                        If Cmd.ExecuteNonQuery = 0 Then
                            MessageBox.Show("No se puede eliminar el Predio porque esta registrado en el servidor de ELLADEX...")
                        End If
                    Finally
                        Cnxn.Close()
                    End Try

                Else
                    MessageBox.Show("No se puede eliminar el Predio porque tiene Animales registrados...")
                End If
                'fin verificación
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
        ' Runs after every path, including cancel, a blocked delete and a caught exception.
        Productores.IrPredios()
    End Sub
End Class
