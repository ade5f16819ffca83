' Stand-in for the OLE DB classes that MainForm uses: the ACE provider is Windows-only and Mono's
' System.Data.OleDb is not implemented. The workbook is read with the ExcelDataReader package.
Namespace Global.System.Data.OleDb
    Public Class OleDbConnection
        Friend ReadOnly FileName As String

        Public Sub New(connectionString As String)
            Dim builder As New Common.DbConnectionStringBuilder With {.ConnectionString = connectionString}
            FileName = CStr(builder("Data Source"))
        End Sub

        Public Sub Close()
        End Sub
    End Class

    ' Reads the sheet named in "select * from [Name$]": its first row names the columns.
    Public Class OleDbDataAdapter
        Inherits Common.DataAdapter
        Private ReadOnly sheet As String
        Private ReadOnly connection As OleDbConnection

        Public Sub New(selectCommandText As String, connection As OleDbConnection)
            sheet = Text.RegularExpressions.Regex.Match(selectCommandText, "\[(.*)\$\]").Groups(1).Value
            Me.connection = connection
        End Sub

        Public Overrides Function Fill(dataSet As DataSet) As Integer
            Dim table As New DataTable
            Using stream = IO.File.OpenRead(connection.FileName), reader = ExcelDataReader.ExcelReaderFactory.CreateReader(stream)
                While reader.Name <> sheet
                    If Not reader.NextResult() Then Throw New ArgumentException("The workbook has no sheet " & sheet)
                End While
                If reader.Read() Then
                    For i = 0 To reader.FieldCount - 1
                        table.Columns.Add(CStr(reader.GetValue(i)), GetType(Object))
                    Next
                End If
                While reader.Read()
                    table.Rows.Add(Enumerable.Range(0, reader.FieldCount).Select(AddressOf reader.GetValue).ToArray())
                End While
            End Using
            Return Fill(dataSet, "Table", table.CreateDataReader(), 0, 0)
        End Function
    End Class
End Namespace
