Imports System.Globalization
Imports ZedGraph

''' <summary>
''' The trading chart of one chart of an analysis, drawn from its files in the execution folder:
''' prices and overlay indicators on the price panel with the trades marked, each other indicator in
''' a panel of its own below.
''' </summary>
Public Class ucChart
#Region "Class Variables"
    ''' <summary>
    ''' Must be set through SetBacktestResults before BuildTradingChart or any toolbar button runs,
    ''' since every build calls into it without a null check.
    ''' </summary>
    Private _backtest_results As Backtest_Results = Nothing
    ''' <summary>
    ''' These four fields keep the arguments of the last BuildTradingChart call, so that
    ''' RebuildChart can repeat it when the bar style changes or Refresh is pressed.
    ''' </summary>
    Private _chart_data_path As String = String.Empty
    Private _exec_path As String = String.Empty
    Private _chart_id As String = String.Empty
    Private _analysis_id As Integer
    Private _candlesticks As Boolean = False
    ' The panel that the context menu was opened over.
    Private _menu_pane As GraphPane = Nothing
#End Region

    Public Sub SetBacktestResults(ByVal nbacktest_results As Backtest_Results)
        _backtest_results = nbacktest_results
    End Sub

#Region "Building the chart"
    ''' <summary>
    ''' Loads the analysis' charts and draws the given one. An error is left to the caller.
    ''' </summary>
    Public Sub BuildTradingChart(ByVal sChartDataPath As String, ByVal sExecPath As String, ByVal nChartID As String, ByVal nAnalysisID As Integer)
        _chart_data_path = sChartDataPath
        _exec_path = sExecPath
        _chart_id = nChartID
        _analysis_id = nAnalysisID

        ' The dialog is closed in the Finally block, so it also goes away when loading or drawing
        ' throws and the error passes on to the caller.
        Dim dlg As WaitDlg = ShowWait(WaitDlg.IMAGE_INDEX_LOADING_DATA, "Retrieving chart data, Please Wait...")
        Try
            ' The analysis record and its charts are loaded before the chart id is chosen, and
            ' only then is the chart fetched from Backtest_Results and drawn.
            _backtest_results.SetAnalysisRecord(nAnalysisID)
            _backtest_results.LoadPorfolioExecCharts(nAnalysisID)
            _backtest_results.SetCurrentPortfolioExecutionChart(nChartID)
            DrawChart(_backtest_results.GetPortfolioExecChart)
        Finally
            dlg.Close()
        End Try
    End Sub

    Private Sub DrawChart(ByVal pec As Backtest_Results.PortfolioExecutionChart)
        Dim master As MasterPane = zgChart.MasterPane
        ' Clearing the pane list first makes a rebuild replace the earlier panels instead of
        ' stacking new ones under them.
        master.PaneList.Clear()
        master.Fill = New Fill(Color.Black)
        Dim pricePane As GraphPane = NewPane(_backtest_results.GetExecutionRecord.Name & " - " & _backtest_results.GetAnalysisRecord.Name & " - " & pec.Symbol)
        master.Add(pricePane)

        ' Series are visited in ascending DataSeries order. Numbers 3, 1, 2 are drawn as 1, 2, 3,
        ' so later overlay curves lie over earlier ones and indicator panels stack top to bottom
        ' in that order. A repeated number is looked up once for each time it occurs.
        For Each nSeries As Integer In pec.ExecChartPriceFiles.Select(Function(p) p.DataSeries).OrderBy(Function(n) n)
            Dim cpf As Backtest_Results.ExecutionChartPriceFiles = _backtest_results.GetExecutionChartPriceFileBySeriesNum(pec, nSeries)
            Select Case cpf.DataSeriesType
                Case Backtest_Results.eDataSeriesType.StandardOHLC
                    Dim prices As New StockPointList
                    For Each f As String() In ReadCsv(cpf.PriceFileName)
                        ' ZedGraph's StockPt takes date, high, low, open, close and volume. So the
                        ' price file's columns are read as date, open, high, low and close, and
                        ' the volume is always 0.
                        prices.Add(New StockPt(ToXDate(f(0)), ToNumber(f(2)), ToNumber(f(3)), ToNumber(f(1)), ToNumber(f(4)), 0))
                    Next
                    ' The bar or candle style comes from the toolbar buttons; bars are the
                    ' default.
                    If _candlesticks Then
                        Dim candles As JapaneseCandleStickItem = pricePane.AddJapaneseCandleStick(cpf.DataSeriesName, prices)
                        candles.Stick.Color = Color.White
                        ' Candles whose close is below their open get a red body.
                        candles.Stick.FallingFill = New Fill(Color.Red)
                    Else
                        pricePane.AddOHLCBar(cpf.DataSeriesName, prices, Color.White)
                    End If
                Case Backtest_Results.eDataSeriesType.OverlayIndicator
                    ' Overlay indicators share the price panel's axes, so they must be on the same
                    ' price scale as the prices.
                    pricePane.AddCurve(cpf.DataSeriesName, ReadLine(cpf.PriceFileName), Color.Gold, SymbolType.None)
                Case Backtest_Results.eDataSeriesType.NotOverlayIndicator
                    Dim pane As GraphPane = NewPane(cpf.DataSeriesName)
                    pane.AddCurve(cpf.DataSeriesName, ReadLine(cpf.PriceFileName), Color.DeepSkyBlue, SymbolType.None)
                    master.Add(pane)
            End Select
        Next

        ' The trade file is optional; with an empty name, no trade markers are drawn.
        If Not String.IsNullOrEmpty(pec.TradeFileName) Then
            Dim buys As New PointPairList
            Dim sells As New PointPairList
            For Each f As String() In ReadCsv(pec.TradeFileName)
                ' The trade columns are date, price and side. The side must match "Buy" or "Sell"
                ' exactly, including case; rows with any other side are dropped.
                If f(2) = "Buy" Then buys.Add(ToXDate(f(0)), ToNumber(f(1)))
                If f(2) = "Sell" Then sells.Add(ToXDate(f(0)), ToNumber(f(1)))
            Next
            AddTrades(pricePane, "Buy", buys, Color.Lime, SymbolType.Triangle)
            AddTrades(pricePane, "Sell", sells, Color.Red, SymbolType.TriangleDown)
        End If

        ' The price panel takes three shares of the height, each indicator panel one.
        Using g As Graphics = zgChart.CreateGraphics
            ' Passing True with a count of 1 for each row gives one pane per row, in PaneList
            ' order. The proportions give row heights: with the price panel and two indicators,
            ' 3:1:1 gives 60%, 20% and 20% of the height.
            master.SetLayout(g, True, Enumerable.Repeat(1, master.PaneList.Count).ToArray, _
                             master.PaneList.Select(Function(p) If(p Is pricePane, 3.0F, 1.0F)).ToArray)
        End Using
        ' AxisChange recomputes the auto scales from the newly added data before the repaint.
        zgChart.AxisChange()
        zgChart.Invalidate()
    End Sub

    Private Function NewPane(ByVal sTitle As String) As GraphPane
        ' The starting rectangle is only a placeholder, because SetLayout in DrawChart resizes
        ' every pane.
        Dim pane As New GraphPane(New RectangleF(0, 0, 100, 100), sTitle, String.Empty, String.Empty)
        ' Fixed font sizes keep the text of the short indicator panels from shrinking with the
        ' pane.
        pane.IsFontsScaled = False
        pane.Fill = New Fill(Color.Black)
        pane.Chart.Fill = New Fill(Color.Black)
        pane.Title.FontSpec.FontColor = Color.Goldenrod
        pane.Legend.Fill = New Fill(Color.Black)
        pane.Legend.FontSpec.FontColor = Color.Silver
        ' A date axis reads the X values as XDate numbers, which is what ToXDate produces.
        pane.XAxis.Type = AxisType.Date
        For Each ax As Axis In New Axis() {pane.XAxis, pane.YAxis}
            ax.Color = Color.Silver
            ax.Scale.FontSpec.FontColor = Color.Silver
            ax.MajorGrid.IsVisible = True
            ax.MajorGrid.Color = Color.DimGray
        Next
        Return pane
    End Function

    Private Sub AddTrades(ByVal pane As GraphPane, ByVal sLabel As String, ByVal points As PointPairList, ByVal clr As Color, ByVal symbol As SymbolType)
        Dim trades As LineItem = pane.AddCurve(sLabel, points, clr, symbol)
        ' Only the markers are drawn; hiding the line keeps trades from being joined across time.
        trades.Line.IsVisible = False
        trades.Symbol.Fill = New Fill(clr)
    End Sub

    ''' <summary>
    ''' The fields of each line after the header of a CSV file; a relative name is taken from the
    ''' execution folder.
    ''' </summary>
    Private Function ReadCsv(ByVal sFileName As String) As IEnumerable(Of String())
        ' ReadAllLines reads the whole file at once, and a missing file throws here. The first
        ' line is always dropped as the header, and blank lines are skipped. Fields are split at
        ' every comma with no quote handling, so a quoted comma also splits a field.
        Return IO.File.ReadAllLines(IO.Path.Combine(_exec_path, sFileName)).Skip(1) _
            .Where(Function(l) l.Trim.Length > 0).Select(Function(l) l.Split(","c))
    End Function

    Private Function ReadLine(ByVal sFileName As String) As PointPairList
        Dim points As New PointPairList
        For Each f As String() In ReadCsv(sFileName)
            ' Indicator files have two columns, date then value; any further columns are ignored.
            points.Add(ToXDate(f(0)), ToNumber(f(1)))
        Next
        Return points
    End Function

    Private Shared Function ToXDate(ByVal sDate As String) As Double
        ' After trimming, the date must be exactly four-digit year, two-digit month and two-digit
        ' day separated by hyphens. Any other form throws a FormatException, which ends the whole
        ' build.
        Return XDate.DateTimeToXLDate(Date.ParseExact(sDate.Trim, "yyyy-MM-dd", CultureInfo.InvariantCulture))
    End Function

    Private Shared Function ToNumber(ByVal sValue As String) As Double
        ' The invariant culture makes the dot the decimal mark on any machine; a value written
        ' with a decimal comma throws.
        Return Double.Parse(sValue, CultureInfo.InvariantCulture)
    End Function

    Private Function ShowWait(ByVal nImageIndex As Integer, ByVal sMessage As String) As WaitDlg
        Dim dlg As New WaitDlg
        dlg.ImageIndex = nImageIndex
        dlg.Text = sMessage
        dlg.theMsg.Text = sMessage
        dlg.Show()
        ' Refresh paints the dialog at once, because the loading that follows runs on the same
        ' thread and would keep it from painting.
        dlg.Refresh()
        Return dlg
    End Function
