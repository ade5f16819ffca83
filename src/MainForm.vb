' Lets the user pick an Excel workbook, reads its first sheet into a shared DataSet on a
' background worker, and then shows the barcode child form inside this MDI window. The load button
' closes open child windows, stores the chosen path, shows a wait form and starts the worker. The
' worker fills the DataSet, updates the status bar through Invoke and opens the stock form. A
' second worker acts as a clock. It sleeps for half a second, and its completion handler writes
' the time and starts it again.
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports DevExpress.Skins
Imports DevExpress.UserSkins
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars
Imports System.ComponentModel

Public Class MainForm

    ''' <summary>
    ''' Set by the click handler before the worker starts, because DoWork reads the path from here.
    ''' </summary>
    Dim StockfileName As String = Nothing
    Friend DtSet As New DataSet

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SkinManager.EnableFormSkins()
        BonusSkins.Register()
        SkinManager.EnableFormSkins()
        LookAndFeelHelper.ForceDefaultLookAndFeelChanged()
        SkinManager.EnableMdiFormSkins()

    End Sub

    Private Sub cmdLoadFile_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdLoadFile.ItemClick

        CloseAllChildForms()

        ' Clearing the name stops the dialog from preselecting the previously loaded file.
        OpenFileDialog1.FileName = Nothing
        OpenFileDialog1.Filter = "Excel Files|*.xls;*.xlsx"
        Dim result As DialogResult = OpenFileDialog1.ShowDialog()
        If result = Windows.Forms.DialogResult.OK Then
            StockfileName = OpenFileDialog1.FileName
            SplashScreenManager1.ShowWaitForm()
            WorkerLoadStockfile.RunWorkerAsync()
        End If

    End Sub

    Private Sub CloseAllChildForms()

        ' Counting down keeps i valid, since each closed child drops out of the next MdiChildren
        ' array.
        Dim i As Integer = Me.MdiChildren.Length - 1

        While i >= 0
            Me.MdiChildren(i).Close()
            i -= 1
        End While

    End Sub

    Private Sub WorkerLoadStockfile_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles WorkerLoadStockfile.DoWork

        Try

            Dim oledbConn As New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & StockfileName & ";Extended Properties=Excel 8.0;")
            Dim da As OleDbDataAdapter = New OleDbDataAdapter("select * from [Sheet1$]", oledbConn)
            ' Fill names its first result "Table", so this mapping stores the rows as "StockFile",
            ' the name looked up below.
            da.TableMappings.Add("Table", "StockFile")
            ' Reset drops earlier tables so that a second import does not add rows to the first
            ' one.
            DtSet.Reset()
            da.Fill(DtSet)
            ' DoWork runs off the UI thread, so status bar controls are changed only through
            ' Invoke.
            Me.Invoke(Sub() txtStatus.Caption = "Rows imported: " & DtSet.Tables("StockFile").Rows.Count)
            Dim file As String = String.Format("{0}/Images/Success.png", AppDomain.CurrentDomain.BaseDirectory)
            Me.Invoke(Sub() ReplaceStatusGlyph(file))
            oledbConn.Close()
            ' OpenStockForm moves itself onto the UI thread.
            OpenStockForm()
            SplashScreenManager1.CloseWaitForm()

        Catch ex As Exception
            Me.Invoke(Sub() txtStatus.Caption = "No rows imported")
            Dim file As String = String.Format("{0}/Images/Fail.png", AppDomain.CurrentDomain.BaseDirectory)
            Me.Invoke(Sub() ReplaceStatusGlyph(file))
            SplashScreenManager1.CloseWaitForm()

        End Try

    End Sub

    ' Runs on the UI thread. The replaced image is disposed, which frees its file too.
    Private Sub ReplaceStatusGlyph(file As String)
        Dim previous As Image = txtStatus.Glyph
        txtStatus.Glyph = System.Drawing.Image.FromFile(file)
        If previous IsNot Nothing Then previous.Dispose()
    End Sub

    Public Sub OpenStockForm()

        ' The check lets this method be called from the worker thread or from the UI thread.
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf OpenStockForm))
        Else
            frmBarcodes.MdiParent = Me
            frmBarcodes.Show()

        End If

    End Sub

    Public Sub OpenAboutForm()

        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf OpenAboutForm))
        Else
            ' The About form replaces every open child window.
            CloseAllChildForms()

            AboutForm.MdiParent = Me
            AboutForm.Show()
        End If

    End Sub

    Private Sub cmdAbout_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdAbout.ItemClick
        OpenAboutForm()
    End Sub

    Private Sub cmdHelp_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdHelp.ItemClick

        Dim result As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show("Hi there!" + vbCrLf +
        "The Helpfile is available on the Contoso Website." + vbCrLf +
        "Would you like to go there now?", "Help File...", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
        If result = Windows.Forms.DialogResult.OK Then

            BrowserForm.MdiParent = Me
            BrowserForm.Show()

        End If

    End Sub

    Private Sub WorkerTimer_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles WorkerTimer.DoWork
        ' The sleep sets the clock to tick about every half second.
        System.Threading.Thread.Sleep(500)
    End Sub

    Private Sub WorkerTimer_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles WorkerTimer.RunWorkerCompleted
        ' Completion runs on the UI thread, so the caption is set directly, and restarting here
        ' keeps the loop running.
        txtDateTime.Caption = Format(Now, "dd/MM/yyyy HH:mm:ss")
        WorkerTimer.RunWorkerAsync()
    End Sub

    Private Sub MainForm_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown

        ' The clock is started once, because RunWorkerAsync throws if the worker is already busy.
        WorkerTimer.RunWorkerAsync()

    End Sub


End Class
