''' <summary>
''' Dialog for editing a name and an executable path: Examinar fills the path from a file picker,
''' checking Eliminar locks both inputs, and OK or Cancel set the DialogResult before closing.
''' </summary>
Public Class Editar

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Examinar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Examinar.Click
        Dim myNewFile As New OpenFileDialog()

        myNewFile.FileName = "*.exe"
        myNewFile.Title = "Selecciona una Herramienta"
        myNewFile.Multiselect = False

        With myNewFile
            ' NuevaRuta changes only when the user confirms a file, so cancelling the picker keeps
            ' the current path.
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                NuevaRuta.Text = myNewFile.FileName
            End If
        End With
    End Sub

    Private Sub Eliminar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eliminar.CheckedChanged
        ' Unchecking Eliminar re-enables exactly the three controls it disabled.
        If Eliminar.Checked = True Then
            NuevoNombre.Enabled = False
            NuevaRuta.Enabled = False
            Examinar.Enabled = False
        Else
            NuevoNombre.Enabled = True
            NuevaRuta.Enabled = True
            Examinar.Enabled = True
        End If
    End Sub

    Private Sub Editar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Selecting the preloaded name lets typing replace it outright.
        NuevoNombre.SelectAll()
    End Sub
End Class
