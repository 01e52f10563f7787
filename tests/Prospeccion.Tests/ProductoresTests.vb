Imports System.Reflection

Public Class ProductoresTests

    <Fact>
    Public Sub BuscaPorPrefijoDelCodigoConElDetalleEnColumnasVisibles()
        Probar(Sub()
                   ' Codes starting with 1000 list all three producers. For the juridical person,
                   ' the detail joins razón social and the representative's names with a hyphen.
                   Buscar("Codigo", "1000")
                   Assert.Equal(New String() {"10001|QUISPE MAMANI JUAN", "10002|RAMOS ROSA", "10003|AGRICOLA EL VALLE SAC-TORRES LEON LUIS"}, Filas(F.Productores.DataGrid1))
                   ' Both columns of the dTable style must have a positive width, or the rows
                   ' would be loaded but not shown.
                   Assert.True(F.Productores.DataGrid1.TableStyles("dTable").GridColumnStyles("Codigo").Width > 0)
                   Assert.True(F.Productores.DataGrid1.TableStyles("dTable").GridColumnStyles("Detalle").Width > 0)
               End Sub)
    End Sub

    <Fact>
    Public Sub BuscaPorSufijoSoloTrasConfirmar()
        Probar(Sub()
                   Buscar("Codigo", "1000")
                   ' After PictureBox1 is pressed, a code search asks for confirmation before
                   ' running.
                   Pulsar(F.Productores.PictureBox1)
                   F.Productores.TextBoxCodigo.Text = "3"
                   ' Respuesta is the answer given to that prompt. With Cancel, the only message
                   ' is the prompt itself and the three earlier rows stay listed.
                   Respuesta = DialogResult.Cancel
                   F.Productores.Button3.PerformClick()
                   Assert.Equal(1, Mensajes.Count)
                   Assert.Equal(3, Filas(F.Productores.DataGrid1).Count)
                   Respuesta = DialogResult.OK
                   ' With OK the search runs, and the text 3 leaves only 10003 of the three.
                   F.Productores.Button3.PerformClick()
                   Assert.Equal(New String() {"10003|AGRICOLA EL VALLE SAC-TORRES LEON LUIS"}, Filas(F.Productores.DataGrid1))
               End Sub)
    End Sub

    <Fact>
    Public Sub BuscaPorApellidoYNombre()
        Probar(Sub()
                   Buscar("Apellido", "RAMOS")
                   ' The name box narrows the surname search: RO keeps RAMOS ROSA, while JU leaves
                   ' no rows.
                   F.Productores.TextBoxNombre.Text = "RO"
                   F.Productores.Button3.PerformClick()
                   Assert.Equal(New String() {"10002|RAMOS ROSA"}, Filas(F.Productores.DataGrid1))
                   F.Productores.TextBoxNombre.Text = "JU"
                   F.Productores.Button3.PerformClick()
                   Assert.Empty(Filas(F.Productores.DataGrid1))
               End Sub)
    End Sub

    <Fact>
    Public Sub SinResultadosAvisaYVaciaLaLista()
        Probar(Sub()
                   ' The DNI prefix 4012 matches only 10001.
                   Buscar("Dni", "4012")
                   Assert.Equal(New String() {"10001|QUISPE MAMANI JUAN"}, Filas(F.Productores.DataGrid1))
                   F.Productores.TextBoxDni.Text = "999"
                   ' A search with no match shows one message and empties the grid instead of
                   ' keeping the previous rows.
                   F.Productores.Button3.PerformClick()
                   Assert.Equal(New String() {"Productor NO registrado..."}, Mensajes)
                   Assert.Empty(Filas(F.Productores.DataGrid1))
               End Sub)
    End Sub

    <Fact>
    Public Sub LosCamposDeCifrasYDeLetrasSoloTomanSusTeclas()
        Probar(Sub()
                   Buscar("Codigo", "")
                   Dim teclas = Function(caja As TextBox, tecla As Char) As Boolean
                                    Dim e As New KeyPressEventArgs(tecla)
                                    ' OnKeyPress is protected, so reflection calls it to run the
                                    ' box's KeyPress handlers as typing would. A handler that
                                    ' rejects the key sets Handled, so the function returns True
                                    ' only for accepted keys.
                                    GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(caja, New Object() {e})
                                    Return Not e.Handled
                                End Function
                   For Each caja As TextBox In New TextBox() {F.Productores.TextBoxCodigo, F.Productores.TextBoxDni, F.Productores.TextBoxRuc}
                       ' Code, DNI and RUC boxes accept digits and backspace (ChrW(8)) and reject
                       ' letters and spaces.
                       Assert.True(teclas(caja, "7"c) And teclas(caja, ChrW(8)))
                       Assert.False(teclas(caja, "a"c) Or teclas(caja, " "c))
                   Next
                   For Each caja As TextBox In New TextBox() {F.Productores.TextBoxApellido, F.Productores.TextBoxNombre}
                       ' Name boxes accept letters including ñ, spaces and backspace, and reject
                       ' digits and hyphens.
                       Assert.True(teclas(caja, "ñ"c) And teclas(caja, " "c) And teclas(caja, ChrW(8)))
                       Assert.False(teclas(caja, "7"c) Or teclas(caja, "-"c))
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub NuevoDaElCodigoSiguienteYGuardarLoCrea()
        Probar(Sub()
                   Buscar("Codigo", "")
                   ' Button1 opens a blank editor proposing code 90001, with no department
                   ' selected.
                   F.Productores.Button1.PerformClick()
                   Dim editar As Global.Prospeccion.EditarProductor = F.EditarProductor
                   Assert.True(editar.Visible)
                   Assert.Equal("90001", editar.TextBoxCodigo.Text)
                   Assert.Equal(-1, editar.ComboBoxDepartamento.SelectedIndex)
                   editar.TextBoxApaterno.Text = "PEREZ"
                   editar.TextBoxAmaterno.Text = "DIAZ"
                   editar.TextBoxNombres.Text = "ANA"
                   editar.TabControl1.SelectedIndex = 1
                   ' Department, province and district are chosen in that order. Indexes 1, 0 and
                   ' 0 are stored as codes 15, 08 and 02.
                   editar.ComboBoxDepartamento.SelectedIndex = 1
                   editar.ComboBoxProvincia.SelectedIndex = 0
                   editar.ComboBoxDistrito.SelectedIndex = 0
                   editar.MenuItem1.PerformClick()
                   Assert.True(F.Productores.Visible)
                   Assert.False(editar.Visible)
                   ' The natural-person option is not touched here, so the row is stored as type
                   ' N. A producer created here gets PDA 1.
                   Assert.Equal(New String() {"N|PEREZ|DIAZ|ANA|15|08|02|1"}, Leer("SELECT TIPO_PERS_PRO || '|' || APEL_PATE_PRO || '|' || APEL_MATE_PRO || '|' || NOMB_PROD_PRO || '|' || CODI_DEPA_PRO || '|' || CODI_PROV_PRO || '|' || CODI_DIST_PRO || '|' || PDA FROM PRODUCTORES_PADRON WHERE CODI_PROD_PRO = '90001'"))
                   ' CheckBoxNuevos with an empty code lists only the new producer, shown as
                   ' surnames followed by names.
                   F.Productores.CheckBoxNuevos.Checked = True
                   F.Productores.Button3.PerformClick()
                   Assert.Equal(New String() {"90001|PEREZ DIAZ ANA"}, Filas(F.Productores.DataGrid1))
                   ' MenuItem6 reopens the same editor for another new producer: the code advances
                   ' to 90002 and the fields are cleared.
                   F.Productores.MenuItem6.PerformClick()
                   Assert.Equal("90002", editar.TextBoxCodigo.Text)
                   Assert.Equal("", editar.TextBoxApaterno.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub GuardarSinNombreDiceQueFaltaYNoGuarda()
        Probar(Sub()
                   Buscar("Codigo", "")
                   F.Productores.Button1.PerformClick()
                   ' The first save, as a natural person, reports both missing fields in one
                   ' message. After switching to juridical, the next save reports only the razón
                   ' social, and neither save inserts a row.
                   F.EditarProductor.MenuItem1.PerformClick()
                   F.EditarProductor.RadioButtonPj.Checked = True
                   F.EditarProductor.MenuItem1.PerformClick()
                   Assert.Equal(New String() {"* Escriba el Apellido Paterno." & vbNewLine & "* Escriba los Nombres." & vbNewLine, "* Escriba la Razón Social." & vbNewLine}, Mensajes)
                   Assert.True(F.EditarProductor.Visible)
                   Assert.Equal("3", Leer("SELECT COUNT(*) FROM PRODUCTORES_PADRON")(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub EditarCargaUnaPersonaNaturalConSuUbicacionYGuardarLaCambia()
        Probar(Sub()
                   Buscar("Codigo", "10001")
                   ' Button4 edits the listed producer. A natural person shows PanelPn and hides
                   ' PanelPj.
                   F.Productores.Button4.PerformClick()
                   Dim editar As Global.Prospeccion.EditarProductor = F.EditarProductor
                   Assert.Equal("Editar Productor.", editar.Text)
                   Assert.True(editar.RadioButtonPn.Checked And editar.PanelPn.Visible And Not editar.PanelPj.Visible)
                   Assert.Equal("QUISPE|MAMANI|JUAN|40123456|JR. LOS OLIVOS 120", String.Join("|", editar.TextBoxApaterno.Text, editar.TextBoxAmaterno.Text, editar.TextBoxNombres.Text, editar.TextBoxDni.Text, editar.TextBoxDomicilio.Text))
                   ' Nombre strips the trailing code from each combo's text, so only the place
                   ' names are compared.
                   Assert.Equal("LIMA|HUARAL|HUARAL", String.Join("|", Nombre(editar.ComboBoxDepartamento), Nombre(editar.ComboBoxProvincia), Nombre(editar.ComboBoxDistrito)))
                   editar.TextBoxTelefono.Text = "999888777"
                   ' District index 0 is saved as 02 together with the new phone, and PDA stays 0
                   ' for an existing producer.
                   editar.ComboBoxDistrito.SelectedIndex = 0
                   editar.MenuItem1.PerformClick()
                   Assert.Equal(New String() {"999888777|02|0"}, Leer("SELECT TELF_PROD_PRO || '|' || CODI_DIST_PRO || '|' || PDA FROM PRODUCTORES_PADRON WHERE CODI_PROD_PRO = '10001'"))
                   Assert.True(F.Productores.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub EditarDesdeLaListaCargaUnaPersonaJuridica()
        Probar(Sub()
                   Buscar("Ruc", "2051")
                   ' OnDoubleClick is protected, so reflection raises the grid's double-click.
                   ' That opens the editor for the listed row, here 10003.
                   GetType(Control).GetMethod("OnDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(F.Productores.DataGrid1, New Object() {EventArgs.Empty})
                   Dim editar As Global.Prospeccion.EditarProductor = F.EditarProductor
                   Assert.True(editar.RadioButtonPj.Checked And editar.PanelPj.Visible And Not editar.PanelPn.Visible)
                   ' For a juridical person, the representative's names fill their own boxes and
                   ' the paternal surname box stays empty.
                   Assert.Equal("AGRICOLA EL VALLE SAC|20512345678|TORRES|LEON|LUIS|", String.Join("|", editar.TextBoxRsocial.Text, editar.TextBoxRuc.Text, editar.TextBoxAprl.Text, editar.TextBoxAmrl.Text, editar.TextBoxNnrl.Text, editar.TextBoxApaterno.Text))
                   Assert.Equal("ICA|ICA|LA TINGUIÑA", String.Join("|", Nombre(editar.ComboBoxDepartamento), Nombre(editar.ComboBoxProvincia), Nombre(editar.ComboBoxDistrito)))
                   editar.TextBoxRsocial.Text = "AGRICOLA EL VALLE SA"
                   editar.MenuItem1.PerformClick()
                   ' The stored row keeps the representative's paternal surname in APEL_PATE_PRO
                   ' and has an empty NUME_DOCU_PRO.
                   Assert.Equal(New String() {"J|AGRICOLA EL VALLE SA|TORRES|"}, Leer("SELECT TIPO_PERS_PRO || '|' || RAZO_SOCI_PRO || '|' || APEL_PATE_PRO || '|' || NUME_DOCU_PRO FROM PRODUCTORES_PADRON WHERE CODI_PROD_PRO = '10003'"))
               End Sub)
    End Sub

    <Fact>
    Public Sub BorrarRehusaConPrediosYDelServidorYBorraLosNuevos()
        Probar(Sub()
                   Buscar("Codigo", "")
                   F.Productores.Button1.PerformClick()
                   F.EditarProductor.TextBoxApaterno.Text = "PEREZ"
                   F.EditarProductor.TextBoxNombres.Text = "ANA"
                   F.EditarProductor.MenuItem1.PerformClick()
                   ' Each code is searched and then deleted with Button6, and each deletion asks
                   ' for confirmation first.
                   For Each codigo As String In New String() {"10001", "10002", "90001"}
                       F.Productores.TextBoxCodigo.Text = codigo
                       F.Productores.Button3.PerformClick()
                       F.Productores.Button6.PerformClick()
                   Next
                   ' The six messages are three prompts and three outcomes. 10001 is refused for
                   ' its plots and 10002 for being on the server, and the outcome for 90001 is
                   ' Productor NO registrado while the table no longer holds it.
                   Assert.Equal(6, Mensajes.Count)
                   Assert.Equal(New String() {"No se puede eliminar el Productor porque tiene Predios registrados...", "No se puede eliminar el Productor porque esta registrado en el servidor de ELLADEX...", "Productor NO registrado..."}, Mensajes.Where(Function(m) Not m.Contains("¿DESEA CONTINUAR?")))
                   Assert.Equal("10001,10002,10003", String.Join(",", Leer("SELECT CODI_PROD_PRO FROM PRODUCTORES_PADRON ORDER BY 1")))
                   Assert.Empty(Filas(F.Productores.DataGrid1))
               End Sub)
    End Sub

    <Fact>
    Public Sub PrediosListaLosDelProductor()
        Probar(Sub()
                   Buscar("Codigo", "10001")
                   ' Button2 moves to Predios and copies the producer's code and detail into its
                   ' header.
                   F.Productores.Button2.PerformClick()
                   Assert.True(F.Predios.Visible)
                   Assert.False(F.Productores.Visible)
                   Assert.Equal("10001|QUISPE MAMANI JUAN", F.Predios.TextBoxCodPro.Text & "|" & F.Predios.TextBoxNomPro.Text)
                   Assert.Equal(New String() {"01|LA HUERTA|3.5|2.5", "02|EL ALTO|1.2|1"}, Filas(F.Predios.DataGrid1))
               End Sub)
    End Sub

    <Fact>
    Public Sub SalirVuelveALoginYCerrarTerminaElPrograma()
        Probar(Sub()
                   Dim login As Global.Prospeccion.Login = F.Login
                   Buscar("Codigo", "")
                   ' MenuItem5 hides Productores and shows the Login form captured before the
                   ' search.
                   F.Productores.MenuItem5.PerformClick()
                   Assert.True(login.Visible)
                   Assert.False(F.Productores.Visible)
                   login.MenuItem1.PerformClick()
                   ' After Login's MenuItem1 is pressed, closing Productores also disposes Login.
                   F.Productores.Close()
                   Assert.True(login.IsDisposed)
               End Sub)
    End Sub

    ''' <summary>The text of the chosen item before its code.</summary>
    Private Function Nombre(ByVal lista As ComboBox) As String
        ' TrimEnd drops trailing padding, then the text is cut at the last double space. For
        ' example, "HUARAL    08" has its last double space at index 8, which gives "HUARAL  ",
        ' and Trim then returns "HUARAL".
        Return lista.Text.Substring(0, lista.Text.TrimEnd().LastIndexOf("  ")).Trim
    End Function
End Class
