Imports ZedGraph

Public Class ChartTests
    Inherits ViewerTest

    ''' <summary>
    ''' Single fails the test when no curve, or more than one, carries that label.
    ''' </summary>
    Private Shared Function Curve(ByVal pane As GraphPane, ByVal label As String) As CurveItem
        Return pane.CurveList.Single(Function(c) c.Label.Text = label)
    End Function

    <Fact>
    Public Sub ViewChartDrawsTheChartFromItsFiles()
        ClickViewChart(Start("/EXEC_FILE1"), "C1")

        Dim panes As List(Of GraphPane) = Chart().zgChart.MasterPane.PaneList
        ' Prices, SMA 5 and the Buy and Sell markers share the first pane; Momentum 3 is drawn in
        ' the second.
        Assert.Equal(2, panes.Count)
        Assert.Equal("Index futures back-test - Equity index trend - ES", panes(0).Title.Text)
        Assert.IsType(Of OHLCBarItem)(Curve(panes(0), "ES prices"))
        Assert.Equal(30, Curve(panes(0), "ES prices").Points.Count)
        ' The counts are those of the sample files: 30 price bars, 26 SMA 5 values (30 - 5 + 1)
        ' and 27 Momentum 3 values (30 - 3).
        Assert.Equal(26, Curve(panes(0), "SMA 5").Points.Count)
        Assert.Equal({2, 2}, {Curve(panes(0), "Buy").Points.Count, Curve(panes(0), "Sell").Points.Count})
        Assert.Equal(27, Curve(panes(1), "Momentum 3").Points.Count)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub ViewerIsReusedUntilClosed()
        Dim form As frmMain = Start("/EXEC_FILE1")
        ClickViewChart(form, "C1")
        Dim first As frmViewChart = Viewer()

        ClickViewChart(form, "C3")
        ' A second View Chart loads its chart into the viewer that is already open instead of
        ' opening another, so the title becomes C3's.
        Assert.Same(first, Viewer())
        Assert.Equal("Index futures back-test - Gold trend - GC", Chart().zgChart.MasterPane.PaneList(0).Title.Text)

        ' Closing removes the viewer from Application.OpenForms, so Viewer() gives Nothing and the
        ' next click opens a new one.
        first.btnClose.PerformClick()
        Assert.Null(Viewer())
        ClickViewChart(form, "C2")
        Assert.NotSame(first, Viewer())
    End Sub

    <Fact>
    Public Sub ChartFailureIsReportedByTheMainWindow()
        ' Without NQ.csv, loading chart C2 fails, and the main window shows a single message for
        ' it.
        File.Delete(Path.Combine(ResultsDir, "1", "NQ.csv"))

        ClickViewChart(Start("/EXEC_FILE1"), "C2")

        Assert.Equal({"Chart view failed. "}, Messages)
    End Sub

    <Fact>
    Public Sub PriceStylesSwitchAndRefreshRereadsTheFilesOrReportsTheirFailure()
        ClickViewChart(Start("/EXEC_FILE1"), "C1")
        Chart().btnCandles.PerformClick()
        Assert.IsType(Of JapaneseCandleStickItem)(Curve(Chart().zgChart.MasterPane.PaneList(0), "ES prices"))

        ' ES_SMA5.csv is rewritten with one row before switching to bars; SMA 5 then has 1 point,
        ' which shows that the switch rereads the files.
        File.WriteAllLines(Path.Combine(ResultsDir, "1", "ES_SMA5.csv"), {"Date,Value", "2024-01-08,4710.5"})
        Chart().btnBars.PerformClick()
        Assert.IsType(Of OHLCBarItem)(Curve(Chart().zgChart.MasterPane.PaneList(0), "ES prices"))
        Assert.Equal(1, Curve(Chart().zgChart.MasterPane.PaneList(0), "SMA 5").Points.Count)

        ' With ES.csv gone the refresh fails; Messages holds only that text, so the earlier clicks
        ' raised no message.
        File.Delete(Path.Combine(ResultsDir, "1", "ES.csv"))
        Chart().btnRefresh.PerformClick()
        Assert.Equal({"Chart refresh failed. "}, Messages)
    End Sub

    <Fact>
    Public Sub SaveWritesThePictureAndRecordsItsName()
        ' A chart list file written from a data set leaves out an empty ChartFileName.
        Dim listFile As String = Path.Combine(ResultsDir, "1", "charts_11.xml")
        ' With the empty element gone, saving has to add ChartFileName to the file rather than
        ' fill in an existing one.
        File.WriteAllText(listFile, File.ReadAllText(listFile).Replace("<ChartFileName />", ""))
        Dim form As frmMain = Start("/EXEC_FILE1")
        ClickViewChart(form, "C2")

        Chart().btnSave.PerformClick()

        ' The picture is named after the analysis and the chart, here 11 and C2, and is written to
        ' the results root.
        Assert.True(File.Exists(Path.Combine(ResultsDir, "Analysis - 11 - C2.png")))
        ' Other elements of the chart's row, such as its trade file, must survive the rewrite.
        Assert.Contains("<TradeFileName>NQ_trades.csv</TradeFileName>", File.ReadAllText(listFile))
        Assert.Contains("<ChartFileName>Analysis - 11 - C2.png</ChartFileName>", File.ReadAllText(listFile))
        form.btnRefresh.PerformClick()
        Assert.Contains("Analysis - 11 - C2.png", GridTexts(form.grdPortfolio))
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub WaitFormReturnsOnceToldToClose()
        Dim closeForm As Object = False
        Dim dlg As New WaitDlg
        ' IsBackground keeps the thread from holding the process open if it never returns;
        ' Join(5000) then fails the test instead of hanging it.
        Dim waiting As New Threading.Thread(Sub() dlg.LoadWaitForm(closeForm)) With {.IsBackground = True}
        waiting.Start()

        ' This is set after the thread has started, so LoadWaitForm has to see a change made after
        ' it was called.
        closeForm = True
        Assert.True(waiting.Join(5000))
    End Sub

    ''' <summary>Opens the price panel's context menu item and answers the dialog with these texts.</summary>
    Private Sub SetPanelMinMax(ByVal minText As String, ByVal maxText As String)
        ' The dialog is modal, so the PerformClick below blocks until it closes; a Windows Forms
        ' timer ticks inside the dialog's message loop, checks every 50 ms until the dialog is
        ' open, then fills it, stops itself and clicks OK.
        Dim menu As New ContextMenuStrip
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim dlg As PanelMinMaxDialog = Application.OpenForms.OfType(Of PanelMinMaxDialog).FirstOrDefault
                                   If dlg Is Nothing Then Return
                                   timer.Stop()
                                   dlg.txtMin.Text = minText
                                   dlg.txtMax.Text = maxText
                                   dlg.btnOK.PerformClick()
                               End Sub
        ' Runs the chart's private menu builder as a right click on the background at (300, 150)
        ' would, which fills menu with the chart's items.
        CallHidden(Chart(), GetType(ucChart), "zgChart_ContextMenuBuilder", Chart().zgChart, menu, New Point(300, 150), ZedGraphControl.ContextMenuObjectState.Background)
        ' The timer is started before the click, since nothing after that click runs until the
        ' dialog has closed.
        timer.Start()
        menu.Items.Cast(Of ToolStripItem).Single(Function(i) i.Text = "Panel min/max values...").PerformClick()
    End Sub

    <Fact>
    Public Sub PanelMinMaxFixesTheScaleAndRejectsText()
        ClickViewChart(Start("/EXEC_FILE1"), "C1")
        Dim scale As Scale = Chart().zgChart.MasterPane.PaneList(0).YAxis.Scale

        SetPanelMinMax("4650", "abc")
        ' A value that is not a number is refused with a single message, and the scale stays
        ' automatic.
        Assert.Equal({"Panel min/max values must be numbers. "}, Messages)
        Assert.True(scale.MinAuto)

        SetPanelMinMax("4650", "4700")
        ' Accepted numbers fix both ends of the price axis and turn off automatic scaling at both
        ' ends.
        Assert.Equal({4650.0, 4700.0}, {scale.Min, scale.Max})
        Assert.False(scale.MinAuto Or scale.MaxAuto)
    End Sub
End Class
