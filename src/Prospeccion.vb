Imports System.Data.SqlServerCe

''' <summary>
''' One evaluation of the plot shown in BaseProspeccion: a new one ("Registro Prospeccion") or the
''' one chosen in its grid ("Editar Prospeccion"). Each column sits where BaseProspeccion reads it
''' back.
''' </summary>
Public Class Prospeccion

    Private Sub ButtonCultivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCultivo.Click
        ' The search grid is emptied before the search form opens, so earlier results do not show.
        ' This form is hidden, not closed, and keeps its fields until the search form returns.
        BuscaCultivos.limpiaGrid()
        BuscaCultivos.Show()
        Me.Hide()
    End Sub

    Private Sub ButtonPlaga_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPlaga.Click
        ' Same pattern for pests: clear the grid, show the search form, hide this form.
        BuscaPlagas.limpiaGrid()
        BuscaPlagas.Show()
        Me.Hide()
    End Sub

    Private Sub ButtonResponsable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonResponsable.Click
        ' Same pattern for the person responsible.
        BuscaPersonal.limpiaGrid()
        BuscaPersonal.Show()
        Me.Hide()
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' The crop is the only required field.
        If TextBoxCodCult.Text.Trim = "" Then
            MessageBox.Show("* Seleccione un Cultivo." & vbNewLine)
            Return
        End If
        Try
            ' The producer and plot codes are the first five and first two characters of their
            ' boxes, so "00012 PEREZ" gives "00012". Text that is too short makes Substring throw,
            ' and the catch shows the exception.
            Dim productor As String = TextBoxProductor.Text.Substring(0, 5)
            Dim predio As String = TextBoxPredio.Text.Substring(0, 2)
            Dim numero As Object
            ' An update finds its row by office, producer, plot and evaluation number.
            Dim sql As String = "UPDATE EVALUACION SET FECHA_EVALUACION=@fecha, CODIGO_CULTIVO=@cultivo, CODI_NIVE_UNO=@fenologia, CODIGO_ORGANO=@organo, NOM=@nom, NOA=@noa, ESTADO_INSECTO=@insecto, NIDO_COLONIA=@nido, AREA_AFECTADA=@afectada, TEMPERATURA=@temperatura, HUMEDAD=@humedad, DISTRIBUCION=@distribucion, EXTENSION_PARCELAS=@extension, CANTIDAD_PARCELAS=@cantidad, PARCELAS_PROSPECTADAS=@prospectadas, NUMERO_MUESTRAS_PROSPECTO=@muestras, AREA_PROSPECTADA=@area, CODIGO_PLAGA=@plaga, CODIGO_DISTRIBUCION=@coddistribucion, CODIGO_MANEJO=@manejo, CODIGO_RESPONSABLE=@responsable, FECHA_FID=@fid, LONGITUD=@longitud, LATITUD=@latitud, ALTITUD=@altitud, OBSERVACION=@observacion, NOMBRE_CULTIVO=@nomcultivo, NOMBRE_PLAGA=@nomplaga, NOMBRE_RESPONSABLE=@nomresponsable WHERE CODIGO_SEDE=@sede AND CODIGO_PRODUCTOR=@productor AND CODIGO_PREDIO=@predio AND NUMERO_EVALUACION=@numero"
            If Me.Text = "Registro Prospeccion" Then
                ' The plot's next evaluation number, as BaseProspeccion lists them.
                Dim numeros As DataTable = Consultar("SELECT NUMERO_EVALUACION FROM EVALUACION WHERE CODIGO_PRODUCTOR=@productor AND CODIGO_PREDIO=@predio ORDER BY NUMERO_EVALUACION DESC", _
                                                     New SqlCeParameter("@productor", productor), New SqlCeParameter("@predio", predio))
                numero = 1
                ' Val reads the top number, so a highest number of 7 gives 8. A plot with no
                ' evaluations starts at 1.
                If numeros.Rows.Count > 0 Then numero = Val(numeros.Rows(0)(0)) + 1
                sql = "INSERT INTO EVALUACION (CODIGO_SEDE, CODIGO_PRODUCTOR, CODIGO_PREDIO, NUMERO_EVALUACION, FECHA_EVALUACION, CODIGO_CULTIVO, CODI_NIVE_UNO, CODIGO_ORGANO, NOM, NOA, ESTADO_INSECTO, NIDO_COLONIA, AREA_AFECTADA, TEMPERATURA, HUMEDAD, DISTRIBUCION, EXTENSION_PARCELAS, CANTIDAD_PARCELAS, PARCELAS_PROSPECTADAS, NUMERO_MUESTRAS_PROSPECTO, AREA_PROSPECTADA, CODIGO_PLAGA, CODIGO_DISTRIBUCION, CODIGO_MANEJO, CODIGO_RESPONSABLE, FECHA_FID, LONGITUD, LATITUD, ALTITUD, OBSERVACION, NOMBRE_CULTIVO, NOMBRE_PLAGA, NOMBRE_RESPONSABLE) VALUES (@sede, @productor, @predio, @numero, @fecha, @cultivo, @fenologia, @organo, @nom, @noa, @insecto, @nido, @afectada, @temperatura, @humedad, @distribucion, @extension, @cantidad, @prospectadas, @muestras, @area, @plaga, @coddistribucion, @manejo, @responsable, @fid, @longitud, @latitud, @altitud, @observacion, @nomcultivo, @nomplaga, @nomresponsable)"
            Else
                ' An edit takes the number from the first column of BaseProspeccion's current grid
                ' row. That row must still be the one that was opened.
                numero = BaseProspeccion.DataGrid1.Item(BaseProspeccion.DataGrid1.CurrentRowIndex, 0)
            End If
            ' The office code is the first three characters of Login's sede, so "101-LIMA" gives
            ' "101". Extension and sample counts pass through Val, and distribution is "01" when
            ' Continuo is checked, otherwise "02".
            Ejecutar(sql, New SqlCeParameter("@sede", Login.ComboBoxSede.Text.Substring(0, 3)), _
                     New SqlCeParameter("@productor", productor), _
                     New SqlCeParameter("@predio", predio), _
                     New SqlCeParameter("@numero", numero), _
                     New SqlCeParameter("@fecha", DateTimePickerFecha.Value), _
                     New SqlCeParameter("@cultivo", TextBoxCodCult.Text), _
                     New SqlCeParameter("@fenologia", Codigo(ComboBoxFenologia)), _
                     New SqlCeParameter("@organo", Codigo(ComboBoxOrganoEvaluado)), _
                     New SqlCeParameter("@nom", ComboBoxNOM.Text), _
                     New SqlCeParameter("@noa", ComboBoxNOA.Text), _
                     New SqlCeParameter("@insecto", TextBoxInsEstado.Text), _
                     New SqlCeParameter("@nido", ComboBoxNidColonia.Text), _
                     New SqlCeParameter("@afectada", TextBoxAreaAfect.Text), _
                     New SqlCeParameter("@temperatura", ComboBoxTperatura.Text), _
                     New SqlCeParameter("@humedad", ComboBoxHumedad.Text), _
                     New SqlCeParameter("@distribucion", IIf(RadioButtonContinuo.Checked, "01", "02")), _
                     New SqlCeParameter("@extension", Val(TextBoxTodasParcelas.Text)), _
                     New SqlCeParameter("@cantidad", TextBoxCuantasParcelas.Text), _
                     New SqlCeParameter("@prospectadas", TextBoxParcelasProspec.Text), _
                     New SqlCeParameter("@muestras", Val(TextBoxUMprospecto.Text)), _
                     New SqlCeParameter("@area", TextBoxAreaProspectada.Text), _
                     New SqlCeParameter("@plaga", TextBoxCodPlaga.Text), _
                     New SqlCeParameter("@coddistribucion", Codigo(ComboBoxDistrib)), _
                     New SqlCeParameter("@manejo", Codigo(ComboBoxManejo)), _
                     New SqlCeParameter("@responsable", TextBoxCodResponsable.Text), _
                     New SqlCeParameter("@fid", DateTimePickerFID.Value), _
                     New SqlCeParameter("@longitud", TextBoxLongitud.Text), _
                     New SqlCeParameter("@latitud", TextBoxLatitud.Text), _
                     New SqlCeParameter("@altitud", TextBoxAltitud.Text), _
                     New SqlCeParameter("@observacion", TextBoxObservacion.Text), _
                     New SqlCeParameter("@nomcultivo", TextBoxCultivo.Text), _
                     New SqlCeParameter("@nomplaga", TextBoxPlaga.Text), _
                     New SqlCeParameter("@nomresponsable", TextBoxResponsable.Text))
            ' After the write, Predios.irProspeccion is called before this form hides. An error
            ' keeps the form open.
            Predios.irProspeccion()
            Me.Hide()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' Cancel returns to BaseProspeccion without writing.
        BaseProspeccion.Show()
        Me.Hide()
    End Sub
End Class
