Partial Class WaitDlg
	Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlSpinBar As System.Windows.Forms.Panel
    Public WithEvents imageList As System.Windows.Forms.ImageList
    Public WithEvents theImage As System.Windows.Forms.PictureBox
    Public WithEvents theMsg As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WaitDlg))
        Me.theImage = New System.Windows.Forms.PictureBox()
        Me.theMsg = New System.Windows.Forms.Label()
        Me.imageList = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlSpinBar = New System.Windows.Forms.Panel()
        CType(Me.theImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSpinBar.SuspendLayout()
        Me.SuspendLayout()
        '
        'theImage
        '
        Me.theImage.BackColor = System.Drawing.Color.Black
        Me.theImage.ErrorImage = Nothing
        Me.theImage.InitialImage = Nothing
        Me.theImage.Location = New System.Drawing.Point(0, 0)
        Me.theImage.Name = "theImage"
        Me.theImage.Size = New System.Drawing.Size(48, 48)
        Me.theImage.TabIndex = 0
        Me.theImage.TabStop = False
        Me.theImage.Visible = False
        '
        'theMsg
        '
        Me.theMsg.BackColor = System.Drawing.Color.Transparent
        Me.theMsg.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.theMsg.ForeColor = System.Drawing.Color.Silver
        Me.theMsg.Location = New System.Drawing.Point(66, 5)
        Me.theMsg.Name = "theMsg"
        Me.theMsg.Size = New System.Drawing.Size(205, 54)
        Me.theMsg.TabIndex = 1
        Me.theMsg.Text = "Retrieving [], Please Wait..."
        '
        'imageList
        '
        Me.imageList.ImageStream = CType(resources.GetObject("imageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageList.TransparentColor = System.Drawing.Color.Transparent
        Me.imageList.Images.SetKeyName(0, "")
        Me.imageList.Images.SetKeyName(1, "")
        Me.imageList.Images.SetKeyName(2, "")
        Me.imageList.Images.SetKeyName(3, "")
        Me.imageList.Images.SetKeyName(4, "")
        Me.imageList.Images.SetKeyName(5, "Security Shield Check Check.gif")
        '
        'pnlSpinBar
        '
        Me.pnlSpinBar.Controls.Add(Me.theImage)
        Me.pnlSpinBar.Location = New System.Drawing.Point(8, 7)
        Me.pnlSpinBar.Name = "pnlSpinBar"
        Me.pnlSpinBar.Size = New System.Drawing.Size(48, 48)
        Me.pnlSpinBar.TabIndex = 26
        '
        'WaitDlg
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(276, 58)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlSpinBar)
        Me.Controls.Add(Me.theMsg)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Silver
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "WaitDlg"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Retrieving []..."
        Me.TopMost = True
        CType(Me.theImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSpinBar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
