<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmViewChart
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmViewChart))
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlChart = New System.Windows.Forms.Panel
        Me.btnClose = New Janus.Windows.EditControls.UIButton
        Me.SuspendLayout()
        '
        'imgList
        '
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList.TransparentColor = System.Drawing.Color.Transparent
        Me.imgList.Images.SetKeyName(0, "Chart Column Delete.gif")
        Me.imgList.Images.SetKeyName(1, "Chart Bar Trend 1.gif")
        Me.imgList.Images.SetKeyName(2, "Symbol Refresh.gif")
        Me.imgList.Images.SetKeyName(3, "Navigation Blue First.gif")
        Me.imgList.Images.SetKeyName(4, "Navigation Blue Last.gif")
        Me.imgList.Images.SetKeyName(5, "Navigation Blue Next.gif")
        Me.imgList.Images.SetKeyName(6, "Navigation Blue Previous.gif")
        '
        'pnlChart
        '
        Me.pnlChart.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlChart.Location = New System.Drawing.Point(0, 0)
        Me.pnlChart.Name = "pnlChart"
        Me.pnlChart.Size = New System.Drawing.Size(850, 506)
        Me.pnlChart.TabIndex = 7
        '
        'btnClose
        '
        Me.btnClose.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnClose.Location = New System.Drawing.Point(377, 512)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 23)
        Me.btnClose.StateStyles.FormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnClose.StateStyles.FormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.btnClose.StateStyles.FormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.btnClose.StateStyles.FormatStyle.ForeColor = System.Drawing.Color.White
        Me.btnClose.TabIndex = 8
        Me.btnClose.Text = "Close Viewer"
        Me.btnClose.UseThemes = False
        '
        'frmViewChart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(849, 540)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.pnlChart)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmViewChart"
        Me.Text = "QuadaRo Technologies – Portfolio Maestro ® - Chart Viewer"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents imgList As System.Windows.Forms.ImageList
    Friend WithEvents pnlChart As System.Windows.Forms.Panel
    Friend WithEvents btnClose As Janus.Windows.EditControls.UIButton
End Class
