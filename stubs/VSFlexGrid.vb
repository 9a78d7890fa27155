' Stands in for the VSFlexGrid 8 ActiveX grid: its WinForms wrapper AxVSFlex8U.AxVSFlexGrid and the
' RedrawSettings enum of its type library VSFlex8U. A DataGridView shows the cells; row 0 is the fixed
' header row (the DataGridView's column headers), so data row r is the DataGridView's row r - 1.
' Only the members the program calls are here.
Imports System.Windows.Forms

Namespace VSFlex8U
    Public Enum RedrawSettings
        flexRDNone = 0
    End Enum
End Namespace

Namespace AxVSFlex8U
    Public Class _IVSFlexGridEvents_MouseUpEvent
    End Class

    Public Class _IVSFlexGridEvents_KeyUpEvent
    End Class

    ''' <summary>The get_/set_ methods live in this base class so they don't clash with the
    ''' accessors VB makes for the indexed properties TextMatrix and ColHidden.</summary>
    Public Class AxVSFlexGridAccessors
        Inherits Control
        Friend ReadOnly Grid As New View

        ' The DataGridView moves its current cell to the first row when its handle or binding context
        ' comes; Resync puts the grid's Row back on screen after that.
        Friend Class View
            Inherits DataGridView
            Friend Resync As Action = Sub() Return

            Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
                MyBase.OnHandleCreated(e)
                Resync()
            End Sub

            Protected Overrides Sub OnBindingContextChanged(ByVal e As EventArgs)
                MyBase.OnBindingContextChanged(e)
                Resync()
            End Sub
        End Class

        Public Function get_TextMatrix(ByVal row As Integer, ByVal col As Integer) As String
            If row = 0 Then Return Grid.Columns(col).HeaderText
            Return Grid.Rows(row - 1).Cells(col).Value & ""
        End Function

        Public Sub set_TextMatrix(ByVal row As Integer, ByVal col As Integer, ByVal value As String)
            If row = 0 Then Grid.Columns(col).HeaderText = value Else Grid.Rows(row - 1).Cells(col).Value = value
        End Sub

        Public Sub set_ColHidden(ByVal col As Integer, ByVal value As Boolean)
            Grid.Columns(col).Visible = Not value
        End Sub
    End Class

    Public Class AxVSFlexGrid
        Inherits AxVSFlexGridAccessors
        Implements System.ComponentModel.ISupportInitialize

        Public Event SelChange As EventHandler
        Public Event DblClick As EventHandler
        Public Event MouseUpEvent(ByVal sender As Object, ByVal e As _IVSFlexGridEvents_MouseUpEvent)
        Public Event KeyUpEvent(ByVal sender As Object, ByVal e As _IVSFlexGridEvents_KeyUpEvent)
        Public Property DataSource As Object
        Public Property OcxState As AxHost.State
        Private _row As Integer = 1

        Public Sub New()
            Grid.Dock = DockStyle.Fill
            Grid.ReadOnly = True
            Grid.AllowUserToAddRows = False
            Grid.AllowUserToDeleteRows = False
            Grid.RowHeadersVisible = False
            Grid.MultiSelect = False
            Grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            FormatString = "|||||||||" ' 10 columns and one empty data row until FormatString and Rows say otherwise
            Rows = 2
            Controls.Add(Grid)
            Grid.Resync = AddressOf Sync
            ' Row follows the user's clicks and keys only, not the DataGridView's own moves of its current cell.
            AddHandler Grid.CellMouseDown, Sub(s, e) If e.RowIndex >= 0 Then Row = e.RowIndex + 1
            AddHandler Grid.MouseUp, Sub() RaiseEvent MouseUpEvent(Me, New _IVSFlexGridEvents_MouseUpEvent)
            AddHandler Grid.KeyUp, Sub()
                                       If Grid.CurrentCell IsNot Nothing Then Row = Grid.CurrentCell.RowIndex + 1
                                       RaiseEvent KeyUpEvent(Me, New _IVSFlexGridEvents_KeyUpEvent)
                                   End Sub
            AddHandler Grid.CellDoubleClick, Sub(s, e) If e.RowIndex >= 0 Then RaiseEvent DblClick(Me, EventArgs.Empty)
        End Sub

        Public Shadows Property TextMatrix(ByVal row As Integer, ByVal col As Integer) As String
            Get
                Return MyBase.get_TextMatrix(row, col)
            End Get
            Set(ByVal value As String)
                MyBase.set_TextMatrix(row, col, value)
            End Set
        End Property

        Public Shadows WriteOnly Property ColHidden(ByVal col As Integer) As Boolean
            Set(ByVal value As Boolean)
                MyBase.set_ColHidden(col, value)
            End Set
        End Property

        ''' <summary>The selected row; 0 (the header) when there is no data row. A change raises SelChange.</summary>
        Public Property Row As Integer
            Get
                Return _row
            End Get
            Set(ByVal value As Integer)
                If value = _row Then Return
                _row = value
                Sync()
                RaiseEvent SelChange(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>Row count including the header row.</summary>
        Public Property Rows As Integer
            Get
                Return Grid.RowCount + 1
            End Get
            Set(ByVal value As Integer)
                Grid.RowCount = value - 1
                If _row >= value Then _row = value - 1
                Sync()
            End Set
        End Property

        ''' <summary>Column headers split by |; a leading &lt;, ^ or &gt; (alignment) is dropped.
        ''' Sets the column count; the header text's width sets the column's width.</summary>
        Public WriteOnly Property FormatString As String
            Set(ByVal value As String)
                Dim heads() As String = value.Split("|"c)
                Grid.ColumnCount = heads.Length
                For c As Integer = 0 To heads.Length - 1
                    Dim h As String = heads(c)
                    If h <> "" AndAlso "<^>".Contains(h(0)) Then h = h.Substring(1)
                    Grid.Columns(c).HeaderText = h
                    Grid.Columns(c).Width = TextRenderer.MeasureText(h & "|", Grid.Font).Width + 4 ' "|" keeps trailing spaces measured
                    Grid.Columns(c).SortMode = DataGridViewColumnSortMode.NotSortable
                Next
                Grid.Columns(0).DefaultCellStyle.BackColor = Drawing.SystemColors.Control
                Sync()
            End Set
        End Property

        Public WriteOnly Property Redraw As VSFlex8U.RedrawSettings
            Set(ByVal value As VSFlex8U.RedrawSettings)
                If value <> VSFlex8U.RedrawSettings.flexRDNone Then Grid.Refresh()
            End Set
        End Property

        ''' <summary>Appends a row; the item's tab-separated parts fill its cells from column 0.</summary>
        Public Sub AddItem(ByVal item As String)
            Dim cells() As String = item.Split(ControlChars.Tab)
            Dim r As Integer = Grid.Rows.Add()
            For c As Integer = 0 To Math.Min(cells.Length, Grid.ColumnCount) - 1
                Grid.Rows(r).Cells(c).Value = cells(c)
            Next
            Sync()
        End Sub

        Public Sub RemoveItem(ByVal row As Integer)
            Grid.Rows.RemoveAt(row - 1)
            If _row >= Rows Then _row = Rows - 1
            Sync()
        End Sub

        ' Shows Row as the DataGridView's current row (none for row 0).
        Private Sub Sync()
            If _row < 1 OrElse _row > Grid.RowCount Then
                Grid.CurrentCell = Nothing
                Grid.ClearSelection()
            ElseIf Grid.CurrentCell Is Nothing OrElse Grid.CurrentCell.RowIndex <> _row - 1 Then
                Dim col As DataGridViewColumn = Grid.Columns.Cast(Of DataGridViewColumn).FirstOrDefault(Function(c) c.Visible)
                If col IsNot Nothing Then Grid.CurrentCell = Grid.Rows(_row - 1).Cells(col.Index)
            End If
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
