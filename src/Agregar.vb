Public Class Agregar
    ''' <summary>
    ''' Created once per form, so the picker keeps its last choice between Browse clicks and returns
    ''' a single file.
    ''' </summary>
    Dim Cargar As New OpenFileDialog With {.FileName = "*.exe", .Title = "Selecciona una Herramienta", .Multiselect = False}
   
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Setting DialogResult before closing lets the caller tell accept from cancel.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Examinar_Click(sender As System.Object, e As System.EventArgs) Handles Examinar.Click

        ' For example, choosing C:\Tools\calc.exe puts calc in the name box and the full path in
        ' the path box; the name is then selected so typing replaces it.
        If Cargar.ShowDialog = Windows.Forms.DialogResult.OK Then
            NuevoNombre.Text = System.IO.Path.GetFileNameWithoutExtension(Cargar.FileName)
            NuevaRuta.Text = Cargar.FileName
            NuevoNombre.SelectAll()
            NuevoNombre.Focus()
        End If

    End Sub

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

End Class
