Namespace Global.pmError

    Public NotInheritable Class PexErrorLog
        ''' <summary>
        ''' The error log file, beside the program.
        ''' </summary>
        Public Shared ReadOnly Property LogFile As String
            Get
                Return IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "pmErrorLog.txt")
            End Get
        End Property

        ''' <summary>
        ''' Appends the message to the error log file, on a line of its own after the time.
        ''' </summary>
        Public Shared Sub Write(ByVal message As String)
            IO.File.AppendAllText(LogFile, Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & message & Environment.NewLine)
        End Sub
    End Class
End Namespace
