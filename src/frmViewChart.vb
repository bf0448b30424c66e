''' <summary>
''' Maximized window that hosts one ucChart in a panel. Each LoadChart call shows the window,
''' replaces any previous chart control, hands it the shared results and builds the requested chart.
''' </summary>
Public Class frmViewChart
#Region "Declarations"
    Private WithEvents _chart As ucChart = Nothing
#End Region

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Public Sub LoadChart(ByRef sChartDataPath As String, ByRef sExecPath As String, ByRef nChartID As String, ByRef nAnalysisID As Integer, ByRef nbacktest_results As Backtest_Results)

        Me.Show()
        Me.TopLevel = True

        If Not _chart Is Nothing Then
            _chart.Dispose()
            _chart = Nothing
            ' Lets pending messages run after the old chart is disposed and before the new one is
            ' added.
            My.Application.DoEvents()
        End If

        Me.BringToFront()
        _chart = New ucChart

        pnlChart.Controls.Add(_chart)
        _chart.SetBacktestResults(nbacktest_results)

        _chart.BuildTradingChart(sChartDataPath, sExecPath, nChartID, nAnalysisID)

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
