' Stand-in for the ComponentOne WinForms controls (C1Input, C1SuperTooltip, C1List, C1Command and
' C1FlexGrid), which can't be had here. Each control is the matching WinForms control with only the
' members that the property page and the rule editor use. Settings that only change the look are
' kept as plain properties and change nothing on screen.

Namespace C1.Win.C1Input

    Public Enum VisualStyle
        System = 0
        Office2007Blue = 1
        Office2010Blue = 2
    End Enum

    Public Class C1Button
        Inherits Button
        Implements ISupportInitialize

        Public Property VisualStyle As VisualStyle
        Public Property VisualStyleBaseStyle As VisualStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

    Public Class C1TextBox
        Inherits TextBox
        Implements ISupportInitialize

        Public Property BorderColor As Color
        Public Property TextDetached As Boolean
        Public Property VisualStyle As VisualStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace


Namespace C1.Win.C1SuperTooltip

    ' A plain label: the texts used here hold no markup.
    Public Class C1SuperLabel
        Inherits Label
    End Class

End Namespace


Namespace C1.Win.C1List

    Public Enum DataModeEnum
        AddItem = 0
    End Enum

    Public Enum LineStyleEnum
        None = 0
    End Enum

    ' The line drawn between the rows of the drop-down list.
    Public Class Divider
        Public Property Style As LineStyleEnum
    End Class

    ' A combo box whose list is filled by AddItem and emptied by ClearItems. Any text may be typed
    ' or set; text that matches a list item selects that item. Close is raised when the drop-down
    ' closes.
    Public Class C1Combo
        Inherits ComboBox
        Implements ISupportInitialize

        Public Event Close As EventHandler

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDown
        End Sub

        Public Property AddItemSeparator As Char
        Public Property Caption As String = ""
        Public Property CharacterCasing As CharacterCasing
        Public Property ColumnHeaders As Boolean
        Public Property DataMode As DataModeEnum
        Public Property DeadAreaBackColor As Color
        Public Property EditorBackColor As Color
        Public Property EditorForeColor As Color
        Public Property ExtendRightColumn As Boolean
        Public ReadOnly Property Images As New List(Of Image)
        Public Property MatchEntryTimeout As Long
        Public Property MouseCursor As Cursor
        Public Property PropBag As String = ""
        Public ReadOnly Property RowDivider As New Divider
        Public Property RowSubDividerColor As Color

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                Dim index As Integer = -1
                If value IsNot Nothing Then index = FindStringExact(value)
                If index >= 0 Then
                    SelectedIndex = index
                    MyBase.Text = GetItemText(Items(index))
                Else
                    SelectedIndex = -1
                    MyBase.Text = value
                End If
            End Set
        End Property

        Public Sub AddItem(text As String)
            Items.Add(text)
        End Sub

        Public Sub ClearItems()
            Items.Clear()
        End Sub

        Protected Overrides Sub OnDropDownClosed(e As EventArgs)
            MyBase.OnDropDownClosed(e)
            RaiseEvent Close(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace


Namespace C1.Win.C1Command

    Public Enum TabStyleEnum
        Office2010 = 0
    End Enum

    Public Enum VisualStyle
        Office2007Blue = 0
        Office2010Blue = 1
    End Enum

    ' A tab control; SelectedIndex selects the page.
    Public Class C1DockingTab
        Inherits TabControl
        Implements ISupportInitialize

        Public Property TabsSpacing As Integer
        Public Property TabStyle As TabStyleEnum
        Public Property TabTextAlignment As StringAlignment
        Public Property VisualStyle As VisualStyle
        Public Property VisualStyleBase As VisualStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

    ' A tab page. A WinForms tab control can't hide a tab, so TabVisible = False takes the page out
    ' of its tab control, and TabVisible = True puts it back at the index it had (or last, if the
    ' control now has fewer pages).
    Public Class C1DockingTabPage
        Inherits TabPage

        Private m_tabVisible As Boolean = True
        Private m_hiddenFrom As TabControl
        Private m_hiddenIndex As Integer

        Public Property TabVisible As Boolean
            Get
                Return m_tabVisible
            End Get
            Set(value As Boolean)
                If value = m_tabVisible Then Return
                m_tabVisible = value
                If Not value Then
                    Dim owner As TabControl = TryCast(Parent, TabControl)
                    If owner IsNot Nothing Then
                        m_hiddenFrom = owner
                        m_hiddenIndex = owner.TabPages.IndexOf(Me)
                        owner.TabPages.Remove(Me)
                    End If
                ElseIf m_hiddenFrom IsNot Nothing Then
                    m_hiddenFrom.TabPages.Insert(Math.Min(m_hiddenIndex, m_hiddenFrom.TabPages.Count), Me)
                    m_hiddenFrom = Nothing
                End If
            End Set
        End Property

    End Class

End Namespace


Namespace C1.Win.C1FlexGrid

    Public Enum ClearFlags
        Content = 1
    End Enum

    Public Enum ColumnPickerSearchMode
        Contains = 0
    End Enum

    Public Enum FocusRectEnum
        None = 0
    End Enum

    Public Enum SelectionModeEnum
        Row = 0
    End Enum

    Public Enum VisualStyle
        Office2010Blue = 0
    End Enum

    Public Class RowColEventArgs
        Inherits EventArgs

        Public Sub New(row As Integer, col As Integer)
            Me.Row = row
            Me.Col = col
        End Sub

        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Col As Integer

    End Class

    Public Class ColumnPickerInfo
        Public Property SearchMode As ColumnPickerSearchMode
        Public Property ShowColumnMenuItem As Boolean
        Public Property ShowToolButton As Boolean
    End Class

    ' The grid's rows. Count includes the one fixed (header) row, so Count = 1 means no data rows;
    ' setting Count adds empty rows or removes rows from the end.
    Public Class RowCollection

        Private ReadOnly m_grid As C1FlexGrid

        Friend Sub New(grid As C1FlexGrid)
            m_grid = grid
        End Sub

        Public Property Count As Integer
            Get
                Return m_grid.DataRows.Count + 1
            End Get
            Set(value As Integer)
                Dim wanted As Integer = Math.Max(value - 1, 0)
                If wanted > m_grid.DataRows.Count Then
                    m_grid.DataRows.Add(wanted - m_grid.DataRows.Count)
                End If
                While m_grid.DataRows.Count > wanted
                    m_grid.DataRows.RemoveAt(m_grid.DataRows.Count - 1)
                End While
            End Set
        End Property

        ' Kept only: the header is always the one fixed row.
        Public Property Fixed As Integer = 1

        ' The height of new rows.
        Public Property DefaultSize As Integer
            Get
                Return m_grid.RowTemplate.Height
            End Get
            Set(value As Integer)
                m_grid.RowTemplate.Height = value
            End Set
        End Property

    End Class

    ' One grid column. Width is the width the column was given; with ExtendLastCol the last column
    ' is shown wider when there is room, but its Width stays as given.
    Public Class Column

        Private ReadOnly m_grid As C1FlexGrid
        Private m_width As Integer

        Friend Sub New(grid As C1FlexGrid, column As DataGridViewColumn)
            m_grid = grid
            Me.Shown = column
            m_width = column.Width
        End Sub

        Friend ReadOnly Property Shown As DataGridViewColumn

        Public Property Caption As String
            Get
                Return Shown.HeaderText
            End Get
            Set(value As String)
                Shown.HeaderText = value
            End Set
        End Property

        Public Property Name As String
            Get
                Return Shown.Name
            End Get
            Set(value As String)
                Shown.Name = value
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return Shown.Visible
            End Get
            Set(value As Boolean)
                Shown.Visible = value
                m_grid.FitColumns()
            End Set
        End Property

        Public Property DataType As Type
            Get
                Return Shown.ValueType
            End Get
            Set(value As Type)
                Shown.ValueType = value
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return m_width
            End Get
            Set(value As Integer)
                m_width = value
                m_grid.FitColumns()
            End Set
        End Property

        ' Called when the user has resized the column.
        Friend Sub TakeShownWidth()
            m_width = Shown.Width
        End Sub

    End Class

    ' The grid's columns, counted from 0; setting Count adds or removes columns at the end.
    Public Class ColumnCollection

        Private ReadOnly m_grid As C1FlexGrid
        Private ReadOnly m_items As New List(Of Column)

        Friend Sub New(grid As C1FlexGrid)
            m_grid = grid
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As Column
            Get
                Return m_items(index)
            End Get
        End Property

        Public Property Count As Integer
            Get
                Return m_items.Count
            End Get
            Set(value As Integer)
                m_grid.BeginCodeChange()
                Try
                    While m_items.Count < value
                        Dim shown As New DataGridViewTextBoxColumn()
                        shown.SortMode = DataGridViewColumnSortMode.NotSortable
                        m_grid.Columns.Add(shown)
                        m_items.Add(New Column(m_grid, shown))
                    End While
                    While m_items.Count > value
                        m_grid.Columns.RemoveAt(m_items.Count - 1)
                        m_items.RemoveAt(m_items.Count - 1)
                    End While
                Finally
                    m_grid.EndCodeChange()
                End Try
                m_grid.FitColumns()
            End Set
        End Property

        Friend ReadOnly Property Items As List(Of Column)
            Get
                Return m_items
            End Get
        End Property

    End Class

    ' A read-only grid built on a DataGridView. Row 0 is the fixed header row (its cells are the
    ' column captions) and row 1 is the first data row. A click selects a whole row. Cells wrap
    ' their text, so AutoSizeRow fits a row to multi-line text. AfterResizeColumn is raised when
    ' the user (not code) changes a column's width.
    Public Class C1FlexGrid
        Inherits DataGridView

        Private ReadOnly m_rows As RowCollection
        Private ReadOnly m_cols As ColumnCollection
        Private m_extendLastCol As Boolean
        Private m_codeChanges As Integer

        Public Event AfterResizeColumn As EventHandler(Of RowColEventArgs)

        Public Sub New()
            m_rows = New RowCollection(Me)
            m_cols = New ColumnCollection(Me)
            MyBase.ReadOnly = True
            MyBase.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            MultiSelect = False
            RowHeadersVisible = False
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            BackgroundColor = SystemColors.Window
            DefaultCellStyle.WrapMode = DataGridViewTriState.True
        End Sub

        Public Property AllowEditing As Boolean
            Get
                Return Not MyBase.ReadOnly
            End Get
            Set(value As Boolean)
                MyBase.ReadOnly = Not value
            End Set
        End Property

        Public Property ColumnInfo As String = ""
        Public ReadOnly Property ColumnPickerInfo As New ColumnPickerInfo
        Public Property FocusRect As FocusRectEnum
        Public Property StyleInfo As String = ""
        Public Property UseCompatibleTextRendering As Boolean
        Public Property VisualStyle As VisualStyle

        Public Shadows Property SelectionMode As SelectionModeEnum
            Get
                Return SelectionModeEnum.Row
            End Get
            Set(value As SelectionModeEnum)
                MyBase.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            End Set
        End Property

        ' The last visible column fills the rest of the grid's width.
        Public Property ExtendLastCol As Boolean
            Get
                Return m_extendLastCol
            End Get
            Set(value As Boolean)
                m_extendLastCol = value
                FitColumns()
            End Set
        End Property

        Public Shadows ReadOnly Property Rows As RowCollection
            Get
                Return m_rows
            End Get
        End Property

        Public ReadOnly Property Cols As ColumnCollection
            Get
                Return m_cols
            End Get
        End Property

        ' The cell at row, col; row 0 gives the column's caption.
        Default Public Shadows ReadOnly Property Item(row As Integer, col As Integer) As Object
            Get
                If row = 0 Then Return m_cols(col).Caption
                Return DataRows(row - 1).Cells(col).Value
            End Get
        End Property

        ' The selected row, row 1 being the first data row; -1 when there are no data rows.
        Public Property RowSel As Integer
            Get
                If CurrentCell IsNot Nothing Then Return CurrentCell.RowIndex + 1
                If SelectedRows.Count > 0 Then Return SelectedRows(0).Index + 1
                If DataRows.Count > 0 Then Return 1
                Return -1
            End Get
            Set(value As Integer)
                Dim row As DataGridViewRow = DataRows(value - 1)
                For Each cell As DataGridViewCell In row.Cells
                    If cell.Visible Then
                        CurrentCell = cell
                        Exit For
                    End If
                Next
                ClearSelection()
                row.Selected = True
            End Set
        End Property

        ' Empties every cell, the captions included.
        Public Sub Clear(flags As ClearFlags)
            For Each column As Column In m_cols.Items
                column.Caption = ""
            Next
            For Each row As DataGridViewRow In DataRows
                For Each cell As DataGridViewCell In row.Cells
                    cell.Value = Nothing
                Next
            Next
        End Sub

        ' Appends a row whose cells are the tab-separated parts of line, each converted to its
        ' column's DataType when it can be.
        Public Sub AddItem(line As String)
            Dim parts() As String = line.Split(ControlChars.Tab)
            Dim row As DataGridViewRow = DataRows(DataRows.Add())
            For i As Integer = 0 To Math.Min(parts.Length, Columns.Count) - 1
                row.Cells(i).Value = ToType(parts(i), Columns(i).ValueType)
            Next
        End Sub

        ' Fits the row's height to its text, wrapped at each column's width; row 0 is the header row.
        Public Sub AutoSizeRow(row As Integer)
            If row = 0 Then
                AutoResizeColumnHeadersHeight()
                Return
            End If
            Dim height As Integer = RowTemplate.Height
            For Each cell As DataGridViewCell In DataRows(row - 1).Cells
                If cell.Visible Then
                    Dim fits As Size = TextRenderer.MeasureText(CStr(cell.FormattedValue), cell.InheritedStyle.Font,
                                                                New Size(cell.OwningColumn.Width - 2, 0), TextFormatFlags.WordBreak)
                    height = Math.Max(height, fits.Height + 4)
                End If
            Next
            DataRows(row - 1).Height = height
        End Sub

        Friend ReadOnly Property DataRows As DataGridViewRowCollection
            Get
                Return MyBase.Rows
            End Get
        End Property

        Friend Sub BeginCodeChange()
            m_codeChanges += 1
        End Sub

        Friend Sub EndCodeChange()
            m_codeChanges -= 1
        End Sub

        ' Shows every column at its Width, the last visible one widened to fill the grid when
        ' ExtendLastCol is set.
        Friend Sub FitColumns()
            If m_cols Is Nothing OrElse m_codeChanges > 0 Then Return
            BeginCodeChange()
            Try
                Dim last As Column = Nothing
                Dim usedWidth As Integer = 0
                For Each column As Column In m_cols.Items
                    column.Shown.Width = Math.Max(column.Width, column.Shown.MinimumWidth)
                    If column.Visible Then
                        If last IsNot Nothing Then usedWidth += last.Shown.Width
                        last = column
                    End If
                Next
                If m_extendLastCol AndAlso last IsNot Nothing Then
                    Dim room As Integer = ClientSize.Width - 2 - usedWidth
                    If VerticalScrollBar.Visible Then room -= VerticalScrollBar.Width
                    If room > last.Shown.Width Then last.Shown.Width = room
                End If
            Finally
                EndCodeChange()
            End Try
        End Sub

        Protected Overrides Sub OnColumnWidthChanged(e As DataGridViewColumnEventArgs)
            MyBase.OnColumnWidthChanged(e)
            If m_codeChanges > 0 Then Return
            For Each column As Column In m_cols.Items
                If column.Shown Is e.Column Then column.TakeShownWidth()
            Next
            FitColumns()
            RaiseEvent AfterResizeColumn(Me, New RowColEventArgs(-1, e.Column.Index))
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            FitColumns()
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            FitColumns()
        End Sub

        Protected Overrides Sub OnRowsAdded(e As DataGridViewRowsAddedEventArgs)
            MyBase.OnRowsAdded(e)
            FitColumns()
        End Sub

        Protected Overrides Sub OnRowsRemoved(e As DataGridViewRowsRemovedEventArgs)
            MyBase.OnRowsRemoved(e)
            FitColumns()
        End Sub

        Protected Overrides Sub OnRowHeightChanged(e As DataGridViewRowEventArgs)
            MyBase.OnRowHeightChanged(e)
            FitColumns()
        End Sub

        ' Mono's grid draws a cell's text on one line, so wrapping cells are drawn here.
        Protected Overrides Sub OnCellPainting(e As DataGridViewCellPaintingEventArgs)
            MyBase.OnCellPainting(e)
            If e.Handled OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            If e.CellStyle.WrapMode <> DataGridViewTriState.True Then Return
            Dim selected As Boolean = (e.State And DataGridViewElementStates.Selected) <> 0
            Using back As New SolidBrush(If(selected, e.CellStyle.SelectionBackColor, e.CellStyle.BackColor))
                e.Graphics.FillRectangle(back, e.CellBounds)
            End Using
            e.Paint(e.ClipBounds, DataGridViewPaintParts.Border)
            Dim bounds As New Rectangle(e.CellBounds.X, e.CellBounds.Y + 1, e.CellBounds.Width - 2, e.CellBounds.Height - 2)
            TextRenderer.DrawText(e.Graphics, CStr(e.FormattedValue), e.CellStyle.Font, bounds,
                                  If(selected, e.CellStyle.SelectionForeColor, e.CellStyle.ForeColor),
                                  TextFormatFlags.WordBreak Or TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
            e.Handled = True
        End Sub

        Private Shared Function ToType(text As String, type As Type) As Object
            If type Is Nothing OrElse type Is GetType(String) Then Return text
            Try
                Return Convert.ChangeType(text, type)
            Catch ex As Exception
                Return text
            End Try
        End Function

    End Class

End Namespace
