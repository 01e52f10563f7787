''' <summary>
''' These tests cover the evaluation screens. IrAEvaluaciones goes from Productores through Predios
''' to BaseProspeccion, which lists the evaluations of plot 01 of producer 10001, and Pulsar presses
''' BaseProspeccion's own buttons to open the Prospeccion form. Crop, pest and person in charge are
''' filled only through the search forms BuscaCultivos, BuscaPlagas and BuscaPersonal. Campos
''' flattens every field into one string, so a saved evaluation can be compared as a whole after it
''' is reopened. Leer checks the stored EVALUACION rows and also runs an update to set up one case.
''' </summary>
Public Class ProspeccionTests

    ''' <summary>The evaluations of plot 01 of producer 10001, reached from Predios' module button.</summary>
    Private Sub IrAEvaluaciones()
        Buscar("Codigo", "10001")
        F.Productores.Button2.PerformClick()
        ' ButtonModulo opens BaseProspeccion for the current plot, which is 01 as the first row.
        F.Predios.ButtonModulo.PerformClick()
    End Sub

    Private Sub Pulsar(ByVal boton As String)
        ' Only buttons that are direct children of BaseProspeccion are found by name.
        CType(F.BaseProspeccion.Controls(boton), Button).PerformClick()
    End Sub

    ''' <summary>Chooses the crop, pest and person in charge through their search forms.</summary>
    Private Sub Elegir(ByVal cultivo As String, ByVal plaga As String, ByVal persona As String)
        Dim p As Global.Prospeccion.Prospeccion = F.Prospeccion
        ' The tab is selected before each press because PerformClick raises Click only when the
        ' button can be selected, which requires it to be visible on the shown tab page.
        p.TabControl1.SelectedIndex = 0
        p.ButtonCultivo.PerformClick()
        F.BuscaCultivos.TextBoxNom.Text = cultivo
        ' MenuItem1 accepts the first row left by the typed prefix and copies it into Prospeccion.
        F.BuscaCultivos.MenuItem1.PerformClick()
        p.ButtonPlaga.PerformClick()
        F.BuscaPlagas.TextBoxNom.Text = plaga
        F.BuscaPlagas.MenuItem1.PerformClick()
        p.TabControl1.SelectedIndex = 3
        p.ButtonResponsable.PerformClick()
        F.BuscaPersonal.TextBoxNom.Text = persona
        F.BuscaPersonal.MenuItem1.PerformClick()
    End Sub

    ''' <summary>Every field of the form, as it shows them.</summary>
    Private Function Campos() As String
        Dim p As Global.Prospeccion.Prospeccion = F.Prospeccion
        ' Dates are printed without the time, four combos are trimmed of padding, and the radio
        ' buttons print as True or False.
        Return String.Join("|", p.DateTimePickerFecha.Value.ToString("yyyy-MM-dd"), p.TextBoxCodCult.Text, p.TextBoxCultivo.Text, p.ComboBoxFenologia.Text.Trim, p.ComboBoxOrganoEvaluado.Text.Trim,
                           p.ComboBoxNOM.Text, p.ComboBoxNOA.Text, p.TextBoxInsEstado.Text, p.ComboBoxNidColonia.Text, p.TextBoxAreaAfect.Text, p.ComboBoxTperatura.Text, p.ComboBoxHumedad.Text,
                           p.RadioButtonContinuo.Checked, p.RadioButtonDisperso.Checked, p.TextBoxTodasParcelas.Text, p.TextBoxCuantasParcelas.Text, p.TextBoxParcelasProspec.Text, p.TextBoxUMprospecto.Text,
                           p.TextBoxAreaProspectada.Text, p.TextBoxCodPlaga.Text, p.TextBoxPlaga.Text, p.ComboBoxDistrib.Text.Trim, p.ComboBoxManejo.Text.Trim, p.TextBoxCodResponsable.Text,
                           p.TextBoxResponsable.Text, p.DateTimePickerFID.Value.ToString("yyyy-MM-dd"), p.TextBoxLongitud.Text, p.TextBoxLatitud.Text, p.TextBoxAltitud.Text, p.TextBoxObservacion.Text)
    End Function

    <Fact>
    Public Sub ListaLasEvaluacionesConLasRepetidasUnaVez()
        Probar(Sub()
                   IrAEvaluaciones()
                   Dim b As Global.Prospeccion.BaseProspeccion = F.BaseProspeccion
                   Assert.True(b.Visible)
                   Assert.False(F.Predios.Visible)
                   ' The header shows producer and plot as code-name pairs, plus the area to
                   ' prospect, 2.5.
                   Assert.Equal("10001-QUISPE MAMANI JUAN|01-LA HUERTA|2.5", String.Join("|", b.TextBoxProductor.Text, b.TextBoxPredio.Text, b.TextBoxAProspectar.Text))
                   ' Evaluation 2 shows its last two figures empty.
                   Assert.Equal(New String() {"1|Citrus sinensis- NARANJO|1.5|2.0", "2|Citrus sinensis- NARANJO||"}, Filas(b.DataGrid1))
               End Sub)
    End Sub

    <Fact>
    Public Sub LasBusquedasVanPorPrefijoAlEscribirYEnCualquierPartConBuscar()
        Probar(Sub()
                   IrAEvaluaciones()
                   Pulsar("Button1")
                   F.Prospeccion.ButtonCultivo.PerformClick()
                   Dim cultivos As Global.Prospeccion.BuscaCultivos = F.BuscaCultivos
                   ' With no text the search lists four crops. Typing filters by the start of the
                   ' scientific name, so "limon" finds nothing.
                   Assert.Equal(4, Filas(cultivos.DataGrid1).Count)
                   cultivos.TextBoxNom.Text = "limon"
                   Assert.Empty(Filas(cultivos.DataGrid1))
                   ' Accepting with no row shows one message, keeps the search open and leaves the
                   ' crop fields blank.
                   cultivos.MenuItem1.PerformClick()
                   Assert.Single(Mensajes)
                   Assert.True(cultivos.Visible)
                   Assert.Equal("|", F.Prospeccion.TextBoxCultivo.Text & "|" & F.Prospeccion.TextBoxCodCult.Text)
                   ' Button1 matches anywhere in the name and so finds Citrus limon.
                   cultivos.Button1.PerformClick()
                   Assert.Equal(New String() {"0102|Citrus limon|LIMONERO|P01"}, Filas(cultivos.DataGrid1))
                   ' ComboBox1 index 1 filters on the common name instead: MA finds MANGO and MAIZ
                   ' AMARILLO.
                   cultivos.ComboBox1.SelectedIndex = 1
                   cultivos.TextBoxNom.Text = "MA"
                   Assert.Equal(New String() {"0201|Mangifera indica|MANGO|P02", "0301|Zea mays|MAIZ AMARILLO|P03"}, Filas(cultivos.DataGrid1))
                   cultivos.DataGrid1.CurrentRowIndex = 1
                   ' Row 1 fills the crop as scientific name, hyphen and common name, plus its
                   ' code and phenology code P03. It also loads that crop's phenology and organ
                   ' lists.
                   cultivos.MenuItem1.PerformClick()
                   Dim p As Global.Prospeccion.Prospeccion = F.Prospeccion
                   Assert.True(p.Visible)
                   Assert.Equal("Zea mays- MAIZ AMARILLO|0301|P03", String.Join("|", p.TextBoxCultivo.Text, p.TextBoxCodCult.Text, p.TextBoxCodFeno.Text))
                   Assert.Equal(New String() {"EMERGENCIA", "PANOJAMIENTO"}, p.ComboBoxFenologia.Items.Cast(Of String).Select(Function(i) i.Substring(0, i.IndexOf("  "))))
                   Assert.Equal(4, p.ComboBoxOrganoEvaluado.Items.Count)
                   p.ButtonPlaga.PerformClick()
                   Dim plagas As Global.Prospeccion.BuscaPlagas = F.BuscaPlagas
                   ' Pests behave the same way: the prefix "frug" finds nothing, and accepting
                   ' then adds a second message.
                   plagas.TextBoxNom.Text = "frug"
                   Assert.Empty(Filas(plagas.DataGrid1))
                   plagas.MenuItem1.PerformClick()
                   Assert.Equal(2, Mensajes.Count)
                   Assert.True(plagas.Visible)
                   plagas.Button1.PerformClick()
                   Assert.Equal(New String() {"P0003|Spodoptera frugiperda|GUSANO COGOLLERO"}, Filas(plagas.DataGrid1))
                   plagas.ComboBox1.SelectedIndex = 1
                   ' With the common-name option, "MOSCA S" leaves one row, which is accepted
                   ' directly.
                   plagas.TextBoxNom.Text = "MOSCA S"
                   plagas.MenuItem1.PerformClick()
                   Assert.Equal("P0002|Anastrepha fraterculus- MOSCA SUDAMERICANA DE LA FRUTA", p.TextBoxCodPlaga.Text & "|" & p.TextBoxPlaga.Text)
                   p.TabControl1.SelectedIndex = 3
                   p.ButtonResponsable.PerformClick()
                   Dim personal As Global.Prospeccion.BuscaPersonal = F.BuscaPersonal
                   personal.TextBoxNom.Text = "FLORES"
                   ' Typing in the person search matches FLORES anywhere in the full name, not
                   ' only at its start.
                   Assert.Equal(New String() {"E0101|FLORES CASTRO ANA", "E0103|SALAS FLORES CARLOS"}, Filas(personal.DataGrid1))
                   ' Clearing DataSource leaves no row to accept, which gives the third message.
                   ' Button1 then reloads the two rows.
                   personal.DataGrid1.DataSource = Nothing
                   personal.MenuItem1.PerformClick()
                   Assert.Equal(3, Mensajes.Count)
                   Assert.True(personal.Visible)
                   personal.Button1.PerformClick()
                   Assert.Equal(2, Filas(personal.DataGrid1).Count)
                   personal.DataGrid1.CurrentRowIndex = 1
                   personal.MenuItem1.PerformClick()
                   Assert.Equal("E0103|SALAS FLORES CARLOS", p.TextBoxCodResponsable.Text & "|" & p.TextBoxResponsable.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub NuevoGuardaUnaEvaluacionQueEditarDevuelveTalCual()
        Probar(Sub()
                   IrAEvaluaciones()
                   Pulsar("Button2")
                   ' Opening an edit and leaving with MenuItem2 before Nuevo checks that Nuevo
                   ' clears everything the edit loaded.
                   F.Prospeccion.MenuItem2.PerformClick()
                   Pulsar("Button1")
                   Dim p As Global.Prospeccion.Prospeccion = F.Prospeccion
                   Assert.Equal("Registro Prospeccion", p.Text)
                   Dim hoy As String = DateTime.Today.ToString("yyyy-MM-dd")
                   ' Today's date is followed by 11 empty fields (12 separators), then
                   ' False|False, then 11 more empty fields, the second date and 4 empty fields.
                   Assert.Equal(hoy & New String("|"c, 12) & "False|False" & New String("|"c, 12) & hoy & "||||", Campos())
                   ' The crop comes first because the phenology and organ lists are loaded from
                   ' it.
                   Elegir("Citrus s", "Cerat", "MENDOZA")
                   p.DateTimePickerFecha.Value = New DateTime(2026, 12, 1)
                   p.ComboBoxFenologia.SelectedIndex = 2
                   p.ComboBoxOrganoEvaluado.SelectedIndex = 1
                   p.ComboBoxNOM.SelectedIndex = 3
                   p.ComboBoxNOA.SelectedIndex = 2
                   p.TextBoxInsEstado.Text = "PUPA"
                   p.ComboBoxNidColonia.SelectedIndex = 0
                   p.TextBoxAreaAfect.Text = "0.25"
                   p.ComboBoxTperatura.SelectedIndex = 0
                   p.ComboBoxHumedad.SelectedIndex = 1
                   p.RadioButtonDisperso.Checked = True
                   p.TextBoxTodasParcelas.Text = "3.5"
                   p.TextBoxCuantasParcelas.Text = "4"
                   p.TextBoxParcelasProspec.Text = "2"
                   p.TextBoxUMprospecto.Text = "1.75"
                   p.TextBoxAreaProspectada.Text = "1.5"
                   p.ComboBoxDistrib.SelectedIndex = 2
                   p.ComboBoxManejo.SelectedIndex = 3
                   p.DateTimePickerFID.Value = New DateTime(2026, 12, 2)
                   p.TextBoxLongitud.Text = "-77.1"
                   p.TextBoxLatitud.Text = "-11.5"
                   p.TextBoxAltitud.Text = "190"
                   p.TextBoxObservacion.Text = "SEGUNDA VISITA"
                   ' This snapshot is taken before saving and compared after reopening the saved
                   ' evaluation.
                   Dim guardado As String = Campos()
                   p.MenuItem1.PerformClick()
                   Assert.Empty(Mensajes)
                   Assert.True(F.BaseProspeccion.Visible)
                   Assert.False(p.Visible)
                   Assert.Equal("3|Citrus sinensis- NARANJO|1.75|3.5", Filas(F.BaseProspeccion.DataGrid1)(2))
                   ' Number 3 follows the existing 1 and 2. Organ index 1, distribution index 2
                   ' and management index 3 are stored as 02, 03 and 04.
                   Assert.Equal(New String() {"101|3|0103|02|02|03|04"}, Leer("SELECT CODIGO_SEDE || '|' || NUMERO_EVALUACION || '|' || CODI_NIVE_UNO || '|' || CODIGO_ORGANO || '|' || DISTRIBUCION || '|' || CODIGO_DISTRIBUCION || '|' || CODIGO_MANEJO FROM EVALUACION WHERE CODIGO_PRODUCTOR = '10001' AND CODIGO_PREDIO = '01' AND NUMERO_EVALUACION = 3"))
                   ' Row 2 is the new evaluation, so Button2 reopens exactly what was saved.
                   F.BaseProspeccion.DataGrid1.CurrentRowIndex = 2
                   Pulsar("Button2")
                   Assert.Equal("Editar Prospeccion", p.Text)
                   Assert.Equal(guardado, Campos())
               End Sub)
    End Sub

    <Fact>
    Public Sub GuardarUnaEdicionCambiaLaEvaluacion()
        Probar(Sub()
                   ' Leer also runs updates. Clearing FECHA_FID of evaluation 2 makes opening it
                   ' show one message and stay on BaseProspeccion.
                   Leer("UPDATE EVALUACION SET FECHA_FID = NULL WHERE NUMERO_EVALUACION = 2")
                   IrAEvaluaciones()
                   F.BaseProspeccion.DataGrid1.CurrentRowIndex = 1
                   Pulsar("Button2")
                   Assert.Single(Mensajes)
                   Assert.True(F.BaseProspeccion.Visible)
                   Assert.False(F.Prospeccion.Visible)
                   F.BaseProspeccion.DataGrid1.CurrentRowIndex = 0
                   Pulsar("Button2")
                   Dim p As Global.Prospeccion.Prospeccion = F.Prospeccion
                   Assert.Equal("2026-11-03|0101|Citrus sinensis- NARANJO|FLORACION                                        0102|FRUTO                                              03|BAJO|AUSENTE|LARVA|NO|0.5|MEDIA|ALTA|True|False|2|2|1|1.5|1.5|P0001|Ceratitis capitata- MOSCA DEL MEDITERRANEO|GENERALIZADA                            01|CONTROL QUIMICO                         02|E0101|FLORES CASTRO ANA|2026-11-03|-77.2070|-11.4950|188|PRIMERA VISITA", Campos())
                   p.TextBoxObservacion.Text = "REVISADA"
                   p.ComboBoxNOM.SelectedIndex = 2
                   p.TextBoxUMprospecto.Text = "2"
                   p.MenuItem1.PerformClick()
                   ' NOM index 2 is stored as MEDIO and 2 as 2.0. Evaluation 2 keeps an empty
                   ' observation.
                   Assert.Equal(New String() {"1|REVISADA|MEDIO|2.0", "2||MEDIO|1.5"}, Leer("SELECT NUMERO_EVALUACION || '|' || OBSERVACION || '|' || NOM || '|' || NUMERO_MUESTRAS_PROSPECTO FROM EVALUACION ORDER BY NUMERO_EVALUACION"))
                   ' After the save, the grid lists evaluation 2 before 1.
                   Assert.Equal(New String() {"2|Citrus sinensis- NARANJO|1.5|2.0", "1|Citrus sinensis- NARANJO|2.0|2.0"}, Filas(F.BaseProspeccion.DataGrid1))
               End Sub)
    End Sub

    <Fact>
    Public Sub GuardarSinCultivoDiceQueFaltaYNoGuarda()
        Probar(Sub()
                   IrAEvaluaciones()
                   Pulsar("Button1")
                   ' Saving a blank form reports only the missing crop, keeps the form open and
                   ' leaves two evaluations stored.
                   F.Prospeccion.MenuItem1.PerformClick()
                   Assert.Equal(New String() {"* Seleccione un Cultivo." & vbNewLine}, Mensajes)
                   Assert.True(F.Prospeccion.Visible)
                   Assert.Equal("2", Leer("SELECT COUNT(*) FROM EVALUACION")(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub BorrarPideConfirmacionYBorra()
        Probar(Sub()
                   IrAEvaluaciones()
                   ' With Cancel the deletion is declined, so both evaluations remain.
                   Respuesta = DialogResult.Cancel
                   Pulsar("Button3")
                   Assert.Equal("1,2", String.Join(",", Leer("SELECT NUMERO_EVALUACION FROM EVALUACION ORDER BY 1")))
                   Respuesta = DialogResult.OK
                   F.BaseProspeccion.DataGrid1.CurrentRowIndex = 1
                   Pulsar("Button3")
                   ' Each press produced one message, and OK on row 1 deleted evaluation 2.
                   Assert.Equal(2, Mensajes.Count)
                   Assert.Equal("1", String.Join(",", Leer("SELECT NUMERO_EVALUACION FROM EVALUACION")))
                   Assert.Equal(New String() {"1|Citrus sinensis- NARANJO|1.5|2.0"}, Filas(F.BaseProspeccion.DataGrid1))
                   ' MenuItem2 returns to Predios and hides BaseProspeccion.
                   F.BaseProspeccion.MenuItem2.PerformClick()
                   Assert.True(F.Predios.Visible)
                   Assert.False(F.BaseProspeccion.Visible)
               End Sub)
    End Sub
End Class
