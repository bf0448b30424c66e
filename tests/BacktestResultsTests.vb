Imports pmDataSetProviders

''' <summary>
''' Each test gets its own copy of the sample results from ViewerTest, so deleting rows or files
''' here does not affect other tests.
''' </summary>
Public Class BacktestResultsTests
    Inherits ViewerTest

    Private Function LoadSample() As Backtest_Results
        Dim results As New Backtest_Results
        ' getExternalChartFilesPath(1, -1) ends in a separator, so appending execution.xml gives
        ' Results\1\execution.xml; the last argument is the results root itself.
        results.LoadExecutionDataFromXML(dspBase.getExternalChartFilesPath(1, -1) & "execution.xml", 1, dspBase.getExternalChartFilesPath(-1, -1))
        Return results
    End Function

    <Fact>
    Public Sub SavedFilesLoadBack()
        Dim results As Backtest_Results = LoadSample()
        ' One analysis a chart list file: analysis 12 and its chart are left out.
        results.ChartPriceFiles.Select("ChartID = 'C3'").ToList.ForEach(Sub(r) r.Delete())
        results.PortfolioExecutionCharts.FindByChartID("C3").Delete()
        results.PortfolioAnalysis.FindByAnalysisID(12).Delete()
        ' AcceptChanges removes the deleted rows for good, so neither the saved files nor the row
        ' comparison below contain them.
        results.AcceptChanges()
        Dim saveDir As String = Path.Combine(ResultsDir, "saved")
        Directory.CreateDirectory(Path.Combine(saveDir, "1"))
        results.SavePEDSAsXMLFile(Path.Combine(saveDir, "execution.xml"))
        ' The chart list for analysis 11 is written into folder 1 under saveDir, which is where a
        ' load rooted at saveDir for execution 1 reads it from.
        results.SaveChartListDSAsXMLFile(Path.Combine(saveDir, "1", "charts_11.xml"))

        Dim loaded As New Backtest_Results
        loaded.LoadExecutionDataFromXML(Path.Combine(saveDir, "execution.xml"), 1, saveDir)
        ' A second load into the same instance replaces the rows of the first.
        loaded.LoadExecutionDataFromXML(Path.Combine(saveDir, "execution.xml"), 1, saveDir)

        ' Each row is compared as its values joined by "|", so row order and every column must
        ' match; a reload that appended rows would fail here.
        For Each table As String In {"PortfolioExecution", "PortfolioAnalysis", "PortfolioExecutionCharts", "ChartPriceFiles"}
            Assert.Equal(results.Tables(table).Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)), _
                         loaded.Tables(table).Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)))
        Next
        ' Of the 7 sample price files, the 2 of chart C3 were deleted, leaving 5.
        Assert.Equal(5, loaded.ChartPriceFiles.Count)
    End Sub

    <Fact>
    Public Sub MissingExecutionFileIsLoggedAndThrown()
        Dim results As New Backtest_Results

        Assert.ThrowsAny(Of Exception)(Sub() results.LoadExecutionDataFromXML(Path.Combine(ResultsDir, "5", "execution.xml"), 5, ResultsDir))
        ' Only the log's last line is checked, so the load must write this entry last before the
        ' exception leaves it.
        Assert.Contains("Error loading Execution Data for Trading Charts", File.ReadAllLines(pmError.PexErrorLog.LogFile).Last)
    End Sub

    <Fact>
    Public Sub PriceFilesAreFoundBySeriesNumber()
        Dim results As Backtest_Results = LoadSample()
        results.LoadPorfolioExecCharts(11)
        ' GetPortfolioExecChart returns the chart made current here, so this call must come after
        ' analysis 11's charts are loaded.
        results.SetCurrentPortfolioExecutionChart("C1")

        Dim chart As Backtest_Results.PortfolioExecutionChart = results.GetPortfolioExecChart
        Assert.Equal("ES_MOM3.csv", results.GetExecutionChartPriceFileBySeriesNum(chart, 3).PriceFileName)
        ' C1 has no price file for series 4, and the lookup gives Nothing rather than throwing.
        Assert.Null(results.GetExecutionChartPriceFileBySeriesNum(chart, 4))
        ' Only analysis 11's charts come back, in this order; C3 belongs to analysis 12.
        Assert.Equal({"C1", "C2"}, results.GetPortfolioExecCharts.Select(Function(c) c.ChartID))
    End Sub
End Class
