' Stand-in for WPF's System.Windows.MessageBox (PresentationFramework), which Mono lacks: the
' message is shown with Windows Forms' MessageBox.
Namespace System.Windows

    Public Enum MessageBoxButton
        OK = 0
    End Enum

    Public Enum MessageBoxImage
        [Error] = 16
    End Enum

    Public NotInheritable Class MessageBox
        ''' <summary>
        ''' When set, receives the text instead of a window; tests set it to read what a person would see.
        ''' </summary>
        Public Shared Shown As Action(Of String) = Nothing

        Public Shared Sub Show(ByVal messageBoxText As String, ByVal caption As String, ByVal button As MessageBoxButton, ByVal icon As MessageBoxImage)
            If Shown IsNot Nothing Then
                Shown(messageBoxText)
            Else
                Global.System.Windows.Forms.MessageBox.Show(messageBoxText, caption, CType(button, Global.System.Windows.Forms.MessageBoxButtons), CType(icon, Global.System.Windows.Forms.MessageBoxIcon))
            End If
        End Sub
    End Class
End Namespace
