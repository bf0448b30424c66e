Imports System.Collections.ObjectModel
Imports System.Reflection
Imports Janus.Windows.GridEX
Imports Microsoft.VisualBasic.ApplicationServices

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the viewer as the main application does, on a fresh copy of the sample results folder, and
''' closes its windows after each test.
''' </summary>
Public MustInherit Class ViewerTest
    Implements IDisposable

    ''' <summary>The texts of the message boxes shown.</summary>
    Protected ReadOnly Messages As New List(Of String)
    ''' <summary>
    ''' A random folder under the temp path gets a fresh copy of the sample Results on each
    ''' construction, and xUnit builds a new instance for every test, so tests can change or delete
    ''' files freely.
    ''' </summary>
    Protected ReadOnly ResultsDir As String

    Protected Sub New()
        Dim startDir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        ResultsDir = Path.Combine(startDir, "Results")
        For Each sFile As String In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Results"), "*", SearchOption.AllDirectories)
            ' Keeps the part of the path below the sample Results folder, e.g.
            ' ...\Results\1\ES.csv becomes ResultsDir\1\ES.csv.
            Dim target As String = ResultsDir & sFile.Substring(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Results").Length)
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            File.Copy(sFile, target)
        Next
        ' With this as the current directory, chart paths resolve under ResultsDir, as
        ' ChartFolderPathsEndInASeparator checks; this and the message hook are process-wide,
        ' which is why parallel test runs are disabled.
        Environment.CurrentDirectory = startDir
        ' Message box texts go to Messages until Dispose clears the hook.
        System.Windows.MessageBox.Shown = AddressOf Messages.Add
    End Sub

    ''' <summary>Starts the main window with these command-line arguments.</summary>
    Protected Function Start(ParamArray args() As String) As frmMain
        ' This is the viewer's My.Application, reached by reflection; its private
        ' InternalCommandLine is what CommandLineArgs returns, so frmMain reads args as if they
        ' came from the command line.
        Dim app As Object = GetType(frmMain).Assembly.GetType("pmExternalTradingCharts.My.MyProject") _
            .GetProperty("Application", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        GetType(ConsoleApplicationBase).GetProperty("InternalCommandLine", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .SetValue(app, New ReadOnlyCollection(Of String)(args))
        Dim form As New frmMain
        form.Show()
        ' Lets Load and any work already posted finish before the test inspects the form.
        Application.DoEvents()
        Return form
    End Function

    Protected Shared Function Records(ByVal grid As GridEX) As List(Of GridEXRow)
        ' Each grid row carries its GridEXRow in Tag; rows whose type is not Record are skipped.
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.Tag, GridEXRow)).Where(Function(r) r.RowType = RowType.Record).ToList
    End Function

    Protected Shared Function GridTexts(ByVal grid As GridEX) As List(Of String)
        ' Takes every cell of every row, and a cell value of Nothing reads as an empty string.
        Return grid.Rows.Cast(Of DataGridViewRow).SelectMany(Function(r) r.Cells.Cast(Of DataGridViewCell)).Select(Function(c) Convert.ToString(c.Value)).ToList
    End Function

    ''' <summary>Makes the row of that record current, as a click on it does.</summary>
    Protected Shared Function SelectRecord(ByVal grid As GridEX, ByVal table As String, ByVal key As String, ByVal value As Object) As DataGridViewRow
        ' Object.Equals needs the type to match as well as the value, e.g. an Integer 11 for an
        ' Integer column; First throws when no record matches.
        Dim record As GridEXRow = Records(grid).First(Function(r) r.Table.Key = table AndAlso Object.Equals(r.DataRow(key), value))
        Dim row As DataGridViewRow = grid.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Tag Is record)
        grid.CurrentCell = row.Cells(0)
        Return row
    End Function

    Protected Shared Sub ClickViewChart(ByVal form As frmMain, ByVal chartId As String)
        Dim row As DataGridViewRow = SelectRecord(form.grdPortfolio, "PortfolioExecutionCharts", "ChartID", chartId)
        ' The View Chart cell is the first cell in the row that has a Tag.
        Dim cell As DataGridViewCell = row.Cells.Cast(Of DataGridViewCell).First(Function(c) c.Tag IsNot Nothing)
        ' OnCellClick is protected, so it is called by reflection with the same indexes a mouse
        ' click gives.
        CallHidden(form.grdPortfolio, GetType(DataGridView), "OnCellClick", New DataGridViewCellEventArgs(cell.ColumnIndex, row.Index))
    End Sub

    Protected Shared Sub CallHidden(ByVal target As Object, ByVal type As Type, ByVal name As String, ParamArray args() As Object)
        ' Looks only at non-public instance methods declared with that name; an overloaded name
        ' would make GetMethod throw.
        type.GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, args)
    End Sub

    Protected Shared Function Viewer() As frmViewChart
        ' Gives Nothing when no viewer is open; a second open viewer would make SingleOrDefault
        ' throw.
        Return Application.OpenForms.OfType(Of frmViewChart).SingleOrDefault
    End Function

    Protected Shared Function Chart() As ucChart
        Return Viewer().pnlChart.Controls.OfType(Of ucChart).Single
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The forms are copied to a list first, because disposing a form removes it from OpenForms
        ' while the loop is still walking it.
        For Each form As Form In Application.OpenForms.Cast(Of Form).ToList
            form.Dispose()
        Next
        ' Cleared so that messages from later code do not land in this test's list.
        System.Windows.MessageBox.Shown = Nothing
    End Sub
End Class
