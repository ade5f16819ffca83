''' <summary>
''' Drives MainForm as a user would, in xUnit facts on the test's own thread: ribbon buttons are
''' pressed by caption, modal dialogs are answered by a timer, and WaitFor pumps messages until
''' timers and background workers report back. A click that opens a modal dialog blocks inside that
''' dialog's message loop, so Answer must be armed before Click, and its tick then fills in the
''' dialog and presses a button. Load chains these for the open-file dialog and then waits for the
''' stock-file worker to go idle. Each fact builds its own form with cross-thread checks on and
''' disposes it at the end.
''' </summary>
Public Class MainFormTests

    ' Pumps the UI until the condition holds, for at most ten seconds.
    Private Shared Sub WaitFor(condition As Func(Of Boolean))
        ' Polls about every 20 ms, so it makes at most some 500 checks in ten seconds; the final
        ' assert makes a timeout fail the test instead of returning quietly.
        Dim stopAt = Now.AddSeconds(10)
        While Not condition() AndAlso Now < stopAt
            ' The test thread owns the forms, so timer ticks and worker completions run only while
            ' messages are pumped here.
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Assert.True(condition())
    End Sub

    Private Shared Function ShowMain() As MainForm
        ' As under a debugger: a control touched off its own thread throws.
        Control.CheckForIllegalCrossThreadCalls = True
        Dim main As New MainForm()
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    Private Shared Sub Click(main As MainForm, caption As String)
        ' Searches the base ToolStrip's items, not the ribbon's shadowing Items list; Single fails
        ' on a missing or repeated caption.
        CType(main.RibbonControl1, ToolStrip).Items.Cast(Of ToolStripItem)().Single(Function(i) i.Text = caption).PerformClick()
    End Sub

    ' Answers the next modal dialog as a user would: types into its editable box, then clicks a button.
    Private Shared Sub Answer(button As String, Optional typed As String = Nothing)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal)
                If dialog Is Nothing Then Return
                ' Disposed before answering, so later ticks cannot touch another dialog.
                timer.Dispose()
                ' Only drop-down style combo boxes, the editable kind, get the typed text.
                For Each box In dialog.Controls.OfType(Of ComboBox)().Where(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                    box.Text = typed
                Next
                dialog.Controls.OfType(Of Button)().Single(Function(b) b.Text = button).PerformClick()
            End Sub
        timer.Start()
    End Sub

    Private Shared Sub Load(main As MainForm, workbook As String)
        Dim folder = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data")
        Answer("Open", IO.Path.Combine(folder, workbook))
        ' The Windows open dialog leaves the current directory at the picked file's folder.
        Environment.CurrentDirectory = folder
        Click(main, "Load Data")
        WaitFor(Function() Not main.WorkerLoadStockfile.IsBusy)
        Assert.Empty(Application.OpenForms.OfType(Of WaitForm1)())
    End Sub

    <Fact>
    Public Sub Start_ShowsRibbonAndStatusBar()
        Using main = ShowMain()
            Assert.True(main.IsMdiContainer)
            Dim buttons = CType(main.RibbonControl1, ToolStrip).Items.OfType(Of ToolStripButton)().Select(Function(b) b.Text)
            Assert.Equal({"Load Data", "Help", "About"}, buttons)
            Dim status = main.RibbonStatusBar1.Items
            Assert.Equal({main.txtDateTime.Link, main.infoCompany.Link, main.infoUsername.Link, main.txtStatus.Link}, status.OfType(Of ToolStripStatusLabel)())
            Assert.Equal(3, status.OfType(Of ToolStripSeparator)().Count())
        End Using
    End Sub

    <Fact>
    Public Sub Clock_ShowsTimeAndMoves()
        Using main = ShowMain()
            Dim errors As New List(Of Exception)
            ' Collects each run's error, so a cross-thread access, which ShowMain makes throw,
            ' fails the last assert.
            AddHandler main.WorkerTimer.RunWorkerCompleted, Sub(sender, e) errors.Add(e.Error)
            WaitFor(Function() main.txtDateTime.Caption <> "")
            Dim first = main.txtDateTime.Caption
            Dim shown = DateTime.ParseExact(first, "dd/MM/yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
            ' The caption keeps whole seconds only: shown 12:00:03 with Now at 12:00:04.6 gives
            ' 1.6, which is in range.
            Assert.InRange((Now - shown).TotalSeconds, 0, 5)
            WaitFor(Function() main.txtDateTime.Caption <> first)
            Assert.All(errors, Sub(e) Assert.Null(e))
        End Using
    End Sub

    <Fact>
    Public Sub Help_OkOpensBrowserAndCancelNothing()
        Using main = ShowMain()
            Answer("Cancel")
            Click(main, "Help")
            Assert.Empty(main.MdiChildren)
            Answer("OK")
            Click(main, "Help")
            Assert.IsType(Of BrowserForm)(Assert.Single(main.MdiChildren))
        End Using
    End Sub

    <Fact>
    Public Sub About_ClosesChildrenAndOpensAboutForm()
        Using main = ShowMain()
            Answer("OK")
            Click(main, "Help")
            ' About must close the Help browser child, leaving only the AboutForm.
            Click(main, "About")
            Application.DoEvents()
            Assert.IsType(Of AboutForm)(Assert.Single(main.MdiChildren))
        End Using
    End Sub

    <Fact>
    Public Sub LoadData_ShowsEachWorkbooksOwnRows()
        Using main = ShowMain()
            ' Each tuple holds the file name, the expected row count and the first row's Item
            ' value; Assert.Single checks that the second load replaces the first grid child.
            For Each workbook In {("Stock3.xls", 3, "Pen"), ("Stock2.xlsx", 2, "Cup")}
                Load(main, workbook.Item1)
                Assert.Equal("Rows imported: " & workbook.Item2, main.txtStatus.Caption)
                Dim stock = Assert.IsType(Of frmBarcodes)(Assert.Single(main.MdiChildren))
                Assert.Equal(workbook.Item2, CType(stock.DataGridView1.DataSource, DataTable).Rows.Count)
                Assert.Equal(workbook.Item3, stock.DataGridView1.Rows(0).Cells("Item").Value)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub LoadData_CancelLoadsNothingAndNoSheet1Fails()
        Using main = ShowMain()
            Answer("Cancel")
            Click(main, "Load Data")
            ' Cancel must leave the worker idle and the status empty.
            Assert.False(main.WorkerLoadStockfile.IsBusy)
            Assert.Equal("", main.txtStatus.Caption)

            Load(main, "NoSheet1.xlsx")
            Assert.Equal("No rows imported", main.txtStatus.Caption)
            Assert.Empty(main.MdiChildren)
        End Using
    End Sub

End Class
