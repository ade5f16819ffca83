''' <summary>
''' On load, binds its grid to the StockFile table of its MainForm MDI parent; any other parent
''' fails the cast.
''' </summary>
Public Class frmBarcodes

    Private Sub frmBarcodes_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        DataGridView1.DataSource = CType(Me.MdiParent, MainForm).DtSet.Tables("StockFile")
    End Sub

End Class
