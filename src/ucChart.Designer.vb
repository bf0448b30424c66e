<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucChart
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.tsChart = New System.Windows.Forms.ToolStrip
        Me.btnBars = New System.Windows.Forms.ToolStripButton
        Me.btnCandles = New System.Windows.Forms.ToolStripButton
        Me.btnRefresh = New System.Windows.Forms.ToolStripButton
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.zgChart = New ZedGraph.ZedGraphControl
        Me.tsChart.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsChart
        '
        Me.tsChart.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnBars, Me.btnCandles, Me.btnRefresh, Me.btnSave})
        Me.tsChart.Location = New System.Drawing.Point(0, 0)
        Me.tsChart.Name = "tsChart"
        Me.tsChart.Size = New System.Drawing.Size(850, 25)
        Me.tsChart.TabIndex = 0
        '
        'btnBars
        '
        Me.btnBars.Image = Global.pmExternalTradingCharts.My.Resources.Resources.Chart_Bar_1
        Me.btnBars.Name = "btnBars"
        Me.btnBars.Text = "Bars"
        Me.btnBars.ToolTipText = "OHLC bars"
        '
        'btnCandles
        '
        Me.btnCandles.Image = Global.pmExternalTradingCharts.My.Resources.Resources.Chart_Bar_Trend_1
        Me.btnCandles.Name = "btnCandles"
        Me.btnCandles.Text = "Candles"
        Me.btnCandles.ToolTipText = "Candlesticks"
        '
        'btnRefresh
        '
        Me.btnRefresh.Image = Global.pmExternalTradingCharts.My.Resources.Resources.Chart_Column_Refresh
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.ToolTipText = "Refresh"
        '
        'btnSave
        '
        Me.btnSave.Image = Global.pmExternalTradingCharts.My.Resources.Resources.Save
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Text = "Save"
        Me.btnSave.ToolTipText = "Save chart picture"
        '
        'zgChart
        '
        Me.zgChart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.zgChart.Location = New System.Drawing.Point(0, 25)
        Me.zgChart.Name = "zgChart"
        Me.zgChart.Size = New System.Drawing.Size(850, 481)
        Me.zgChart.TabIndex = 1
        '
        'ucChart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.Controls.Add(Me.zgChart)
        Me.Controls.Add(Me.tsChart)
        Me.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Name = "ucChart"
        Me.Size = New System.Drawing.Size(850, 506)
        Me.tsChart.ResumeLayout(False)
        Me.tsChart.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsChart As System.Windows.Forms.ToolStrip
    Friend WithEvents btnBars As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCandles As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents zgChart As ZedGraph.ZedGraphControl

End Class
