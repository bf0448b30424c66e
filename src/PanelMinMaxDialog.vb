''' <summary>
''' Modal dialog for editing a panel's minimum and maximum values and its static-scale flag. Callers
''' set the properties, show the dialog, then read the properties back when it returns OK.
''' </summary>
Public Class PanelMinMaxDialog

    ''' <summary>
    ''' The value is parsed from the text box on every read, so non-numeric text throws; parsing and
    ''' ToString both use the current culture.
    ''' </summary>
    Public Property MinValue() As Double
        Get
            Return Double.Parse(Me.txtMin.Text)
        End Get

        Set(ByVal value As Double)
            Me.txtMin.Text = value.ToString()
        End Set
    End Property

    Public Property MaxValue() As Double
        Get
            Return Double.Parse(Me.txtMax.Text)
        End Get

        Set(ByVal value As Double)
            Me.txtMax.Text = value.ToString()
        End Set
    End Property

    Public Property PanelHasStaticScale() As Boolean
        Get
            Return chkStaticScale.Checked
        End Get

        Set(ByVal value As Boolean)
            chkStaticScale.Checked = value
        End Set
    End Property

    ''' <summary>
    ''' Setting DialogResult before Close lets ShowDialog callers tell Cancel from OK.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
