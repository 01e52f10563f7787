' Drives a producer search screen over a SQL Server Compact database whose connection string comes
' from Login.coneccion. The user picks which text boxes are active by focusing them, and picks
' prefix or suffix matching with the picture-box toggles; Buscar turns that state into a
' parameterized LIKE query and flattens the rows into a two-column grid. The grid's selected row
' then feeds the other actions: IrPredios loads that producer's plots into the Predios form,
' eProductor fills EditarProductor for editing or prepares a new code, and bProductor deletes a
' producer that has no plots. The BackColor of each text box and the Image reference of each
' toggle are the shared state these methods read, so the focus handlers and toggles must keep them
' consistent. Load must run first because it seeds the toggles and computes the scale factor used
' for grid widths.
Option Strict Off
Imports System.Data.SqlServerCe

Public Class Productores

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

    End Sub

#Region "Declaraciones"
    ''' <summary>
    ''' Loop counter for Buscar's row loop, kept at class level, so after a search it is left at the
    ''' row count.
    ''' </summary>
    Dim i As Integer
    ''' <summary>
    ''' Ratio of current to designed auto-scale dimensions, set in Load; Buscar and IrPredios
    ''' multiply their fixed column widths by its Width, so both rely on Load having run.
    ''' </summary>
    Dim resolucion As SizeF
