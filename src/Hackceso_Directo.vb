Imports System.IO

Public Class Hackceso_Directo

    ' Arreglos globales para guardar los datos de herramientas.ini
    Dim Nombres(), Rutas(), Lineas() As String

    Private Sub CargarHerramientas() Handles Me.Load

        ' Si ya se está ejecutando una instancia, salir.
        If UBound(Process.GetProcessesByName(Process.GetCurrentProcess().ProcessName)) > 0 Then
            ' UBound greater than 0 means the array holds two or more processes with this name,
            ' this one included.
            Icono.Dispose()
            Application.Exit()
            Exit Sub
        End If

        ' Si el archivo de datos no existe, crear uno vacío.
        If Dir("herramientas.ini") = "" Then File.Create("herramientas.ini").Close()

        ' Cargar el contenido del archivo en el arreglo global Lineas(), sin las líneas en blanco.
        Lineas = Array.FindAll(File.ReadAllLines("herramientas.ini"), Function(l) Trim(l) <> "")
        ' Establecer el tamaño que tendrán los arreglos Nombres() y Rutas()
        ReDim Nombres(Lineas.Length - 1)
        ' Nombres and Rutas are sized to match Lineas one to one. An empty file gives ReDim(-1),
        ' which is an empty array.
        ReDim Rutas(Lineas.Length - 1)

        ' Cargar ambos arreglos con los datos de herramientas.ini
        Dim i As Integer = 0
        For Each linea As String In Lineas
            ' The name is the text before the first "=" and the path is all the text after it. For
            ' example, "Notas=C:\n.exe" gives "Notas" and "C:\n.exe". A line without "=" is both.
            Nombres(i) = linea.Split("="c)(0)
            Rutas(i) = linea.Substring(linea.IndexOf("="c) + 1)
            i += 1
        Next

        ' Eliminar las entradas en los controles para evitar duplicados.
        Herramientas.Items.Clear()
        ' These are cleared because this method runs again after every add, edit, delete or move.
        MenuHerramientas.Items.Clear()

        ' La fuente del Menú Desplegable
        Static Fuente As New Font("Segoe UI", 9, FontStyle.Bold, GraphicsUnit.Point)
        ' La entrada Editar Herramientas del Menú Desplegable
        MenuHerramientas.Items.Add("Editar Herramientas").Font = Fuente
        ' Usamos un ciclo for para cargar todas las entradas en los controles.
        For i = 0 To Nombres.Length - 1
            ' El control Herramientas.ListBox es un simple mostrador de datos,
            ' igual que MenuHerramientas.Items.
            Herramientas.Items.Add(Nombres(i))
            ' A tool's menu position is its list index plus 1, because Editar Herramientas comes
            ' first.
            MenuHerramientas.Items.Add(Nombres(i))
        Next
        ' La entrada Salir del Menú Desplegable
        MenuHerramientas.Items.Add("Salir").Font = Fuente
        ' Asignar el número de item en el MenuHerramientas menù para la ejecución
        For j As Integer = 0 To Nombres.Length + 1
            ' Each menu item's Name holds its position as text. With 3 tools the menu has 5 items:
            ' 0 is Editar Herramientas, 1 to 3 are the tools, and 4 is Salir. That is why the loop
            ' runs to Nombres.Length + 1.
            MenuHerramientas.Items(j).Name = j
        Next

        ' Setting SelectedIndex to 0 on an empty list would throw, so it is only done when lines
        ' exist.
        If Lineas.Length > 0 Then
            ' Seleccionar la primera herramienta. Esta acción provocará
            ' que el Botón Ejecutar adquiera el foco, y visualmente sea
            ' como si estuviera seleccionado.
            Herramientas.SelectedIndex = 0
        End If

        ' Sea o no que ya hay herramientas cargadas, si no hay
        ' ninguna actualmente, desactivar algunos botones,
        ' para no permitir que el usuario haga clic en alguno y de un error
        If Herramientas.Items.Count > 0 Then
            ' Si ya hay al menos una herramienta en la listBox
            TableLayoutPanel1.Enabled = True
        Else
            ' Si no hay herramientas en la listBox
            TableLayoutPanel1.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Adds a tool as a new last line of herramientas.ini, then reloads and selects it.
    ''' </summary>
    Private Sub Agregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAgregar.Click

        ' Vaciar los campos del panel AGREGAR.
        Agregar.NuevoNombre.Text = ""
        Agregar.NuevaRuta.Text = ""
        Dim continuar As Boolean

' The fields are cleared only above this label. Jumping back here reopens the dialog with what the
' user already typed.
Reintentar:
        Agregar.NuevaRuta.Focus()

        ' Cancel leaves the list and the file untouched.
        If Agregar.ShowDialog() = Windows.Forms.DialogResult.OK Then

            If Agregar.NuevoNombre.Text = "" Or Agregar.NuevaRuta.Text = "" Then
                ' Si el usuario dejó algún campo del panel AGREGAR
                ' sin llenar con datos válidos, mostrar un aviso.
                MsgBox("Debes introducir un Nombre y ruta correctos.",
                       MsgBoxStyle.Exclamation, "Incompleto")
                GoTo Reintentar
            Else
                continuar = True

                ' Si se introdujeron datos válidos en ambos campos del panel
                ' AGREGAR, comprobar si el archivo de la ruta introducido existe.
                If Dir(Agregar.NuevaRuta.Text) = "" Then
                    ' Si el archivo no existe
                    If MsgBox("La ruta del archivo que has especificado no existe." & vbCrLf _
                        & "¿Deseas agregarla de todos modos?", MsgBoxStyle.YesNo, "No Existe") = MsgBoxResult.No Then
                        continuar = False
                        GoTo Reintentar
                    End If
                End If

                ' Comprobar si el usuario no canceló la operación
                If continuar Then

                    ' Ampliar el rango del arreglo
                    ReDim Preserve Lineas(Lineas.Length)
                    ' En el último lugar del arreglo se agregarán 
                    ' los datos de la nueva herramienta.
                    ' El nombre es el primer elemento, la ruta, el segundo (con el signo = separándolos)
                    Lineas(Lineas.Length - 1) = Agregar.NuevoNombre.Text & "=" & Agregar.NuevaRuta.Text
                    ' Actualizar herramientas.ini con la nueva herramienta
                    File.WriteAllLines("herramientas.ini", Lineas)
                    ' Volver a cargar el archivo en los controles
                    CargarHerramientas()

                    ' Seleccionar el elemento que se acaba de crear anteriormente
                    Herramientas.SelectedIndex = Herramientas.Items.Count - 1
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Edits or deletes the selected tool. The buttons are disabled when the list is empty, so an
    ''' item is selected here.
    ''' </summary>
    Private Sub Editar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEditar.Click

        Dim selected As Integer

        ' The position is saved first because CargarHerramientas resets the selection to 0.
        selected = Herramientas.SelectedIndex

        ' Cargar los controles de Editar.vb con los datos de la herramientas
        ' seleccionada actualmente
        Editar.NuevoNombre.Text = Nombres(Herramientas.SelectedIndex)
        Editar.NuevaRuta.Text = Rutas(Herramientas.SelectedIndex)
        ' Siempre deseleccionar el check. Esto oculta el txt con la nueva ruta
        Editar.Eliminar.Checked = False

' Jumping back here reopens the dialog with the user's current edits kept.
reabrir:
        ' Cancel returns without writing anything.
        If Editar.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Si el usuario canceló, Editar.ShowDialog retorna DialogResult.Cancel

            If Editar.Eliminar.Checked = True Then
                ' Eliminar esta herramienta.
                ' Tenemos que generar un arreglo con todas las herramientas
                ' exceptuando la seleccionada

                GoTo fuera1                 ' Saltamos al final del código, y no
                '                             ejecutamos la línea "goto reabrir"

            End If

            ' Name and path are checked only when the entry is not being deleted.
            If Editar.NuevoNombre.Text = "" Or Editar.NuevaRuta.Text = "" Then
                ' Si el usuario no ha elegido Eliminar esta Herramienta,
                ' debe haber llenado ambos campos con datos válidos

                MsgBox("Debes introducir un Nombre y Ruta correctos.")
                GoTo reabrir

            Else
                ' Si se han llenado ambos campos en el panel Editar,
                ' verificar si el archivo cuya ruta se ha especificado existe

                If Dir(Editar.NuevaRuta.Text) = "" Then
                    ' Si no existe
                    If MsgBox("La ruta especificada no existe." & vbCrLf _
                        & "¿Deseas continuar de todos modos?", MsgBoxStyle.YesNo, "Error en la Ruta") = MsgBoxResult.No Then
                        ' Si cancela, regresar al panel Editar
                        GoTo reabrir
                    End If
                End If
            End If

            ' Si todo lo realizado arriba es analizado con éxito,
            ' la nueva ruta se guardará en el mismo índice que
            ' tenga el elemento actualmente sobre el objeto ListBox

            Lineas(Herramientas.SelectedIndex) = Editar.NuevoNombre.Text & "=" & Editar.NuevaRuta.Text
            ' Actualizar herramientas.ini con la nueva herramienta
            File.WriteAllLines("herramientas.ini", Lineas)
            ' Volver a cargar el archivo en los controles
            CargarHerramientas()
            ' Volver a seleccionar la herramienta de antes
            Herramientas.SelectedIndex = selected

            ' Cerrar el módulo.
            Exit Sub
        Else
            ' Si el usuario canceló, no hacer nada.
            Exit Sub
        End If

fuera1:
        If Editar.Eliminar.Checked = True Then

            ' Si ha decidido eliminar esta herramienta,
            ' Crear un ciclo for que copie las herramientas al arreglo menos la que se desea
            ' eliminar.
            ' Cuando el ciclo haya concluido, el arreglo Lineas tendrá una entrada menos
            ' que al principio

            For i As Integer = 0 To Lineas.Count - 2    ' El arreglo reducido tendrá
                '                                         una herramienta menos en
                '                                         total.
                If i < Herramientas.SelectedIndex Then

                    Lineas(i) = Lineas(i)

                Else

                    ' SelectedIndex is still the old position here, because the list is reloaded
                    ' only after the file is written. With 4 lines and index 1 removed, Lineas
                    ' becomes L0, L2, L3, L3, and the ReDim below trims it to 3 entries.
                    Lineas(i) = Lineas(i + 1)

                End If
            Next

            ' Al final del ciclo, reducir el rango en una entrada.
            ReDim Preserve Lineas(Lineas.Count - 2)
            ' The file is written before reloading, because CargarHerramientas rebuilds every
            ' array and control from the file.
            File.WriteAllLines("herramientas.ini", Lineas)
            CargarHerramientas()

            ' Si queda alguna herramienta con un número superior al que tenía,
            ' seleccionar este nuevo número.
            ' Si no, seleccionar el número de índice menor.
            If Herramientas.Items.Count > selected Then
                Herramientas.SelectedIndex = selected
            Else
                ' After deleting the last item, selected equals the new count, so the previous
                ' item is chosen. If the only item was deleted, this sets -1 and leaves nothing
                ' selected.
                Herramientas.SelectedIndex = selected - 1
            End If
        End If

    End Sub

    ''' <summary>
    ''' Swaps the selected tool with the one above in the list, Nombres and Rutas, then saves and
    ''' reloads.
    ''' </summary>
    Private Sub BtnSubir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSubir.Click

        ' The first item has nothing above it, and -1 means there is no selection.
        If Herramientas.SelectedIndex > 0 Then
            ' Si el elemento seleccionado es el 1ro (el 0), no hay arriba, no hay nada que
            ' mover

            Dim temp, Actual As Object                  ' Variables temporales
            Dim temp2, Actual2 As String                ' Variables temporales
            Dim Pos As Integer                          ' Guarda la posición donde queremos que termine nuestro elemento

            With Herramientas.Items
                temp = .Item(Herramientas.SelectedIndex - 1)
                Actual = .Item(Herramientas.SelectedIndex)
                .Item(Herramientas.SelectedIndex) = temp
                .Item(Herramientas.SelectedIndex - 1) = Actual
            End With

            temp2 = Nombres(Herramientas.SelectedIndex - 1)
            Actual2 = Nombres(Herramientas.SelectedIndex)
            Nombres(Herramientas.SelectedIndex) = temp2
            Nombres(Herramientas.SelectedIndex - 1) = Actual2

            temp2 = Rutas(Herramientas.SelectedIndex - 1)
            Actual2 = Rutas(Herramientas.SelectedIndex)
            Rutas(Herramientas.SelectedIndex) = temp2
            Rutas(Herramientas.SelectedIndex - 1) = Actual2

            ' Lineas is rebuilt from Nombres and Rutas.
            For i As Integer = 0 To Lineas.Length - 1
                Lineas(i) = Nombres(i) & "=" & Rutas(i)
            Next

            ' Esto evitará que la nueva selección sea la que se venía seleccionando anteriormente.
            ' Guardar en la variable temporal la posición donde se colocará el elemento seleccionado
            Pos = Herramientas.SelectedIndex - 1
            ' Actualizar el archivo, y los controles
            File.WriteAllLines("herramientas.ini", Lineas)
            ' CargarHerramientas selects item 0, so Pos has to be taken before this call.
            CargarHerramientas()
            ' Como último paso, seleccionar el elemento que acaba de moverse. Esto activará 
            ' Los botones Bajar y subir, necesarios para poder mover esta herramienta más
            ' arriba o abajo nuevamente.
            Herramientas.SelectedIndex = Pos

        End If

    End Sub

    ''' <summary>
    ''' Swaps the selected tool with the one below in the list, Nombres and Rutas, then saves and
    ''' reloads.
    ''' </summary>
    Private Sub BtnBajar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBajar.Click

        ' The last item has nothing below it.
        If Herramientas.SelectedIndex < Herramientas.Items.Count - 1 Then
            ' if the selected element is the last one, then nothing is below it.

            Dim temp, Actual As Object
            Dim temp2, Actual2 As String
            Dim Pos As Integer

            With Herramientas.Items
                temp = .Item(Herramientas.SelectedIndex + 1)
                Actual = .Item(Herramientas.SelectedIndex)
                .Item(Herramientas.SelectedIndex) = temp
                .Item(Herramientas.SelectedIndex + 1) = Actual
            End With

            temp2 = Nombres(Herramientas.SelectedIndex + 1)
            Actual2 = Nombres(Herramientas.SelectedIndex)
            Nombres(Herramientas.SelectedIndex) = temp2
            Nombres(Herramientas.SelectedIndex + 1) = Actual2

            temp2 = Rutas(Herramientas.SelectedIndex + 1)
            Actual2 = Rutas(Herramientas.SelectedIndex)
            Rutas(Herramientas.SelectedIndex) = temp2
            Rutas(Herramientas.SelectedIndex + 1) = Actual2

            For i As Integer = 0 To Lineas.Length - 1
                Lineas(i) = Nombres(i) & "=" & Rutas(i)
            Next

            ' Esto evitará que la nueva selección sea la que se venía seleccionando anteriormente.
            ' Guardar en la variable temporal la posición donde se colocará el elemento seleccionado.
            Pos = Herramientas.SelectedIndex + 1
            ' Actualizar el archivo, y los controles
            File.WriteAllLines("herramientas.ini", Lineas)
            CargarHerramientas()
            ' Como último paso, seleccionar el elemento que acaba de moverse. Esto activará 
            ' Los botones Bajar y subir, necesarios para poder mover esta herramienta más
            ' arriba o abajo.
            Herramientas.SelectedIndex = Pos
        End If

    End Sub

    Private Sub Herramientas_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Herramientas.DoubleClick, BtnEjecutar.Click

        ' Mientras la herramienta que se intenta ejecutar tenga Ruta válida
        ' (el archivo existe), abrir el archivo.

        If Herramientas.SelectedIndex > -1 Then
            ' Dir returns an empty string when the file is not found.
            If Dir(Rutas(Herramientas.SelectedIndex)) = "" Then

                MsgBox("La Herramienta seleccionada no se encuentra en la Ruta original." & vbCrLf _
                       & "Haz clic en Editar para buscarla nuevamente.", MsgBoxStyle.Exclamation, "Atención")

            Else
                ' Quotes keep a path with spaces as one program path. Shell returns without
                ' waiting for the program.
                Shell("""" & Rutas(Herramientas.SelectedIndex) & """", AppWinStyle.NormalFocus, False)
            End If
        End If
    End Sub

    Private Sub MenuHerramientas_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuHerramientas.ItemClicked

        ' The Name is compared as a number. "0" opens the window and the last position exits. Any
        ' other value N starts Rutas(N - 1), because the first menu item takes position 0.
        If e.ClickedItem.Name = 0 Then
            ' Esto significa que es el primer control, el que muestra
            ' la ventana grande. Cuando ésta se muestra, el menú se
            ' oculta por sí mismo.
            Me.Visible = True
            Me.Focus()
            WindowState = FormWindowState.Normal
        ElseIf e.ClickedItem.Name = MenuHerramientas.Items.Count - 1 Then
            ' Salir
            Icono.Dispose()
            Application.Exit()
        Else
            ' Ejecutar la herramienta seleccionada
            If Dir(Rutas(e.ClickedItem.Name - 1)) = "" Then
                MsgBox("La Herramienta seleccionada no se encuentra en la Ruta original." & vbCrLf _
                       & "Puedes Buscar la Ruta nuevamente desde el panel de edición", MsgBoxStyle.Exclamation, "Atención")
            Else
                ' El item del menú siempre están 1 espacio desplazados a la derecha,
                ' así que el número 1 en menú es el número 0 en Rutas.
                Shell("""" & Rutas(e.ClickedItem.Name - 1) & """", AppWinStyle.NormalFocus, False)
            End If
        End If

    End Sub

    Private Sub Icono_BalloonTipClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Icono.BalloonTipClicked
        ' Visible is set first, because minimizing hid the window.
        Me.Visible = True
        Me.Focus()
        WindowState = FormWindowState.Normal
    End Sub

    Private Sub Icono_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Icono.MouseDoubleClick

        ' Cuando se haga clic, mostrar
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Visible = True
            Me.Focus()
            WindowState = FormWindowState.Normal
        End If

    End Sub

    Private Sub Hackceso_Directo_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize

        ' Minimizing hides the window, so the tray icon is the only way back.
        If Me.WindowState = FormWindowState.Minimized Then
            ' If the window is being minimized, using either the 
            ' control box or the application that invoked this one,
            ' hide it and don't show it on the taskbar.

            ' Mostrar por N veces que se esta ejecutando desde la bandeja...
            If My.Settings.Contador < 2 Then
                ' The balloon is shown only while Contador is below 2, that is, on the first two
                ' minimizes counted in My.Settings.
                Icono.ShowBalloonTip(2, "Hackceso Directo", "Hackceso Directo está ejecutándose", ToolTipIcon.Info)
                My.Settings.Contador += 1
            End If

            ' Hide this window.
            Me.Visible = False
        End If

    End Sub

    Private Sub CargarHerramientas(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
    End Sub


    Private Sub BtnInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnInfo.Click
        AboutBox1.ShowDialog()
    End Sub
End Class
