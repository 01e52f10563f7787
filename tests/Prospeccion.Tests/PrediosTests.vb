''' <summary>
''' These tests drive the plot screens through their controls. Each one opens Predios for a producer
''' by searching in Productores, then presses buttons and menu items on Predios and EditarPredio. It
''' checks three things: the grid rows as Filas renders them, the stored rows that Leer returns, and
''' the texts collected in Mensajes. The editor is one reused instance, so a reference taken once
''' stays valid after it is closed and reopened. Pulsar finds a button by name among Predios' direct
''' children only.
''' </summary>
Public Class PrediosTests

    ''' <summary>Predios of a producer, reached through Productores as a person would.</summary>
    Private Sub IrAPredios(ByVal productor As String)
        Buscar("Codigo", productor)
        ' Button2 on Productores opens Predios for the producer Buscar left listed and hides
        ' Productores, as PrediosListaLosDelProductor in the producer tests checks.
        F.Productores.Button2.PerformClick()
    End Sub

    Private Sub Pulsar(ByVal boton As String)
        ' Controls(name) returns Nothing when no direct child has that name, so the cast gives
        ' Nothing and PerformClick throws, failing the test instead of skipping the press.
        CType(F.Predios.Controls(boton), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub NuevoDaElCodigoSiguienteYGuardarLoCrea()
        Probar(Sub()
                   IrAPredios("10003")
                   Pulsar("Button1")
                   Dim editar As Global.Prospeccion.EditarPredio = F.EditarPredio
                   ' Producer 10003 has only plot 05, yet Nuevo proposes 91. After 91 is saved,
                   ' the next Nuevo proposes 92, as checked at the end.
                   Assert.Equal("Nuevo Predio.|10003|91", editar.Text & "|" & editar.TextBoxCodigo.Text & "|" & editar.TextBoxCodPre.Text)
                   editar.TextBoxNombrePredio.Text = "LOTE NUEVO"
                   editar.TextBoxArea.Text = "4"
                   editar.TextBoxProspectar.Text = "2"
                   editar.CheckBoxNombre.Checked = True
                   editar.ComboBoxCondicion.SelectedIndex = 1
                   ' MenuItem1 saves, hides the editor and shows Predios again with its grid
                   ' reloaded, so the new row is visible without another search.
                   editar.MenuItem1.PerformClick()
                   Assert.True(F.Predios.Visible)
                   Assert.False(editar.Visible)
                   ' Each grid row is code, name, area and area to prospect, with the new plot
                   ' listed after 05.
                   Assert.Equal(New String() {"05|FUNDO SANTA ROSA|40|20", "91|LOTE NUEVO|4|2"}, Filas(F.Predios.DataGrid1))
                   ' Condition index 1 is stored as A and the checked name box as S. A plot
                   ' created here gets PDA 1, while the edit test below shows that an existing
                   ' plot keeps 0.
                   Assert.Equal(New String() {"A|R|S|1"}, Leer("SELECT CODI_COND_PRE || '|' || ZONA_PRED_PRE || '|' || FLAG_NOMB_PRE || '|' || PDA FROM PREDIOS_PADRON WHERE CODI_PROD_PRO = '10003' AND CODI_PRED_PRE = '91'"))
                   Pulsar("Button1")
                   ' The same editor instance is reused: Nuevo now proposes 92 and clears the name
                   ' left from the save.
                   Assert.Equal("92|", editar.TextBoxCodPre.Text & "|" & editar.TextBoxNombrePredio.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub EditarCargaElPredioConSuUbicacion()
        Probar(Sub()
                   IrAPredios("10001")
                   ' MenuItem4 opens the current plot, 01 of 10001, under the title Editar Predio.
                   F.Predios.MenuItem4.PerformClick()
                   Dim editar As Global.Prospeccion.EditarPredio = F.EditarPredio
                   Assert.True(editar.Visible)
                   Assert.Equal("Editar Predio.|01|LA HUERTA|3.5|2.5|True", String.Join("|", editar.Text, editar.TextBoxCodPre.Text, editar.TextBoxNombrePredio.Text, editar.TextBoxArea.Text, editar.TextBoxProspectar.Text, editar.CheckBoxNombre.Checked))
                   ' Position and location are filled from the stored plot on opening, before
                   ' either of their panels is shown.
                   Assert.Equal("-11.4950|-77.2070|188", String.Join("|", editar.TextBoxLatitud.Text, editar.TextBoxLongitud.Text, editar.TextBoxAltitud.Text))
                   Assert.Equal("LIMA|HUARAL|ATAVILLOS ALTO", String.Join("|", editar.TextBoxUdepartamento.Text, editar.TextBoxUprovincia.Text, editar.TextBoxUdistrito.Text))
               End Sub)
    End Sub

    <Fact>
    Public Sub PosicionYUbicacionSeAlternan()
        Probar(Sub()
                   IrAPredios("10001")
                   Pulsar("Button2")
                   Dim editar As Global.Prospeccion.EditarPredio = F.EditarPredio
                   editar.ButtonUbicacion.PerformClick()
                   ' The two buttons switch panels so that only one of PanelUbicacion and
                   ' PanelPosicion is visible at a time.
                   Assert.True(editar.PanelUbicacion.Visible And Not editar.PanelPosicion.Visible)
                   ' The pressed button takes ButtonRef1's colour and the other takes
                   ' ButtonRef2's, so the two reference buttons act as the palette for the active
                   ' and inactive states.
                   Assert.Equal(editar.ButtonRef1.BackColor, editar.ButtonUbicacion.BackColor)
                   Assert.Equal(editar.ButtonRef2.BackColor, editar.ButtonPosicion.BackColor)
                   editar.ButtonPosicion.PerformClick()
                   Assert.True(editar.PanelPosicion.Visible And Not editar.PanelUbicacion.Visible)
                   Assert.Equal(editar.ButtonRef1.BackColor, editar.ButtonPosicion.BackColor)
                   Assert.Equal(editar.ButtonRef2.BackColor, editar.ButtonUbicacion.BackColor)
               End Sub)
    End Sub

    <Fact>
    Public Sub ElegirUnDistritoLlenaLaUbicacionYLosCentrosPoblados()
        Probar(Sub()
                   IrAPredios("10001")
                   Pulsar("Button2")
                   Dim editar As Global.Prospeccion.EditarPredio = F.EditarPredio
                   editar.ButtonUbicacion.PerformClick()
                   ' The lowercase text still finds HUARAL, so the district search ignores case.
                   editar.TextBoxUdistrito.Text = "hua"
                   editar.ButtonDistrito.PerformClick()
                   Dim seleccionar As Global.Prospeccion.SeleccionarDistrito = F.SeleccionarDistrito
                   Assert.True(seleccionar.Visible)
                   ' Each selector row holds the district name, department, province, district and
                   ' its code.
                   Assert.Equal(New String() {"HUARAL|LIMA|HUARAL|HUARAL|150801"}, Filas(seleccionar.DataGrid1))
                   ' The code box stays empty until a row is picked, so opening the selector alone
                   ' changes nothing in the editor.
                   Assert.Equal("", editar.TextBoxcCodigos.Text)
                   ' Setting the current cell is enough to pick the row. The selector hides and
                   ' the editor receives department, province, district and code 150801.
                   seleccionar.DataGrid1.CurrentCell = New DataGridCell(0, 2)
                   Assert.True(editar.Visible)
                   Assert.False(seleccionar.Visible)
                   Assert.Equal("LIMA|HUARAL|HUARAL|150801", String.Join("|", editar.TextBoxUdepartamento.Text, editar.TextBoxUprovincia.Text, editar.TextBoxUdistrito.Text, editar.TextBoxcCodigos.Text))
                   ' Each centro poblado item is a name, two spaces and a code. Only the names
                   ' before the first double space are compared, and no item is selected yet.
                   Assert.Equal(New String() {"AUCALLAMA", "HUARAL"}, editar.ComboBoxCCPP.Items.Cast(Of String).Select(Function(c) c.Substring(0, c.IndexOf("  "))))
                   Assert.Equal(-1, editar.ComboBoxCCPP.SelectedIndex)
               End Sub)
    End Sub

    <Fact>
    Public Sub GuardarUnaEdicionCambiaLaUbicacionSoloSiSeEligioDistrito()
        Probar(Sub()
                   ' One query is reused so that both saves are compared against the same stored
                   ' plot.
                   Const fila As String = "SELECT NOMB_PRED_PRE || '|' || AREA_PRED_PRE || '|' || CODI_DIST_PRE || '|' || CODI_CCPP_PRE || '|' || CODI_COND_PRE || '|' || PDA FROM PREDIOS_PADRON WHERE CODI_PROD_PRO = '10001' AND CODI_PRED_PRE = '01'"
                   IrAPredios("10001")
                   Pulsar("Button2")
                   Dim editar As Global.Prospeccion.EditarPredio = F.EditarPredio
                   editar.TextBoxNombrePredio.Text = "LA HUERTA BAJA"
                   editar.TextBoxArea.Text = "3"
                   ' Without a district chosen, the save keeps district 02 and centro poblado
                   ' 0003. PDA stays 0 for a plot that already existed.
                   editar.MenuItem1.PerformClick()
                   Assert.Equal(New String() {"LA HUERTA BAJA|3.0|02|0003|P|0"}, Leer(fila))
                   ' The grid shows the area as typed, 3, while the stored column reads back as
                   ' 3.0.
                   Assert.Equal("01|LA HUERTA BAJA|3|2.5", Filas(F.Predios.DataGrid1)(0))
                   Pulsar("Button2")
                   editar.ButtonUbicacion.PerformClick()
                   editar.TextBoxUdistrito.Text = "HUARAL"
                   editar.ButtonDistrito.PerformClick()
                   ' Row 0 of the HUARAL search is taken, and centro poblado item 0 is then stored
                   ' as district 01 and code 0012.
                   F.SeleccionarDistrito.DataGrid1.CurrentCell = New DataGridCell(0, 1)
                   editar.ComboBoxCCPP.SelectedIndex = 0
                   editar.MenuItem1.PerformClick()
                   Assert.Equal(New String() {"LA HUERTA BAJA|3.0|01|0012|P|0"}, Leer(fila))
               End Sub)
    End Sub

    <Fact>
    Public Sub GuardarSinNombreDiceQueFaltaYNoGuarda()
        Probar(Sub()
                   IrAPredios("10003")
                   Pulsar("Button1")
                   ' Nuevo leaves the name empty, so an immediate save shows one message listing
                   ' that field, keeps the editor open and inserts nothing. The table still counts
                   ' its three plots.
                   F.EditarPredio.MenuItem1.PerformClick()
                   Assert.Equal(New String() {"* Escriba el Nombre del Predio." & vbNewLine}, Mensajes)
                   Assert.True(F.EditarPredio.Visible)
                   Assert.Equal("3", Leer("SELECT COUNT(*) FROM PREDIOS_PADRON")(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub BorrarRehusaConAnimalesYDelServidorYBorraLosNuevos()
        Probar(Sub()
                   IrAPredios("10003")
                   ' Plot 05 is the only row of 10003, and deleting it is refused because it has
                   ' animals.
                   Pulsar("Button3")
                   Pulsar("Button1")
                   F.EditarPredio.TextBoxNombrePredio.Text = "LOTE DEL VALLE"
                   F.EditarPredio.MenuItem1.PerformClick()
                   IrAPredios("10001")
                   Pulsar("Button1")
                   F.EditarPredio.TextBoxNombrePredio.Text = "LOTE NUEVO"
                   F.EditarPredio.MenuItem1.PerformClick()
                   ' A new plot now exists for 10001, listed third after 01 and 02. The deletion
                   ' that follows targets that third row.
                   F.Predios.MenuItem5.PerformClick()
                   F.Predios.DataGrid1.CurrentRowIndex = 2
                   Pulsar("Button3")
                   ' Confirmation prompts are filtered out. The two refusals remain in order:
                   ' animals first, then a plot already registered on the server.
                   Assert.Equal(New String() {"No se puede eliminar el Predio porque tiene Animales registrados...", "No se puede eliminar el Predio porque esta registrado en el servidor de ELLADEX..."}, Mensajes.Where(Function(m) Not m.Contains("¿DESEA CONTINUAR?")))
                   Assert.Equal(New String() {"01|LA HUERTA|3.5|2.5", "02|EL ALTO|1.2|1"}, Filas(F.Predios.DataGrid1))
                   ' Only the plot just created for 10001 is gone. Plot 91 of 10003 was never
                   ' deleted and remains.
                   Assert.Equal("01,02,05,91", String.Join(",", Leer("SELECT CODI_PRED_PRE FROM PREDIOS_PADRON ORDER BY 1")))
                   ' MenuItem2 returns to Productores and hides Predios.
                   F.Predios.MenuItem2.PerformClick()
                   Assert.True(F.Productores.Visible)
                   Assert.False(F.Predios.Visible)
               End Sub)
    End Sub
End Class
