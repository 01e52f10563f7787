Imports System.Data.SqlServerCe

''' <summary>
''' New or edited producer, filled by Productores.eProductor. Department, province and district
''' items are "name, padding spaces, code".
''' </summary>
Public Class EditarProductor

    ''' <summary>
    ''' Only departments load at start. Provinces and districts fill in as each level above them is
    ''' chosen.
    ''' </summary>
    Private Sub EditarProductor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Llenar(ComboBoxDepartamento, "SELECT NOMB_DPTO_DPT, CODI_DEPA_DPT FROM TDEPARTAMENTOS ORDER BY NOMB_DPTO_DPT")
    End Sub

    ''' <summary>
    ''' Each item is the name, forty spaces, then the code. Codigo takes the text after the last
    ''' space, and Elegir matches the name plus two spaces. So "LIMA" with code "15" reads back as
    ''' "15". Codes must not contain spaces, and the padding must stay at least two spaces wide.
    ''' </summary>
    Private Sub Llenar(ByVal lista As ComboBox, ByVal sql As String, ByVal ParamArray parametros() As SqlCeParameter)
        lista.Items.Clear()
        For Each fila As DataRow In Consultar(sql, parametros).Rows
            lista.Items.Add(fila(0).ToString + "                                        " + fila(1).ToString)
        Next
    End Sub

    Private Sub ComboBoxDepartamento_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxDepartamento.SelectedIndexChanged
        ' A new department reloads its provinces and empties the districts, which belonged to the
        ' previous province.
        Llenar(ComboBoxProvincia, "SELECT NOMB_PROV_TPR, CODI_PROV_TPR FROM TPROVINCIAS WHERE CODI_DEPA_DPT=@depa ORDER BY NOMB_PROV_TPR", New SqlCeParameter("@depa", Codigo(ComboBoxDepartamento)))
        ComboBoxDistrito.Items.Clear()
    End Sub

    Private Sub ComboBoxProvincia_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxProvincia.SelectedIndexChanged
        ' Districts are matched on both the department code and the province code, read from the
        ' two lists above.
        Llenar(ComboBoxDistrito, "SELECT NOMB_DIST_TDI, CODI_DIST_TDI FROM TDISTRITOS WHERE CODI_DEPA_DPT=@depa AND CODI_PROV_TPR=@prov ORDER BY NOMB_DIST_TDI", New SqlCeParameter("@depa", Codigo(ComboBoxDepartamento)), New SqlCeParameter("@prov", Codigo(ComboBoxProvincia)))
    End Sub

    ''' <summary>
    ''' Both radio buttons share this handler, so each panel always follows its own button.
    ''' </summary>
    Private Sub RadioButtonPn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonPn.CheckedChanged, RadioButtonPj.CheckedChanged
        PanelPn.Visible = RadioButtonPn.Checked
        PanelPj.Visible = RadioButtonPj.Checked
    End Sub

    ''' <summary>
    ''' When editing (flags "T"), selects the department, province and district whose names
    ''' eProductor left in the labels' Tag; each choice loads the next list.
    ''' </summary>
    Public Sub controlCambios()
        ' The order matters. Selecting the department fires its SelectedIndexChanged, which fills
        ' the provinces so the province can be found next, and the same happens for the district.
        ' A flag other than "T" leaves that list untouched.
        If eDep.Text = "T" Then Elegir(ComboBoxDepartamento, LabelDep.Tag)
        If ePro.Text = "T" Then Elegir(ComboBoxProvincia, LabelPro.Tag)
        If eDis.Text = "T" Then Elegir(ComboBoxDistrito, LabelDis.Tag)
    End Sub

    Private Sub Elegir(ByVal lista As ComboBox, ByVal nombre As String)
        For i As Integer = 0 To lista.Items.Count - 1
            ' The two spaces stop "LIMA" from matching "LIMA NORTE". When several items match, the
            ' last one wins; when none match, the selection is left alone.
            If lista.Items(i).ToString.StartsWith(nombre + "  ") Then lista.SelectedIndex = i
        Next
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' All missing fields are gathered into one message. A natural person needs a paternal
        ' surname and names; a legal person needs a company name.
        Dim cadena As String = ""
        If RadioButtonPn.Checked Then
            If TextBoxApaterno.Text.Trim = "" Then cadena &= "* Escriba el Apellido Paterno." & vbNewLine
            If TextBoxNombres.Text.Trim = "" Then cadena &= "* Escriba los Nombres." & vbNewLine
        ElseIf TextBoxRsocial.Text.Trim = "" Then
            cadena &= "* Escriba la Razón Social." & vbNewLine
        End If
        If cadena <> "" Then
            MessageBox.Show(cadena)
            Return
        End If
        Try
            Dim sql As String = "UPDATE PRODUCTORES_PADRON SET TIPO_PERS_PRO=@tipo, APEL_PATE_PRO=@paterno, APEL_MATE_PRO=@materno, NOMB_PROD_PRO=@nombres, NUME_DOCU_PRO=@dni, DIRE_PROD_PRO=@domicilio, TELF_PROD_PRO=@telefono, EMAIL_PROD_PRO=@correo, CODI_DEPA_PRO=@depa, CODI_PROV_PRO=@prov, CODI_DIST_PRO=@dist, RAZO_SOCI_PRO=@rsocial, RUC_PROD_PRO=@ruc WHERE CODI_PROD_PRO=@codigo"
            If Me.Text = "Nuevo Productor." Then
                sql = "INSERT INTO PRODUCTORES_PADRON (CODI_PROD_PRO, TIPO_PERS_PRO, APEL_PATE_PRO, APEL_MATE_PRO, NOMB_PROD_PRO, NUME_DOCU_PRO, DIRE_PROD_PRO, TELF_PROD_PRO, EMAIL_PROD_PRO, CODI_DEPA_PRO, CODI_PROV_PRO, CODI_DIST_PRO, RAZO_SOCI_PRO, RUC_PROD_PRO, PDA) VALUES (@codigo, @tipo, @paterno, @materno, @nombres, @dni, @domicilio, @telefono, @correo, @depa, @prov, @dist, @rsocial, @ruc, 1)"
            End If
            ' A legal person keeps its representative in the surname and name columns, as
            ' eProductor reads them back.
            Dim natural As Boolean = RadioButtonPn.Checked
            ' A natural person is saved with an empty company name and RUC, and a legal person
            ' with an empty DNI. A list with nothing chosen saves "" as its code.
            Ejecutar(sql, New SqlCeParameter("@codigo", TextBoxCodigo.Text), _
                     New SqlCeParameter("@tipo", IIf(natural, "N", "J")), _
                     New SqlCeParameter("@paterno", IIf(natural, TextBoxApaterno.Text, TextBoxAprl.Text)), _
                     New SqlCeParameter("@materno", IIf(natural, TextBoxAmaterno.Text, TextBoxAmrl.Text)), _
                     New SqlCeParameter("@nombres", IIf(natural, TextBoxNombres.Text, TextBoxNnrl.Text)), _
                     New SqlCeParameter("@dni", IIf(natural, TextBoxDni.Text, "")), _
                     New SqlCeParameter("@domicilio", TextBoxDomicilio.Text), _
                     New SqlCeParameter("@telefono", TextBoxTelefono.Text), _
                     New SqlCeParameter("@correo", TextBoxCorreo.Text), _
                     New SqlCeParameter("@depa", Codigo(ComboBoxDepartamento)), _
                     New SqlCeParameter("@prov", Codigo(ComboBoxProvincia)), _
                     New SqlCeParameter("@dist", Codigo(ComboBoxDistrito)), _
                     New SqlCeParameter("@rsocial", IIf(natural, "", TextBoxRsocial.Text)), _
                     New SqlCeParameter("@ruc", IIf(natural, "", TextBoxRuc.Text)))
            ' Returns to Productores only after the write succeeds. An exception shows its text
            ' and keeps the form open.
            Productores.Show()
            Me.Hide()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Cancel returns to Productores without writing anything.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Productores.Show()
        Me.Hide()
    End Sub
End Class
