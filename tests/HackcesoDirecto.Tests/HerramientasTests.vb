Imports System.IO

' Cada prueba usa una carpeta de trabajo temporal, abre la ventana principal y responde
' los diálogos modales (Agregar, Editar, MsgBox) desde un temporizador, en orden.
Public Class HerramientasTests
    Implements IDisposable

    ''' <summary>
    ''' A fresh random folder under the temp path; xUnit builds a new instance for each test, so no
    ''' two tests share a tools file.
    ''' </summary>
    Private ReadOnly Carpeta As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    ''' <summary>
    ''' Saved so Dispose can put the process working directory back once the temporary folder is
    ''' removed.
    ''' </summary>
    Private ReadOnly Anterior As String = Environment.CurrentDirectory
    ''' <summary>
    ''' Dialog handlers, consumed strictly in order by Responder, one for each modal form that
    ''' appears.
    ''' </summary>
    Private ReadOnly Respuestas As New Queue(Of Action(Of Form))
    ''' <summary>
    ''' A WinForms timer ticks through the message loop, so it keeps firing while a modal dialog's
    ''' own loop blocks the PerformClick that opened it.
    ''' </summary>
    Private ReadOnly Reloj As New Timer With {.Interval = 50}
    ''' <summary>
    ''' Counts modal forms that showed up with nothing queued; it is never reset, so it accumulates
    ''' over every Pulsar call in a test.
    ''' </summary>
    Private Inesperados As Integer
    Private Principal As Hackceso_Directo.Hackceso_Directo

    ''' <summary>
    ''' Changing the working directory makes the relative "herramientas.ini" path used by the form
    ''' and by Ini resolve inside the temporary folder.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(Carpeta)
        Environment.CurrentDirectory = Carpeta
        AddHandler Reloj.Tick, AddressOf Responder
        Reloj.Start()
    End Sub

    ''' <summary>
    ''' The timer is disposed first so no tick runs during teardown, and the working directory
    ''' leaves the folder before the folder is deleted recursively.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Reloj.Dispose()
        Principal?.Dispose()
        Environment.CurrentDirectory = Anterior
        Directory.Delete(Carpeta, True)
    End Sub

    ''' <summary>
    ''' Acts on at most one visible modal form per tick, then exits. With an empty queue it cancels
    ''' the form instead of leaving the test blocked, and records the surprise.
    ''' </summary>
    Private Sub Responder(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms
            If f.Modal AndAlso f.Visible Then
                If Respuestas.Count = 0 Then
                    Inesperados += 1
                    f.DialogResult = DialogResult.Cancel
                Else
                    Respuestas.Dequeue()(f)
                End If
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' The file is written only when lines are given, so a call with no arguments starts from a
    ''' missing file. DoEvents lets the newly shown window process its pending messages before the
    ''' test inspects it.
    ''' </summary>
    Private Function Abrir(ParamArray lineas() As String) As Hackceso_Directo.Hackceso_Directo
        If lineas.Length > 0 Then File.WriteAllLines("herramientas.ini", lineas)
        Principal = New Hackceso_Directo.Hackceso_Directo()
        Principal.Show()
        Application.DoEvents()
        Return Principal
    End Function

    ' Pulsa el botón con los diálogos que se esperan y comprueba que se abrieron todos, y ninguno más.
    Private Sub Pulsar(boton As Button, ParamArray dialogos() As Action(Of Form))
        ' Handlers must be queued before the click, because PerformClick does not return until
        ' every dialog it opens has been closed.
        For Each d In dialogos
            Respuestas.Enqueue(d)
        Next
        boton.PerformClick()
        ' An empty queue means every expected dialog appeared; zero surprises means no extra one
        ' did.
        Assert.Equal(0, Respuestas.Count)
        Assert.Equal(0, Inesperados)
    End Sub

    ''' <summary>
    ''' Assumes the front modal form is an Agregar dialog, fills both fields and confirms with OK.
    ''' </summary>
    Private Shared Function Agregar(nombre As String, ruta As String) As Action(Of Form)
        Return Sub(f)
                   Dim a = DirectCast(f, Hackceso_Directo.Agregar)
                   a.NuevoNombre.Text = nombre
                   a.NuevaRuta.Text = ruta
                   a.OK_Button.PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Same as Agregar, plus the delete checkbox; Editar("", "", True) is how the tests remove the
    ''' selected line.
    ''' </summary>
    Private Shared Function Editar(nombre As String, ruta As String, Optional eliminar As Boolean = False) As Action(Of Form)
        Return Sub(f)
                   Dim d = DirectCast(f, Hackceso_Directo.Editar)
                   d.NuevoNombre.Text = nombre
                   d.NuevaRuta.Text = ruta
                   d.Eliminar.Checked = eliminar
                   d.OK_Button.PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Setting DialogResult on a modal form closes it with that result; used for message boxes and
    ''' for cancelling a reopened dialog.
    ''' </summary>
    Private Shared Function Contestar(respuesta As DialogResult) As Action(Of Form)
        Return Sub(f) f.DialogResult = respuesta
    End Function

    Private Function Ini() As String()
        Return File.ReadAllLines("herramientas.ini")
    End Function

    ''' <summary>
    ''' The script creates "&lt;ruta&gt;.marca" when run; chmod is awaited so the file is executable
    ''' before any test launches it.
    ''' </summary>
    Private Function Script(nombre As String) As String
        Dim ruta = Path.Combine(Carpeta, nombre)
        File.WriteAllText(ruta, "#!/bin/sh" & vbLf & "touch '" & ruta & ".marca'" & vbLf)
        Process.Start("chmod", "+x " & ruta).WaitForExit()
        Return ruta
    End Function

    ''' <summary>
    ''' Polls 50 times at 100 ms, about five seconds, because the tool runs in its own process and
    ''' the marker appears asynchronously.
    ''' </summary>
    Private Shared Function Ejecutado(ruta As String) As Boolean
        For i = 1 To 50
            If File.Exists(ruta & ".marca") Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return False
    End Function

    <Fact>
    Public Sub InicioSinArchivoCreaUnoVacio()
        Dim v = Abrir()
        Assert.Empty(Ini())
        ' With no tools the button panel is disabled and the tray menu holds only its two fixed
        ' entries.
        Assert.False(v.TableLayoutPanel1.Enabled)
        Assert.Equal({"Editar Herramientas", "Salir"}, v.MenuHerramientas.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text))
    End Sub

    <Fact>
    Public Sub InicioListaLasHerramientas()
        Dim v = Abrir("Uno=/bin/true", "Dos=/bin/false")
        Assert.Equal({"Uno", "Dos"}, v.Herramientas.Items.Cast(Of String))
        ' Tools appear between "Editar Herramientas" and "Salir" in file order, and the first one
        ' starts selected.
        Assert.Equal({"Editar Herramientas", "Uno", "Dos", "Salir"}, v.MenuHerramientas.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text))
        Assert.Equal(0, v.Herramientas.SelectedIndex)
        Assert.True(v.TableLayoutPanel1.Enabled)
    End Sub

    <Fact>
    Public Sub AgregarEscribeUnaLineaNueva()
        Dim v = Abrir("Uno=/bin/true")
        Pulsar(v.BtnAgregar, Agregar("Dos", "/bin/false"))
        Assert.Equal({"Uno=/bin/true", "Dos=/bin/false"}, Ini())
        ' The new line is appended at the end and the selection moves to it, index 1.
        Assert.Equal(1, v.Herramientas.SelectedIndex)
    End Sub

    <Fact>
    Public Sub EditarCambiaLaLineaEnSuSitio()
        Dim v = Abrir("Uno=/bin/true", "Dos=/bin/false", "Tres=/bin/ls")
        v.Herramientas.SelectedIndex = 1
        Pulsar(v.BtnEditar, Editar("Otro", "/bin/sh"))
        Assert.Equal({"Uno=/bin/true", "Otro=/bin/sh", "Tres=/bin/ls"}, Ini())
        Assert.Equal(1, v.Herramientas.SelectedIndex)
    End Sub

    <Fact>
    Public Sub EliminarQuitaLaLineaYSeleccionaLaVecina()
        Dim v = Abrir("Uno=/bin/true", "Dos=/bin/false", "Tres=/bin/ls")
        v.Herramientas.SelectedIndex = 1
        ' Deleting the middle line lets "Tres" slide into index 1; deleting that last line then
        ' leaves only index 0 to select.
        Pulsar(v.BtnEditar, Editar("", "", True))
        Assert.Equal({"Uno=/bin/true", "Tres=/bin/ls"}, Ini())
        Assert.Equal(1, v.Herramientas.SelectedIndex)
        Pulsar(v.BtnEditar, Editar("", "", True))
        Assert.Equal({"Uno=/bin/true"}, Ini())
        Assert.Equal(0, v.Herramientas.SelectedIndex)
    End Sub

    <Fact>
    Public Sub SubirYBajarIntercambianLineas()
        Dim v = Abrir("Uno=/bin/true", "Dos=/bin/false", "Tres=/bin/ls")
        v.Herramientas.SelectedIndex = 1
        ' Trace: selection 1 moves up to Dos,Uno,Tres with selection 0; two moves down give
        ' Uno,Dos,Tres (selection 1) and then Uno,Tres,Dos (selection 2).
        Pulsar(v.BtnSubir)
        Assert.Equal({"Dos=/bin/false", "Uno=/bin/true", "Tres=/bin/ls"}, Ini())
        Assert.Equal(0, v.Herramientas.SelectedIndex)
        Pulsar(v.BtnBajar)
        Pulsar(v.BtnBajar)
        Assert.Equal({"Uno=/bin/true", "Tres=/bin/ls", "Dos=/bin/false"}, Ini())
        Assert.Equal(2, v.Herramientas.SelectedIndex)
    End Sub

    <Fact>
    Public Sub EjecutarAbreLaHerramienta()
        Dim ruta = Script("herramienta.sh")
        Dim v = Abrir("Script=" & ruta)
        Pulsar(v.BtnEjecutar)
        Assert.True(Ejecutado(ruta))
    End Sub

    ' Un clic del ratón en el menú de la bandeja llega a ItemClicked por OnItemClicked; en Mono,
    ' PerformClick no lo lanza.
    Private Shared Sub ClicEnMenu(v As Hackceso_Directo.Hackceso_Directo, indice As Integer)
        ' Calls the protected OnItemClicked through reflection so ItemClicked is raised as a real
        ' mouse click would raise it.
        GetType(ToolStrip).GetMethod("OnItemClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(v.MenuHerramientas, {New ToolStripItemClickedEventArgs(v.MenuHerramientas.Items(indice))})
    End Sub

    <Fact>
    Public Sub MenuDeLaBandejaEjecutaYMuestraLaVentana()
        Dim ruta = Script("herramienta.sh")
        Dim v = Abrir("Uno=/bin/true", "Script=" & ruta)
        ' Index 2 is "Script", because index 0 is "Editar Herramientas" and index 1 is "Uno";
        ' index 0 brings the hidden window back.
        ClicEnMenu(v, 2)
        Assert.True(Ejecutado(ruta))
        v.Visible = False
        ClicEnMenu(v, 0)
        Assert.True(v.Visible)
    End Sub

    ' Minimizar necesita un gestor de ventanas: lo pone openbox mientras dura la prueba.
    <Fact>
    Public Sub MinimizarOcultaYCuentaHastaDos()
        Dim gestor = Process.Start("openbox", "--sm-disable")
        Try
            ' Gives the window manager time to start before the form is created.
            Threading.Thread.Sleep(1500)
            Dim v = Abrir("Uno=/bin/true")
            ' Expected counter values over three minimizations are 1, 2, 2, so the counter stops
            ' at two.
            Hackceso_Directo.My.Settings.Contador = 0
            For i = 1 To 3
                v.WindowState = FormWindowState.Minimized
                ' Pumps messages for up to five seconds until the minimized window hides itself.
                For espera = 1 To 50
                    Application.DoEvents()
                    If Not v.Visible Then Exit For
                    Threading.Thread.Sleep(100)
                Next
                Assert.False(v.Visible)
                Assert.Equal(Math.Min(i, 2), Hackceso_Directo.My.Settings.Contador)
                ClicEnMenu(v, 0)
                Application.DoEvents()
            Next
        Finally
            gestor.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub InfoAbreAcercaDe()
        Dim v = Abrir()
        Dim acerca As Hackceso_Directo.AboutBox1 = Nothing
        Pulsar(v.BtnInfo, Sub(f)
                              acerca = TryCast(f, Hackceso_Directo.AboutBox1)
                              ' Closes any other modal form so the test cannot hang; acerca then
                              ' stays Nothing and the final assertion fails on it.
                              If acerca Is Nothing Then f.Close() Else acerca.OK_Button.PerformClick()
                          End Sub)
        ' The label comes from the assembly's ProductName.
        Assert.Equal("Hackceso Directo", acerca.LabelNombre.Text)
    End Sub

    <Fact>
    Public Sub CasosDeError()
        Dim v = Abrir("Uno=/bin/true")
        ' Un nombre vacío avisa y reabre el diálogo; Cancelar no escribe nada.
        Pulsar(v.BtnAgregar, Agregar("", "/bin/false"), Contestar(DialogResult.OK), Contestar(DialogResult.Cancel))
        Pulsar(v.BtnEditar, Editar("Uno", ""), Contestar(DialogResult.OK), Contestar(DialogResult.Cancel))
        Assert.Equal({"Uno=/bin/true"}, Ini())
        ' Una ruta que no existe pregunta antes: No reabre el diálogo, Sí guarda.
        Pulsar(v.BtnAgregar, Agregar("Falta", "/no/existe"), Contestar(DialogResult.No),
               Agregar("Falta", "/no/existe"), Contestar(DialogResult.Yes))
        ' "No" reopened Agregar, which is why it is queued twice; only the later "Yes" appends the
        ' missing path.
        Assert.Equal({"Uno=/bin/true", "Falta=/no/existe"}, Ini())
        ' Ejecutar una herramienta cuya ruta ya no existe avisa y no ejecuta nada.
        Pulsar(v.BtnEjecutar, Contestar(DialogResult.OK))
    End Sub
End Class