#End Region

    ''' <summary>
    ''' Closing this form also closes the Login form's default instance; any error is shown as its
    ''' full text rather than raised.
    ''' </summary>
    Private Sub Productores_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Try
            Login.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    Private Sub Productores_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Length caps for the numeric filters: 8 characters for the DNI, 11 for the RUC and 10 for
        ' the code; the KeyPress handlers below restrict which characters may be typed.
        TextBoxDni.MaxLength = 8
        TextBoxRuc.MaxLength = 11
        TextBoxCodigo.MaxLength = 10
        ' Grid column widths scale with the form: 1 at 96 dpi.
        resolucion = New SizeF(CurrentAutoScaleDimensions.Width / AutoScaleDimensions.Width, CurrentAutoScaleDimensions.Height / AutoScaleDimensions.Height)
        ' PictureBox4's image marks prefix matching and PictureBox5's marks suffix matching; all
        ' three toggles start on prefix, and later checks compare these Image references, so a
        ' toggle must only ever hold one of these two objects.
        PictureBox1.Image = PictureBox4.Image
        PictureBox2.Image = PictureBox4.Image
        PictureBox3.Image = PictureBox4.Image
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Buscar()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        eProductor("N")
    End Sub


    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Each click swaps the code toggle between the suffix image (PictureBox5) and the prefix
        ' image (PictureBox4); Buscar reads the result to decide where the % wildcard goes for the
        ' code filter.
        If PictureBox1.Image.Equals(PictureBox5.Image) Then
            PictureBox1.Image = PictureBox4.Image
        Else
            PictureBox1.Image = PictureBox5.Image
        End If
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        ' Same swap for the DNI toggle, read by Buscar for the @dni wildcard position.
        If PictureBox2.Image.Equals(PictureBox5.Image) Then
            PictureBox2.Image = PictureBox4.Image
        Else
            PictureBox2.Image = PictureBox5.Image
        End If
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        ' Same swap for the RUC toggle, read by Buscar for the @ruc wildcard position.
        If PictureBox3.Image.Equals(PictureBox5.Image) Then
            PictureBox3.Image = PictureBox4.Image
        Else
            PictureBox3.Image = PictureBox5.Image
        End If
    End Sub


    ''' <summary>
    ''' Focusing a box marks it as the active filter: Buscar only uses boxes whose BackColor is
    ''' Window. Every other box gets InactiveBorder for both back and fore colour, so its text
    ''' matches its background and cannot be read.
    ''' </summary>
    Private Sub TextBoxCodigo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxCodigo.GotFocus
        TextBoxCodigo.BackColor = SystemColors.Window
        TextBoxDni.BackColor = SystemColors.InactiveBorder
        TextBoxRuc.BackColor = SystemColors.InactiveBorder
        TextBoxApellido.BackColor = SystemColors.InactiveBorder
        TextBoxNombre.BackColor = SystemColors.InactiveBorder
        TextBoxCodigo.ForeColor = SystemColors.WindowText
        TextBoxDni.ForeColor = SystemColors.InactiveBorder
        TextBoxRuc.ForeColor = SystemColors.InactiveBorder
        TextBoxApellido.ForeColor = SystemColors.InactiveBorder
        TextBoxNombre.ForeColor = SystemColors.InactiveBorder
    End Sub

    ''' <summary>
    ''' Activates only the DNI box, excluding code, RUC and the name pair from the next search.
    ''' </summary>
    Private Sub TextBoxDni_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxDni.GotFocus
        TextBoxCodigo.BackColor = SystemColors.InactiveBorder
        TextBoxDni.BackColor = SystemColors.Window
        TextBoxRuc.BackColor = SystemColors.InactiveBorder
        TextBoxApellido.BackColor = SystemColors.InactiveBorder
        TextBoxNombre.BackColor = SystemColors.InactiveBorder
        TextBoxCodigo.ForeColor = SystemColors.InactiveBorder
        TextBoxDni.ForeColor = SystemColors.WindowText
        TextBoxRuc.ForeColor = SystemColors.InactiveBorder
        TextBoxApellido.ForeColor = SystemColors.InactiveBorder
        TextBoxNombre.ForeColor = SystemColors.InactiveBorder
    End Sub

    ''' <summary>
    ''' Activates only the RUC box, excluding code, DNI and the name pair from the next search.
    ''' </summary>
    Private Sub TextBoxRuc_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxRuc.GotFocus
        TextBoxCodigo.BackColor = SystemColors.InactiveBorder
        TextBoxDni.BackColor = SystemColors.InactiveBorder
        TextBoxRuc.BackColor = SystemColors.Window
        TextBoxApellido.BackColor = SystemColors.InactiveBorder
        TextBoxNombre.BackColor = SystemColors.InactiveBorder
        TextBoxCodigo.ForeColor = SystemColors.InactiveBorder
        TextBoxDni.ForeColor = SystemColors.InactiveBorder
        TextBoxRuc.ForeColor = SystemColors.WindowText
        TextBoxApellido.ForeColor = SystemColors.InactiveBorder
        TextBoxNombre.ForeColor = SystemColors.InactiveBorder
    End Sub

    ''' <summary>
    ''' Surname and first name form one group: focusing either activates both, so a name search can
    ''' combine them while code, DNI and RUC are excluded.
    ''' </summary>
    Private Sub TextBoxApellido_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxApellido.GotFocus
        TextBoxCodigo.BackColor = SystemColors.InactiveBorder
        TextBoxDni.BackColor = SystemColors.InactiveBorder
        TextBoxRuc.BackColor = SystemColors.InactiveBorder
        TextBoxApellido.BackColor = SystemColors.Window
        TextBoxNombre.BackColor = SystemColors.Window
        TextBoxCodigo.ForeColor = SystemColors.InactiveBorder
        TextBoxDni.ForeColor = SystemColors.InactiveBorder
        TextBoxRuc.ForeColor = SystemColors.InactiveBorder
        TextBoxApellido.ForeColor = SystemColors.WindowText
        TextBoxNombre.ForeColor = SystemColors.WindowText
    End Sub

    ''' <summary>
    ''' Same grouping as the surname handler, reached from the first-name box.
    ''' </summary>
    Private Sub TextBoxNombre_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxNombre.GotFocus
        TextBoxCodigo.BackColor = SystemColors.InactiveBorder
        TextBoxDni.BackColor = SystemColors.InactiveBorder
        TextBoxRuc.BackColor = SystemColors.InactiveBorder
        TextBoxApellido.BackColor = SystemColors.Window
        TextBoxNombre.BackColor = SystemColors.Window
        TextBoxCodigo.ForeColor = SystemColors.InactiveBorder
        TextBoxDni.ForeColor = SystemColors.InactiveBorder
        TextBoxRuc.ForeColor = SystemColors.InactiveBorder
        TextBoxApellido.ForeColor = SystemColors.WindowText
        TextBoxNombre.ForeColor = SystemColors.WindowText
    End Sub


    ''' <summary>
    ''' Opens the plots of the grid's current row; MenuItem1 does the same.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        IrPredios()
    End Sub

    ''' <summary>
    ''' Double-clicking the result grid opens the selected producer for editing, like Button4 and
    ''' the edit menu items.
    ''' </summary>
    Private Sub DataGrid1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGrid1.DoubleClick
        eProductor("E")
    End Sub


    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        IrPredios()
    End Sub

#Region "Funciones"

