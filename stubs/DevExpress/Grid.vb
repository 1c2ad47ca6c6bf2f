' Stand-in for the DevExpress grid (the suite is served by no registry): only the types and members
' that src/ uses. A GridControl shows the rows of its DataSource in a DataGridView, in the columns of
' its MainView; the GridView reads and writes cells through a BindingSource, keeps the new item row,
' edits rows in place or in a popup edit form and raises the events the handlers use.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraEditors
    ''' <summary>
    ''' In this stub the navigator is an empty control with no buttons. In DevExpress, the embedded
    ''' navigator offers record navigation and edit buttons.
    ''' </summary>
    Public Class ControlNavigator
        Inherits Control
    End Class
End Namespace

Namespace DevExpress.XtraGrid
    Public Class GridSummaryItem
    End Class
    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem
        ''' <summary>
        ''' The summary kind, field name and format are ignored in this stub, so no summary is ever
        ''' computed or shown. In DevExpress the item keeps them and the footer shows the computed
        ''' value.
        ''' </summary>
        Public Sub New(kind As DevExpress.Data.SummaryItemType, fieldName As String, format As String)
        End Sub
    End Class
    Public Class GridColumnSummaryItemCollection
        Inherits List(Of GridSummaryItem)
        Public Overloads Sub AddRange(items As GridSummaryItem())
            MyBase.AddRange(items)
        End Sub
    End Class
    Public Class ViewRepositoryCollection
        Inherits List(Of BaseView)
        Public Overloads Sub AddRange(views As BaseView())
            MyBase.AddRange(views)
        End Sub
    End Class

    Public Class GridControl
        Inherits Control
        Implements ISupportInitialize
        Public Const NewItemRowHandle As Integer = -2147483647
        Friend Const InvalidRowHandle As Integer = -2147483648
        Friend ReadOnly Grid As New DataGridView() With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False,
            .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersWidth = 24,
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .BackgroundColor = SystemColors.Window,
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
        Friend ReadOnly NewRowBar As New LinkLabel() With {.Dock = DockStyle.Top, .Height = 20, .Visible = False,
            .Text = "Klik di sini untuk menambah baris baru"}
        Private _view As BaseView, _source As Object
        Public Property MenuManager As Object
        Public ReadOnly Property EmbeddedNavigator As New ControlNavigator
        Public ReadOnly Property RepositoryItems As New RepositoryItemCollection
        Public ReadOnly Property ViewCollection As New ViewRepositoryCollection

        Public Sub New()
            Controls.Add(Grid)
            Controls.Add(NewRowBar)
            AddHandler Grid.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler Grid.DataError, Sub(s, e) e.ThrowException = False
        End Sub

        Public Property MainView As BaseView
            Get
                Return _view
            End Get
            Set(value As BaseView)
                _view = value
                If value.GridControl IsNot Me Then value.GridControl = Me
            End Set
        End Property

        Public Property DataSource As Object
            Get
                Return _source
            End Get
            Set(value As Object)
                _source = value
                _view?.Bind()
            End Set
        End Property

        ''' <summary>
        ''' BeginInit does nothing in this stub, and only EndInit acts, by rebinding the main view.
        ''' In DevExpress, BeginInit makes the control hold back its updates until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _view?.Bind()
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            _view?.BuildColumns()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Columns
    Public Class GridColumn
        Inherits Component
        Friend View As GridView
        Private _visible As Boolean, _index As Integer = -1
        Public Property Caption As String
        Public Property FieldName As String
        Public Property Name As String
        Public Property Width As Integer
        Public Property MinWidth As Integer
        Public Property MaxWidth As Integer
        Public Property ColumnEdit As RepositoryItem
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property OptionsEditForm As New OptionsColumnEditForm
        Public ReadOnly Property Summary As New DevExpress.XtraGrid.GridColumnSummaryItemCollection
        Public ReadOnly Property AppearanceHeader As New AppearanceObject

        ' A column is shown when it is Visible with VisibleIndex >= 0; setting either keeps them in step.
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If Not value Then _index = -1 Else If _index < 0 Then _index = 1000
                View?.RefreshColumns()
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return _index
            End Get
            Set(value As Integer)
                _index = value
                _visible = value >= 0
                View?.RefreshColumns()
            End Set
        End Property
    End Class

    Public Class GridColumnCollection
        Inherits List(Of GridColumn)
        Friend View As GridView

        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return Find(Function(c) c.FieldName = fieldName)
            End Get
        End Property

        Public Overloads Sub AddRange(columns As GridColumn())
            For Each c In columns
                c.View = View
            Next
            MyBase.AddRange(columns)
            View.RefreshColumns()
        End Sub

        Public Function AddField(fieldName As String) As GridColumn
            Dim c As New GridColumn() With {.FieldName = fieldName, .Caption = fieldName, .View = View}
            Add(c)
            Return c
        End Function

        Public Overloads Sub Clear()
            MyBase.Clear()
            View.RefreshColumns()
        End Sub
    End Class

    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
    End Class
    Public Class OptionsColumnEditForm
        Public Property Visible As DefaultBoolean = DefaultBoolean.Default
        Public Property ColumnSpan As Integer
        Public Property UseEditorColRowSpan As Boolean
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Base
    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Protected Initializing As Boolean
        Public Property Name As String

        Public Overridable Property GridControl As GridControl

        Public ReadOnly Property DataSource As Object
            Get
                Return GridControl?.DataSource
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            Initializing = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Initializing = False
            Bind()
        End Sub

        Friend Overridable Sub Bind()
        End Sub
        Friend Overridable Sub BuildColumns()
        End Sub
    End Class

    Public Class ColumnView
        Inherits BaseView
        Public ReadOnly Property Columns As New GridColumnCollection
    End Class

    Public Class ValidateRowEventArgs
        Inherits EventArgs
        Public Property Valid As Boolean = True
        Public Property ErrorText As String = "Baris tidak valid"
        Public ReadOnly Property RowHandle As Integer
        Public Sub New(rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub
    End Class
    Public Class InvalidRowExceptionEventArgs
        Inherits EventArgs
        Public Property ExceptionMode As ExceptionMode = ExceptionMode.DisplayError
        Public Property ErrorText As String
        Public Sub New(errorText As String)
            Me.ErrorText = errorText
        End Sub
    End Class
    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
        Public Sub New(rowHandle As Integer, column As GridColumn, value As Object)
            Me.RowHandle = rowHandle : Me.Column = column : Me.Value = value
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Base.ViewInfo
    Public Class BaseHitInfo
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
    Public Class GridHitInfo
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.BandedGrid
    ''' <summary>
    ''' This stub adds nothing to GridView, so there are no bands. In DevExpress, a banded view
    ''' groups its columns under band headers.
    ''' </summary>
    Public Class BandedGridView
        Inherits GridView
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum DrawFocusRectStyle
        RowFocus
        CellFocus
    End Enum
    Public Enum EditFormResult
        Update
        Cancel
    End Enum
    Public Enum GridEditingMode
        [Default]
        Inplace
        EditForm
        EditFormInplace
        EditFormInplaceHideCurrentRow
    End Enum
    Public Enum NewItemRowPosition
        None
        Top
        Bottom
    End Enum
    Public Class GridOptionsBehavior
        Friend View As GridView
        Private _editable As Boolean = True
        Public Property EditingMode As GridEditingMode
        Public Property Editable As Boolean
            Get
                Return _editable
            End Get
            Set(value As Boolean)
                _editable = value
                View.RefreshColumns()
            End Set
        End Property
    End Class
    Public Class GridOptionsEditForm
        ''' <summary>
        ''' Both values are only stored here. The popup form in this stub always lays out one label
        ''' and one editor per line. In DevExpress, EditFormColumnCount sets how many editor columns
        ''' the edit form has, and the form is sized from these options.
        ''' </summary>
        Public Property EditFormColumnCount As Integer
        Public Property PopupEditFormWidth As Integer
    End Class
    Public Class GridOptionsSelection
        Public Property EnableAppearanceFocusedCell As Boolean
    End Class
    Public Class GridOptionsView
        Friend View As GridView
        Private _position As NewItemRowPosition
        Public Property ShowGroupPanel As Boolean
        ''' <summary>
        ''' ShowGroupPanel and ShowFooter are only stored in this stub, and no group panel or footer
        ''' is drawn. In DevExpress, these options show the grouping panel and a footer that holds
        ''' the column summaries.
        ''' </summary>
        Public Property ShowFooter As Boolean
        Public Property NewItemRowPosition As NewItemRowPosition
            Get
                Return _position
            End Get
            Set(value As NewItemRowPosition)
                _position = value
                View.RefreshColumns()
            End Set
        End Property
    End Class
    Public Class InitNewRowEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public Sub New(rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub
    End Class
    Public Class EditFormPreparedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Panel As Control
        Public Sub New(panel As Control)
            Me.Panel = panel
        End Sub
    End Class
    Public Class EditFormHiddenEventArgs
        Inherits EventArgs
        Public ReadOnly Property Result As EditFormResult
        Public Sub New(result As EditFormResult)
            Me.Result = result
        End Sub
    End Class

    ' Row handles are positions in the BindingSource (0..RowCount-1); the new item row that AddNewRow
    ' starts is shown as the last row and is GridControl.NewItemRowHandle until UpdateCurrentRow commits it.
    Public Class GridView
        Inherits ColumnView
        Private ReadOnly Rows As New BindingSource()
        Private _grid As GridControl, _pending As Object, _adding As Boolean, _dirty As Boolean
        Private _count As Integer, _queued As Boolean, _old As Object
        Private _editors As New Dictionary(Of String, BaseEdit)
        Public Property DetailHeight As Integer
        Public Property FixedLineWidth As Integer
        Public Property FocusRectStyle As DrawFocusRectStyle
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public ReadOnly Property OptionsEditForm As New GridOptionsEditForm
        Public Event DoubleClick As EventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event RowCountChanged As EventHandler
        Public Event ValidateRow(sender As Object, e As ValidateRowEventArgs)
        Public Event InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs)
        Public Event CellValueChanged(sender As Object, e As CellValueChangedEventArgs)
        Public Event InitNewRow(sender As Object, e As InitNewRowEventArgs)
        Public Event EditFormPrepared(sender As Object, e As EditFormPreparedEventArgs)
        Public Event EditFormHidden(sender As Object, e As EditFormHiddenEventArgs)

        Public Sub New()
            Columns.View = Me
            OptionsBehavior.View = Me
            OptionsView.View = Me
            AddHandler Rows.ListChanged, Sub()
                                             If RowCount = _count Then Return
                                             _count = RowCount
                                             RaiseEvent RowCountChanged(Me, EventArgs.Empty)
                                         End Sub
        End Sub

        Public Overrides Property GridControl As GridControl
            Get
                Return _grid
            End Get
            Set(value As GridControl)
                If _grid Is value Then Return
                _grid = value
                If value.MainView IsNot Me Then value.MainView = Me
                Dim g = value.Grid
                g.DataSource = Rows
                AddHandler value.DoubleClick, Sub(s, e) RaiseEvent DoubleClick(Me, e)
                AddHandler g.KeyDown, AddressOf GridKeyDown
                AddHandler g.CellDoubleClick, Sub(s, e) If e.RowIndex >= 0 Then EditCell(e.ColumnIndex)
                AddHandler g.CellBeginEdit, Sub(s, e)
                                                _old = GetRowCellValue(HandleOf(e.RowIndex), CType(g.Columns(e.ColumnIndex).Tag, GridColumn))
                                                If _pending Is Nothing Then TryCast(Rows.Current, IEditableObject)?.BeginEdit()
                                            End Sub
                AddHandler g.CellEndEdit, AddressOf GridCellEdited
                ' Leaving the new item row validates it; an invalid one keeps the focus.
                AddHandler g.RowValidating, Sub(s, e) If HandleOf(e.RowIndex) = GridControl.NewItemRowHandle AndAlso Not UpdateCurrentRow() Then e.Cancel = True
                AddHandler value.NewRowBar.LinkClicked, Sub()
                                                            AddNewRow()
                                                            ShowEditForm()
                                                        End Sub
                Bind()
            End Set
        End Property

        Friend Overrides Sub Bind()
            If _grid Is Nothing OrElse Initializing Then Return
            _pending = Nothing
            Dim table = TryCast(_grid.DataSource, DataTable)
            Rows.DataSource = If(table IsNot Nothing, New DataView(table), _grid.DataSource)
            RefreshColumns()
        End Sub

        Friend Sub RefreshColumns()
            If _queued OrElse _grid Is Nothing OrElse Not _grid.IsHandleCreated Then Return
            _queued = True
            _grid.BeginInvoke(New MethodInvoker(AddressOf BuildColumns))
        End Sub

        ' Builds the DataGridView columns from the visible GridColumns (all fields when there are none).
        Friend Overrides Sub BuildColumns()
            _queued = False
            If _grid Is Nothing Then Return
            Dim g = _grid.Grid, cols = Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).ToList()
            If Columns.Count = 0 Then
                For Each p As PropertyDescriptor In Rows.GetItemProperties(Nothing)
                    cols.Add(New GridColumn() With {.FieldName = p.Name, .Caption = p.Name})
                Next
            End If
            g.Columns.Clear()
            For Each c In cols
                Dim col As DataGridViewColumn = If(TypeOf c.ColumnEdit Is RepositoryItemCheckEdit, New DataGridViewCheckBoxColumn(), New DataGridViewTextBoxColumn())
                col.DataPropertyName = c.FieldName
                col.HeaderText = If(c.Caption, c.FieldName)
                col.Tag = c
                If c.Width > 0 Then col.FillWeight = c.Width
                col.ReadOnly = Not c.OptionsColumn.AllowEdit OrElse TypeOf c.ColumnEdit Is RepositoryItemLookUpEditBase OrElse (c.ColumnEdit IsNot Nothing AndAlso c.ColumnEdit.ReadOnly)
                col.DefaultCellStyle.Format = c.DisplayFormat.FormatString
                g.Columns.Add(col)
            Next
            g.ReadOnly = Not OptionsBehavior.Editable OrElse UsesEditForm()
            ' For both Top and Bottom, this stub shows the new item row as a link bar above the
            ' grid, and the row being added is placed last. In DevExpress, an empty new item row
            ' appears inside the grid, at the top or bottom that the option picks.
            _grid.NewRowBar.Visible = OptionsBehavior.Editable AndAlso OptionsView.NewItemRowPosition <> NewItemRowPosition.None
            RemoveHandler g.CellFormatting, AddressOf FormatLookUp
            AddHandler g.CellFormatting, AddressOf FormatLookUp
        End Sub

        Private Function UsesEditForm() As Boolean
            ' EditFormInplace and EditFormInplaceHideCurrentRow also open the modal popup here,
            ' the same as EditForm. In DevExpress, those two modes show the edit form inside the
            ' grid, under the row or in its place.
            Return OptionsBehavior.EditingMode >= GridEditingMode.EditForm
        End Function

        ' A look-up column shows the DisplayMember of the row its value picks.
        Private Sub FormatLookUp(sender As Object, e As DataGridViewCellFormattingEventArgs)
            Dim c = TryCast(_grid.Grid.Columns(e.ColumnIndex).Tag, GridColumn)
            Dim look = TryCast(c?.ColumnEdit, RepositoryItemLookUpEditBase)
            If look Is Nothing Then Return
            e.Value = look.GetDisplayText(e.Value)
            e.FormattingApplied = True
        End Sub

        Private Sub GridKeyDown(sender As Object, e As KeyEventArgs)
            RaiseEvent KeyDown(Me, e)
            If Not e.Handled AndAlso (e.KeyCode = Keys.F2 OrElse e.KeyCode = Keys.F4) Then EditCell(_grid.Grid.CurrentCell?.ColumnIndex)
        End Sub

        ' Double-click or F2/F4 on a row: the edit form, or in-place the look-up popup of its cell.
        Private Sub EditCell(columnIndex As Integer?)
            If Not OptionsBehavior.Editable OrElse RowCount = 0 OrElse _grid.Grid.Columns.Count = 0 Then Return
            If UsesEditForm() Then ShowEditForm() : Return
            Dim c = TryCast(_grid.Grid.Columns(If(columnIndex, 0)).Tag, GridColumn)
            Dim look = TryCast(c?.ColumnEdit, RepositoryItemSearchLookUpEdit)
            If look Is Nothing OrElse Not c.OptionsColumn.AllowEdit Then Return
            Dim h = FocusedRowHandle
            Using ed As New SearchLookUpEdit(look)
                ed.EditValue = GetRowCellValue(h, c)
                _grid.FindForm().Controls.Add(ed)
                ed.Location = ed.Parent.PointToClient(Cursor.Position)
                ed.ShowPopup()
                If Not Object.Equals(ed.EditValue, GetRowCellValue(h, c)) Then SetRowCellValue(h, c, ed.EditValue) : EndInplaceEdit(h)
            End Using
        End Sub

        Private Sub GridCellEdited(sender As Object, e As DataGridViewCellEventArgs)
            Dim h = HandleOf(e.RowIndex), c = CType(_grid.Grid.Columns(e.ColumnIndex).Tag, GridColumn), v = GetRowCellValue(h, c)
            If Object.Equals(v, _old) Then Return
            _dirty = True
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(h, c, v))
            _grid.Grid.BeginInvoke(New MethodInvoker(Sub() EndInplaceEdit(h)))
        End Sub

        ' An edited row is committed (validated) once the cell edit is over.
        Private Sub EndInplaceEdit(row As Integer)
            If row <> GridControl.NewItemRowHandle Then
                If row < 0 OrElse row >= RowCount Then Return
                FocusedRowHandle = row
                _dirty = True
            End If
            UpdateCurrentRow()
        End Sub

        ' The handle of a DataGridView row: the new item row stands last.
        Private Function HandleOf(index As Integer) As Integer
            Return If(_pending IsNot Nothing AndAlso index = RowCount, GridControl.NewItemRowHandle, index)
        End Function

        Public ReadOnly Property RowCount As Integer
            Get
                Return Rows.Count - If(_pending IsNot Nothing OrElse _adding, 1, 0)
            End Get
        End Property

        Public Property FocusedRowHandle As Integer
            Get
                If _pending IsNot Nothing Then Return GridControl.NewItemRowHandle
                Return If(Rows.Count = 0, GridControl.InvalidRowHandle, Rows.Position)
            End Get
            Set(value As Integer)
                ' In this stub, any negative handle is ignored, NewItemRowHandle included. In
                ' DevExpress, assigning NewItemRowHandle moves focus to the new item row.
                If value < 0 OrElse value >= RowCount OrElse (_pending IsNot Nothing AndAlso Not UpdateCurrentRow()) Then Return
                Rows.Position = value
            End Set
        End Property

        Public Function IsNewItemRow(rowHandle As Integer) As Boolean
            Return rowHandle = GridControl.NewItemRowHandle
        End Function

        Public Function IsDataRow(rowHandle As Integer) As Boolean
            Return rowHandle >= 0 AndAlso rowHandle < RowCount
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            Return GetRowCellValue(rowHandle, column.FieldName)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            If rowHandle = GridControl.NewItemRowHandle Then Return DataUtil.Field(_pending, fieldName)
            If rowHandle < 0 OrElse rowHandle >= RowCount Then Return Nothing
            Return DataUtil.Field(Rows(rowHandle), fieldName)
        End Function

        Public Sub SetRowCellValue(rowHandle As Integer, column As GridColumn, value As Object)
            SetRowCellValue(rowHandle, column.FieldName, value)
        End Sub

        Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            If rowHandle = GridControl.NewItemRowHandle Then
                If _pending Is Nothing Then Return
                SetField(_pending, fieldName, value)
            ElseIf rowHandle >= 0 AndAlso rowHandle < RowCount Then
                ' The focused row's values from before the edit are kept for CancelUpdateCurrentRow.
                If rowHandle = FocusedRowHandle AndAlso Not _dirty Then TryCast(Rows(rowHandle), IEditableObject)?.BeginEdit()
                SetField(Rows(rowHandle), fieldName, value)
                If rowHandle = FocusedRowHandle Then _dirty = True
            Else
                Return
            End If
            Dim c = If(Columns(fieldName), New GridColumn() With {.FieldName = fieldName})
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, c, value))
        End Sub

        Private Shared Sub SetField(item As Object, fieldName As String, value As Object)
            Dim row = TryCast(item, DataRowView)
            If row IsNot Nothing Then
                If row.Row.Table.Columns.Contains(fieldName) Then row(fieldName) = If(value Is Nothing OrElse "".Equals(value) AndAlso row.Row.Table.Columns(fieldName).DataType IsNot GetType(String), DBNull.Value, value)
                Return
            End If
            TypeDescriptor.GetProperties(item).Find(fieldName, True)?.SetValue(item, value)
        End Sub

        ' Starts the new item row (the one being added), focused as the last row; InitNewRow lets
        ' handlers fill defaults.
        Public Sub AddNewRow()
            If _pending IsNot Nothing AndAlso Not UpdateCurrentRow() Then Return
            _adding = True
            _pending = Rows.AddNew()
            _adding = False
            RaiseEvent InitNewRow(Me, New InitNewRowEventArgs(GridControl.NewItemRowHandle))
        End Sub

        ' Validates the new item row or the edited focused row (ValidateRow); a valid row is
        ' committed to the data source, an invalid one raises InvalidRowException and stays.
        Public Function UpdateCurrentRow() As Boolean
            If _pending Is Nothing AndAlso Not _dirty Then Return True
            Dim h = FocusedRowHandle
            Dim e As New ValidateRowEventArgs(h)
            RaiseEvent ValidateRow(Me, e)
            If Not e.Valid Then
                Dim ie As New InvalidRowExceptionEventArgs(e.ErrorText)
                RaiseEvent InvalidRowException(Me, ie)
                ' This stub shows an OK-only box with the error text, and the row stays unsaved.
                ' In DevExpress, the default message asks whether to correct the value, and
                ' answering no discards the row's changes.
                If ie.ExceptionMode = ExceptionMode.DisplayError Then MessageBox.Show(ie.ErrorText, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            ClearColumnErrors()
            If _pending IsNot Nothing AndAlso h = GridControl.NewItemRowHandle Then
                Dim item = _pending
                _pending = Nothing
                TryCast(item, IEditableObject)?.EndEdit()
                Rows.ResetBindings(False)
                Rows.Position = Rows.IndexOf(item)
            End If
            Rows.EndEdit()
            _dirty = False
            Return True
        End Function

        Public Sub CancelUpdateCurrentRow()
            If _pending IsNot Nothing Then DropNewRow() Else Rows.CancelEdit()
            _dirty = False
            ClearColumnErrors()
            _grid?.Grid.Refresh()
        End Sub

        Private Sub DropNewRow()
            Dim item = _pending
            _pending = Nothing
            If TypeOf item Is IEditableObject Then CType(item, IEditableObject).CancelEdit() Else Rows.Remove(item)
        End Sub

        Public Sub DeleteRow(rowHandle As Integer)
            If rowHandle = GridControl.NewItemRowHandle Then
                If _pending IsNot Nothing Then DropNewRow()
            ElseIf rowHandle >= 0 AndAlso rowHandle < RowCount Then
                Rows.RemoveAt(rowHandle)
            End If
        End Sub

        Public Sub SetColumnError(column As GridColumn, errorText As String)
            Dim ed As BaseEdit = Nothing
            If _editors.TryGetValue(column.FieldName, ed) Then ed.ErrorText = errorText
            Dim h = FocusedRowHandle, g = _grid.Grid
            If h = GridControl.NewItemRowHandle Then h = Rows.IndexOf(_pending)
            If h < 0 OrElse h >= g.Rows.Count Then Return
            For Each col As DataGridViewColumn In g.Columns
                If col.Tag Is column Then g.Rows(h).Cells(col.Index).ErrorText = errorText
            Next
        End Sub

        Public Sub ClearColumnErrors()
            For Each ed In _editors.Values
                ed.ErrorText = ""
            Next
            If _grid Is Nothing Then Return
            For Each r As DataGridViewRow In _grid.Grid.Rows
                r.ErrorText = ""
                For Each cell As DataGridViewCell In r.Cells
                    cell.ErrorText = ""
                Next
            Next
        End Sub

        ' The popup edit form: an editor per column (its ColumnEdit's kind), Update validates and
        ' commits the row (staying open while it is invalid), Cancel drops the changes.
        Public Sub ShowEditForm()
            Dim h = FocusedRowHandle
            If h = GridControl.InvalidRowHandle Then Return
            If h >= 0 Then TryCast(Rows.Current, IEditableObject)?.BeginEdit()
            Dim f As New Form() With {.Text = "Edit", .FormBorderStyle = FormBorderStyle.FixedDialog, .MaximizeBox = False,
                .MinimizeBox = False, .ShowInTaskbar = False, .StartPosition = FormStartPosition.CenterParent,
                .ClientSize = New Size(Math.Max(OptionsEditForm.PopupEditFormWidth, 420), 80)}
            Dim panel As New TableLayoutPanel() With {.Dock = DockStyle.Fill, .ColumnCount = 2, .Padding = New Padding(8)}
            Dim shown = Columns.Where(Function(c) c.OptionsEditForm.Visible = DefaultBoolean.True OrElse
                (c.Visible AndAlso c.OptionsEditForm.Visible <> DefaultBoolean.False)).OrderBy(Function(c) c.VisibleIndex)
            _editors.Clear()
            For Each c In shown
                Dim ed = If(c.ColumnEdit, New RepositoryItemTextEdit()).CreateEditor()
                ed.EditValue = GetRowCellValue(h, c)
                ed.ReadOnly = Not c.OptionsColumn.AllowEdit
                ed.Width = f.ClientSize.Width - 170
                panel.Controls.Add(New Label() With {.Text = If(c.Caption, c.FieldName), .AutoSize = True, .Anchor = AnchorStyles.Left})
                ' The editor stands in a cell of its own, beside room for its error icon.
                Dim cell As New Panel() With {.Size = New Size(ed.Width + 20, ed.Height), .Anchor = AnchorStyles.Left}
                cell.Controls.Add(ed)
                panel.Controls.Add(cell)
                _editors(c.FieldName) = ed
                f.ClientSize = New Size(f.ClientSize.Width, f.ClientSize.Height + ed.Height + 8)
            Next
            Dim buttons As New FlowLayoutPanel() With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}
            Dim cancel As New Button() With {.Text = "Cancel", .DialogResult = DialogResult.Cancel}
            Dim update As New Button() With {.Text = "Update"}
            buttons.Controls.AddRange({cancel, update})
            f.Controls.Add(panel)
            f.Controls.Add(buttons)
            f.CancelButton = cancel
            AddHandler update.Click, Sub()
                                         h = FocusedRowHandle
                                         For Each c In shown
                                             Dim v = _editors(c.FieldName).EditValue
                                             If Not Object.Equals(v, GetRowCellValue(h, c)) Then SetRowCellValue(h, c, v)
                                         Next
                                         _dirty = True
                                         If UpdateCurrentRow() Then f.DialogResult = DialogResult.OK
                                     End Sub
            RaiseEvent EditFormPrepared(Me, New EditFormPreparedEventArgs(panel))
            Dim result = f.ShowDialog(_grid.FindForm())
            _editors.Clear()
            f.Dispose()
            If result <> DialogResult.OK Then CancelUpdateCurrentRow()
            RaiseEvent EditFormHidden(Me, New EditFormHiddenEventArgs(If(result = DialogResult.OK, EditFormResult.Update, EditFormResult.Cancel)))
        End Sub

        ' Search box of a look-up popup: keeps the rows where any field contains the text.
        Friend Sub FindFilter(text As String)
            Dim view = TryCast(Rows.List, DataView)
            If view Is Nothing Then Return
            text = text.Replace("'", "''").Replace("[", "").Replace("]", "").Replace("*", "").Replace("%", "")
            view.RowFilter = If(text = "", "", String.Join(" OR ", view.Table.Columns.Cast(Of DataColumn).Select(
                Function(c) "Convert([" & c.ColumnName & "], 'System.String') LIKE '%" & text & "%'")))
        End Sub
    End Class
End Namespace
