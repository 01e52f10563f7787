''' <summary>
''' Drives Login through Probar on fresh forms and a fresh database, clicking its menu items as a
''' user would. Afterwards the tests check which forms are visible or disposed, and read the
''' answered message texts from Mensajes. Together they cover the sede list, the combined message
''' for empty fields, the route to each module, and the ways out through Salir and by closing
''' Transacciones.
''' </summary>
Public Class LoginTests

    <Fact>
    Public Sub LaSedeListaSedesInei()
        Probar(Sub()
                   F.Login.Show()
                   ' The sedes come from the database that Reiniciar builds from the script, and
                   ' the first one is selected.
                   Assert.Equal(New String() {"101-LIMA", "102-ICA", "103-AREQUIPA"}, F.Login.ComboBoxSede.Items.Cast(Of String).ToArray())
                   Assert.Equal("101-LIMA", F.Login.ComboBoxSede.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub IngresarConCamposVaciosDaUnMensajeYSeQueda()
        Probar(Sub()
                   F.Login.Show()
                   ' With the module and password both empty, both complaints appear in one box,
                   ' module first.
                   F.Login.ComboBoxModulo.SelectedIndex = -1
                   F.Login.TextBoxContraseña.Text = ""
                   F.Login.MenuItem1.PerformClick()
                   Assert.Equal(New String() {"* Seleccione un Módulo." & vbNewLine & "* Escriba una Contraseña." & vbNewLine}, Mensajes)
                   Assert.True(F.Login.Visible)
                   Assert.False(F.Productores.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub IngresarAProspeccionAbreProductores()
        Probar(Sub()
                   F.Login.Show()
                   ' With the default module, entering opens Productores, and Predios'
                   ' ButtonModulo shows "Prospección".
                   F.Login.MenuItem1.PerformClick()
                   Assert.True(F.Productores.Visible)
                   Assert.False(F.Login.Visible)
                   Assert.Equal("Prospección", F.Predios.ButtonModulo.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub IngresarATransaccionesLaAbreComoLoginLaDeja()
        Probar(Sub()
                   F.Login.Show()
                   ' Index 1 of the module list opens Transacciones.
                   F.Login.ComboBoxModulo.SelectedIndex = 1
                   F.Login.MenuItem1.PerformClick()
                   Dim t As Global.Prospeccion.Transacciones = F.Transacciones
                   Assert.True(t.Visible)
                   Assert.False(F.Login.Visible)
                   Assert.False(t.Button2.Enabled Or t.Button4.Enabled Or t.Button5.Enabled Or t.TextBoxR.Enabled Or t.ComboBox1.Enabled)
                   Assert.Equal(0, t.ComboBox1.SelectedIndex)
                   Assert.True(t.PictureBox1.Visible And t.Label1.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub TransaccionesSalirVuelveALoginYCerrarlaTerminaElPrograma()
        Probar(Sub()
                   Dim login As Global.Prospeccion.Login = F.Login
                   login.Show()
                   login.ComboBoxModulo.SelectedIndex = 1
                   login.MenuItem1.PerformClick()
                   F.Transacciones.MenuItem1.PerformClick()
                   Assert.True(login.Visible)
                   Assert.False(F.Transacciones.Visible)
                   ' Entering again reopens Transacciones. Closing it runs its Closed handler,
                   ' which closes Login.
                   login.MenuItem1.PerformClick()
                   F.Transacciones.Close()
                   Assert.True(login.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub SalirCierraLogin()
        Probar(Sub()
                   Dim login As Global.Prospeccion.Login = F.Login
                   login.Show()
                   ' MenuItem2 is Login's exit.
                   login.MenuItem2.PerformClick()
                   Assert.True(login.IsDisposed)
               End Sub)
    End Sub
End Class
