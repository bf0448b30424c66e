Imports pmDataSetProviders

Public Class MainWindowTests
    Inherits ViewerTest

    <Fact>
    Public Sub ShowsTheExecutionTreeExpanded()
        Dim form As frmMain = Start("/EXEC_FILE1")

        ' 1 execution, 2 analyses, 3 charts and 7 price files.
        Assert.Equal(13, Records(form.grdPortfolio).Count)
        ' GridTexts gives the text of every cell, so each chart row's button text counts once: 3
        ' charts, 3 View Chart texts.
        Dim texts As List(Of String) = GridTexts(form.grdPortfolio)
        Assert.Contains("Standard OHLC", texts)
        Assert.Contains("Overlayable Indicator", texts)
        Assert.Contains("Non-overlayable Indicator", texts)
        Assert.Equal(3, texts.Where(Function(t) t = "View Chart").Count)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub DoubleClickFoldsAndUnfoldsARecord()
        Dim form As frmMain = Start("/EXEC_FILE1")
        SelectRecord(form.grdPortfolio, "PortfolioAnalysis", "AnalysisID", 11)

        ' OnDoubleClick is protected, so it is called by reflection and acts on the current
        ' record; 13 records minus the 7 hidden leaves 6.
        CallHidden(form.grdPortfolio, GetType(Control), "OnDoubleClick", EventArgs.Empty)
        ' Analysis 11's 2 charts and their 5 price files are hidden.
        Assert.Equal(6, Records(form.grdPortfolio).Count)

        CallHidden(form.grdPortfolio, GetType(Control), "OnDoubleClick", EventArgs.Empty)
        Assert.Equal(13, Records(form.grdPortfolio).Count)
    End Sub

    <Fact>
    Public Sub RefreshExpandsEveryRecordAgainAndExitCloses()
        Dim form As frmMain = Start("/EXEC_FILE1")
        ' The returned row's Tag is the grid record, which is folded here directly instead of by a
        ' double click.
        SelectRecord(form.grdPortfolio, "PortfolioAnalysis", "AnalysisID", 11).Tag.Expanded = False

        form.btnRefresh.PerformClick()
        Assert.Equal(13, Records(form.grdPortfolio).Count)

        form.btnExit.PerformClick()
        Assert.False(form.Visible)
    End Sub

    <Fact>
    Public Sub StartWithoutArgumentsIsReportedAndLogged()
        ' The log can already hold entries from earlier tests, so only the text written after this
        ' length is searched; a missing log counts as length 0.
        Dim logLength As Long = If(File.Exists(pmError.PexErrorLog.LogFile), New FileInfo(pmError.PexErrorLog.LogFile).Length, 0)
        Dim form As frmMain = Start()

        Assert.Equal({"Error processing execution data. "}, Messages)
        Assert.Contains("Parameters passed to display Trading Chart are incorrect", File.ReadAllText(pmError.PexErrorLog.LogFile).Substring(CInt(logLength)))
        ' The window stays usable: Refresh reports that there is nothing to show.
        form.btnRefresh.PerformClick()
        ' Last is used because the start-up message comes first.
        Assert.Equal("Error loading execution data. ", Messages.Last)
    End Sub

    <Fact>
    Public Sub ExecutionIdThatIsNotANumberIsReported()
        ' A non-numeric id gives the same message as no arguments and leaves the grid without
        ' records.
        Dim form As frmMain = Start("/EXEC_FILEabc")

        Assert.Equal({"Error processing execution data. "}, Messages)
        Assert.Empty(Records(form.grdPortfolio))
    End Sub

    <Fact>
    Public Sub ChartFolderPathsEndInASeparator()
        Dim sep As String = Path.DirectorySeparatorChar
        ' -1 leaves a level out: (-1, -1) gives the results root, (1, -1) its folder 1 and (1, 11)
        ' folder 1\11, each ending in a separator.
        Assert.Equal(ResultsDir & sep, dspBase.getExternalChartFilesPath(-1, -1))
        Assert.Equal(Path.Combine(ResultsDir, "1") & sep, dspBase.getExternalChartFilesPath(1, -1))
        Assert.Equal(Path.Combine(ResultsDir, "1", "11") & sep, dspBase.getExternalChartFilesPath(1, 11))
    End Sub
End Class
