Imports System.Data.SqlServerCe
''' <summary>
''' Sets up a login screen: on load it fills the site combo box from the SEDES_INEI table in a SQL
''' Server Compact file beside the assembly, and the accept menu item requires site, module, user
''' and password to be non-empty before leaving. The "Transacciones" module opens that form with
''' several of its controls disabled, while any other module passes its trimmed name to
''' Predios.ButtonModulo and shows Productores; the login form is hidden rather than closed either
''' way.
''' </summary>
Public Class Login

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' The database file path comes from DLLPath with the "file:\" prefix removed, because the
    ''' folder is taken from the assembly's CodeBase URI.
    ''' </summary>
    Public coneccion As String = "Data Source =""" & DLLPath(True).Replace("file:\", "") & "elladex_prospeccion.sdf""; Password =""YOUR_DB_PASSWORD"";"
    Dim adapter As New SqlCeDataAdapter()
    Dim connection As New SqlCeConnection()
    Dim command As New SqlCeCommand()
    Dim dtset As New DataSet()
    Dim i As Integer

    Function DLLPath(Optional ByVal backSlash As Boolean = False) As String
        Dim retorno As String = IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly.GetName.CodeBase.ToString)
        If backSlash = True Then
            retorno = retorno & "\"
        End If
        Return retorno
    End Function


    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Dim cadena As String = ""
        ' Each empty field appends one message line, so an empty cadena means all four fields were
        ' filled.
        If ComboBoxSede.Text = "" Then cadena &= "* Seleccione una Sede." & vbNewLine
        If ComboBoxModulo.Text = "" Then cadena &= "* Seleccione un Módulo." & vbNewLine
        If ComboBoxUsuario.Text = "" Then cadena &= "* Seleccione un Usuario." & vbNewLine
        If TextBoxContraseña.Text = "" Then cadena &= "* Escriba una Contraseña." & vbNewLine
        If cadena = "" Then
            If ComboBoxModulo.Text = "Transacciones" Then
                Transacciones.Show()
                Transacciones.Button2.Enabled = False
                Transacciones.Button4.Enabled = False
                Transacciones.Button5.Enabled = False
                Transacciones.TextBoxR.Enabled = False
                ' The index is set to 0 before the box is disabled, so that choice stays fixed.
                Transacciones.ComboBox1.SelectedIndex = 0
                Transacciones.ComboBox1.Enabled = False
                Transacciones.PictureBox1.Visible = True
                Transacciones.Label1.Visible = True
                Me.Hide()
            Else
                Predios.ButtonModulo.Text = ComboBoxModulo.Text.Trim
                Productores.Show()
                Me.Hide()
            End If
        Else
            MessageBox.Show(cadena)
        End If

    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Me.Close()
    End Sub

    Private Sub Login_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        connection.ConnectionString = coneccion
        command.Connection = connection
        adapter.SelectCommand = command
        command.CommandText = "SELECT * FROM SEDES_INEI"
        ' Clearing first makes Fill create a fresh table 0 on each load.
        dtset.Tables.Clear()
        adapter.Fill(dtset)
        ComboBoxSede.Items.Clear()
        For i = 0 To dtset.Tables(0).Rows.Count - 1
            ' A row with "01" and "Lima" in its first two columns shows as "01-Lima".
            ComboBoxSede.Items.Add(dtset.Tables(0).Rows(i).Item(0) + "-" + dtset.Tables(0).Rows(i).Item(1))
        Next
        If ComboBoxSede.Items.Count > 0 Then ComboBoxSede.SelectedIndex = 0
        ComboBoxModulo.SelectedIndex = 0
        ComboBoxUsuario.SelectedIndex = 0
    End Sub
End Class
