' Wait dialog that shows either a spinning progress control or a fixed picture while other work
' runs. Set ImageIndex before the form loads, because the Load handler chooses the display only
' once. LoadWaitForm then keeps processing window messages until the flag passed by reference
' becomes true.
Option Strict Off
Option Explicit On
Imports System.ComponentModel
Imports PTS.CircularProgress.SpinningProgress

Public Class WaitDlg

    ''' <summary>
    ''' These are indexes into imageList; index 0 never shows a picture, because Load uses only
    ''' indexes above zero.
    ''' </summary>
    Public Const IMAGE_INDEX_LOADING_DATA As Integer = 0
    Public Const IMAGE_INDEX_SEARCHING_DATA As Integer = 1
    Public Const IMAGE_INDEX_SAVING As Integer = 2
    Public Const IMAGE_INDEX_SAVED As Integer = 5
    Public Const IMAGE_INDEX_GEARS As Integer = 3

    '--- if users sets this property is <> 0 the displayed image will correspond with
    Private m_imageIndex As Int32 = IMAGE_INDEX_LOADING_DATA

    Public Property ImageIndex() As Int32
        Get
            ImageIndex = m_imageIndex
        End Get
        Set(ByVal NewValue As Int32)
            m_imageIndex = NewValue
        End Set
    End Property

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Calls DoEvents and rereads the ByRef flag on each pass. The loop ends when handlers running
    ''' during DoEvents set the caller's variable to a value CBool treats as True, or when an
    ''' exception such as a failed conversion is caught and ignored.
    ''' </summary>
    Public Function LoadWaitForm(ByRef nCloseForm As Object) As Boolean
        Try

            Dim done As Boolean

            Do Until done
                Application.DoEvents()
                done = CBool(nCloseForm)
            Loop
        Catch ex As Exception
        End Try

    End Function

    Private Sub WaitDlg_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Zero or a negative index shows the spinner; for example, IMAGE_INDEX_SAVED (5) shows
        ' imageList image 5 in front of the spinner panel.
        If m_imageIndex > 0 Then
            theImage.Image = imageList.Images.Item(m_imageIndex)
            theImage.Visible = True
            theImage.BringToFront()
            pnlSpinBar.SendToBack()
        Else
            loadPrBar()
        End If
    End Sub


    Private Sub loadPrBar()
        ' A new spinner is created on each load and docked to fill pnlSpinBar.
        Dim progressSpinner As SpinningProgress = New SpinningProgress()
        pnlSpinBar.Controls.Add(progressSpinner)
        progressSpinner.Dock = System.Windows.Forms.DockStyle.Fill
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

End Class
