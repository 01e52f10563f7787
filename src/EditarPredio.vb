Imports System.Data.SqlServerCe

''' <summary>
''' New or edited plot, filled by Predios. TextBoxcCodigos holds the ddppdd code of a district
''' picked in SeleccionarDistrito, and is emptied when the form is left.
''' </summary>
Public Class EditarPredio

    ''' <summary>
    ''' Shows the position panel and hides the location panel. The two tab buttons swap colours
    ''' borrowed from ButtonRef1 and ButtonRef2, so the active tab always wears ButtonRef1's colour;
    ''' ButtonUbicacion_Click does the mirror image.
    ''' </summary>
    Private Sub ButtonPosicion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPosicion.Click
        PanelPosicion.Visible = True
        PanelUbicacion.Visible = False
        ButtonPosicion.BackColor = ButtonRef1.BackColor
        ButtonUbicacion.BackColor = ButtonRef2.BackColor
    End Sub

    Private Sub ButtonUbicacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUbicacion.Click
        PanelPosicion.Visible = False
        PanelUbicacion.Visible = True
        ButtonPosicion.BackColor = ButtonRef2.BackColor
        ButtonUbicacion.BackColor = ButtonRef1.BackColor
    End Sub

    ''' <summary>
    ''' Lists the districts whose name starts with TextBoxUdistrito; SeleccionarDistrito reads
    ''' columns 1 to 4 of the row chosen.
    ''' </summary>
    Private Sub ButtonDistrito_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDistrito.Click
        Try
            ' The query joins departments, provinces and districts on their codes. The trailing
            ' "%" turns LIKE into a starts-with match, so "SAN" finds "SAN ISIDRO", and an empty
            ' box lists every district. The district name appears twice, as column 0 and column 3.
            Dim distritos As DataTable = Consultar("SELECT TDISTRITOS.NOMB_DIST_TDI AS Distrito, TDEPARTAMENTOS.NOMB_DPTO_DPT AS Departamento, TPROVINCIAS.NOMB_PROV_TPR AS Provincia, TDISTRITOS.NOMB_DIST_TDI AS Dist, TDISTRITOS.CODI_UBIG_TDI AS Codigo FROM TDEPARTAMENTOS, TPROVINCIAS, TDISTRITOS WHERE TDEPARTAMENTOS.CODI_DEPA_DPT = TPROVINCIAS.CODI_DEPA_DPT AND TPROVINCIAS.CODI_DEPA_DPT = TDISTRITOS.CODI_DEPA_DPT AND TPROVINCIAS.CODI_PROV_TPR = TDISTRITOS.CODI_PROV_TPR AND TDISTRITOS.NOMB_DIST_TDI LIKE @nombre ORDER BY TDISTRITOS.NOMB_DIST_TDI", _
                                                   New SqlCeParameter("@nombre", TextBoxUdistrito.Text.Trim & "%"))
            SeleccionarDistrito.DataGrid1.DataSource = distritos
            SeleccionarDistrito.Show()
            ' The form is hidden rather than closed, so its typed fields are still there when
            ' SeleccionarDistrito brings it back.
            Me.Hide()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' Only the plot name is checked. Every other field is written as typed, or as "" or 0.
        If TextBoxNombrePredio.Text.Trim = "" Then
            MessageBox.Show("* Escriba el Nombre del Predio." & vbNewLine)
            Return
        End If
        Try
            Dim codigos As String = TextBoxcCodigos.Text
            Dim ubicacion As String = ", CODI_CCPP_PRE=@ccpp, CODI_DEPA_PRE=@depa, CODI_PROV_PRE=@prov, CODI_DIST_PRE=@dist"
            ' An edit writes back what Predios loads into the form, and the location only when a
            ' district was picked.
            If codigos = "" Then ubicacion = ""
            Dim sql As String = "UPDATE PREDIOS_PADRON SET NOMB_PRED_PRE=@nombre, AREA_PRED_PRE=@area, AREA_PROSPECTAR=@prospectar, LATI_PRED_PRE=@latitud, LONG_PRED_PRE=@longitud, ALTI_PRED_PRE=@altitud, FLAG_NOMB_PRE=@flag" & ubicacion & " WHERE CODI_PROD_PRO=@prod AND CODI_PRED_PRE=@pred"
            ' The caption picks the mode, and any other caption means an edit. Only the insert
            ' writes condition, zone and PDA=1; the update leaves those columns as they are.
            If Me.Text = "Nuevo Predio." Then
                sql = "INSERT INTO PREDIOS_PADRON (CODI_PROD_PRO, CODI_PRED_PRE, NOMB_PRED_PRE, AREA_PRED_PRE, AREA_PROSPECTAR, LATI_PRED_PRE, LONG_PRED_PRE, ALTI_PRED_PRE, CODI_COND_PRE, ZONA_PRED_PRE, FLAG_NOMB_PRE, CODI_CCPP_PRE, CODI_DEPA_PRE, CODI_PROV_PRE, CODI_DIST_PRE, PDA) VALUES (@prod, @pred, @nombre, @area, @prospectar, @latitud, @longitud, @altitud, @condicion, @zona, @flag, @ccpp, @depa, @prov, @dist, 1)"
            End If
            ' Val reads the area boxes as numbers, so "12.5" gives 12.5 and text that is not a
            ' number gives 0. Mid slices the six-digit district code: "150101" gives depa "15",
            ' prov "01" and dist "01", and an empty codigos gives "" for all three.
            Ejecutar(sql, New SqlCeParameter("@prod", TextBoxCodigo.Text), _
                     New SqlCeParameter("@pred", TextBoxCodPre.Text), _
                     New SqlCeParameter("@nombre", TextBoxNombrePredio.Text), _
                     New SqlCeParameter("@area", Val(TextBoxArea.Text)), _
                     New SqlCeParameter("@prospectar", Val(TextBoxProspectar.Text)), _
                     New SqlCeParameter("@latitud", TextBoxLatitud.Text), _
                     New SqlCeParameter("@longitud", TextBoxLongitud.Text), _
                     New SqlCeParameter("@altitud", TextBoxAltitud.Text), _
                     New SqlCeParameter("@condicion", Codigo(ComboBoxCondicion)), _
                     New SqlCeParameter("@zona", IIf(RadioButtonRural.Checked, "R", "U")), _
                     New SqlCeParameter("@flag", IIf(CheckBoxNombre.Checked, "S", "N")), _
                     New SqlCeParameter("@ccpp", Codigo(ComboBoxCCPP)), _
                     New SqlCeParameter("@depa", Mid(codigos, 1, 2)), _
                     New SqlCeParameter("@prov", Mid(codigos, 3, 2)), _
                     New SqlCeParameter("@dist", Mid(codigos, 5, 2)))
            ' The picked district is cleared only after a successful save, so the next plot does
            ' not inherit it. After an error it stays, and the form stays open.
            TextBoxcCodigos.Text = ""
            Productores.IrPredios()
            Me.Hide()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Cancel writes nothing, but it still forgets the picked district before returning to Predios.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        TextBoxcCodigos.Text = ""
        Predios.Show()
        Me.Hide()
    End Sub
End Class