#Region "Buscar"

    ''' <summary>
    ''' Builds and runs the search from the current filter state, then fills DataGrid1 with at most
    ''' 100 producers shaped as Codigo and Detalle columns. It has no Try of its own, so a database
    ''' failure propagates to the calling handler.
    ''' </summary>
    Sub Buscar()
        Dim Conti As Boolean
        Conti = True
        ' VB evaluates And before Or, so this reads as three (suffix toggle And box active) pairs;
        ' the warning only appears when an active box is set to suffix matching, and Cancel skips
        ' the whole search.
        If PictureBox1.Image.Equals(PictureBox5.Image) And TextBoxCodigo.BackColor = SystemColors.Window Or PictureBox2.Image.Equals(PictureBox5.Image) And TextBoxDni.BackColor = SystemColors.Window Or PictureBox3.Image.Equals(PictureBox5.Image) And TextBoxRuc.BackColor = SystemColors.Window Then
            If MessageBox.Show("Las busquedas de caracteres de Derecha a Izquierda puede tardar unos minutos...  ¿DESEA CONTINUAR?", "?", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) <> DialogResult.OK Then Conti = False
        End If
        If Conti = True Then
            Cursor.Current = Cursors.WaitCursor
            Dim filtroCodigo$ = "" 'defiendo el filtro codigo como cadena vacia
            Dim filtroDni$ = "" 'defiendo el filtro Dni como cadena vacia
            Dim filtroNom$ = "" 'defiendo el filtro Nombre como cadena vacia
            Dim filtroApe$ = "" 'defiendo el filtro apellido como cadena vacia
            Dim filtroRuc$ = "" 'defiendo el filtro Ruc como cadena vacia
            Dim filtroNue$ = "" 'defiendo el filtro nuevos como cadena vacia
            ' Each active filter adds one named parameter whose value carries the wildcard, so the
            ' SQL text only holds placeholders; the list is copied onto the command after the text
            ' is built.
            Dim parametros As New List(Of SqlCeParameter)
            'le damos valores a los filtros dependiendo del contenido del textbox
            If (TextBoxCodigo.Text.Length > 0 And TextBoxCodigo.BackColor = SystemColors.Window) Then
                If PictureBox1.Image.Equals(PictureBox4.Image) Then
                    parametros.Add(New SqlCeParameter("@codigo", TextBoxCodigo.Text & "%"))
                Else
                    parametros.Add(New SqlCeParameter("@codigo", "%" & TextBoxCodigo.Text))
                End If
                filtroCodigo = "  and CODI_PROD_PRO LIKE @codigo  "
            End If
            If (TextBoxDni.Text.Length > 0 And TextBoxDni.BackColor = SystemColors.Window) Then
                If PictureBox2.Image.Equals(PictureBox4.Image) Then
                    parametros.Add(New SqlCeParameter("@dni", TextBoxDni.Text & "%"))
                Else
                    parametros.Add(New SqlCeParameter("@dni", "%" & TextBoxDni.Text))
                End If
                filtroDni = "  and NUME_DOCU_PRO LIKE @dni  "
            End If
            If (TextBoxRuc.Text.Length > 0 And TextBoxRuc.BackColor = SystemColors.Window) Then
                If PictureBox3.Image.Equals(PictureBox4.Image) Then
                    parametros.Add(New SqlCeParameter("@ruc", TextBoxRuc.Text & "%"))
                Else
                    parametros.Add(New SqlCeParameter("@ruc", "%" & TextBoxRuc.Text))
                End If
                filtroRuc = "  and RUC_PROD_PRO LIKE @ruc  "
            End If
            ' Surname and first name are always prefix matches; they have no toggle.
            If (TextBoxApellido.Text.Length > 0 And TextBoxApellido.BackColor = SystemColors.Window) Then
                parametros.Add(New SqlCeParameter("@apellido", TextBoxApellido.Text & "%"))
                filtroApe = "  and APEL_PATE_PRO LIKE @apellido  "
            End If
            If (TextBoxNombre.Text.Length > 0 And TextBoxNombre.BackColor = SystemColors.Window) Then
                parametros.Add(New SqlCeParameter("@nombre", TextBoxNombre.Text & "%"))
                filtroNom = "  and NOMB_PROD_PRO LIKE @nombre  "
            End If
            ' Independent of focus state, this adds a literal filter for codes starting with 9,
            ' the range eProductor uses when it numbers new producers from 90001.
            If CheckBoxNuevos.Checked = True Then
                filtroNue = "  and CODI_PROD_PRO LIKE '9%'  "
            End If
            'Creamos el objeto adaptador donde guardaremos las tablas
            Dim MiAdaptador As SqlCeDataAdapter = New SqlCeDataAdapter()
            'Creamos el objeto conexión lo hacemos con el string de conexión del login
            Dim MiConexion As SqlCeConnection = New SqlCeConnection()
            'Creamos el objeto comando
            Dim MiComando As SqlCeCommand = New SqlCeCommand()
            'Creamos el objeto DataSet que guardara el adaptador
            Dim MiDataSet As DataSet = New DataSet()
            'Creamos el objeto datatable
            Dim tabla As DataTable = New DataTable
            ' Agrega dos columnas a la DataTable.
            tabla.Columns.Add("Codigo")
            ' Only these two columns are shown; the five query columns are merged into Detalle by
            ' the loop below.
            tabla.Columns.Add("Detalle")
            'Asignamos la cadena de conexión del login
            MiConexion.ConnectionString = Login.coneccion
            'Definimos la conexión del comando
            MiComando.Connection = MiConexion
            'Definimos el comando que se va a ejecutar y le incoporamos los filtros segun corresponda
            MiComando.CommandText = "select CODI_PROD_PRO as Codigo, " & _
                                    " RAZO_SOCI_PRO, APEL_PATE_PRO, APEL_MATE_PRO, NOMB_PROD_PRO " & _
                                    "from productores_padron WHERE 1=1 " & filtroCodigo & filtroDni & filtroRuc & filtroApe & filtroNom & filtroNue
            ' Parameter names match the placeholders in the filters appended above, each added at
            ' most once. The Fill that follows opens and closes the connection itself and keeps
            ' only the first 100 rows starting at row 0.
            For Each parametro As SqlCeParameter In parametros
                MiComando.Parameters.Add(parametro)
            Next
            'Definimos el comando select del adaptador
            MiAdaptador.SelectCommand = MiComando
            'Definimos el número máximo de registros, de la tabla que va a adaptar
            MiAdaptador.Fill(MiDataSet, 0, 100, "productores_padron")

            ' Flattens each result row into Codigo plus a Detalle text. Column indexes follow the
            ' SELECT: 0 code, 1 RAZO_SOCI_PRO, 2 APEL_PATE_PRO, 3 APEL_MATE_PRO, 4 NOMB_PROD_PRO,
            ' all trimmed.
            For i = 0 To MiDataSet.Tables(0).Rows.Count - 1
                ' With a blank company name the detail is just the person's names. When both
                ' surnames are equal only one is shown: paternal QUISPE, maternal QUISPE, name
                ' JUAN gives QUISPE JUAN, while maternal MAMANI would give QUISPE MAMANI JUAN.
                If MiDataSet.Tables(0).Rows(i)(1).ToString.Trim = "" Then
                    If MiDataSet.Tables(0).Rows(i)(2).ToString.Trim = MiDataSet.Tables(0).Rows(i)(3).ToString.Trim Then
                        tabla.Rows.Add(New Object() _
                                                    {MiDataSet.Tables(0).Rows(i)(0).ToString.Trim, _
                                                     MiDataSet.Tables(0).Rows(i)(2).ToString.Trim & " " & MiDataSet.Tables(0).Rows(i)(4).ToString.Trim})
                    Else
                        tabla.Rows.Add(New Object() _
                                                   {MiDataSet.Tables(0).Rows(i)(0).ToString.Trim, _
                                                           MiDataSet.Tables(0).Rows(i)(2).ToString.Trim & " " & MiDataSet.Tables(0).Rows(i)(3).ToString.Trim & " " & MiDataSet.Tables(0).Rows(i)(4).ToString.Trim})
                    End If
                Else
                    ' Same surname rule with the company name first, joined by a hyphen: company
                    ' AGRO, surnames QUISPE/QUISPE and name JUAN give AGRO-QUISPE JUAN.
                    If MiDataSet.Tables(0).Rows(i)(2).ToString.Trim = MiDataSet.Tables(0).Rows(i)(3).ToString.Trim Then
                        tabla.Rows.Add(New Object() _
                                                   {MiDataSet.Tables(0).Rows(i)(0).ToString.Trim, _
                                                    MiDataSet.Tables(0).Rows(i)(1).ToString.Trim & "-" & MiDataSet.Tables(0).Rows(i)(2).ToString.Trim & " " & MiDataSet.Tables(0).Rows(i)(4).ToString.Trim})
                    Else
                        tabla.Rows.Add(New Object() _
                                                   {MiDataSet.Tables(0).Rows(i)(0).ToString.Trim, _
                                                    MiDataSet.Tables(0).Rows(i)(1).ToString.Trim & "-" & MiDataSet.Tables(0).Rows(i)(2).ToString.Trim & " " & MiDataSet.Tables(0).Rows(i)(3).ToString.Trim & " " & MiDataSet.Tables(0).Rows(i)(4).ToString.Trim})
                    End If
                End If
            Next
            ' This name must equal the table style's MappingName below, so that the style applies
            ' to this table.
            tabla.TableName = "dTable"

            ' The grid is bound before the style is added, and the width lines then look columns
            ' up by the names Codigo and Detalle given above.
            DataGrid1.DataSource = tabla

            ' An empty result still rebinds the grid, so earlier rows disappear and only this
            ' message remains.
            If MiDataSet.Tables(0).Rows.Count = 0 Then MessageBox.Show("Productor NO registrado...")


            Dim aStyle As DataGridTableStyle = New DataGridTableStyle
            aStyle.MappingName = "dTable"

            ' Clearing first means repeated searches never accumulate table styles.
            DataGrid1.TableStyles.Clear()
            DataGrid1.TableStyles.Add(aStyle)

            ' Widths are fixed design sizes scaled by resolucion and converted implicitly to
            ' integers under Option Strict Off: at a ratio of 1.5, 58 becomes 87 and 200 becomes
            ' 300.
            DataGrid1.TableStyles("dTable").GridColumnStyles("Codigo").Width = 58 * resolucion.Width
            DataGrid1.TableStyles("dTable").GridColumnStyles("Detalle").Width = 200 * resolucion.Width
            Cursor.Current = Cursors.Default
        End If

    End Sub
#End Region


    ''' <summary>
    ''' Copies the selected producer's code and detail into the Predios form, loads up to 20 of that
    ''' producer's plots ordered by code, binds them to Predios.DataGrid1 and swaps the visible
    ''' form. Any exception is shown as text, and because Hide is the last step this form then stays
    ''' visible.
    ''' </summary>
    Sub IrPredios()
        Try

            Predios.TextBoxCodPro.Text = CStr(DataGrid1.Item(DataGrid1.CurrentRowIndex, 0))
            Predios.TextBoxNomPro.Text = CStr(DataGrid1.Item(DataGrid1.CurrentRowIndex, 1))
            Dim MiAdaptador As SqlCeDataAdapter = New SqlCeDataAdapter()
            Dim MiConexion As SqlCeConnection = New SqlCeConnection()
            Dim MiComando As SqlCeCommand = New SqlCeCommand()
            Dim MiDataSet As DataSet = New DataSet()
            MiConexion.ConnectionString = Login.coneccion
            MiComando.Connection = MiConexion
            MiComando.CommandText = "SELECT CODI_PRED_PRE as Codigo, NOMB_PRED_PRE as Predio, AREA_PRED_PRE AS Area, AREA_PROSPECTAR AS Prospectar FROM PREDIOS_PADRON " & "WHERE CODI_PROD_PRO=@codigo ORDER BY CODI_PRED_PRE"
            ' The parameter takes the raw grid cell from column 0, the trimmed code that Buscar
            ' placed there.
            MiComando.Parameters.Add(New SqlCeParameter("@codigo", DataGrid1.Item(DataGrid1.CurrentRowIndex, 0)))
            MiAdaptador.SelectCommand = MiComando
            ' The fourth argument names the filled table predios_padron, which is the MappingName
            ' the style below must carry.
            MiAdaptador.Fill(MiDataSet, 0, 20, "predios_padron")
            Predios.DataGrid1.DataSource = MiDataSet.Tables(0)
            Dim aStyle As DataGridTableStyle = New DataGridTableStyle
            aStyle.MappingName = "predios_padron"
            Predios.DataGrid1.TableStyles.Clear()
            Predios.DataGrid1.TableStyles.Add(aStyle)

            ' Column names come from the SELECT aliases Codigo, Predio, Area and Prospectar;
            ' widths scale with resolucion as in Buscar.
            Predios.DataGrid1.TableStyles("predios_padron").GridColumnStyles("Codigo").Width = 58 * resolucion.Width
            Predios.DataGrid1.TableStyles("predios_padron").GridColumnStyles("Predio").Width = 180 * resolucion.Width
            Predios.DataGrid1.TableStyles("predios_padron").GridColumnStyles("Area").Width = 40 * resolucion.Width
            Predios.DataGrid1.TableStyles("predios_padron").GridColumnStyles("Prospectar").Width = 60 * resolucion.Width

            ' Predios is shown before this form is hidden.
            Predios.Show()

            Me.Hide()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the selected producer after confirmation, but only when it owns no plots and its row
    ''' has PDA=1. The plot query runs before the confirmation dialog, so cancelling still costs
    ''' that query.
    ''' </summary>
    Sub bProductor()
        Try
            Dim MiAdaptador As SqlCeDataAdapter = New SqlCeDataAdapter()
            Dim MiConexion As SqlCeConnection = New SqlCeConnection()
            Dim MiComando As SqlCeCommand = New SqlCeCommand()
            Dim MiDataSet As DataSet = New DataSet()
            MiConexion.ConnectionString = Login.coneccion
            MiComando.Connection = MiConexion
            MiComando.CommandText = "SELECT CODI_PRED_PRE FROM PREDIOS_PADRON " & "WHERE CODI_PROD_PRO=@codigo"
            MiComando.Parameters.Add(New SqlCeParameter("@codigo", DataGrid1.Item(DataGrid1.CurrentRowIndex, 0)))
            MiAdaptador.SelectCommand = MiComando
            MiAdaptador.Fill(MiDataSet)
            If MessageBox.Show("Se eliminará permanentemente el registro seleccionado...  " & vbNewLine & "¿DESEA CONTINUAR?", "?", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.OK Then
                ' Zero plot rows is the only case that attempts the delete; any plot makes it
                ' refuse with a message.
                If MiDataSet.Tables(0).Rows.Count <= 0 Then
                    ' Only CommandText changes, so the @codigo parameter added for the plot query
                    ' is reused for the delete. A producer without PDA=1 matches nothing,
                    ' ExecuteNonQuery returns 0, and that is reported as a server-registered
                    ' record.
                    MiComando.CommandText = "DELETE FROM PRODUCTORES_PADRON WHERE CODI_PROD_PRO=@codigo AND PDA=1"
                    ' Unlike Fill, ExecuteNonQuery needs the connection opened explicitly, and it
                    ' is closed right after.
                    MiConexion.Open()
                    If MiComando.ExecuteNonQuery = 0 Then
                        MessageBox.Show("No se puede eliminar el Productor porque esta registrado en el servidor de ELLADEX...")
                    End If
                    MiConexion.Close()
                    ' Rerunning the search refreshes the grid with the current filters, whether or
                    ' not a row was deleted.
                    Buscar()
                Else
                    MessageBox.Show("No se puede eliminar el Productor porque tiene Predios registrados...")
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Mode E loads the selected producer into EditarProductor; any other value prepares it for a
    ''' new producer. Both paths end by hiding this form, and any exception, such as Rows(0) failing
    ''' when the code no longer exists, is shown as text with this form left visible.
    ''' </summary>
    Sub eProductor(ByVal modo$)
        Try
            ' Crea el objeto Adaptador
            Dim MiAdaptador As SqlCeDataAdapter = New SqlCeDataAdapter()
            ' Crea el objeto conexión
            Dim MiConexion As SqlCeConnection = New SqlCeConnection()
            Dim MiComando As SqlCeCommand = New SqlCeCommand()
            ' Crea el objeto DataSet que guardara la tabla del adaptador
            Dim MiDataSet As DataSet = New DataSet()
            ' Separate data sets hold the department, province and district lookups, so each
            ' Tables(0) refers to its own query.
            Dim MiDataSet1 As DataSet = New DataSet()
            Dim MiDataSet2 As DataSet = New DataSet()
            Dim MiDataSet3 As DataSet = New DataSet()
            If modo = "E" Then
                EditarProductor.Text = "Editar Productor."
                ' The raw cell goes into the text box through an implicit conversion allowed by
                ' Option Strict Off; the same value as a string becomes @codigo.
                EditarProductor.TextBoxCodigo.Text = DataGrid1.Item(DataGrid1.CurrentRowIndex, 0)
                EditarProductor.TextBoxFecha.Text = DateTime.Now.ToString("dd/MM/yyyy")
                Dim Codigo$ = CStr(DataGrid1.Item(DataGrid1.CurrentRowIndex, 0))
                'Asigna la cadena de conexión
                MiConexion.ConnectionString = Login.coneccion
                'Definimos la conexión del comando
                MiComando.Connection = MiConexion
                'Definimos el comando que se va a ejecutar
                MiComando.CommandText = "SELECT TIPO_PERS_PRO, APEL_PATE_PRO, APEL_MATE_PRO, NOMB_PROD_PRO, NUME_DOCU_PRO, DIRE_PROD_PRO, TELF_PROD_PRO, EMAIL_PROD_PRO, CODI_DEPA_PRO, CODI_PROV_PRO, CODI_DIST_PRO, RAZO_SOCI_PRO, RUC_PROD_PRO FROM PRODUCTORES_PADRON " & "WHERE CODI_PROD_PRO=@codigo"
                MiComando.Parameters.Add(New SqlCeParameter("@codigo", Codigo))
                'Definimos el comando select del adaptador
                MiAdaptador.SelectCommand = MiComando
                MiDataSet.Tables.Clear()
                'Llenamos el DataSet
                MiAdaptador.Fill(MiDataSet)
                ' Both person-type radio buttons are checked and focus moved across them before
                ' any field is filled; the final type is set again after the form is shown.
                EditarProductor.RadioButtonPn.Checked = True
                EditarProductor.RadioButtonPj.Checked = True
                EditarProductor.RadioButtonRs.Focus()
                EditarProductor.RadioButtonPn.Focus()

                EditarProductor.TabControl1.SelectedIndex = 0

                ' Indexes follow the SELECT order: 0 TIPO_PERS_PRO, 1 to 3 surnames and names, 4
                ' document, 5 address, 6 phone, 7 e-mail, 8 to 10 department, province and
                ' district codes, 11 RAZO_SOCI_PRO, 12 RUC_PROD_PRO.
                EditarProductor.TextBoxDomicilio.Text = MiDataSet.Tables(0).Rows(0)(5).ToString.Trim
                EditarProductor.TextBoxTelefono.Text = MiDataSet.Tables(0).Rows(0)(6).ToString.Trim
                EditarProductor.TextBoxCorreo.Text = MiDataSet.Tables(0).Rows(0)(7).ToString.Trim

                ' Edit mode writes T into these three flags; the new-producer branch writes F.
                EditarProductor.eDep.Text = "T"
                EditarProductor.ePro.Text = "T"
                EditarProductor.eDis.Text = "T"

                ' The three location lookups share one command and add parameters cumulatively:
                ' the province query still needs @depa, and the district query needs both @depa
                ' and @prov, so their order must not change. Each name lands in the Tag of the
                ' matching label.
                Try
                    MiComando.CommandText = "SELECT NOMB_DPTO_DPT FROM TDEPARTAMENTOS WHERE CODI_DEPA_DPT=@depa"
                    MiComando.Parameters.Clear()
                    MiComando.Parameters.Add(New SqlCeParameter("@depa", MiDataSet.Tables(0).Rows(0)(8).ToString.Trim))
                    MiAdaptador.SelectCommand = MiComando
                    MiDataSet1.Tables.Clear()
                    MiAdaptador.Fill(MiDataSet1)
                    EditarProductor.LabelDep.Tag = MiDataSet1.Tables(0).Rows(0)(0).ToString

                    MiComando.CommandText = "SELECT NOMB_PROV_TPR FROM TPROVINCIAS WHERE CODI_DEPA_DPT=@depa AND CODI_PROV_TPR=@prov"
                    MiComando.Parameters.Add(New SqlCeParameter("@prov", MiDataSet.Tables(0).Rows(0)(9).ToString.Trim))
                    MiAdaptador.SelectCommand = MiComando
                    MiDataSet2.Tables.Clear()
                    MiAdaptador.Fill(MiDataSet2)
                    EditarProductor.LabelPro.Tag = MiDataSet2.Tables(0).Rows(0)(0).ToString

                    MiComando.CommandText = "SELECT NOMB_DIST_TDI FROM TDISTRITOS WHERE CODI_DEPA_DPT=@depa AND CODI_PROV_TPR=@prov AND CODI_DIST_TDI=@dist"
                    MiComando.Parameters.Add(New SqlCeParameter("@dist", MiDataSet.Tables(0).Rows(0)(10).ToString.Trim))
                    MiAdaptador.SelectCommand = MiComando
                    MiDataSet3.Tables.Clear()
                    MiAdaptador.Fill(MiDataSet3)
                    EditarProductor.LabelDis.Tag = MiDataSet3.Tables(0).Rows(0)(0).ToString
                Catch ex As Exception
                    ' If any lookup fails, for example a code with no matching row so Rows(0)
                    ' throws, all three Tags are blanked together and the dependent combo lists
                    ' emptied; errors in this cleanup are ignored.
                    Try
                        EditarProductor.LabelDep.Tag = ""
                        EditarProductor.LabelPro.Tag = ""
                        EditarProductor.LabelDis.Tag = ""
                        EditarProductor.ComboBoxProvincia.Items.Clear()
                        EditarProductor.ComboBoxDistrito.Items.Clear()
                    Catch
                    End Try
                End Try
                ' The form is shown, hidden and shown again before the person-type controls are
                ' set, so the setup below runs against the displayed form.
                EditarProductor.Show()
                EditarProductor.Hide()
                EditarProductor.Show()
                ' TIPO_PERS_PRO N fills the personal fields (surnames, names, DNI) and blanks the
                ' company and representative fields; any other value, including an empty one, is
                ' treated as a company.
                If MiDataSet.Tables(0).Rows(0)(0).ToString.Trim = "N" Then
                    EditarProductor.RadioButtonPn.Checked = True
                    EditarProductor.RadioButtonRs.Checked = True
                    EditarProductor.RadioButtonRs.Focus()
                    EditarProductor.RadioButtonPn.Focus()
                    EditarProductor.TextBoxApaterno.Text = MiDataSet.Tables(0).Rows(0)(1).ToString.Trim
                    EditarProductor.TextBoxAmaterno.Text = MiDataSet.Tables(0).Rows(0)(2).ToString.Trim
                    EditarProductor.TextBoxNombres.Text = MiDataSet.Tables(0).Rows(0)(3).ToString.Trim
                    EditarProductor.TextBoxDni.Text = MiDataSet.Tables(0).Rows(0)(4).ToString.Trim
                    EditarProductor.TextBoxAprl.Text = ""
                    EditarProductor.TextBoxAmrl.Text = ""
                    EditarProductor.TextBoxNnrl.Text = ""
                    EditarProductor.TextBoxRsocial.Text = ""
                    EditarProductor.TextBoxRuc.Text = ""
                Else
                    ' For a company, columns 1 to 3 go into the representative fields and 11 to 12
                    ' into company name and RUC, and the personal panel is swapped for the company
                    ' panel.
                    EditarProductor.PanelPn.Visible = False
                    EditarProductor.PanelPj.Visible = True
                    EditarProductor.RadioButtonPj.Checked = True
                    EditarProductor.RadioButtonRs.Checked = True
                    EditarProductor.RadioButtonRs.Focus()
                    EditarProductor.RadioButtonPj.Focus()
                    EditarProductor.TextBoxApaterno.Text = ""
                    EditarProductor.TextBoxAmaterno.Text = ""
                    EditarProductor.TextBoxNombres.Text = ""
                    EditarProductor.TextBoxDni.Text = ""
                    EditarProductor.TextBoxAprl.Text = MiDataSet.Tables(0).Rows(0)(1).ToString.Trim
                    EditarProductor.TextBoxAmrl.Text = MiDataSet.Tables(0).Rows(0)(2).ToString.Trim
                    EditarProductor.TextBoxNnrl.Text = MiDataSet.Tables(0).Rows(0)(3).ToString.Trim
                    EditarProductor.TextBoxRsocial.Text = MiDataSet.Tables(0).Rows(0)(11).ToString.Trim
                    EditarProductor.TextBoxRuc.Text = MiDataSet.Tables(0).Rows(0)(12).ToString.Trim
                End If
                ' Any failure in controlCambios is swallowed so it cannot stop the form from
                ' opening.
                Try
                    EditarProductor.controlCambios()
                Catch ex As Exception

                End Try
            Else 'Nuevo
                ' New mode: the code is one more than the first row of a descending query over
                ' PDA=1 rows, and Fill keeps only that one row.
                MiConexion.ConnectionString = Login.coneccion
                'Definimos la conexión del comando
                MiComando.Connection = MiConexion
                'Definimos el comando que se va a ejecutar
                MiComando.CommandText = "SELECT CODI_PROD_PRO FROM PRODUCTORES_PADRON WHERE PDA = 1 ORDER BY CODI_PROD_PRO DESC"
                'Definimos el comando select del adaptador
                MiAdaptador.SelectCommand = MiComando
                'Definimos el número máximo de registros, de la tabla que va a adaptar
                MiAdaptador.Fill(MiDataSet, 0, 1, "PRODUCTORES_PADRON")
                If MiDataSet.Tables("PRODUCTORES_PADRON").Rows.Count > 0 Then
                    ' The +1 is applied late-bound to the field value and the sum passed through
                    ' Val, so a top code of 90005 yields 90006.
                    EditarProductor.TextBoxCodigo.Text = (Val(MiDataSet.Tables("PRODUCTORES_PADRON").Rows(0)(0) + 1)).ToString
                Else
                    ' With no PDA=1 rows, numbering starts at 90001, inside the 9-prefix range
                    ' that Buscar's Nuevos filter selects.
                    EditarProductor.TextBoxCodigo.Text = "90001"
                End If
                EditarProductor.Text = "Nuevo Productor."
                EditarProductor.TextBoxFecha.Text = DateTime.Now.ToString("dd/MM/yyyy")
                EditarProductor.RadioButtonPn.Checked = True
                EditarProductor.RadioButtonRs.Focus()
                EditarProductor.RadioButtonPn.Focus()

                EditarProductor.TabControl1.SelectedIndex = 0

                EditarProductor.TextBoxApaterno.Text = ""
                EditarProductor.TextBoxAmaterno.Text = ""
                EditarProductor.TextBoxNombres.Text = ""
                EditarProductor.TextBoxDni.Text = ""
                EditarProductor.TextBoxDomicilio.Text = ""
                EditarProductor.TextBoxTelefono.Text = ""
                EditarProductor.TextBoxCorreo.Text = ""
                EditarProductor.TextBoxRsocial.Text = ""
                EditarProductor.TextBoxRuc.Text = ""
                EditarProductor.TextBoxAprl.Text = ""
                EditarProductor.TextBoxAmrl.Text = ""
                EditarProductor.TextBoxNnrl.Text = ""
                ' F in the three flags distinguishes this path from edit mode, which writes T.
                EditarProductor.eDep.Text = "F"
                EditarProductor.ePro.Text = "F"
                EditarProductor.eDis.Text = "F"

                ' Province and district lists are emptied and the department selection reset; an
                ' exception from resetting the selection is ignored.
                EditarProductor.ComboBoxProvincia.Items.Clear()
                EditarProductor.ComboBoxDistrito.Items.Clear()
                Try
                    EditarProductor.ComboBoxDepartamento.SelectedIndex = -1
                Catch
                End Try

                EditarProductor.Show()
            End If
            ' Reached in both modes only when nothing above threw, so a failure leaves this form
            ' on screen.
            Me.Hide()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub
#End Region

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        eProductor("E")
    End Sub


    ''' <summary>
    ''' Numeric boxes accept digits and control keys such as Backspace; any other key is marked
    ''' handled, so it never reaches the box, and a beep sounds.
    ''' </summary>
    Private Sub TextBoxDni_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxDni.KeyPress

        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Same digit-only rule for the code box.
    ''' </summary>
    Private Sub TextBoxCodigo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxCodigo.KeyPress
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Same digit-only rule for the RUC box.
    ''' </summary>
    Private Sub TextBoxRuc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxRuc.KeyPress
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Name boxes accept letters, control keys and separator characters such as the space; digits
    ''' and punctuation are rejected with a beep.
    ''' </summary>
    Private Sub TextBoxApellido_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxApellido.KeyPress
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsSeparator(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Same letter-only rule for the first-name box.
    ''' </summary>
    Private Sub TextBoxNombre_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxNombre.KeyPress
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsSeparator(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
            Beep()
        End If
    End Sub


    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        eProductor("E")
    End Sub

    ''' <summary>
    ''' Button6, MenuItem3 and MenuItem8 all route to the same guarded delete.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        bProductor()
    End Sub

    ''' <summary>
    ''' Returns to Login by hiding this form rather than closing it, so the Closed handler, which
    ''' closes Login, does not run.
    ''' </summary>
    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        Login.Show()
        Me.Hide()
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        eProductor("N")
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        eProductor("E")
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        bProductor()
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        bProductor()
    End Sub
End Class
