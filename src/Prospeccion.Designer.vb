<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Prospeccion
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Private mainMenu1 As System.Windows.Forms.MainMenu

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxProductor = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxPredio = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DateTimePickerFecha = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxCultivo = New System.Windows.Forms.TextBox()
        Me.ButtonCultivo = New System.Windows.Forms.Button()
        Me.TextBoxCodCult = New System.Windows.Forms.TextBox()
        Me.TextBoxCodFeno = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ComboBoxFenologia = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBoxOrganoEvaluado = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxPlaga = New System.Windows.Forms.TextBox()
        Me.ButtonPlaga = New System.Windows.Forms.Button()
        Me.TextBoxCodPlaga = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboBoxNOM = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ComboBoxNOA = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBoxInsEstado = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ComboBoxNidColonia = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBoxAreaAfect = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboBoxTperatura = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ComboBoxHumedad = New System.Windows.Forms.ComboBox()
        Me.PanelDistribucion = New System.Windows.Forms.Panel()
        Me.RadioButtonContinuo = New System.Windows.Forms.RadioButton()
        Me.RadioButtonDisperso = New System.Windows.Forms.RadioButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ComboBoxDistrib = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ComboBoxManejo = New System.Windows.Forms.ComboBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBoxTodasParcelas = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBoxCuantasParcelas = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBoxParcelasProspec = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBoxUMprospecto = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBoxAreaProspectada = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBoxResponsable = New System.Windows.Forms.TextBox()
        Me.ButtonResponsable = New System.Windows.Forms.Button()
        Me.TextBoxCodResponsable = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.DateTimePickerFID = New System.Windows.Forms.DateTimePicker()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBoxLongitud = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBoxLatitud = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBoxAltitud = New System.Windows.Forms.TextBox()
        Me.LabelEstadoGPS = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBoxObservacion = New System.Windows.Forms.TextBox()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.PanelDistribucion.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem2)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "Guardar"
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = "Salir"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(240, 268)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.TextBoxProductor)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.TextBoxPredio)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.DateTimePickerFecha)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.TextBoxCultivo)
        Me.TabPage1.Controls.Add(Me.ButtonCultivo)
        Me.TabPage1.Controls.Add(Me.TextBoxCodCult)
        Me.TabPage1.Controls.Add(Me.TextBoxCodFeno)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.ComboBoxFenologia)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.ComboBoxOrganoEvaluado)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.TextBoxPlaga)
        Me.TabPage1.Controls.Add(Me.ButtonPlaga)
        Me.TabPage1.Controls.Add(Me.TextBoxCodPlaga)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "Cultivo"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(2, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 18)
        Me.Label1.Text = "Productor"
        '
        'TextBoxProductor
        '
        Me.TextBoxProductor.ReadOnly = True
        Me.TextBoxProductor.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxProductor.Location = New System.Drawing.Point(64, 4)
        Me.TextBoxProductor.Name = "TextBoxProductor"
        Me.TextBoxProductor.Size = New System.Drawing.Size(164, 19)
        Me.TextBoxProductor.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(2, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 18)
        Me.Label2.Text = "Predio"
        '
        'TextBoxPredio
        '
        Me.TextBoxPredio.ReadOnly = True
        Me.TextBoxPredio.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxPredio.Location = New System.Drawing.Point(64, 24)
        Me.TextBoxPredio.Name = "TextBoxPredio"
        Me.TextBoxPredio.Size = New System.Drawing.Size(164, 19)
        Me.TextBoxPredio.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(2, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 18)
        Me.Label3.Text = "Fecha"
        '
        'DateTimePickerFecha
        '
        Me.DateTimePickerFecha.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePickerFecha.Location = New System.Drawing.Point(64, 44)
        Me.DateTimePickerFecha.Name = "DateTimePickerFecha"
        Me.DateTimePickerFecha.Size = New System.Drawing.Size(110, 20)
        Me.DateTimePickerFecha.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label4.Location = New System.Drawing.Point(2, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 18)
        Me.Label4.Text = "Cultivo"
        '
        'TextBoxCultivo
        '
        Me.TextBoxCultivo.ReadOnly = True
        Me.TextBoxCultivo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxCultivo.Location = New System.Drawing.Point(64, 68)
        Me.TextBoxCultivo.Name = "TextBoxCultivo"
        Me.TextBoxCultivo.Size = New System.Drawing.Size(138, 19)
        Me.TextBoxCultivo.TabIndex = 4
        '
        'ButtonCultivo
        '
        Me.ButtonCultivo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.ButtonCultivo.Location = New System.Drawing.Point(204, 68)
        Me.ButtonCultivo.Name = "ButtonCultivo"
        Me.ButtonCultivo.Size = New System.Drawing.Size(24, 19)
        Me.ButtonCultivo.TabIndex = 5
        Me.ButtonCultivo.Text = "..."
        '
        'TextBoxCodCult
        '
        Me.TextBoxCodCult.ReadOnly = True
        Me.TextBoxCodCult.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxCodCult.Location = New System.Drawing.Point(64, 88)
        Me.TextBoxCodCult.Name = "TextBoxCodCult"
        Me.TextBoxCodCult.Size = New System.Drawing.Size(60, 19)
        Me.TextBoxCodCult.TabIndex = 6
        '
        'TextBoxCodFeno
        '
        Me.TextBoxCodFeno.ReadOnly = True
        Me.TextBoxCodFeno.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxCodFeno.Location = New System.Drawing.Point(128, 88)
        Me.TextBoxCodFeno.Name = "TextBoxCodFeno"
        Me.TextBoxCodFeno.Size = New System.Drawing.Size(60, 19)
        Me.TextBoxCodFeno.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label5.Location = New System.Drawing.Point(2, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 18)
        Me.Label5.Text = "Fenología"
        '
        'ComboBoxFenologia
        '
        Me.ComboBoxFenologia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFenologia.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.ComboBoxFenologia.Location = New System.Drawing.Point(64, 110)
        Me.ComboBoxFenologia.Name = "ComboBoxFenologia"
        Me.ComboBoxFenologia.Size = New System.Drawing.Size(164, 20)
        Me.ComboBoxFenologia.TabIndex = 8
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label6.Location = New System.Drawing.Point(2, 134)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 18)
        Me.Label6.Text = "Órgano"
        '
        'ComboBoxOrganoEvaluado
        '
        Me.ComboBoxOrganoEvaluado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxOrganoEvaluado.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.ComboBoxOrganoEvaluado.Location = New System.Drawing.Point(64, 132)
        Me.ComboBoxOrganoEvaluado.Name = "ComboBoxOrganoEvaluado"
        Me.ComboBoxOrganoEvaluado.Size = New System.Drawing.Size(164, 20)
        Me.ComboBoxOrganoEvaluado.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label7.Location = New System.Drawing.Point(2, 158)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 18)
        Me.Label7.Text = "Plaga"
        '
        'TextBoxPlaga
        '
        Me.TextBoxPlaga.ReadOnly = True
        Me.TextBoxPlaga.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxPlaga.Location = New System.Drawing.Point(64, 156)
        Me.TextBoxPlaga.Name = "TextBoxPlaga"
        Me.TextBoxPlaga.Size = New System.Drawing.Size(138, 19)
        Me.TextBoxPlaga.TabIndex = 10
        '
        'ButtonPlaga
        '
        Me.ButtonPlaga.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.ButtonPlaga.Location = New System.Drawing.Point(204, 156)
        Me.ButtonPlaga.Name = "ButtonPlaga"
        Me.ButtonPlaga.Size = New System.Drawing.Size(24, 19)
        Me.ButtonPlaga.TabIndex = 11
        Me.ButtonPlaga.Text = "..."
        '
        'TextBoxCodPlaga
        '
        Me.TextBoxCodPlaga.ReadOnly = True
        Me.TextBoxCodPlaga.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxCodPlaga.Location = New System.Drawing.Point(64, 176)
        Me.TextBoxCodPlaga.Name = "TextBoxCodPlaga"
        Me.TextBoxCodPlaga.Size = New System.Drawing.Size(60, 19)
        Me.TextBoxCodPlaga.TabIndex = 12
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.ComboBoxNOM)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.ComboBoxNOA)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.TextBoxInsEstado)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.ComboBoxNidColonia)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.TextBoxAreaAfect)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.ComboBoxTperatura)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.ComboBoxHumedad)
        Me.TabPage2.Controls.Add(Me.PanelDistribucion)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.ComboBoxDistrib)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.ComboBoxManejo)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "Evaluación"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label8.Location = New System.Drawing.Point(2, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 18)
        Me.Label8.Text = "NOM"
        '
        'ComboBoxNOM
        '
        Me.ComboBoxNOM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxNOM.Items.Add("AUSENTE")
        Me.ComboBoxNOM.Items.Add("BAJO")
        Me.ComboBoxNOM.Items.Add("MEDIO")
        Me.ComboBoxNOM.Items.Add("ALTO")
        Me.ComboBoxNOM.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.ComboBoxNOM.Location = New System.Drawing.Point(86, 4)
        Me.ComboBoxNOM.Name = "ComboBoxNOM"
        Me.ComboBoxNOM.Size = New System.Drawing.Size(142, 20)
        Me.ComboBoxNOM.TabIndex = 13
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label9.Location = New System.Drawing.Point(2, 28)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 18)
        Me.Label9.Text = "NOA"
        '
        'ComboBoxNOA
        '
        Me.ComboBoxNOA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxNOA.Items.Add("AUSENTE")
        Me.ComboBoxNOA.Items.Add("BAJO")
        Me.ComboBoxNOA.Items.Add("MEDIO")
        Me.ComboBoxNOA.Items.Add("ALTO")
        Me.ComboBoxNOA.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.ComboBoxNOA.Location = New System.Drawing.Point(86, 26)
        Me.ComboBoxNOA.Name = "ComboBoxNOA"
        Me.ComboBoxNOA.Size = New System.Drawing.Size(142, 20)
        Me.ComboBoxNOA.TabIndex = 14
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label10.Location = New System.Drawing.Point(2, 50)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 18)
        Me.Label10.Text = "Estado insecto"
        '
        'TextBoxInsEstado
        '
        Me.TextBoxInsEstado.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxInsEstado.Location = New System.Drawing.Point(86, 48)
        Me.TextBoxInsEstado.Name = "TextBoxInsEstado"
        Me.TextBoxInsEstado.Size = New System.Drawing.Size(142, 19)
        Me.TextBoxInsEstado.TabIndex = 15
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label11.Location = New System.Drawing.Point(2, 70)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 18)
        Me.Label11.Text = "Nido/Colonia"
        '
        'ComboBoxNidColonia
        '
        Me.ComboBoxNidColonia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxNidColonia.Items.Add("SI")
        Me.ComboBoxNidColonia.Items.Add("NO")
        Me.ComboBoxNidColonia.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.ComboBoxNidColonia.Location = New System.Drawing.Point(86, 68)
        Me.ComboBoxNidColonia.Name = "ComboBoxNidColonia"
        Me.ComboBoxNidColonia.Size = New System.Drawing.Size(142, 20)
        Me.ComboBoxNidColonia.TabIndex = 16
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label12.Location = New System.Drawing.Point(2, 92)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 18)
        Me.Label12.Text = "Área afectada"
        '
        'TextBoxAreaAfect
        '
        Me.TextBoxAreaAfect.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxAreaAfect.Location = New System.Drawing.Point(86, 90)
        Me.TextBoxAreaAfect.Name = "TextBoxAreaAfect"
        Me.TextBoxAreaAfect.Size = New System.Drawing.Size(142, 19)
        Me.TextBoxAreaAfect.TabIndex = 17
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label13.Location = New System.Drawing.Point(2, 112)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 18)
        Me.Label13.Text = "Temperatura"
        '
        'ComboBoxTperatura
        '
        Me.ComboBoxTperatura.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTperatura.Items.Add("BAJA")
        Me.ComboBoxTperatura.Items.Add("MEDIA")
        Me.ComboBoxTperatura.Items.Add("ALTA")
        Me.ComboBoxTperatura.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.ComboBoxTperatura.Location = New System.Drawing.Point(86, 110)
        Me.ComboBoxTperatura.Name = "ComboBoxTperatura"
        Me.ComboBoxTperatura.Size = New System.Drawing.Size(142, 20)
        Me.ComboBoxTperatura.TabIndex = 18
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label14.Location = New System.Drawing.Point(2, 134)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 18)
        Me.Label14.Text = "Humedad"
        '
        'ComboBoxHumedad
        '
        Me.ComboBoxHumedad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxHumedad.Items.Add("BAJA")
        Me.ComboBoxHumedad.Items.Add("MEDIA")
        Me.ComboBoxHumedad.Items.Add("ALTA")
        Me.ComboBoxHumedad.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.ComboBoxHumedad.Location = New System.Drawing.Point(86, 132)
        Me.ComboBoxHumedad.Name = "ComboBoxHumedad"
        Me.ComboBoxHumedad.Size = New System.Drawing.Size(142, 20)
        Me.ComboBoxHumedad.TabIndex = 19
        '
        'PanelDistribucion
        '
        Me.PanelDistribucion.Controls.Add(Me.RadioButtonContinuo)
        Me.PanelDistribucion.Controls.Add(Me.RadioButtonDisperso)
        Me.PanelDistribucion.Location = New System.Drawing.Point(86, 154)
        Me.PanelDistribucion.Name = "PanelDistribucion"
        Me.PanelDistribucion.Size = New System.Drawing.Size(142, 22)
        '
        'RadioButtonContinuo
        '
        Me.RadioButtonContinuo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.RadioButtonContinuo.Location = New System.Drawing.Point(0, 0)
        Me.RadioButtonContinuo.Name = "RadioButtonContinuo"
        Me.RadioButtonContinuo.Size = New System.Drawing.Size(70, 20)
        Me.RadioButtonContinuo.TabIndex = 20
        Me.RadioButtonContinuo.Text = "Continuo"
        '
        'RadioButtonDisperso
        '
        Me.RadioButtonDisperso.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.RadioButtonDisperso.Location = New System.Drawing.Point(72, 0)
        Me.RadioButtonDisperso.Name = "RadioButtonDisperso"
        Me.RadioButtonDisperso.Size = New System.Drawing.Size(70, 20)
        Me.RadioButtonDisperso.TabIndex = 21
        Me.RadioButtonDisperso.Text = "Disperso"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label15.Location = New System.Drawing.Point(2, 180)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 18)
        Me.Label15.Text = "Distribución"
        '
        'ComboBoxDistrib
        '
        Me.ComboBoxDistrib.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDistrib.Items.Add("GENERALIZADA                            01")
        Me.ComboBoxDistrib.Items.Add("LOCALIZADA                              02")
        Me.ComboBoxDistrib.Items.Add("FOCALIZADA                              03")
        Me.ComboBoxDistrib.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.ComboBoxDistrib.Location = New System.Drawing.Point(86, 178)
        Me.ComboBoxDistrib.Name = "ComboBoxDistrib"
        Me.ComboBoxDistrib.Size = New System.Drawing.Size(142, 20)
        Me.ComboBoxDistrib.TabIndex = 22
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label16.Location = New System.Drawing.Point(2, 202)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(80, 18)
        Me.Label16.Text = "Manejo"
        '
        'ComboBoxManejo
        '
        Me.ComboBoxManejo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxManejo.Items.Add("SIN MANEJO                              01")
        Me.ComboBoxManejo.Items.Add("CONTROL QUIMICO                         02")
        Me.ComboBoxManejo.Items.Add("CONTROL CULTURAL                        03")
        Me.ComboBoxManejo.Items.Add("CONTROL BIOLOGICO                       04")
        Me.ComboBoxManejo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.ComboBoxManejo.Location = New System.Drawing.Point(86, 200)
        Me.ComboBoxManejo.Name = "ComboBoxManejo"
        Me.ComboBoxManejo.Size = New System.Drawing.Size(142, 20)
        Me.ComboBoxManejo.TabIndex = 23
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label17)
        Me.TabPage3.Controls.Add(Me.TextBoxTodasParcelas)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.TextBoxCuantasParcelas)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.TextBoxParcelasProspec)
        Me.TabPage3.Controls.Add(Me.Label20)
        Me.TabPage3.Controls.Add(Me.TextBoxUMprospecto)
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Controls.Add(Me.TextBoxAreaProspectada)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "Parcelas"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label17.Location = New System.Drawing.Point(2, 6)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(140, 18)
        Me.Label17.Text = "Extensión parcelas (ha)"
        '
        'TextBoxTodasParcelas
        '
        Me.TextBoxTodasParcelas.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxTodasParcelas.Location = New System.Drawing.Point(150, 4)
        Me.TextBoxTodasParcelas.Name = "TextBoxTodasParcelas"
        Me.TextBoxTodasParcelas.Size = New System.Drawing.Size(78, 19)
        Me.TextBoxTodasParcelas.TabIndex = 24
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label18.Location = New System.Drawing.Point(2, 28)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(140, 18)
        Me.Label18.Text = "Número de parcelas"
        '
        'TextBoxCuantasParcelas
        '
        Me.TextBoxCuantasParcelas.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxCuantasParcelas.Location = New System.Drawing.Point(150, 26)
        Me.TextBoxCuantasParcelas.Name = "TextBoxCuantasParcelas"
        Me.TextBoxCuantasParcelas.Size = New System.Drawing.Size(78, 19)
        Me.TextBoxCuantasParcelas.TabIndex = 25
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label19.Location = New System.Drawing.Point(2, 50)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(140, 18)
        Me.Label19.Text = "Parcelas prospectadas"
        '
        'TextBoxParcelasProspec
        '
        Me.TextBoxParcelasProspec.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxParcelasProspec.Location = New System.Drawing.Point(150, 48)
        Me.TextBoxParcelasProspec.Name = "TextBoxParcelasProspec"
        Me.TextBoxParcelasProspec.Size = New System.Drawing.Size(78, 19)
        Me.TextBoxParcelasProspec.TabIndex = 26
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label20.Location = New System.Drawing.Point(2, 72)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(140, 18)
        Me.Label20.Text = "Muestras prospecto (ha)"
        '
        'TextBoxUMprospecto
        '
        Me.TextBoxUMprospecto.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxUMprospecto.Location = New System.Drawing.Point(150, 70)
        Me.TextBoxUMprospecto.Name = "TextBoxUMprospecto"
        Me.TextBoxUMprospecto.Size = New System.Drawing.Size(78, 19)
        Me.TextBoxUMprospecto.TabIndex = 27
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label21.Location = New System.Drawing.Point(2, 94)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(140, 18)
        Me.Label21.Text = "Área prospectada"
        '
        'TextBoxAreaProspectada
        '
        Me.TextBoxAreaProspectada.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxAreaProspectada.Location = New System.Drawing.Point(150, 92)
        Me.TextBoxAreaProspectada.Name = "TextBoxAreaProspectada"
        Me.TextBoxAreaProspectada.Size = New System.Drawing.Size(78, 19)
        Me.TextBoxAreaProspectada.TabIndex = 28
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label22)
        Me.TabPage4.Controls.Add(Me.TextBoxResponsable)
        Me.TabPage4.Controls.Add(Me.ButtonResponsable)
        Me.TabPage4.Controls.Add(Me.TextBoxCodResponsable)
        Me.TabPage4.Controls.Add(Me.Label23)
        Me.TabPage4.Controls.Add(Me.DateTimePickerFID)
        Me.TabPage4.Controls.Add(Me.Label24)
        Me.TabPage4.Controls.Add(Me.TextBoxLongitud)
        Me.TabPage4.Controls.Add(Me.Label25)
        Me.TabPage4.Controls.Add(Me.TextBoxLatitud)
        Me.TabPage4.Controls.Add(Me.Label26)
        Me.TabPage4.Controls.Add(Me.TextBoxAltitud)
        Me.TabPage4.Controls.Add(Me.LabelEstadoGPS)
        Me.TabPage4.Controls.Add(Me.Label27)
        Me.TabPage4.Controls.Add(Me.TextBoxObservacion)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Text = "Responsable"
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label22.Location = New System.Drawing.Point(2, 6)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(70, 18)
        Me.Label22.Text = "Responsable"
        '
        'TextBoxResponsable
        '
        Me.TextBoxResponsable.ReadOnly = True
        Me.TextBoxResponsable.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxResponsable.Location = New System.Drawing.Point(74, 4)
        Me.TextBoxResponsable.Name = "TextBoxResponsable"
        Me.TextBoxResponsable.Size = New System.Drawing.Size(128, 19)
        Me.TextBoxResponsable.TabIndex = 29
        '
        'ButtonResponsable
        '
        Me.ButtonResponsable.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.ButtonResponsable.Location = New System.Drawing.Point(204, 4)
        Me.ButtonResponsable.Name = "ButtonResponsable"
        Me.ButtonResponsable.Size = New System.Drawing.Size(24, 19)
        Me.ButtonResponsable.TabIndex = 30
        Me.ButtonResponsable.Text = "..."
        '
        'TextBoxCodResponsable
        '
        Me.TextBoxCodResponsable.ReadOnly = True
        Me.TextBoxCodResponsable.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxCodResponsable.Location = New System.Drawing.Point(74, 24)
        Me.TextBoxCodResponsable.Name = "TextBoxCodResponsable"
        Me.TextBoxCodResponsable.Size = New System.Drawing.Size(60, 19)
        Me.TextBoxCodResponsable.TabIndex = 31
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label23.Location = New System.Drawing.Point(2, 48)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(70, 18)
        Me.Label23.Text = "Fecha FID"
        '
        'DateTimePickerFID
        '
        Me.DateTimePickerFID.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePickerFID.Location = New System.Drawing.Point(74, 46)
        Me.DateTimePickerFID.Name = "DateTimePickerFID"
        Me.DateTimePickerFID.Size = New System.Drawing.Size(110, 20)
        Me.DateTimePickerFID.TabIndex = 32
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label24.Location = New System.Drawing.Point(2, 72)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(70, 18)
        Me.Label24.Text = "Longitud"
        '
        'TextBoxLongitud
        '
        Me.TextBoxLongitud.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxLongitud.Location = New System.Drawing.Point(74, 70)
        Me.TextBoxLongitud.Name = "TextBoxLongitud"
        Me.TextBoxLongitud.Size = New System.Drawing.Size(100, 19)
        Me.TextBoxLongitud.TabIndex = 33
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label25.Location = New System.Drawing.Point(2, 92)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(70, 18)
        Me.Label25.Text = "Latitud"
        '
        'TextBoxLatitud
        '
        Me.TextBoxLatitud.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxLatitud.Location = New System.Drawing.Point(74, 90)
        Me.TextBoxLatitud.Name = "TextBoxLatitud"
        Me.TextBoxLatitud.Size = New System.Drawing.Size(100, 19)
        Me.TextBoxLatitud.TabIndex = 34
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label26.Location = New System.Drawing.Point(2, 112)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(70, 18)
        Me.Label26.Text = "Altitud"
        '
        'TextBoxAltitud
        '
        Me.TextBoxAltitud.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxAltitud.Location = New System.Drawing.Point(74, 110)
        Me.TextBoxAltitud.Name = "TextBoxAltitud"
        Me.TextBoxAltitud.Size = New System.Drawing.Size(100, 19)
        Me.TextBoxAltitud.TabIndex = 35
        '
        'LabelEstadoGPS
        '
        Me.LabelEstadoGPS.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEstadoGPS.Location = New System.Drawing.Point(178, 92)
        Me.LabelEstadoGPS.Name = "LabelEstadoGPS"
        Me.LabelEstadoGPS.Size = New System.Drawing.Size(50, 18)
        Me.LabelEstadoGPS.Text = "GPS"
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label27.Location = New System.Drawing.Point(2, 134)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(70, 18)
        Me.Label27.Text = "Observación"
        '
        'TextBoxObservacion
        '
        Me.TextBoxObservacion.Multiline = True
        Me.TextBoxObservacion.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxObservacion.Location = New System.Drawing.Point(2, 152)
        Me.TextBoxObservacion.Name = "TextBoxObservacion"
        Me.TextBoxObservacion.Size = New System.Drawing.Size(226, 60)
        Me.TextBoxObservacion.TabIndex = 36
        '
        'Prospeccion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.TabControl1)
        Me.Menu = Me.mainMenu1
        Me.Name = "Prospeccion"
        Me.Text = "Registro Prospeccion"
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.PanelDistribucion.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxProductor As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPredio As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCultivo As System.Windows.Forms.TextBox
    Friend WithEvents ButtonCultivo As System.Windows.Forms.Button
    Friend WithEvents TextBoxCodCult As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCodFeno As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxFenologia As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxOrganoEvaluado As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPlaga As System.Windows.Forms.TextBox
    Friend WithEvents ButtonPlaga As System.Windows.Forms.Button
    Friend WithEvents TextBoxCodPlaga As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxNOM As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxNOA As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBoxInsEstado As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxNidColonia As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBoxAreaAfect As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxTperatura As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxHumedad As System.Windows.Forms.ComboBox
    Friend WithEvents PanelDistribucion As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonContinuo As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonDisperso As System.Windows.Forms.RadioButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDistrib As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxManejo As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBoxTodasParcelas As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCuantasParcelas As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBoxParcelasProspec As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBoxUMprospecto As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBoxAreaProspectada As System.Windows.Forms.TextBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextBoxResponsable As System.Windows.Forms.TextBox
    Friend WithEvents ButtonResponsable As System.Windows.Forms.Button
    Friend WithEvents TextBoxCodResponsable As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerFID As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TextBoxLongitud As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TextBoxLatitud As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TextBoxAltitud As System.Windows.Forms.TextBox
    Friend WithEvents LabelEstadoGPS As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TextBoxObservacion As System.Windows.Forms.TextBox
End Class
