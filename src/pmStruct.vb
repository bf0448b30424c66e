Namespace Global.pmStruct.pmData

    ''' <summary>
    ''' One back-test execution, as Backtest_Results.SetExecutionRecord fills it from a PortfolioExecution row.
    ''' </summary>
    Public Structure ExecutionRecord
        Public ID As Integer
        Public PortfolioID As Integer
        Public Name As String
        Public StartDate As Date
        Public EndDate As Date
        Public InitialCapital As Double
    End Structure

    ''' <summary>
    ''' One analysis of an execution, as Backtest_Results.LoadAnalysisRecords fills it from a PortfolioAnalysis row.
    ''' </summary>
    Public Structure AnalysisRecord
        Public ID As Integer
        Public ExecutionID As Integer
        Public Name As String
    End Structure
End Namespace
