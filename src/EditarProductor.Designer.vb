<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditarProductor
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
        Me.TextBoxCodigo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxFecha = New System.Windows.Forms.TextBox()
        Me.PanelTipo = New System.Windows.Forms.Panel()
        Me.RadioButtonPn = New System.Windows.Forms.RadioButton()
        Me.RadioButtonPj = New System.Windows.Forms.RadioButton()
        Me.RadioButtonRs = New System.Windows.Forms.RadioButton()
        Me.PanelPn = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxApaterno = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxAmaterno = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxNombres = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxDni = New System.Windows.Forms.TextBox()
        Me.PanelPj = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBoxRsocial = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBoxRuc = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBoxAprl = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBoxAmrl = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBoxNnrl = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxDomicilio = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxTelefono = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBoxCorreo = New System.Windows.Forms.TextBox()
        Me.LabelDep = New System.Windows.Forms.Label()
        Me.ComboBoxDepartamento = New System.Windows.Forms.ComboBox()
        Me.LabelPro = New System.Windows.Forms.Label()
        Me.ComboBoxProvincia = New System.Windows.Forms.ComboBox()
        Me.LabelDis = New System.Windows.Forms.Label()
        Me.ComboBoxDistrito = New System.Windows.Forms.ComboBox()
        Me.eDep = New System.Windows.Forms.Label()
        Me.ePro = New System.Windows.Forms.Label()
        Me.eDis = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.PanelTipo.SuspendLayout()
        Me.PanelPn.SuspendLayout()
        Me.PanelPj.SuspendLayout()
        Me.TabPage2.SuspendLayout()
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
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(240, 268)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.TextBoxCodigo)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.TextBoxFecha)
        Me.TabPage1.Controls.Add(Me.PanelTipo)
        Me.TabPage1.Controls.Add(Me.RadioButtonRs)
        Me.TabPage1.Controls.Add(Me.PanelPn)
        Me.TabPage1.Controls.Add(Me.PanelPj)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "Productor"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(4, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 18)
        Me.Label1.Text = "Código"
        '
        'TextBoxCodigo
        '
        Me.TextBoxCodigo.ReadOnly = True
        Me.TextBoxCodigo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxCodigo.Location = New System.Drawing.Point(50, 4)
        Me.TextBoxCodigo.Name = "TextBoxCodigo"
        Me.TextBoxCodigo.Size = New System.Drawing.Size(60, 19)
        Me.TextBoxCodigo.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(116, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 18)
        Me.Label2.Text = "Fecha"
        '
        'TextBoxFecha
        '
        Me.TextBoxFecha.ReadOnly = True
        Me.TextBoxFecha.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxFecha.Location = New System.Drawing.Point(156, 4)
        Me.TextBoxFecha.Name = "TextBoxFecha"
        Me.TextBoxFecha.Size = New System.Drawing.Size(72, 19)
        Me.TextBoxFecha.TabIndex = 2
        '
        'PanelTipo
        '
        Me.PanelTipo.Controls.Add(Me.RadioButtonPn)
        Me.PanelTipo.Controls.Add(Me.RadioButtonPj)
        Me.PanelTipo.Location = New System.Drawing.Point(0, 26)
        Me.PanelTipo.Name = "PanelTipo"
        Me.PanelTipo.Size = New System.Drawing.Size(232, 22)
        '
        'RadioButtonPn
        '
        Me.RadioButtonPn.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.RadioButtonPn.Location = New System.Drawing.Point(4, 0)
        Me.RadioButtonPn.Name = "RadioButtonPn"
        Me.RadioButtonPn.Size = New System.Drawing.Size(100, 20)
        Me.RadioButtonPn.TabIndex = 3
        Me.RadioButtonPn.Text = "Natural"
        '
        'RadioButtonPj
        '
        Me.RadioButtonPj.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.RadioButtonPj.Location = New System.Drawing.Point(114, 0)
        Me.RadioButtonPj.Name = "RadioButtonPj"
        Me.RadioButtonPj.Size = New System.Drawing.Size(110, 20)
        Me.RadioButtonPj.TabIndex = 4
        Me.RadioButtonPj.Text = "Jurídica"
        '
        'RadioButtonRs
        '
        Me.RadioButtonRs.Visible = False
        Me.RadioButtonRs.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.RadioButtonRs.Location = New System.Drawing.Point(4, 50)
        Me.RadioButtonRs.Name = "RadioButtonRs"
        Me.RadioButtonRs.Size = New System.Drawing.Size(20, 20)
        Me.RadioButtonRs.TabIndex = 5
        '
        'PanelPn
        '
        Me.PanelPn.Controls.Add(Me.Label5)
        Me.PanelPn.Controls.Add(Me.TextBoxApaterno)
        Me.PanelPn.Controls.Add(Me.Label6)
        Me.PanelPn.Controls.Add(Me.TextBoxAmaterno)
        Me.PanelPn.Controls.Add(Me.Label7)
        Me.PanelPn.Controls.Add(Me.TextBoxNombres)
        Me.PanelPn.Controls.Add(Me.Label8)
        Me.PanelPn.Controls.Add(Me.TextBoxDni)
        Me.PanelPn.Location = New System.Drawing.Point(0, 52)
        Me.PanelPn.Name = "PanelPn"
        Me.PanelPn.Size = New System.Drawing.Size(232, 84)
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label5.Location = New System.Drawing.Point(4, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 18)
        Me.Label5.Text = "Ap. Paterno"
        '
        'TextBoxApaterno
        '
        Me.TextBoxApaterno.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxApaterno.Location = New System.Drawing.Point(78, 0)
        Me.TextBoxApaterno.Name = "TextBoxApaterno"
        Me.TextBoxApaterno.Size = New System.Drawing.Size(150, 19)
        Me.TextBoxApaterno.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label6.Location = New System.Drawing.Point(4, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 18)
        Me.Label6.Text = "Ap. Materno"
        '
        'TextBoxAmaterno
        '
        Me.TextBoxAmaterno.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxAmaterno.Location = New System.Drawing.Point(78, 20)
        Me.TextBoxAmaterno.Name = "TextBoxAmaterno"
        Me.TextBoxAmaterno.Size = New System.Drawing.Size(150, 19)
        Me.TextBoxAmaterno.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label7.Location = New System.Drawing.Point(4, 42)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 18)
        Me.Label7.Text = "Nombres"
        '
        'TextBoxNombres
        '
        Me.TextBoxNombres.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxNombres.Location = New System.Drawing.Point(78, 40)
        Me.TextBoxNombres.Name = "TextBoxNombres"
        Me.TextBoxNombres.Size = New System.Drawing.Size(150, 19)
        Me.TextBoxNombres.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label8.Location = New System.Drawing.Point(4, 62)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 18)
        Me.Label8.Text = "DNI"
        '
        'TextBoxDni
        '
        Me.TextBoxDni.MaxLength = 8
        Me.TextBoxDni.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxDni.Location = New System.Drawing.Point(78, 60)
        Me.TextBoxDni.Name = "TextBoxDni"
        Me.TextBoxDni.Size = New System.Drawing.Size(90, 19)
        Me.TextBoxDni.TabIndex = 9
        '
        'PanelPj
        '
        Me.PanelPj.Visible = False
        Me.PanelPj.Controls.Add(Me.Label9)
        Me.PanelPj.Controls.Add(Me.TextBoxRsocial)
        Me.PanelPj.Controls.Add(Me.Label10)
        Me.PanelPj.Controls.Add(Me.TextBoxRuc)
        Me.PanelPj.Controls.Add(Me.Label11)
        Me.PanelPj.Controls.Add(Me.Label12)
        Me.PanelPj.Controls.Add(Me.TextBoxAprl)
        Me.PanelPj.Controls.Add(Me.Label13)
        Me.PanelPj.Controls.Add(Me.TextBoxAmrl)
        Me.PanelPj.Controls.Add(Me.Label14)
        Me.PanelPj.Controls.Add(Me.TextBoxNnrl)
        Me.PanelPj.Location = New System.Drawing.Point(0, 52)
        Me.PanelPj.Name = "PanelPj"
        Me.PanelPj.Size = New System.Drawing.Size(232, 126)
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label9.Location = New System.Drawing.Point(4, 2)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 18)
        Me.Label9.Text = "Razón Social"
        '
        'TextBoxRsocial
        '
        Me.TextBoxRsocial.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxRsocial.Location = New System.Drawing.Point(78, 0)
        Me.TextBoxRsocial.Name = "TextBoxRsocial"
        Me.TextBoxRsocial.Size = New System.Drawing.Size(150, 19)
        Me.TextBoxRsocial.TabIndex = 10
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label10.Location = New System.Drawing.Point(4, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 18)
        Me.Label10.Text = "RUC"
        '
        'TextBoxRuc
        '
        Me.TextBoxRuc.MaxLength = 11
        Me.TextBoxRuc.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxRuc.Location = New System.Drawing.Point(78, 20)
        Me.TextBoxRuc.Name = "TextBoxRuc"
        Me.TextBoxRuc.Size = New System.Drawing.Size(110, 19)
        Me.TextBoxRuc.TabIndex = 11
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.Location = New System.Drawing.Point(4, 44)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(224, 18)
        Me.Label11.Text = "Representante legal"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label12.Location = New System.Drawing.Point(4, 64)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(70, 18)
        Me.Label12.Text = "Ap. Paterno"
        '
        'TextBoxAprl
        '
        Me.TextBoxAprl.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxAprl.Location = New System.Drawing.Point(78, 62)
        Me.TextBoxAprl.Name = "TextBoxAprl"
        Me.TextBoxAprl.Size = New System.Drawing.Size(150, 19)
        Me.TextBoxAprl.TabIndex = 12
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label13.Location = New System.Drawing.Point(4, 84)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(70, 18)
        Me.Label13.Text = "Ap. Materno"
        '
        'TextBoxAmrl
        '
        Me.TextBoxAmrl.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxAmrl.Location = New System.Drawing.Point(78, 82)
        Me.TextBoxAmrl.Name = "TextBoxAmrl"
        Me.TextBoxAmrl.Size = New System.Drawing.Size(150, 19)
        Me.TextBoxAmrl.TabIndex = 13
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label14.Location = New System.Drawing.Point(4, 104)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(70, 18)
        Me.Label14.Text = "Nombres"
        '
        'TextBoxNnrl
        '
        Me.TextBoxNnrl.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxNnrl.Location = New System.Drawing.Point(78, 102)
        Me.TextBoxNnrl.Name = "TextBoxNnrl"
        Me.TextBoxNnrl.Size = New System.Drawing.Size(150, 19)
        Me.TextBoxNnrl.TabIndex = 14
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.TextBoxDomicilio)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.TextBoxTelefono)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.TextBoxCorreo)
        Me.TabPage2.Controls.Add(Me.LabelDep)
        Me.TabPage2.Controls.Add(Me.ComboBoxDepartamento)
        Me.TabPage2.Controls.Add(Me.LabelPro)
        Me.TabPage2.Controls.Add(Me.ComboBoxProvincia)
        Me.TabPage2.Controls.Add(Me.LabelDis)
        Me.TabPage2.Controls.Add(Me.ComboBoxDistrito)
        Me.TabPage2.Controls.Add(Me.eDep)
        Me.TabPage2.Controls.Add(Me.ePro)
        Me.TabPage2.Controls.Add(Me.eDis)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "Ubicación"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(4, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 18)
        Me.Label3.Text = "Domicilio"
        '
        'TextBoxDomicilio
        '
        Me.TextBoxDomicilio.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxDomicilio.Location = New System.Drawing.Point(78, 4)
        Me.TextBoxDomicilio.Name = "TextBoxDomicilio"
        Me.TextBoxDomicilio.Size = New System.Drawing.Size(150, 19)
        Me.TextBoxDomicilio.TabIndex = 15
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label4.Location = New System.Drawing.Point(4, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 18)
        Me.Label4.Text = "Teléfono"
        '
        'TextBoxTelefono
        '
        Me.TextBoxTelefono.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxTelefono.Location = New System.Drawing.Point(78, 24)
        Me.TextBoxTelefono.Name = "TextBoxTelefono"
        Me.TextBoxTelefono.Size = New System.Drawing.Size(150, 19)
        Me.TextBoxTelefono.TabIndex = 16
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label15.Location = New System.Drawing.Point(4, 46)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(70, 18)
        Me.Label15.Text = "Correo"
        '
        'TextBoxCorreo
        '
        Me.TextBoxCorreo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxCorreo.Location = New System.Drawing.Point(78, 44)
        Me.TextBoxCorreo.Name = "TextBoxCorreo"
        Me.TextBoxCorreo.Size = New System.Drawing.Size(150, 19)
        Me.TextBoxCorreo.TabIndex = 17
        '
        'LabelDep
        '
        Me.LabelDep.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LabelDep.Location = New System.Drawing.Point(4, 68)
        Me.LabelDep.Name = "LabelDep"
        Me.LabelDep.Size = New System.Drawing.Size(74, 18)
        Me.LabelDep.Text = "Depto."
        '
        'ComboBoxDepartamento
        '
        Me.ComboBoxDepartamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDepartamento.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.ComboBoxDepartamento.Location = New System.Drawing.Point(78, 66)
        Me.ComboBoxDepartamento.Name = "ComboBoxDepartamento"
        Me.ComboBoxDepartamento.Size = New System.Drawing.Size(150, 20)
        Me.ComboBoxDepartamento.TabIndex = 18
        '
        'LabelPro
        '
        Me.LabelPro.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LabelPro.Location = New System.Drawing.Point(4, 90)
        Me.LabelPro.Name = "LabelPro"
        Me.LabelPro.Size = New System.Drawing.Size(74, 18)
        Me.LabelPro.Text = "Provincia"
        '
        'ComboBoxProvincia
        '
        Me.ComboBoxProvincia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxProvincia.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.ComboBoxProvincia.Location = New System.Drawing.Point(78, 88)
        Me.ComboBoxProvincia.Name = "ComboBoxProvincia"
        Me.ComboBoxProvincia.Size = New System.Drawing.Size(150, 20)
        Me.ComboBoxProvincia.TabIndex = 19
        '
        'LabelDis
        '
        Me.LabelDis.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LabelDis.Location = New System.Drawing.Point(4, 112)
        Me.LabelDis.Name = "LabelDis"
        Me.LabelDis.Size = New System.Drawing.Size(74, 18)
        Me.LabelDis.Text = "Distrito"
        '
        'ComboBoxDistrito
        '
        Me.ComboBoxDistrito.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDistrito.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.ComboBoxDistrito.Location = New System.Drawing.Point(78, 110)
        Me.ComboBoxDistrito.Name = "ComboBoxDistrito"
        Me.ComboBoxDistrito.Size = New System.Drawing.Size(150, 20)
        Me.ComboBoxDistrito.TabIndex = 20
        '
        'eDep
        '
        Me.eDep.Visible = False
        Me.eDep.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.eDep.Location = New System.Drawing.Point(4, 140)
        Me.eDep.Name = "eDep"
        Me.eDep.Size = New System.Drawing.Size(20, 18)
        Me.eDep.Text = "F"
        '
        'ePro
        '
        Me.ePro.Visible = False
        Me.ePro.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.ePro.Location = New System.Drawing.Point(28, 140)
        Me.ePro.Name = "ePro"
        Me.ePro.Size = New System.Drawing.Size(20, 18)
        Me.ePro.Text = "F"
        '
        'eDis
        '
        Me.eDis.Visible = False
        Me.eDis.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.eDis.Location = New System.Drawing.Point(52, 140)
        Me.eDis.Name = "eDis"
        Me.eDis.Size = New System.Drawing.Size(20, 18)
        Me.eDis.Text = "F"
        '
        'EditarProductor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.TabControl1)
        Me.Menu = Me.mainMenu1
        Me.Name = "EditarProductor"
        Me.Text = "Nuevo Productor."
        Me.TabPage2.ResumeLayout(False)
        Me.PanelPj.ResumeLayout(False)
        Me.PanelPn.ResumeLayout(False)
        Me.PanelTipo.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCodigo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxFecha As System.Windows.Forms.TextBox
    Friend WithEvents PanelTipo As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonPn As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonPj As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonRs As System.Windows.Forms.RadioButton
    Friend WithEvents PanelPn As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxApaterno As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxAmaterno As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBoxNombres As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBoxDni As System.Windows.Forms.TextBox
    Friend WithEvents PanelPj As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBoxRsocial As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBoxRuc As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBoxAprl As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBoxAmrl As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBoxNnrl As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxDomicilio As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxTelefono As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCorreo As System.Windows.Forms.TextBox
    Friend WithEvents LabelDep As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDepartamento As System.Windows.Forms.ComboBox
    Friend WithEvents LabelPro As System.Windows.Forms.Label
    Friend WithEvents ComboBoxProvincia As System.Windows.Forms.ComboBox
    Friend WithEvents LabelDis As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDistrito As System.Windows.Forms.ComboBox
    Friend WithEvents eDep As System.Windows.Forms.Label
    Friend WithEvents ePro As System.Windows.Forms.Label
    Friend WithEvents eDis As System.Windows.Forms.Label
End Class
