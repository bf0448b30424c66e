Namespace Global.pmDataSetProviders

    ''' <summary>
    ''' Maps the program's data folders from its settings.
    ''' </summary>
    Public NotInheritable Class dspDirectoryMapper
        Public Shared ReadOnly Property Instance As New dspDirectoryMapper

        ''' <summary>
        ''' The results folder of the setting DatabaseResultsCDataDir, ending in a separator. A relative
        ''' value is taken from the folder the program is started in.
        ''' </summary>
        Public ReadOnly Property DatabaseResultsCDataDir As String
            Get
                Dim sDir As String = IO.Path.GetFullPath(Configuration.ConfigurationManager.AppSettings("DatabaseResultsCDataDir"))
                Return sDir.TrimEnd(IO.Path.DirectorySeparatorChar) & IO.Path.DirectorySeparatorChar
            End Get
        End Property
    End Class

    Public Class dspBase
        ''' <summary>
        ''' The folder of the main application's chart files, ending in a separator: the results folder for
        ''' (-1, -1), the execution's folder below it for an execution id, and the analysis' folder below
        ''' that for an analysis id.
        ''' </summary>
        Public Shared Function getExternalChartFilesPath(ByVal execution_id As Integer, ByVal analysis_id As Integer) As String
            Dim sPath As String = dspDirectoryMapper.Instance.DatabaseResultsCDataDir
            If execution_id <> -1 Then sPath &= execution_id & IO.Path.DirectorySeparatorChar
            If analysis_id <> -1 Then sPath &= analysis_id & IO.Path.DirectorySeparatorChar
            Return sPath
        End Function
    End Class
End Namespace
