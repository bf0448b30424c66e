<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim grdPortfolio_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.grdPortfolio = New Janus.Windows.GridEX.GridEX
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.btnRefresh = New Janus.Windows.EditControls.UIButton
        Me.btnExit = New Janus.Windows.EditControls.UIButton
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.grdPortfolio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.grdPortfolio)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnExit)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnRefresh)
        Me.SplitContainer1.Size = New System.Drawing.Size(926, 614)
        Me.SplitContainer1.SplitterDistance = 569
        Me.SplitContainer1.TabIndex = 3
        '
        'grdPortfolio
        '
        Me.grdPortfolio.AllowCardSizing = False
        Me.grdPortfolio.AllowColumnDrag = False
        Me.grdPortfolio.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdPortfolio.BackColor = System.Drawing.Color.Black
        Me.grdPortfolio.BorderStyle = Janus.Windows.GridEX.BorderStyle.Flat
        Me.grdPortfolio.ColumnAutoResize = True
        Me.grdPortfolio.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Flat
        Me.grdPortfolio.ControlStyle.ControlColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.grdPortfolio.ControlStyle.ControlTextColor = System.Drawing.Color.White
        Me.grdPortfolio.ControlStyle.HoverBaseColor = System.Drawing.Color.DimGray
        Me.grdPortfolio.ControlStyle.ScrollBarColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer))
        grdPortfolio_DesignTimeLayout.LayoutString = resources.GetString("grdPortfolio_DesignTimeLayout.LayoutString")
        Me.grdPortfolio.DesignTimeLayout = grdPortfolio_DesignTimeLayout
        Me.grdPortfolio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdPortfolio.FocusCellDisplayMode = Janus.Windows.GridEX.FocusCellDisplayMode.Line
        Me.grdPortfolio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.grdPortfolio.GridLineColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.grdPortfolio.GroupByBoxVisible = False
        Me.grdPortfolio.HeaderFormatStyle.Appearance = Janus.Windows.GridEX.Appearance.Flat
        Me.grdPortfolio.HeaderFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.grdPortfolio.HeaderFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.grdPortfolio.HeaderFormatStyle.BackgroundGradientMode = Janus.Windows.GridEX.BackgroundGradientMode.Horizontal
        Me.grdPortfolio.HeaderFormatStyle.ForeColor = System.Drawing.Color.Goldenrod
        Me.grdPortfolio.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.grdPortfolio.Hierarchical = True
        Me.grdPortfolio.ImageList = Me.imgList
        Me.grdPortfolio.Location = New System.Drawing.Point(0, 0)
        Me.grdPortfolio.Name = "grdPortfolio"
        Me.grdPortfolio.RecordNavigator = True
        Me.grdPortfolio.RowFormatStyle.BackColor = System.Drawing.Color.Black
        Me.grdPortfolio.RowFormatStyle.ForeColor = System.Drawing.Color.Silver
        Me.grdPortfolio.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.grdPortfolio.SelectedFormatStyle.BackColor = System.Drawing.Color.Goldenrod
        Me.grdPortfolio.SelectedFormatStyle.BackColorGradient = System.Drawing.Color.Empty
        Me.grdPortfolio.SelectedFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.grdPortfolio.Size = New System.Drawing.Size(926, 569)
        Me.grdPortfolio.TabIndex = 0
        Me.grdPortfolio.TableHeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdPortfolio.ThemedAreas = Janus.Windows.GridEX.ThemedArea.None
        Me.grdPortfolio.TreeLineColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        '
        'imgList
        '
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList.TransparentColor = System.Drawing.Color.Transparent
        Me.imgList.Images.SetKeyName(0, "Chart Column Delete.gif")
        Me.imgList.Images.SetKeyName(1, "Chart Bar Trend 1.gif")
        Me.imgList.Images.SetKeyName(2, "Chart Bar 2b.gif")
        Me.imgList.Images.SetKeyName(3, "Chart Bar Trend 2.gif")
        Me.imgList.Images.SetKeyName(4, "Chart Bar 1.gif")
        Me.imgList.Images.SetKeyName(5, "Chart Bar 2a.gif")
        Me.imgList.Images.SetKeyName(6, "Logout.ico")
        Me.imgList.Images.SetKeyName(7, "Refresh.gif")
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnRefresh.Location = New System.Drawing.Point(380, 10)
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(8)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(75, 23)
        Me.btnRefresh.StateStyles.FormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnRefresh.StateStyles.FormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.btnRefresh.StateStyles.FormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.btnRefresh.StateStyles.FormatStyle.ForeColor = System.Drawing.Color.White
        Me.btnRefresh.TabIndex = 6
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.UseThemes = False
        '
        'btnExit
        '
        Me.btnExit.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnExit.Location = New System.Drawing.Point(471, 10)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(8)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.StateStyles.FormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnExit.StateStyles.FormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.btnExit.StateStyles.FormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.btnExit.StateStyles.FormatStyle.ForeColor = System.Drawing.Color.White
        Me.btnExit.TabIndex = 7
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseThemes = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(926, 614)
        Me.Controls.Add(Me.SplitContainer1)
        Me.ForeColor = System.Drawing.Color.Silver
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.Text = "QuadaRo Technologies – Portfolio Maestro ® - Trading Charts"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.grdPortfolio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents grdPortfolio As Janus.Windows.GridEX.GridEX
    Friend WithEvents imgList As System.Windows.Forms.ImageList
    Friend WithEvents btnExit As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnRefresh As Janus.Windows.EditControls.UIButton

End Class
