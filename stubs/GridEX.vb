' Stand-in for the Janus GridEX hierarchical grid, which no registry serves. Over a DataGridView it
' shows a DataSet's tables as a tree: each table's records under their parent record, headed by a
' row of captions, with the tables and columns that its layout names. The layout is a plain text of
' this stand-in's own, a line each, fields split by "|":
'   Table|<table>|<relation to its parent table; empty for the root table>
'   Column|<column>|<caption>[|<drop-down index: the value is shown as that drop-down's text>]
'   Link|<key>|<caption>|<text of the link>
'   DropDown|<index>|<value column>|<text column>
Namespace Janus.Windows.GridEX

    Public Enum InheritableBoolean
        [Default] = 0
        [True] = 1
        [False] = 2
    End Enum

    Public Enum BorderStyle
        [Default] = 0
        None = 1
        Flat = 2
    End Enum

    Public Enum ButtonAppearance
        [Default] = 0
        Flat = 1
    End Enum

    Public Enum FocusCellDisplayMode
        [Default] = 0
        Line = 1
    End Enum

    Public Enum Appearance
        [Default] = 0
        Flat = 1
    End Enum

    Public Enum BackgroundGradientMode
        None = 0
        Horizontal = 1
    End Enum

    Public Enum HideSelection
        [Default] = 0
        Highlight = 1
    End Enum

    Public Enum TriState
        Empty = 0
        [True] = 1
        [False] = 2
    End Enum

    Public Enum ThemedArea
        None = 0
    End Enum

    Public Enum RowType
        Record = 0
        TableHeader = 1
    End Enum

    Public Class GridEXFormatStyle
        Public Property Appearance As Appearance
        Public Property BackColor As Color = Color.Empty
        Public Property BackColorGradient As Color = Color.Empty
        Public Property BackgroundGradientMode As BackgroundGradientMode
        Public Property ForeColor As Color = Color.Empty
        Public Property FontBold As TriState
    End Class

    Public Class GridEXControlStyle
        Public Property ButtonAppearance As ButtonAppearance
        Public Property ControlColor As Color = Color.Empty
        Public Property ControlTextColor As Color = Color.Empty
        Public Property HoverBaseColor As Color = Color.Empty
        Public Property ScrollBarColor As Color = Color.Empty
    End Class

    Public Class GridEXLayout
        Public Property LayoutString As String = String.Empty
    End Class

    Public Class GridEXColumn
        Public Property Key As String
        Public Property Caption As String
        ''' <summary>The text of an unbound link column; Nothing for a bound column.</summary>
        Public Property LinkText As String
        Public Property DropDownIndex As Integer = -1
    End Class

    Public Class GridEXTable
        Public Property Key As String
        Public Property RelationName As String
        Public ReadOnly Property Columns As New List(Of GridEXColumn)
        Public Property Parent As GridEXTable
    End Class

    Public Class GridEXDropDown
        Private _table As DataTable
        Friend ValueMember As String
        Friend DisplayMember As String

        Public Sub SetDataBinding(ByVal dataSource As Object, ByVal dataMember As String)
            _table = CType(dataSource, DataTable)
        End Sub

        ''' <summary>The text of the drop-down row whose value is this value; the value itself where none is.</summary>
        Friend Function GetText(ByVal value As Object) As Object
            If _table IsNot Nothing Then
                For Each row As DataRow In _table.Rows
                    If Object.Equals(Convert.ToString(row(ValueMember)), Convert.ToString(value)) Then Return row(DisplayMember)
                Next
            End If
            Return value
        End Function
    End Class

    Public Class GridEXCell
        Public Property Value As Object
    End Class

    Public Class GridEXRow
        Private ReadOnly _grid As GridEX
        Public ReadOnly Property DataRow As DataRow
        Public ReadOnly Property Table As GridEXTable
        Public ReadOnly Property RowType As RowType

        Friend Sub New(ByVal grid As GridEX, ByVal row As DataRow, ByVal gridTable As GridEXTable, ByVal type As RowType)
            _grid = grid
            DataRow = row
            Table = gridTable
            RowType = type
        End Sub

        ''' <summary>The bound value of a column of this record, shown or not.</summary>
        Public ReadOnly Property Cells(ByVal key As String) As GridEXCell
            Get
                Return New GridEXCell With {.Value = DataRow(key)}
            End Get
        End Property

        Public Property Expanded As Boolean
            Get
                Return _grid.IsExpanded(DataRow)
            End Get
            Set(ByVal value As Boolean)
                _grid.SetExpanded(DataRow, value)
            End Set
        End Property
    End Class

    Public Class ColumnActionEventArgs
        Inherits EventArgs
        Public ReadOnly Property Column As GridEXColumn

        Public Sub New(ByVal column As GridEXColumn)
            Me.Column = column
        End Sub
    End Class

    Public Class GridEX
        Inherits DataGridView

        Private _layout As GridEXLayout
        Private ReadOnly _tables As New List(Of GridEXTable)
        Private ReadOnly _expanded As New HashSet(Of DataRow)
        Private _dataSet As DataSet
        ' The looks of the caption rows and of the link cells, made with the other colours.
        Private _headerStyle As DataGridViewCellStyle
        Private _linkStyle As DataGridViewCellStyle

        Public Event LinkClicked(ByVal sender As Object, ByVal e As ColumnActionEventArgs)

        ''' <summary>
        ''' AllowCardSizing, AllowColumnDrag, AllowEdit, ControlStyle, FocusCellDisplayMode,
        ''' GroupByBoxVisible, HideSelection, ImageList, RecordNavigator, ThemedAreas and
        ''' TreeLineColor are only stored in this stub and change nothing. In GridEX they shape what
        ''' the grid shows and allows. Here the grid stays read-only whatever AllowEdit holds, and
        ''' it shows no group-by box, navigator or tree lines.
        ''' </summary>
        Public Property AllowCardSizing As Boolean
        Public Property AllowColumnDrag As Boolean
        Public Property AllowEdit As InheritableBoolean
        Public Shadows Property BorderStyle As BorderStyle
        Public Property ColumnAutoResize As Boolean
        Public ReadOnly Property ControlStyle As New GridEXControlStyle
        Public Property FocusCellDisplayMode As FocusCellDisplayMode
        Public Property GridLineColor As Color
        Public Property GroupByBoxVisible As Boolean
        Public ReadOnly Property HeaderFormatStyle As New GridEXFormatStyle
        Public Property HideSelection As HideSelection
        Public Property Hierarchical As Boolean
        Public Property ImageList As ImageList
        Public Property RecordNavigator As Boolean
        Public ReadOnly Property RowFormatStyle As New GridEXFormatStyle
        Public Property RowHeaders As InheritableBoolean
        Public ReadOnly Property SelectedFormatStyle As New GridEXFormatStyle
        Public ReadOnly Property TableHeaderFormatStyle As New GridEXFormatStyle
        Public Property ThemedAreas As ThemedArea
        Public Property TreeLineColor As Color
        Public ReadOnly Property DropDowns As New List(Of GridEXDropDown)

        Public Sub New()
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            Me.ReadOnly = True
            MultiSelect = False
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            ColumnHeadersVisible = False
            EnableHeadersVisualStyles = False
        End Sub

        Public ReadOnly Property RootTable As GridEXTable
            Get
                Return If(_tables.Count > 0, _tables(0), Nothing)
            End Get
        End Property

        ''' <summary>Reads the tables, columns and drop-downs from the layout's text.</summary>
        Public Property DesignTimeLayout As GridEXLayout
            Get
                Return _layout
            End Get
            Set(ByVal value As GridEXLayout)
                _layout = value
                _tables.Clear()
                DropDowns.Clear()
                For Each line As String In value.LayoutString.Split(New Char() {ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                    Dim f() As String = line.Trim.Split("|"c)
                    Select Case f(0)
                        Case "Table"
                            _tables.Add(New GridEXTable With {.Key = f(1), .RelationName = f(2)})
                        Case "Column"
                            _tables.Last.Columns.Add(New GridEXColumn With {.Key = f(1), .Caption = f(2), .DropDownIndex = If(f.Length > 3, CInt(f(3)), -1)})
                        Case "Link"
                            _tables.Last.Columns.Add(New GridEXColumn With {.Key = f(1), .Caption = f(2), .LinkText = f(3)})
                        Case "DropDown"
                            Do While DropDowns.Count <= CInt(f(1))
                                DropDowns.Add(New GridEXDropDown)
                            Loop
                            DropDowns(CInt(f(1))).ValueMember = f(2)
                            DropDowns(CInt(f(1))).DisplayMember = f(3)
                    End Select
                Next
            End Set
        End Property

        Public Sub SetDataBinding(ByVal dataSource As Object, ByVal dataMember As String)
            _dataSet = CType(dataSource, DataSet)
            RootTable.Key = dataMember
            For Each table As GridEXTable In _tables.Skip(1)
                Dim parentName As String = _dataSet.Relations(table.RelationName).ParentTable.TableName
                table.Parent = _tables.First(Function(t) t.Key = parentName)
            Next
            Rebuild(Nothing)
        End Sub

        ''' <summary>Expands every record of the table and of the tables under it.</summary>
        Public Sub ExpandRecords(ByVal table As GridEXTable)
            If _dataSet Is Nothing Then Return
            For Each t As GridEXTable In _tables
                Dim under As GridEXTable = t
                Do While under IsNot Nothing AndAlso under IsNot table
                    under = under.Parent
                Loop
                If under IsNot Nothing Then _expanded.UnionWith(_dataSet.Tables(t.Key).Rows.Cast(Of DataRow))
            Next
            Rebuild(GetRow())
        End Sub

        ''' <summary>The current row; Nothing where there is none.</summary>
        Public Function GetRow() As GridEXRow
            If CurrentRow Is Nothing Then Return Nothing
            Return CType(CurrentRow.Tag, GridEXRow)
        End Function

        Friend Function IsExpanded(ByVal row As DataRow) As Boolean
            Return _expanded.Contains(row)
        End Function

        Friend Sub SetExpanded(ByVal row As DataRow, ByVal value As Boolean)
            If value Then _expanded.Add(row) Else _expanded.Remove(row)
            Rebuild(GetRow())
        End Sub

        ''' <summary>Applies the colours that the designer set, once they are all set.</summary>
        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            BackgroundColor = BackColor
            GridColor = GridLineColor
            DefaultCellStyle.BackColor = RowFormatStyle.BackColor
            DefaultCellStyle.ForeColor = RowFormatStyle.ForeColor
            DefaultCellStyle.SelectionBackColor = SelectedFormatStyle.BackColor
            DefaultCellStyle.SelectionForeColor = SelectedFormatStyle.ForeColor
            RowHeadersVisible = (RowHeaders = InheritableBoolean.True)
            MyBase.BorderStyle = If(BorderStyle = BorderStyle.None, Global.System.Windows.Forms.BorderStyle.None, Global.System.Windows.Forms.BorderStyle.FixedSingle)
            AutoSizeColumnsMode = If(ColumnAutoResize, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            _headerStyle = New DataGridViewCellStyle With {.BackColor = HeaderFormatStyle.BackColor, .ForeColor = HeaderFormatStyle.ForeColor}
            If TableHeaderFormatStyle.FontBold = TriState.True Then _headerStyle.Font = New Font(Font, FontStyle.Bold)
            _linkStyle = New DataGridViewCellStyle With {.ForeColor = Color.DeepSkyBlue, .Font = New Font(Font, FontStyle.Underline)}
        End Sub

        ''' <summary>Lays the rows out anew and makes the row of the given record current again.</summary>
        Private Sub Rebuild(ByVal current As GridEXRow)
            Rows.Clear()
            Columns.Clear()
            If _dataSet Is Nothing Then Return
            For i As Integer = 0 To _tables.Max(Function(t) t.Columns.Count)
                Columns.Add("c" & i, "")
            Next
            AddRecords(RootTable, _dataSet.Tables(RootTable.Key).Rows.Cast(Of DataRow), 0)
            For Each row As DataGridViewRow In Rows
                Dim r As GridEXRow = CType(row.Tag, GridEXRow)
                If current IsNot Nothing AndAlso current.RowType = RowType.Record AndAlso r.DataRow Is current.DataRow Then
                    CurrentCell = row.Cells(0)
                End If
            Next
        End Sub

        Private Sub AddRecords(ByVal table As GridEXTable, ByVal records As IEnumerable(Of DataRow), ByVal level As Integer)
            records = records.Where(Function(r) r.RowState <> DataRowState.Deleted).ToList
            If Not records.Any Then Return
            Dim indent As String = New String(" "c, level * 4)
            Dim header As DataGridViewRow = Rows(Rows.Add(indent))
            header.Tag = New GridEXRow(Me, Nothing, table, RowType.TableHeader)
            header.DefaultCellStyle = _headerStyle
            For i As Integer = 0 To table.Columns.Count - 1
                header.Cells(i + 1).Value = table.Columns(i).Caption
            Next
            Dim children As List(Of GridEXTable) = _tables.Where(Function(t) t.Parent Is table).ToList
            For Each record As DataRow In records
                Dim hasChildren As Boolean = children.Any(Function(t) record.GetChildRows(t.RelationName).Length > 0)
                Dim row As DataGridViewRow = Rows(Rows.Add(indent & If(hasChildren, If(IsExpanded(record), "[-]", "[+]"), "")))
                row.Tag = New GridEXRow(Me, record, table, RowType.Record)
                For i As Integer = 0 To table.Columns.Count - 1
                    Dim column As GridEXColumn = table.Columns(i)
                    Dim cell As DataGridViewCell = row.Cells(i + 1)
                    If column.LinkText IsNot Nothing Then
                        cell.Value = column.LinkText
                        cell.Tag = column
                        cell.Style = _linkStyle
                    ElseIf column.DropDownIndex >= 0 Then
                        cell.Value = DropDowns(column.DropDownIndex).GetText(record(column.Key))
                    Else
                        cell.Value = record(column.Key)
                    End If
                Next
                If hasChildren AndAlso IsExpanded(record) Then
                    For Each child As GridEXTable In children
                        AddRecords(child, record.GetChildRows(child.RelationName), level + 1)
                    Next
                End If
            Next
        End Sub

        Protected Overrides Sub OnCellClick(ByVal e As DataGridViewCellEventArgs)
            MyBase.OnCellClick(e)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim column As GridEXColumn = TryCast(Rows(e.RowIndex).Cells(e.ColumnIndex).Tag, GridEXColumn)
            If column IsNot Nothing Then RaiseEvent LinkClicked(Me, New ColumnActionEventArgs(column))
        End Sub
    End Class
End Namespace
