<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditarPredio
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxCodigo = New System.Windows.Forms.TextBox()
        Me.TextBoxProductor = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxCodPre = New System.Windows.Forms.TextBox()
        Me.TextBoxNombrePredio = New System.Windows.Forms.TextBox()
        Me.CheckBoxNombre = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxArea = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxProspectar = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ComboBoxCondicion = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PanelZona = New System.Windows.Forms.Panel()
        Me.RadioButtonRural = New System.Windows.Forms.RadioButton()
        Me.RadioButtonUrbano = New System.Windows.Forms.RadioButton()
        Me.ButtonPosicion = New System.Windows.Forms.Button()
        Me.ButtonUbicacion = New System.Windows.Forms.Button()
        Me.ButtonRef1 = New System.Windows.Forms.Button()
        Me.ButtonRef2 = New System.Windows.Forms.Button()
        Me.PanelPosicion = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxAltitud = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxLatitud = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBoxLongitud = New System.Windows.Forms.TextBox()
        Me.PanelUbicacion = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBoxUdepartamento = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBoxUprovincia = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBoxUdistrito = New System.Windows.Forms.TextBox()
        Me.ButtonDistrito = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboBoxCCPP = New System.Windows.Forms.ComboBox()
        Me.TextBoxcCodigos = New System.Windows.Forms.TextBox()
        Me.PanelZona.SuspendLayout()
        Me.PanelPosicion.SuspendLayout()
        Me.PanelUbicacion.SuspendLayout()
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
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(4, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 18)
        Me.Label1.Text = "Productor"
        '
        'TextBoxCodigo
        '
        Me.TextBoxCodigo.ReadOnly = True
        Me.TextBoxCodigo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxCodigo.Location = New System.Drawing.Point(60, 4)
        Me.TextBoxCodigo.Name = "TextBoxCodigo"
        Me.TextBoxCodigo.Size = New System.Drawing.Size(50, 19)
        Me.TextBoxCodigo.TabIndex = 0
        '
        'TextBoxProductor
        '
        Me.TextBoxProductor.ReadOnly = True
        Me.TextBoxProductor.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxProductor.Location = New System.Drawing.Point(112, 4)
        Me.TextBoxProductor.Name = "TextBoxProductor"
        Me.TextBoxProductor.Size = New System.Drawing.Size(124, 19)
        Me.TextBoxProductor.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(4, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 18)
        Me.Label2.Text = "Predio"
        '
        'TextBoxCodPre
        '
        Me.TextBoxCodPre.ReadOnly = True
        Me.TextBoxCodPre.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxCodPre.Location = New System.Drawing.Point(60, 24)
        Me.TextBoxCodPre.Name = "TextBoxCodPre"
        Me.TextBoxCodPre.Size = New System.Drawing.Size(30, 19)
        Me.TextBoxCodPre.TabIndex = 2
        '
        'TextBoxNombrePredio
        '
        Me.TextBoxNombrePredio.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxNombrePredio.Location = New System.Drawing.Point(92, 24)
        Me.TextBoxNombrePredio.Name = "TextBoxNombrePredio"
        Me.TextBoxNombrePredio.Size = New System.Drawing.Size(144, 19)
        Me.TextBoxNombrePredio.TabIndex = 3
        '
        'CheckBoxNombre
        '
        Me.CheckBoxNombre.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.CheckBoxNombre.Location = New System.Drawing.Point(60, 44)
        Me.CheckBoxNombre.Name = "CheckBoxNombre"
        Me.CheckBoxNombre.Size = New System.Drawing.Size(170, 20)
        Me.CheckBoxNombre.TabIndex = 4
        Me.CheckBoxNombre.Text = "Nombre verificado"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(4, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 18)
        Me.Label3.Text = "Área (ha)"
        '
        'TextBoxArea
        '
        Me.TextBoxArea.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxArea.Location = New System.Drawing.Point(60, 66)
        Me.TextBoxArea.Name = "TextBoxArea"
        Me.TextBoxArea.Size = New System.Drawing.Size(50, 19)
        Me.TextBoxArea.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label4.Location = New System.Drawing.Point(116, 68)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 18)
        Me.Label4.Text = "A prospectar"
        '
        'TextBoxProspectar
        '
        Me.TextBoxProspectar.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxProspectar.Location = New System.Drawing.Point(186, 66)
        Me.TextBoxProspectar.Name = "TextBoxProspectar"
        Me.TextBoxProspectar.Size = New System.Drawing.Size(50, 19)
        Me.TextBoxProspectar.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label5.Location = New System.Drawing.Point(4, 90)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 18)
        Me.Label5.Text = "Condición"
        '
        'ComboBoxCondicion
        '
        Me.ComboBoxCondicion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCondicion.Items.Add("PROPIETARIO                             P")
        Me.ComboBoxCondicion.Items.Add("ARRENDATARIO                            A")
        Me.ComboBoxCondicion.Items.Add("POSESIONARIO                            S")
        Me.ComboBoxCondicion.Items.Add("COMUNERO                                C")
        Me.ComboBoxCondicion.Items.Add("OTRO                                    O")
        Me.ComboBoxCondicion.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.ComboBoxCondicion.Location = New System.Drawing.Point(60, 88)
        Me.ComboBoxCondicion.Name = "ComboBoxCondicion"
        Me.ComboBoxCondicion.Size = New System.Drawing.Size(176, 20)
        Me.ComboBoxCondicion.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label6.Location = New System.Drawing.Point(4, 112)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 18)
        Me.Label6.Text = "Zona"
        '
        'PanelZona
        '
        Me.PanelZona.Controls.Add(Me.RadioButtonRural)
        Me.PanelZona.Controls.Add(Me.RadioButtonUrbano)
        Me.PanelZona.Location = New System.Drawing.Point(60, 110)
        Me.PanelZona.Name = "PanelZona"
        Me.PanelZona.Size = New System.Drawing.Size(176, 22)
        '
        'RadioButtonRural
        '
        Me.RadioButtonRural.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.RadioButtonRural.Location = New System.Drawing.Point(0, 0)
        Me.RadioButtonRural.Name = "RadioButtonRural"
        Me.RadioButtonRural.Size = New System.Drawing.Size(60, 20)
        Me.RadioButtonRural.TabIndex = 8
        Me.RadioButtonRural.Text = "Rural"
        '
        'RadioButtonUrbano
        '
        Me.RadioButtonUrbano.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.RadioButtonUrbano.Location = New System.Drawing.Point(62, 0)
        Me.RadioButtonUrbano.Name = "RadioButtonUrbano"
        Me.RadioButtonUrbano.Size = New System.Drawing.Size(70, 20)
        Me.RadioButtonUrbano.TabIndex = 9
        Me.RadioButtonUrbano.Text = "Urbano"
        '
        'ButtonPosicion
        '
        Me.ButtonPosicion.BackColor = System.Drawing.Color.SteelBlue
        Me.ButtonPosicion.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonPosicion.Location = New System.Drawing.Point(4, 144)
        Me.ButtonPosicion.Name = "ButtonPosicion"
        Me.ButtonPosicion.Size = New System.Drawing.Size(114, 22)
        Me.ButtonPosicion.TabIndex = 10
        Me.ButtonPosicion.Text = "Posición"
        '
        'ButtonUbicacion
        '
        Me.ButtonUbicacion.BackColor = System.Drawing.Color.Silver
        Me.ButtonUbicacion.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonUbicacion.Location = New System.Drawing.Point(122, 144)
        Me.ButtonUbicacion.Name = "ButtonUbicacion"
        Me.ButtonUbicacion.Size = New System.Drawing.Size(114, 22)
        Me.ButtonUbicacion.TabIndex = 11
        Me.ButtonUbicacion.Text = "Ubicación"
        '
        'ButtonRef1
        '
        Me.ButtonRef1.BackColor = System.Drawing.Color.SteelBlue
        Me.ButtonRef1.Visible = False
        Me.ButtonRef1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.ButtonRef1.Location = New System.Drawing.Point(4, 252)
        Me.ButtonRef1.Name = "ButtonRef1"
        Me.ButtonRef1.Size = New System.Drawing.Size(10, 10)
        Me.ButtonRef1.TabIndex = 12
        '
        'ButtonRef2
        '
        Me.ButtonRef2.BackColor = System.Drawing.Color.Silver
        Me.ButtonRef2.Visible = False
        Me.ButtonRef2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.ButtonRef2.Location = New System.Drawing.Point(16, 252)
        Me.ButtonRef2.Name = "ButtonRef2"
        Me.ButtonRef2.Size = New System.Drawing.Size(10, 10)
        Me.ButtonRef2.TabIndex = 13
        '
        'PanelPosicion
        '
        Me.PanelPosicion.Controls.Add(Me.Label7)
        Me.PanelPosicion.Controls.Add(Me.TextBoxAltitud)
        Me.PanelPosicion.Controls.Add(Me.Label8)
        Me.PanelPosicion.Controls.Add(Me.TextBoxLatitud)
        Me.PanelPosicion.Controls.Add(Me.Label9)
        Me.PanelPosicion.Controls.Add(Me.TextBoxLongitud)
        Me.PanelPosicion.Location = New System.Drawing.Point(0, 169)
        Me.PanelPosicion.Name = "PanelPosicion"
        Me.PanelPosicion.Size = New System.Drawing.Size(240, 83)
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label7.Location = New System.Drawing.Point(4, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 18)
        Me.Label7.Text = "Altitud"
        '
        'TextBoxAltitud
        '
        Me.TextBoxAltitud.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxAltitud.Location = New System.Drawing.Point(70, 2)
        Me.TextBoxAltitud.Name = "TextBoxAltitud"
        Me.TextBoxAltitud.Size = New System.Drawing.Size(100, 19)
        Me.TextBoxAltitud.TabIndex = 14
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label8.Location = New System.Drawing.Point(4, 26)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 18)
        Me.Label8.Text = "Latitud"
        '
        'TextBoxLatitud
        '
        Me.TextBoxLatitud.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxLatitud.Location = New System.Drawing.Point(70, 24)
        Me.TextBoxLatitud.Name = "TextBoxLatitud"
        Me.TextBoxLatitud.Size = New System.Drawing.Size(100, 19)
        Me.TextBoxLatitud.TabIndex = 15
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label9.Location = New System.Drawing.Point(4, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 18)
        Me.Label9.Text = "Longitud"
        '
        'TextBoxLongitud
        '
        Me.TextBoxLongitud.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxLongitud.Location = New System.Drawing.Point(70, 46)
        Me.TextBoxLongitud.Name = "TextBoxLongitud"
        Me.TextBoxLongitud.Size = New System.Drawing.Size(100, 19)
        Me.TextBoxLongitud.TabIndex = 16
        '
        'PanelUbicacion
        '
        Me.PanelUbicacion.Visible = False
        Me.PanelUbicacion.Controls.Add(Me.Label10)
        Me.PanelUbicacion.Controls.Add(Me.TextBoxUdepartamento)
        Me.PanelUbicacion.Controls.Add(Me.Label11)
        Me.PanelUbicacion.Controls.Add(Me.TextBoxUprovincia)
        Me.PanelUbicacion.Controls.Add(Me.Label12)
        Me.PanelUbicacion.Controls.Add(Me.TextBoxUdistrito)
        Me.PanelUbicacion.Controls.Add(Me.ButtonDistrito)
        Me.PanelUbicacion.Controls.Add(Me.Label13)
        Me.PanelUbicacion.Controls.Add(Me.ComboBoxCCPP)
        Me.PanelUbicacion.Controls.Add(Me.TextBoxcCodigos)
        Me.PanelUbicacion.Location = New System.Drawing.Point(0, 169)
        Me.PanelUbicacion.Name = "PanelUbicacion"
        Me.PanelUbicacion.Size = New System.Drawing.Size(240, 83)
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label10.Location = New System.Drawing.Point(4, 2)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(44, 18)
        Me.Label10.Text = "Dpto."
        '
        'TextBoxUdepartamento
        '
        Me.TextBoxUdepartamento.ReadOnly = True
        Me.TextBoxUdepartamento.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxUdepartamento.Location = New System.Drawing.Point(50, 0)
        Me.TextBoxUdepartamento.Name = "TextBoxUdepartamento"
        Me.TextBoxUdepartamento.Size = New System.Drawing.Size(150, 19)
        Me.TextBoxUdepartamento.TabIndex = 17
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label11.Location = New System.Drawing.Point(4, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(44, 18)
        Me.Label11.Text = "Prov."
        '
        'TextBoxUprovincia
        '
        Me.TextBoxUprovincia.ReadOnly = True
        Me.TextBoxUprovincia.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxUprovincia.Location = New System.Drawing.Point(50, 18)
        Me.TextBoxUprovincia.Name = "TextBoxUprovincia"
        Me.TextBoxUprovincia.Size = New System.Drawing.Size(150, 19)
        Me.TextBoxUprovincia.TabIndex = 18
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label12.Location = New System.Drawing.Point(4, 38)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(44, 18)
        Me.Label12.Text = "Distrito"
        '
        'TextBoxUdistrito
        '
        Me.TextBoxUdistrito.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxUdistrito.Location = New System.Drawing.Point(50, 36)
        Me.TextBoxUdistrito.Name = "TextBoxUdistrito"
        Me.TextBoxUdistrito.Size = New System.Drawing.Size(150, 19)
        Me.TextBoxUdistrito.TabIndex = 19
        '
        'ButtonDistrito
        '
        Me.ButtonDistrito.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.ButtonDistrito.Location = New System.Drawing.Point(204, 36)
        Me.ButtonDistrito.Name = "ButtonDistrito"
        Me.ButtonDistrito.Size = New System.Drawing.Size(28, 19)
        Me.ButtonDistrito.TabIndex = 20
        Me.ButtonDistrito.Text = "..."
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label13.Location = New System.Drawing.Point(4, 58)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(44, 18)
        Me.Label13.Text = "CCPP"
        '
        'ComboBoxCCPP
        '
        Me.ComboBoxCCPP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCCPP.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.ComboBoxCCPP.Location = New System.Drawing.Point(50, 56)
        Me.ComboBoxCCPP.Name = "ComboBoxCCPP"
        Me.ComboBoxCCPP.Size = New System.Drawing.Size(130, 20)
        Me.ComboBoxCCPP.TabIndex = 21
        '
        'TextBoxcCodigos
        '
        Me.TextBoxcCodigos.ReadOnly = True
        Me.TextBoxcCodigos.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxcCodigos.Location = New System.Drawing.Point(184, 56)
        Me.TextBoxcCodigos.Name = "TextBoxcCodigos"
        Me.TextBoxcCodigos.Size = New System.Drawing.Size(48, 19)
        Me.TextBoxcCodigos.TabIndex = 22
        '
        'EditarPredio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxCodigo)
        Me.Controls.Add(Me.TextBoxProductor)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBoxCodPre)
        Me.Controls.Add(Me.TextBoxNombrePredio)
        Me.Controls.Add(Me.CheckBoxNombre)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxArea)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBoxProspectar)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ComboBoxCondicion)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.PanelZona)
        Me.Controls.Add(Me.ButtonPosicion)
        Me.Controls.Add(Me.ButtonUbicacion)
        Me.Controls.Add(Me.ButtonRef1)
        Me.Controls.Add(Me.ButtonRef2)
        Me.Controls.Add(Me.PanelPosicion)
        Me.Controls.Add(Me.PanelUbicacion)
        Me.Menu = Me.mainMenu1
        Me.Name = "EditarPredio"
        Me.Text = "Nuevo Predio."
        Me.PanelUbicacion.ResumeLayout(False)
        Me.PanelPosicion.ResumeLayout(False)
        Me.PanelZona.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCodigo As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxProductor As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCodPre As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNombrePredio As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxNombre As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxArea As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxProspectar As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCondicion As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PanelZona As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonRural As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonUrbano As System.Windows.Forms.RadioButton
    Friend WithEvents ButtonPosicion As System.Windows.Forms.Button
    Friend WithEvents ButtonUbicacion As System.Windows.Forms.Button
    Friend WithEvents ButtonRef1 As System.Windows.Forms.Button
    Friend WithEvents ButtonRef2 As System.Windows.Forms.Button
    Friend WithEvents PanelPosicion As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBoxAltitud As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBoxLatitud As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBoxLongitud As System.Windows.Forms.TextBox
    Friend WithEvents PanelUbicacion As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBoxUdepartamento As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBoxUprovincia As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBoxUdistrito As System.Windows.Forms.TextBox
    Friend WithEvents ButtonDistrito As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCCPP As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxcCodigos As System.Windows.Forms.TextBox
End Class
