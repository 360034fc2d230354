' Stand-in for the Janus WinForms control suite, which can't be had here: the grid.
' A read-only, full-row-select DataGridView showing the bound table in table order.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Xml
Imports Janus.Windows.Common

Namespace Janus.Windows.GridEX

    Public Enum InheritableBoolean
        [Default]
        [True]
        [False]
    End Enum

    Public Enum VisualStyle
        Standard
        Office2003
        VS2005
        Office2007
    End Enum

    Public Enum FocusCellDisplayMode
        None
        NeverVisible
        UseSelectedFormatStyle
        UseSelectedFormatting
        CellSelect
    End Enum

    Public Enum RowType
        Record
        GroupHeader
    End Enum

    ''' <summary>
    ''' The grid's column layout. LayoutString is XML; every element that has a DataMember attribute
    ''' is a column, in document order: DataMember is the table column it shows, Caption its header
    ''' (default: DataMember) and Key its name for Cells(key) (default: DataMember). For example
    ''' &lt;GridEXLayoutData&gt;&lt;RootTable&gt;&lt;Columns&gt;&lt;Column0 Key="Records" DataMember="Records"
    ''' Caption="Records" /&gt;&lt;/Columns&gt;&lt;/RootTable&gt;&lt;/GridEXLayoutData&gt;.
    ''' An empty or missing string means: show every table column under its own name.
    ''' </summary>
    Public Class GridEXLayout
        Public Property LayoutString As String

        ''' <summary>{Key, DataMember, Caption} per column; throws FormatException for a malformed string.</summary>
        Friend Function Columns() As List(Of String())
            Dim result As New List(Of String())
            If String.IsNullOrEmpty(LayoutString) Then Return result
            Dim doc As New XmlDocument()
            Try
                doc.LoadXml(LayoutString)
            Catch ex As XmlException
                Throw New FormatException("GridEXLayout.LayoutString is not layout XML: " & ex.Message, ex)
            End Try
            For Each el As XmlElement In doc.SelectNodes("//*[@DataMember]")
                Dim member As String = el.GetAttribute("DataMember")
                Dim key As String = If(el.HasAttribute("Key"), el.GetAttribute("Key"), member)
                Dim caption As String = If(el.HasAttribute("Caption"), el.GetAttribute("Caption"), member)
                result.Add(New String() {key, member, caption})
            Next
            Return result
        End Function
    End Class

    Public Class RowLoadEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As GridEXRow
        Public Sub New(row As GridEXRow)
            Me.Row = row
        End Sub
    End Class

    ''' <summary>A row of the grid; RowIndex is its position in the bound table.</summary>
    Public Class GridEXRow
        Private ReadOnly grid As DataGridView
        Public ReadOnly Property RowIndex As Integer
        Public ReadOnly Property RowType As RowType = RowType.Record
        Friend Sub New(grid As DataGridView, index As Integer)
            Me.grid = grid
            RowIndex = index
        End Sub
        Public ReadOnly Property Selected As Boolean
            Get
                Return grid.Rows(RowIndex).Selected
            End Get
        End Property

        ''' <summary>The cell of the column with this key; KeyNotFoundException if there is none.</summary>
        Public ReadOnly Property Cells(key As String) As GridEXCell
            Get
                Dim col As DataGridViewColumn = grid.Columns(key)
                If col Is Nothing Then Throw New KeyNotFoundException("No column has the key '" & key & "'.")
                Return New GridEXCell(grid.Rows(RowIndex).Cells(col.Index))
            End Get
        End Property
    End Class

    Public Class GridEXCell
        Private ReadOnly cell As DataGridViewCell
        Friend Sub New(cell As DataGridViewCell)
            Me.cell = cell
        End Sub
        Public Property Value As Object
            Get
                Return cell.Value
            End Get
            Set(value As Object)
                cell.Value = value
            End Set
        End Property
        Public Property ToolTipText As String
            Get
                Return cell.ToolTipText
            End Get
            Set(value As String)
                cell.ToolTipText = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Shows the table given to SetDataBinding, one line per row in table order (no sorting), with
    ''' the columns and captions of DesignTimeLayout. After binding, the first row is current.
    ''' SelectionChanged is raised when the user or MoveFirst changes the selected row, not by
    ''' SetDataBinding itself. FormattingRow is raised for every row each time the data is loaded.
    ''' </summary>
    Public Class GridEX
        Inherits UserControl
        Implements ISupportInitialize
        Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True,
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False,
            .RowHeadersVisible = False, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
            .AllowUserToResizeRows = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill,
            .BackgroundColor = SystemColors.Window, .BindingContext = New BindingContext()}
        Private columnLayout As GridEXLayout
        Private binding As Boolean
        Private lastState As Integer = -1 ' current row and whether it is selected, as last reported
        Private pending As Boolean
        Private edit As InheritableBoolean = InheritableBoolean.False
        Private headers As InheritableBoolean
        Public Event SelectionChanged As EventHandler
        Public Event FormattingRow(sender As Object, e As RowLoadEventArgs)
        Public Property AlternatingColors As Boolean
        Public Property GroupByBoxVisible As Boolean
        Public Property FocusCellDisplayMode As FocusCellDisplayMode
        Public Property VisualStyle As VisualStyle
        Public ReadOnly Property RowFormatStyle As New FormatStyle()
        Public Sub New()
            Controls.Add(grid)
            AddHandler grid.SelectionChanged, AddressOf GridSelectionChanged
            AddHandler grid.MouseClick, Sub(s, e) OnMouseClick(e)
            AddHandler grid.MouseUp, Sub(s, e) OnMouseUp(e)
            AddHandler grid.DataBindingComplete, AddressOf Loaded
        End Sub
        Public Property AllowEdit As InheritableBoolean
            Get
                Return edit
            End Get
            Set(value As InheritableBoolean)
                edit = value
                grid.ReadOnly = value <> InheritableBoolean.True
            End Set
        End Property
        Public Property ColumnHeaders As InheritableBoolean
            Get
                Return headers
            End Get
            Set(value As InheritableBoolean)
                headers = value
                grid.ColumnHeadersVisible = value <> InheritableBoolean.False
            End Set
        End Property

        ''' <summary>True: the columns share the grid's width; False: each is as wide as its text.</summary>
        Public Property ColumnAutoResize As Boolean
            Get
                Return grid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            End Get
            Set(value As Boolean)
                grid.AutoSizeColumnsMode = If(value, DataGridViewAutoSizeColumnsMode.Fill,
                                              DataGridViewAutoSizeColumnsMode.AllCells)
            End Set
        End Property
        Public Property DesignTimeLayout As GridEXLayout
            Get
                Return columnLayout
            End Get
            Set(value As GridEXLayout)
                columnLayout = value
                ApplyLayout()
            End Set
        End Property

        ''' <summary>The bound table (as given to SetDataBinding), or Nothing.</summary>
        Public ReadOnly Property DataSource As Object
            Get
                Return grid.DataSource
            End Get
        End Property
        Public ReadOnly Property RecordCount As Integer
            Get
                Return grid.Rows.Count
            End Get
        End Property

        ''' <summary>The row with the current cell, or Nothing when there is none.</summary>
        Public ReadOnly Property CurrentRow As GridEXRow
            Get
                Dim r As DataGridViewRow = grid.CurrentRow
                If r Is Nothing OrElse r.Index < 0 Then Return Nothing
                Return New GridEXRow(grid, r.Index)
            End Get
        End Property
        Public Sub SetDataBinding(dataSource As Object, dataMember As String)
            binding = True
            Try
                grid.DataSource = Nothing
                grid.DataMember = If(dataMember, "")
                grid.DataSource = dataSource
                If grid.CurrentCell Is Nothing Then MoveFirst()
            Finally
                binding = False
                lastState = RowState()
            End Try
        End Sub
        Private Function RowState() As Integer
            Dim r As DataGridViewRow = grid.CurrentRow
            Return If(r Is Nothing OrElse r.Index < 0, -1, r.Index * 2 - CInt(r.Selected))
        End Function

        ' DataGridView may report one change several times, passing through a state where the
        ' current row is not selected (Mono does). Changes are passed on once; a state with the
        ' current row unselected only if it still holds once pending messages have run.
        Private Sub GridSelectionChanged(sender As Object, e As EventArgs)
            If binding Then Return
            Dim r As DataGridViewRow = grid.CurrentRow
            If r IsNot Nothing AndAlso Not r.Selected AndAlso IsHandleCreated Then
                If Not pending Then pending = True : BeginInvoke(New MethodInvoker(AddressOf ReportSelection))
            Else
                ReportSelection()
            End If
        End Sub
        Private Sub ReportSelection()
            pending = False
            If binding OrElse RowState() = lastState Then Return
            lastState = RowState()
            RaiseEvent SelectionChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Makes the first row current and selected, if there is one.</summary>
        Public Sub MoveFirst()
            Dim col As DataGridViewColumn = grid.Columns.GetFirstColumn(DataGridViewElementStates.Visible)
            If grid.Rows.Count > 0 AndAlso col IsNot Nothing Then grid.CurrentCell = grid.Rows(0).Cells(col.Index)
        End Sub
        Public Shadows Function Focus() As Boolean
            Return grid.Focus()
        End Function
        Private Sub Loaded(sender As Object, e As DataGridViewBindingCompleteEventArgs)
            ApplyLayout()
            For i As Integer = 0 To grid.Rows.Count - 1
                RaiseEvent FormattingRow(Me, New RowLoadEventArgs(New GridEXRow(grid, i)))
            Next
        End Sub

        ''' <summary>Shows only the layout's columns (all if it names none), under their captions.
        ''' Columns are not sortable, so rows stay in table order.</summary>
        Private Sub ApplyLayout()
            Dim cols As List(Of String()) = If(columnLayout Is Nothing, New List(Of String()), columnLayout.Columns())
            For Each c As DataGridViewColumn In grid.Columns
                c.SortMode = DataGridViewColumnSortMode.NotSortable
                If cols.Count = 0 Then Continue For
                Dim d As String() = cols.Find(Function(x) x(1) = c.DataPropertyName)
                c.Visible = d IsNot Nothing
                If d IsNot Nothing Then
                    c.Name = d(0)
                    c.HeaderText = d(2)
                End If
            Next
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
