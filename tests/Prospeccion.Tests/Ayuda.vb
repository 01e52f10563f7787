Imports System.Reflection
Imports System.Threading
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test on the one thread that holds the program's forms, with new forms and a new
''' database made from elladex_prospeccion.sql. Message boxes are answered and their texts kept.
''' </summary>
Module Ayuda
    ''' <summary>
    ''' Work items for the single form thread; each call to Probar posts one test body here.
    ''' </summary>
    Private ReadOnly trabajos As New Concurrent.BlockingCollection(Of Action)
    ''' <summary>
    ''' Created on the first call to Probar and reused afterwards, so every test runs its forms on
    ''' the same thread.
    ''' </summary>
    Private hilo As Thread
    ''' <summary>
    ''' Texts of the message boxes answered during the current test. Reiniciar clears it.
    ''' </summary>
    Public Mensajes As New List(Of String)
    ''' <summary>
    ''' The answer Contestar gives every message box; Reiniciar resets it to OK.
    ''' </summary>
    Public Respuesta As DialogResult

    ReadOnly Property F As Global.Prospeccion.My.MyProject.MyForms
        Get
            Return Global.Prospeccion.My.MyProject.Forms
        End Get
    End Property

    ReadOnly Property Base As String
        Get
            Return IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "elladex_prospeccion.sdf")
        End Get
    End Property

    Sub Probar(ByVal prueba As Action)
        ' The thread starts once. It is STA, as Windows Forms needs, and a background thread, so
        ' it does not keep the test process alive.
        If hilo Is Nothing Then
            hilo = New Thread(Sub()
                                  For Each trabajo As Action In trabajos.GetConsumingEnumerable()
                                      trabajo()
                                  Next
                              End Sub)
            hilo.SetApartmentState(ApartmentState.STA)
            hilo.IsBackground = True
            hilo.Start()
        End If
        Dim fallo As Exception = Nothing
        ' The calling thread blocks on this event until the work item ends, which makes Probar
        ' synchronous.
        Using hecho As New ManualResetEventSlim()
            trabajos.Add(Sub()
                             ' This timer ticks on the form thread while a modal message box pumps
                             ' messages. Every 30 ms it lets Contestar answer boxes that the code
                             ' under test opens.
                             Dim reloj As New System.Windows.Forms.Timer()
                             Try
                                 Reiniciar()
                                 reloj.Interval = 30
                                 AddHandler reloj.Tick, AddressOf Contestar
                                 reloj.Start()
                                 prueba()
                             Catch ex As Exception
                                 fallo = ex
                             Finally
                                 reloj.Dispose()
                                 hecho.Set()
                             End Try
                         End Sub)
            hecho.Wait()
        End Using
        ' Rethrows the failure on the caller's thread with its original stack, so the test fails
        ' with the real assertion.
        If fallo IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(fallo).Throw()
    End Sub

    Private Sub Reiniciar()
        ' Setting every default-form property to Nothing makes the next access through F build a
        ' new form.
        For Each forma As PropertyInfo In GetType(Global.Prospeccion.My.MyProject.MyForms).GetProperties(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
            forma.SetValue(F, Nothing)
        Next
        Mensajes.Clear()
        Respuesta = DialogResult.OK
        ' The database is rebuilt for each test by running the whole SQL script as one command.
        IO.File.Delete(Base)
        Using conexion As New SqliteConnection("Data Source=" & Base)
            conexion.Open()
            Using orden As New SqliteCommand(IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "elladex_prospeccion.sql")), conexion)
                orden.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Private Sub Contestar(ByVal sender As Object, ByVal e As EventArgs)
        ' OpenForms is copied first, because answering a box changes that collection while it is
        ' being walked.
        For Each forma As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form))
            ' Message boxes are found by type name, and their text is read from the private field
            ' msgbox_text.
            If forma.GetType().Name = "MessageBoxForm" Then
                Mensajes.Add(CStr(forma.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(forma)))
                forma.DialogResult = Respuesta
            End If
        Next
    End Sub

    ''' <summary>The first column of the database's answer.</summary>
    Function Leer(ByVal sql As String) As List(Of String)
        Dim valores As New List(Of String)
        Using conexion As New SqliteConnection("Data Source=" & Base)
            conexion.Open()
            Using orden As New SqliteCommand(sql, conexion), lector As SqliteDataReader = orden.ExecuteReader()
                While lector.Read()
                    ' Convert.ToString turns a database null into "".
                    valores.Add(Convert.ToString(lector(0)))
                End While
            End Using
        End Using
        Return valores
    End Function

    ''' <summary>A click where the control has no PerformClick, as on a picture.</summary>
    Sub Pulsar(ByVal control As Control)
        ' Invokes the protected OnClick through reflection.
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>The values of a grid, row by row, as it shows them.</summary>
    Function Filas(ByVal grid As DataGrid) As List(Of String)
        ' Only a DataTable source is read; any other source gives an empty list. Cells are read
        ' through the grid itself.
        Dim tabla As DataTable = TryCast(grid.DataSource, DataTable)
        Dim valores As New List(Of String)
        If tabla Is Nothing Then Return valores
        For i As Integer = 0 To tabla.Rows.Count - 1
            Dim celdas As New List(Of String)
            For j As Integer = 0 To tabla.Columns.Count - 1
                celdas.Add(Convert.ToString(grid(i, j)))
            Next
            ' Cells are joined with "|", so one row reads like "00012|PEREZ".
            valores.Add(String.Join("|", celdas))
        Next
        Return valores
    End Function

    ''' <summary>Logs in to Prospección and searches the producers by one field, as a person would.</summary>
    Sub Buscar(ByVal campo As String, ByVal texto As String)
        ' Logs in only when Productores is not already showing, so several searches can run in a
        ' row.
        If Not F.Productores.Visible Then
            F.Login.Show()
            F.Login.MenuItem1.PerformClick()
        End If
        Dim caja As TextBox = CType(F.Productores.Controls("TextBox" & campo), TextBox)
        caja.Focus()
        caja.Text = texto
        ' Button3 runs the search with the text just typed.
        F.Productores.Button3.PerformClick()
    End Sub
End Module
