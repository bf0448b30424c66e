' Loads backtest results into this typed DataSet from XML files: an execution file holding
' execution and analysis rows, then one chart-list file per analysis, whose rows are added to the
' chart and price-file tables. It then turns selected rows into record objects and chart objects
' for callers. The load must come first. SetExecutionRecord and LoadAnalysisRecords read the
' loaded tables, SetAnalysisRecord picks from the list LoadAnalysisRecords built, and
' SetCurrentPortfolioExecutionChart by ID picks from the list LoadPorfolioExecCharts built. A
' chart file name set by a caller is written both to the in-memory chart row and back into that
' analysis's chart-list file.
Imports System
Imports System.IO
Imports System.Xml.Linq
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports System.Data
Imports System.Data.OleDb
Imports pmDataSetProviders
Imports System.Collections.Generic
Imports System.Linq

'-----------------------------------------BEGIN do not modify this region------------------------------------------------------------------
Partial Public Class Backtest_Results

    '-------------------------------------------------------------------------------------------------------------------------------------
    Public Enum eDataSeriesType
        ''' <summary>
        ''' These numbers 1 to 3 are the keys of DataSeriesTypesDictionary, which pairs each with
        ''' its display text.
        ''' </summary>
        StandardOHLC = 1
        OverlayIndicator = 2
        NotOverlayIndicator = 3
    End Enum
    ''' <summary>
    ''' Built on first read of DataSeriesTypesDictionary and then shared by every instance of the
    ''' class.
    ''' </summary>
    Private Shared _DataSeriesTypesDict As Dictionary(Of Integer, String) = Nothing

    ''' <summary>
    ''' Set by LoadExecutionDataFromXML to the ID it was given, and only when the file produced at
    ''' least one execution row.
    ''' </summary>
    Private _CurrentExecutionID As Integer
    Private _CurrentAnalysisID As Integer
    ''' <summary>
    ''' Created up front so GetExecutionRecord returns a record even before SetExecutionRecord finds
    ''' a match.
    ''' </summary>
    Private _CurrExecRecord As pmStruct.pmData.ExecutionRecord = New pmStruct.pmData.ExecutionRecord
    Private _CurrAnalysisRecord As pmStruct.pmData.AnalysisRecord = New pmStruct.pmData.AnalysisRecord
    ''' <summary>
    ''' Stays Nothing until LoadAnalysisRecords first runs; later calls clear and refill the same
    ''' list.
    ''' </summary>
    Private _AnalysisRecords As List(Of pmStruct.pmData.AnalysisRecord) = Nothing
    ''' <summary>
    ''' Filled by LoadPorfolioExecCharts for one analysis at a time; each reload clears it first.
    ''' </summary>
    Private _PortfolioExecCharts As List(Of PortfolioExecutionChart) = Nothing
    ''' <summary>
    ''' Stays Nothing until SetCurrentPortfolioExecutionChart finds or is given a chart.
    ''' </summary>
    Private _CurrentPortfolioExecChart As PortfolioExecutionChart = Nothing
    Private _AnalysisFiles As Hashtable = New Hashtable
    '-------------------------------------------------------------------------------------------------------------------------------------
    Public Sub LoadExecutionDataFromXML(ByVal exec_file_path As String, _
                                        ByVal nexec_id As Integer, _
                                        ByRef sChartDataPath As String)
        Try
            If PortfolioExecution IsNot Nothing Then
                PortfolioExecution.Clear()
                PortfolioAnalysis.Clear()
            End If
            ' The execution and its analyses are cleared first, so a second load does not add
            ' their rows twice; the chart tables are cleared below.
            ReadXml(exec_file_path, XmlReadMode.InferSchema)

            ' The chart tables are rebuilt only when the file gave execution rows; otherwise
            ' CurrentExecution and the chart tables keep what they held before.
            If PortfolioExecution IsNot Nothing AndAlso PortfolioExecution.Rows.Count > 0 Then
                CurrentExecution = nexec_id

                'Clear Portfolio Charts Dataset
                If PortfolioExecutionCharts IsNot Nothing Then
                    PortfolioExecutionCharts.Clear()
                End If
                If ChartPriceFiles IsNot Nothing Then
                    ChartPriceFiles.Clear()
                End If
                ' Each analysis row names its chart-list file relative to sChartDataPath, so
                ' ChartListFile "A1.xml" with path "C:\Charts" reads "C:\Charts\A1.xml". Every
                ' file adds its rows to the same chart tables, where AnalysisID tells them apart.
                For Each rw As PortfolioAnalysisRow In PortfolioAnalysis
                    Dim analysis_file_path As String = IO.Path.Combine(sChartDataPath, rw.ChartListFile)
                    LoadAnalysisDetailsDataFromXML(analysis_file_path)
                Next

            End If
        Catch ex As Exception
            ' The error is logged and then passed on to the caller, so a failed load is never
            ' silent.
            pmError.PexErrorLog.Write("Error loading Execution Data for Trading Charts: " & ex.Message)
            Throw ex
        End Try
    End Sub
    '-------------------------------------------------------------------------------------------------------------------------------------
    Public Sub LoadAnalysisDetailsDataFromXML(ByVal analysis_file_path As String)
        Try
            ' ReadXml adds rows to the existing tables without clearing them, which is why
            ' LoadExecutionDataFromXML clears the chart tables before it loops over the analyses.
            Me.ReadXml(analysis_file_path, XmlReadMode.Fragment)
        Catch ex As Exception
            Throw
        End Try
    End Sub
    '---------------------------------------------------------------------------------------------------------------------------------
    Public Function GetBacktestResultsasDataset() As DataSet
        ' Returns this instance itself, so any change the caller makes shows up in these tables.
        Return Me
    End Function
    '-------------------------------------------------------------------------------------------------------------------------------------
    Public Sub SavePEDSAsXMLFile(ByVal nSaveAsFilename As String)
        If PortfolioExecution IsNot Nothing Then
            Dim ds As DataSet = New DataSet
            ' Copies are needed because a DataTable can belong to only one DataSet; the file holds
            ' just the execution and analysis tables.
            ds.Tables.Add(PortfolioExecution.Copy)
            ds.Tables.Add(PortfolioAnalysis.Copy)
            ds.WriteXml(nSaveAsFilename)
        End If
    End Sub
    '---------------------------------------------------------------------------------------------------------------------------
    Public Sub SaveChartListDSAsXMLFile(ByVal nSaveAsFilename As String)
        If PortfolioExecutionCharts IsNot Nothing Then
            Dim ds As DataSet = New DataSet
            ' Writes only the charts and their price files, the same pair of tables that an
            ' analysis's chart-list file supplies.
            ds.Tables.Add(PortfolioExecutionCharts.Copy)
            ds.Tables.Add(ChartPriceFiles.Copy)
            ds.WriteXml(nSaveAsFilename)
        End If
    End Sub
    Public Sub SaveAnalysisXMLFile(ByVal nAnalysisID As Integer, ByVal nChartId As String, ByVal chart_file_name As String)
        Try
            ' Element names are built in the empty namespace so they match the unqualified names
            ' that DataSet.WriteXml writes under its default NewDataSet root.
            Dim noNamespace As XNamespace = XNamespace.Get("")
            Dim rootName As XName = noNamespace.GetName("NewDataSet")
            Dim chartsName As XName = noNamespace.GetName("PortfolioExecutionCharts")
            Dim chartIdName As XName = noNamespace.GetName("ChartID")
            ' The file is the analysis row's ChartListFile, resolved against the results data
            ' directory rather than against the path used when loading.
            Dim file_name As String = GetAnalysisRecordXMLFileName(nAnalysisID)
            Dim resultsDataDir As String = dspDirectoryMapper.Instance.DatabaseResultsCDataDir
            file_name = IO.Path.Combine(resultsDataDir, file_name)
            ' The whole file is loaded, edited in memory and then saved back over itself, so other
            ' charts in it are kept as they were.
            Dim AnalysisData As XDocument = XDocument.Load(file_name)
            ' Chart elements directly under the root match when the value of their ChartID child
            ' equals nChartId, compared as text.
            Dim matchingCharts As IEnumerable(Of XElement) = From PortfCharts In AnalysisData.Elements(rootName).Elements(chartsName) _
                            Where PortfCharts.Elements(chartIdName).Value = nChartId _
                            Select PortfCharts
            ' The chart's ChartFileName element is replaced, or added as its last child when an
            ' empty name was left out of the file. If no chart matches, Last throws
            ' InvalidOperationException and the file is not saved.
            If matchingCharts.Nodes IsNot Nothing Then
                matchingCharts.Last.SetElementValue(noNamespace.GetName("ChartFileName"), chart_file_name)
            End If
            AnalysisData.Save(file_name)

        Catch ex As Exception
            ' Any failure, including a missing file or no matching chart, reaches the caller
            ' unchanged.
            Throw
        End Try
    End Sub
    '-------------------------------------------------------------------------------------------------------------------------------------
    Public Sub ClearData()
        ' PortfolioAnalysis rows and the record and chart lists built from the tables are left as
        ' they are.
        ChartPriceFiles.Clear()
        PortfolioExecutionCharts.Clear()
        PortfolioExecution.Clear()
    End Sub
    '-------------------------------------------------------------------------------------------------------------------------------------
    Public Property CurrentExecution() As Integer
        Get
            Return _CurrentExecutionID
        End Get
        Set(ByVal nValue As Integer)
            _CurrentExecutionID = nValue
        End Set
    End Property
    '-------------------------------------------------------------------------------------------------------------------------------------
    Public Property CurrentAnalysis() As Integer
        Get
            Return _CurrentAnalysisID
        End Get
        Set(ByVal nValue As Integer)
            _CurrentAnalysisID = nValue
        End Set
    End Property
    '-------------------------------------------------------------------------------------------------------------------------------------
    Public Sub SetExecutionRecord(ByVal nExecID As Integer)
        ' The filter reads, for example, "ExecutionID = 7"; only the first matching row is used,
        ' and with no match the earlier record is kept.
        If PortfolioExecution IsNot Nothing AndAlso PortfolioExecution.Rows.Count > 0 Then
            Dim rows() As PortfolioExecutionRow = PortfolioExecution.Select("ExecutionID = " & nExecID.ToString)

            If rows IsNot Nothing AndAlso rows.Length > 0 Then
                _CurrExecRecord = New pmStruct.pmData.ExecutionRecord
                _CurrExecRecord.ID = rows.First.ExecutionID
                _CurrExecRecord.PortfolioID = rows.First.PortfolioID
                _CurrExecRecord.Name = rows.First.ExecutionName
                _CurrExecRecord.StartDate = rows.First.StartDate
                _CurrExecRecord.EndDate = rows.First.EndDate
                ' InitialCapital is converted with CDbl to match the record's field.
                _CurrExecRecord.InitialCapital = CDbl(rows.First.InitialCapital)
            End If
        End If
    End Sub
    '-------------------------------------------------------------------------------------------------------------------------------------
    Public ReadOnly Property GetExecutionRecord() As pmStruct.pmData.ExecutionRecord
        Get
            Return _CurrExecRecord
        End Get
    End Property
    '-------------------------------------------------------------------------------------------------------------------------------------
    Public Sub LoadAnalysisRecords(ByVal nExecID As Integer)
        ' The list object is kept across calls, so a reference a caller already holds sees the
        ' refill.
        If _AnalysisRecords Is Nothing Then
            _AnalysisRecords = New List(Of pmStruct.pmData.AnalysisRecord)
        Else : _AnalysisRecords.Clear()
        End If

        If PortfolioAnalysis IsNot Nothing AndAlso PortfolioAnalysis.Rows.Count > 0 Then
            ' One AnalysisRecord is added for each analysis row with the given ExecutionID, in the
            ' order the rows come back.
            Dim rows() As PortfolioAnalysisRow = PortfolioAnalysis.Select("ExecutionID = " & nExecID.ToString)

            If rows IsNot Nothing AndAlso rows.Length > 0 Then
                For Each rw In rows
                    Dim nAnalRecord As New pmStruct.pmData.AnalysisRecord
                    nAnalRecord.ID = rw.AnalysisID
                    nAnalRecord.ExecutionID = rw.ExecutionID
                    nAnalRecord.Name = rw.AnalysisName
                    _AnalysisRecords.Add(nAnalRecord)
                Next
            End If
        End If
    End Sub
    '-------------------------------------------------------------------------------------------------------------------------------------
    Public Sub SetAnalysisRecord(ByVal nAnalysisID As Integer)
        If _AnalysisRecords IsNot Nothing AndAlso _AnalysisRecords.Count > 0 Then

            ' The first record with the ID wins; an unknown ID leaves the current analysis record
            ' unchanged.
            For Each rcds As pmStruct.pmData.AnalysisRecord In _AnalysisRecords
                If rcds.ID = nAnalysisID Then
                    _CurrAnalysisRecord = rcds
                    Exit For
                End If
            Next
        End If
    End Sub
    '-------------------------------------------------------------------------------------------------------------------------------------
    Public ReadOnly Property GetAnalysisRecord() As pmStruct.pmData.AnalysisRecord
        Get
            Return _CurrAnalysisRecord
        End Get
    End Property
    '-------------------------------------------------------------------------------------------------------------------------------------
    Public Sub LoadPorfolioExecCharts(ByVal nAnalysisID As Integer)
        If _PortfolioExecCharts Is Nothing Then
            _PortfolioExecCharts = New List(Of PortfolioExecutionChart)
        Else : _PortfolioExecCharts.Clear()
        End If

        Try
            If PortfolioExecutionCharts IsNot Nothing AndAlso PortfolioExecutionCharts.Rows.Count > 0 Then
                ' Each chart row of the analysis becomes one PortfolioExecutionChart, with DBNull
                ' cells turned into 0 or empty text by ISN and IST.
                Dim rows() As PortfolioExecutionChartsRow = PortfolioExecutionCharts.Select("AnalysisID = " & nAnalysisID.ToString)

                If rows IsNot Nothing AndAlso rows.Length > 0 Then
                    For Each rw In rows
                        Dim nChartFileName As String = String.Empty
                        ' A missing or empty chart file name is passed to the chart as an empty
                        ' string.
                        If Not IsDBNull(rw.ChartFileName) AndAlso Not String.IsNullOrEmpty(rw.ChartFileName) Then
                            nChartFileName = rw.ChartFileName
                        End If

                        Dim nPortfExecChart As New PortfolioExecutionChart(rw.ChartID, _
                                                               ISN(rw.AnalysisID), _
                                                               ISN(rw.SystemGroupID), _
                                                               IST(rw.SystemGroupName), _
                                                               ISN(rw.InstrumentID), _
                                                               IST(rw.Symbol), _
                                                               IST(rw.TradeFileName), _
                                                               nChartFileName)
                        ' The chart's price files are attached before it is added, so every chart
                        ' in the list carries its price files.
                        LoadExecChartPriceFiles(nPortfExecChart)
                        _PortfolioExecCharts.Add(nPortfExecChart)
                    Next
                End If
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    '-------------------------------------------------------------------------------------------------------------------------------------
    Public Sub LoadExecChartPriceFiles(ByVal nPortfExecChart As PortfolioExecutionChart)

        If nPortfExecChart IsNot Nothing Then
            ' The chart's list is emptied first, so calling this again for the same chart does not
            ' add its price files twice.
            nPortfExecChart.ClearExecChartPriceFiles()
        End If

        If ChartPriceFiles IsNot Nothing AndAlso ChartPriceFiles.Rows.Count > 0 Then
            ' ChartID is quoted and its single quotes are doubled for the filter syntax, so ID A'B
            ' gives "ChartID = 'A''B'".
            Dim rows() As ChartPriceFilesRow = ChartPriceFiles.Select("ChartID = '" & Replace(nPortfExecChart.ChartID.ToString, "'", "''") & "'")

            If rows IsNot Nothing AndAlso rows.Length > 0 Then
                For Each rw As ChartPriceFilesRow In rows
                    ' Each price-file row of the chart is added in the order Select returns them;
                    ' DBNull fields become empty text or 0.
                    nPortfExecChart.AddExecChartPriceFile(IST(rw.ChartID), _
                                                          IST(rw.PriceFileName), _
                                                          IST(rw.PriceID), _
                                                          IST(rw.PriceInterval), _
                                                          ISN(rw.DataSeries), _
                                                          ISN(rw.DataSeriesType), _
                                                          IST(rw.DataSeriesName), _
                                                          IST(rw.DataSeriesExchange))
                Next
            End If
        End If

    End Sub
    '-------------------------------------------------------------------------------------------------------------------------------------
    Public ReadOnly Property GetPortfolioExecCharts() As List(Of PortfolioExecutionChart)
        Get
            ' Returns Nothing until LoadPorfolioExecCharts has run at least once.
            Return _PortfolioExecCharts
        End Get
    End Property
    '-------------------------------------------------------------------------------------------------------------------------------------
    Public ReadOnly Property GetPortfolioExecChart() As PortfolioExecutionChart
        Get
            Return _CurrentPortfolioExecChart
        End Get
    End Property
    '-------------------------------------------------------------------------------------------------------------------------------------
    Public Function GetPortfolioExecutionChartByChartID(ByVal nChartID As String) As PortfolioExecutionChart
        Dim pec As PortfolioExecutionChart = Nothing
        If _PortfolioExecCharts IsNot Nothing AndAlso _PortfolioExecCharts.Count > 0 Then

            ' A straight search of the loaded list; the first chart with that ID is returned, and
            ' Nothing when none matches or the list is empty.
            For Each pec In _PortfolioExecCharts
                If pec.ChartID = nChartID Then
                    Return pec
                End If
            Next
        End If
        Return Nothing
    End Function
    '-------------------------------------------------------------------------------------------------------------------------------------
    Public Sub SetCurrentPortfolioExecutionChart(ByVal nChartID As String)
        If _PortfolioExecCharts IsNot Nothing AndAlso _PortfolioExecCharts.Count > 0 Then

            For Each rcd As PortfolioExecutionChart In _PortfolioExecCharts
                ' Only charts in the list from LoadPorfolioExecCharts can be found; an unknown ID
                ' leaves the current chart as it was.
                If rcd.ChartID = nChartID Then
                    _CurrentPortfolioExecChart = rcd
                    _CurrentPortfolioExecChart.SetExecChartPriceFiles(rcd.ExecChartPriceFiles)
                    Exit Sub
                End If
            Next
        End If
    End Sub
    '-------------------------------------------------------------------------------------------------------------------------------------
    Public Sub SetCurrentPortfolioExecutionChart(ByVal nChart As PortfolioExecutionChart)
        ' Unlike the overload by ID, any chart is accepted here, including one that is not in the
        ' loaded list.
        If nChart IsNot Nothing Then
            _CurrentPortfolioExecChart = nChart
            _CurrentPortfolioExecChart.SetExecChartPriceFiles(nChart.ExecChartPriceFiles)
        End If
    End Sub
    ''-------------------------------------------------------------------------------------------------------------------------------------
    Public Sub SetChartFileName(ByVal nPortfExecChart As PortfolioExecutionChart)

        If nPortfExecChart IsNot Nothing AndAlso PortfolioExecutionCharts IsNot Nothing AndAlso PortfolioExecutionCharts.Rows.Count > 0 Then
            Dim rows() As PortfolioExecutionChartsRow = PortfolioExecutionCharts.Select("ChartID = '" & Replace(nPortfExecChart.ChartID, "'", "''") & "'")

            If rows IsNot Nothing AndAlso rows.Length > 0 Then
                ' Any folder part before "Analysis - " is cut off, so "C:\Out\Analysis - 12.png"
                ' becomes "Analysis - 12.png". A name that starts with the marker or lacks it is
                ' kept whole, and the cut also changes the caller's chart object.
                Dim analysisPos As Integer = nPortfExecChart.ChartFileName.IndexOf("Analysis - ")
                If analysisPos > 0 Then
                    nPortfExecChart.ChartFileName = nPortfExecChart.ChartFileName.Remove(0, analysisPos)
                End If
                ' Only the first row with this ChartID is updated, and the edit is committed to
                ' the row at once.
                rows(0).BeginEdit()
                rows(0).ChartFileName = nPortfExecChart.ChartFileName
                rows(0).EndEdit()
                ' The same name is then written into the analysis's chart-list file, so the change
                ' lasts beyond this DataSet.
                SaveAnalysisXMLFile(nPortfExecChart.AnalysisID, nPortfExecChart.ChartID, nPortfExecChart.ChartFileName)
            End If
        End If
    End Sub
    '-------------------------------------------------------------------------------------------------------------------------------------
    Public Function GetAnalysisRecordXMLFileName(ByVal nAnalysisID As Integer) As String
        If PortfolioAnalysis IsNot Nothing AndAlso PortfolioAnalysis.Rows.Count > 0 Then
            ' Returns the ChartListFile of the first analysis row with the ID, or an empty string
            ' when there is none.
            Dim rows() As PortfolioAnalysisRow = PortfolioAnalysis.Select("AnalysisID = " & nAnalysisID.ToString)

            If rows IsNot Nothing AndAlso rows.Length > 0 Then
                Return rows(0).ChartListFile
            End If
        End If
        Return String.Empty
    End Function
    '-------------------------------------------------------------------------------------------------------------------------------------
    Public Function GetExecutionChartPriceFileBySeriesNum(ByVal pec As PortfolioExecutionChart, _
                                                          ByVal PriceSeriesNum As Integer) As ExecutionChartPriceFiles
        If pec IsNot Nothing AndAlso pec.ExecChartPriceFiles IsNot Nothing AndAlso pec.ExecChartPriceFiles.Count > 0 Then

            For Each rcd In pec.ExecChartPriceFiles
                ' The first price file whose DataSeries number equals PriceSeriesNum is returned;
                ' with no match, Nothing.
                If rcd.DataSeries = PriceSeriesNum Then
                    Return rcd
                End If
            Next
        End If
        Return Nothing
    End Function
    '-------------------------------------------------------------------------------------------------------------------------------------
    Public Shared ReadOnly Property DataSeriesTypesDictionary As Dictionary(Of Integer, String)
        Get
            ' Filled once on first read and never rebuilt; the keys are the eDataSeriesType values
            ' 1, 2 and 3.
            If _DataSeriesTypesDict Is Nothing Then
                _DataSeriesTypesDict = New Dictionary(Of Integer, String)
                _DataSeriesTypesDict.Add(eDataSeriesType.StandardOHLC, "Standard OHLC")
                _DataSeriesTypesDict.Add(eDataSeriesType.OverlayIndicator, "Overlayable Indicator")
                _DataSeriesTypesDict.Add(eDataSeriesType.NotOverlayIndicator, "Non-overlayable Indicator")
            End If
            Return _DataSeriesTypesDict
        End Get
    End Property
    '-------------------------------------------------------------------------------------------------------------------------------------
    '-------------------------------------------------------------------------------------------------------------------------------------
    Public Shared Function ISN(ByVal dValue As Object) As Integer
        ' DBNull gives 0, "42" gives 42, and a value that cannot be converted, such as "abc", also
        ' gives 0 through the catch.
        Try
            If dValue Is DBNull.Value Then
                Return 0
            Else : Return CType(dValue, Integer)
            End If
        Catch ex As Exception
            Return 0
        End Try
    End Function
    '-------------------------------------------------------------------------------------------------------------------------------------
    Public Shared Function IST(ByVal dValue As Object) As String
        ' Non-text values are converted, so 5 gives "5"; DBNull and values that cannot be
        ' converted give an empty string.
        Dim Str As String = String.Empty
        Try
            If dValue Is DBNull.Value Then
                Return String.Empty
            Else : Str = CType(dValue, String)
            End If
        Catch ex As Exception
            Str = String.Empty
        End Try
        Return Str
    End Function
    '-------------------------------------------------------------------------------------------------------------------------------------
    Public Shared Function ISDB(ByVal dValue As Object) As Double
        ' Same pattern as ISN, but for Double: DBNull or a value that cannot be converted gives
        ' 0.0.
        Try
            If dValue Is DBNull.Value Then
                Return 0.0
            Else : Return CType(dValue, Double)
            End If
        Catch ex As Exception
            Return 0.0
        End Try
    End Function
    '-------------------------------------------------------------------------------------------------------------------------------------
    Public Shared Function ISDec(ByVal dValue As Object) As Decimal
        ' Same pattern for Decimal: DBNull or a value that cannot be converted gives 0.
        Try
            If dValue Is DBNull.Value Then
                Return 0D
            Else : Return CType(dValue, Decimal)
            End If
        Catch ex As Exception
            Return 0D
        End Try
    End Function

    Public Shared Function CreateDataTableFromDictionary(ByVal tableName As String, _
                                                        ByVal columnKeyName As String, _
                                                        ByVal columnValueName As String, _
                                                        ByVal dict As IDictionary(Of Integer, String)) As DataTable
        ' With no dictionary there is no table, and the caller gets Nothing rather than an empty
        ' table.
        If dict Is Nothing Then
            Return Nothing
        End If

        ' The table has an Integer key column and a String value column, with one row per
        ' dictionary pair in enumeration order. Passing DataSeriesTypesDictionary gives three
        ' rows, starting with 1 and "Standard OHLC".
        Dim dtPriceDataSeriesTypes As New DataTable(tableName)

        dtPriceDataSeriesTypes.Columns.Add(columnKeyName, GetType(Integer))
        dtPriceDataSeriesTypes.Columns.Add(columnValueName, GetType(String))

        For Each kvp As KeyValuePair(Of Integer, String) In dict
            Dim dr As DataRow = dtPriceDataSeriesTypes.NewRow

            dr(columnKeyName) = kvp.Key
            dr(columnValueName) = kvp.Value

            dtPriceDataSeriesTypes.Rows.Add(dr)
        Next

        Return dtPriceDataSeriesTypes
    End Function

End Class
'----------------------------------------END do not modify this region--------------------------------------------------
