''' <summary>
''' Shows the product name and a version string prefixed with "Versión", both read from the running
''' assembly's info when the form loads, and closes itself when OK is clicked.
''' </summary>
Public Class AboutBox1

    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' El nombre y la versión se leen del ensamblado.
        LabelNombre.Text = My.Application.Info.ProductName
        LabelVersion.Text = "Versión " & My.Application.Info.Version.ToString()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub
End Class