#End Region

#Region "Toolbar"
    Private Sub btnBars_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBars.Click
        _candlesticks = False
        ' Each style change reloads and redraws everything from the files, not just the price
        ' series.
        RebuildChart()
    End Sub

    Private Sub btnCandles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCandles.Click
        _candlesticks = True
        RebuildChart()
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        RebuildChart()
    End Sub

    Private Sub RebuildChart()
        Try
            ' Before any BuildTradingChart call, this passes empty paths, an empty chart id and
            ' analysis 0.
            BuildTradingChart(_chart_data_path, _exec_path, _chart_id, _analysis_id)
        Catch ex As Exception
            ' Any failure gives the same message, and the exception's details are not shown.
            System.Windows.MessageBox.Show("Chart refresh failed. ", "Trading Charts Viewer", System.Windows.MessageBoxButton.OK, System.Windows.MessageBoxImage.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the chart's picture into the chart data folder and records its name in the chart's row
    ''' and in the analysis' chart list file.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim dlg As WaitDlg = ShowWait(WaitDlg.IMAGE_INDEX_SAVING, "Saving chart picture, Please Wait...")
        Try
            Dim pec As Backtest_Results.PortfolioExecutionChart = _backtest_results.GetPortfolioExecChart
            ' For analysis 7 and chart id "3", this gives "Analysis - 7 - 3.png" in the chart data
            ' folder.
            Dim sFile As String = IO.Path.Combine(_chart_data_path, "Analysis - " & _analysis_id & " - " & _chart_id & ".png")
            ' GetImage renders the whole master pane, all panels included, and the image is
            ' disposed once it is written.
            Using img As Image = zgChart.MasterPane.GetImage()
                img.Save(sFile, Imaging.ImageFormat.Png)
            End Using
            ' The name is recorded only after the picture was written, so a failed save leaves the
            ' chart's row unchanged.
            pec.ChartFileName = sFile
            _backtest_results.SetChartFileName(pec)
        Catch ex As Exception
            System.Windows.MessageBox.Show("Chart save failed. ", "Trading Charts Viewer", System.Windows.MessageBoxButton.OK, System.Windows.MessageBoxImage.Error)
        Finally
            dlg.Close()
        End Try
    End Sub
#End Region

#Region "Panel min/max"
    Private Sub zgChart_ContextMenuBuilder(ByVal sender As ZedGraphControl, ByVal menuStrip As ContextMenuStrip, ByVal mousePt As Point, ByVal objState As ZedGraphControl.ContextMenuObjectState) Handles zgChart.ContextMenuBuilder
        ' FindPane gives Nothing when the mouse is outside every panel; the menu item is then left
        ' out. The pane found is kept in _menu_pane for PanelMinMax_Click.
        _menu_pane = zgChart.MasterPane.FindPane(mousePt)
        If _menu_pane IsNot Nothing Then menuStrip.Items.Add("Panel min/max values...", Nothing, AddressOf PanelMinMax_Click)
    End Sub

    ''' <summary>
    ''' OK fixes the panel's Y scale to the dialog's values; text that is not a number changes nothing.
    ''' </summary>
    Private Sub PanelMinMax_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim scale As Scale = _menu_pane.YAxis.Scale
        Using dlg As New PanelMinMaxDialog
            dlg.MinValue = scale.Min
            dlg.MaxValue = scale.Max
            ' The scale counts as static only when neither end is automatic.
            dlg.PanelHasStaticScale = Not (scale.MinAuto Or scale.MaxAuto)
            If dlg.ShowDialog(Me) = DialogResult.OK Then
                Try
                    Dim nMin As Double = dlg.MinValue
                    Dim nMax As Double = dlg.MaxValue
                    ' In ZedGraph, setting Min and Max also turns MinAuto and MaxAuto off. That is
                    ' why the following AxisChange, and later ones, keep these values instead of
                    ' fitting the data.
                    scale.Min = nMin
                    scale.Max = nMax
                    zgChart.AxisChange()
                    zgChart.Invalidate()
                Catch ex As FormatException
                    System.Windows.MessageBox.Show("Panel min/max values must be numbers. ", "Trading Charts Viewer", System.Windows.MessageBoxButton.OK, System.Windows.MessageBoxImage.Error)
                End Try
            End If
        End Using
    End Sub
#End Region
End Class
