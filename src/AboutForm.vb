''' <summary>
''' Puts the product name and, on a second line, the version into Label1 on load.
''' </summary>
Public Class AboutForm

    Private Sub AboutForm_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Label1.Text = String.Format("{0}{1}Version {2}", My.Application.Info.ProductName, vbCrLf, My.Application.Info.Version)
    End Sub

End Class
