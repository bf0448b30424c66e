''' <summary>
''' Main window of a trading chart viewer. On load it reads an execution id from the command line,
''' loads that execution's XML results into a Backtest_Results object, and binds them to a
''' hierarchical portfolio grid. Clicking a row's ViewChart link sends that row's chart and analysis
''' ids, the file paths and the shared results object to a single reusable chart window. The chart
''' window is disposed and dropped when it closes.
''' </summary>
Public Class frmMain
#Region "Declarations"
    Private WithEvents _chart_form As frmViewChart = Nothing
#End Region
#Region "Class Variables"
    Private _backtest_results As Backtest_Results = Nothing
    Private _execution_id As Integer
    Private _execution_file As String = String.Empty
    Private _execution_path As String = String.Empty
    Private _chart_path As String = String.Empty
#End Region


#Region "Reading command line parameters"
    Private Function GetExecutionFileArgument() As String
        Dim args As IList(Of String)
        Dim sWorkingArg As String

        Try
            args = My.Application.CommandLineArgs
            If args.Count > 0 Then
                For Each sWorkingArg In args
                    ' The match must sit past index 0, so an argument such as "/EXEC_FILE42"
                    ' qualifies (match at index 1); if several arguments match, the last one wins.
                    If sWorkingArg.Trim.ToUpper.IndexOf("EXEC_FILE") > 0 Then
                        ' Strips the switch case-insensitively, leaving "42" in that example.
                        _execution_file = Replace(sWorkingArg, "/EXEC_FILE", "", Compare:=CompareMethod.Text)
                    End If
                Next
            Else
                pmError.PexErrorLog.Write("Parameters passed to display Trading Chart are incorrect: " & My.Application.CommandLineArgs.ToString)
            End If
        Catch ex As Exception
            System.Windows.MessageBox.Show("Error reading execution id. " & ex.Message, "Trading Charts Viewer", System.Windows.MessageBoxButton.OK, System.Windows.MessageBoxImage.Error)
        End Try
        ' Returns the field, which stays empty when no argument matched; the Load handler's CInt
        ' then throws and its catch reports the error.
        GetExecutionFileArgument = _execution_file
    End Function
#End Region

#Region "Loading Data From XML"
    Private Sub LoadExecutionAndAnalysisDataFromFiles()
        _backtest_results = New Backtest_Results
        _execution_path = pmDataSetProviders.dspBase.getExternalChartFilesPath(_execution_id, -1)
        ' The folder path is joined directly to the file name, so it must end with a separator.
        _execution_file = _execution_path & "execution.xml"
        _chart_path = pmDataSetProviders.dspBase.getExternalChartFilesPath(-1, -1)
        _backtest_results.LoadExecutionDataFromXML(_execution_file, _execution_id, _chart_path)
    End Sub
#End Region
#Region "Data Binding"
    Private Sub LoadPortfolioData(ByVal exec_id As Integer)
        Try
            ' Both run before the dataset is built, so the grid reflects this execution and its
            ' analysis records.
            _backtest_results.SetExecutionRecord(exec_id)
            _backtest_results.LoadAnalysisRecords(exec_id)

            Dim dtDataSeriesDesc As DataTable
            Dim dsPortfolioExecution As DataSet
            dtDataSeriesDesc = Backtest_Results.CreateDataTableFromDictionary("DataSeriesTypes", "DSTypeID", "DSTypeDesc", Backtest_Results.DataSeriesTypesDictionary)
            ' Binds the first grid dropdown to an id-to-description table, so data series type ids
            ' display as text.
            grdPortfolio.DropDowns(0).SetDataBinding(dtDataSeriesDesc, "")
            dsPortfolioExecution = _backtest_results.GetBacktestResultsasDataset
            grdPortfolio.SetDataBinding(dsPortfolioExecution, "PortfolioExecution")

            ' Expands the root table's records so child rows show at once.
            grdPortfolio.ExpandRecords(grdPortfolio.RootTable)

        Catch ex As Exception
            System.Windows.MessageBox.Show("Error loading execution data. ", "Trading Charts Viewer", System.Windows.MessageBoxButton.OK, System.Windows.MessageBoxImage.Error)
        End Try
    End Sub
#End Region

#Region "Opening Chart"
    Private Sub ViewChart()
        ' Only one chart window exists at a time. The FormClosed handler clears it, so a closed
        ' window is replaced here by a new one.
        If _chart_form Is Nothing Then _chart_form = New frmViewChart

        ' Reads the grid's current row. A missing row or a non-numeric AnalysisID throws, and the
        ' LinkClicked handler reports it.
        _chart_form.LoadChart(_chart_path, _execution_path, CStr(grdPortfolio.GetRow().Cells("ChartID").Value), CInt(grdPortfolio.GetRow().Cells("AnalysisID").Value), _backtest_results)
    End Sub

#End Region

#Region "Button Click"
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The returned text is the execution id. _execution_file is then overwritten with a
            ' full XML path by the next call.
            _execution_id = CInt(GetExecutionFileArgument())
            LoadExecutionAndAnalysisDataFromFiles()

            ' Replaces the command-line id with the one the loaded results report as current;
            ' Refresh reuses this value.
            _execution_id = _backtest_results.CurrentExecution
            LoadPortfolioData(_execution_id)

        Catch ex As Exception
            System.Windows.MessageBox.Show("Error processing execution data. ", "Trading Charts Viewer", System.Windows.MessageBoxButton.OK, System.Windows.MessageBoxImage.Error)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub _chart_form_FormClosed() Handles _chart_form.FormClosed
        ' Disposing and clearing the reference makes the next ViewChart create a fresh form
        ' instead of reusing a closed one.
        If Not _chart_form Is Nothing Then
            _chart_form.Dispose()
            _chart_form = Nothing
        End If
    End Sub

    Private Sub grdPortfolio_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdPortfolio.DoubleClick

        Dim grdRow As Janus.Windows.GridEX.GridEXRow = grdPortfolio.GetRow

        If Not grdRow Is Nothing Then
            '   Only expand rows that have data.
            If grdRow.RowType = Janus.Windows.GridEX.RowType.Record Then grdRow.Expanded = Not grdRow.Expanded
        End If
    End Sub

    Private Sub grdPortfolio_LinkClicked(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles grdPortfolio.LinkClicked
        Try
            ' Only the ViewChart column's link acts; other link columns are ignored.
            Select Case e.Column.Key
                Case "ViewChart"
                    ViewChart()
            End Select
        Catch ex As Exception
            System.Windows.MessageBox.Show("Chart view failed. ", "Trading Charts Viewer", System.Windows.MessageBoxButton.OK, System.Windows.MessageBoxImage.Error)
        End Try
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        LoadPortfolioData(_execution_id)
    End Sub
#End Region

End Class
