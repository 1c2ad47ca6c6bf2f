' Stand-in for the DevExpress WinForms editors (the suite is served by no registry): only the types
' and members that src/ uses. Each editor is a plain WinForms control (TextBox, ComboBox, CheckBox,
' DateTimePicker) holding EditValue; settings that only change looks are plain properties.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.Utils
    Public Class AppearanceObject
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property BackColor As Color
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
    End Class
    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class
    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class
    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
    End Class
    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum
    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum
    Public Class FormatInfo
        Public Property FormatString As String
        Public Property FormatType As FormatType
    End Class
    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum
    Public Class KeyShortcut
        ''' <summary>
        ''' The key is ignored in this stub, whereas a DevExpress KeyShortcut keeps it in its Key
        ''' property.
        ''' </summary>
        Public Sub New(key As Keys)
        End Sub
    End Class
    Public Structure PointFloat
        Public X, Y As Single
        Public Sub New(x As Single, y As Single)
            Me.X = x : Me.Y = y
        End Sub
    End Structure
    Public Class SuperToolTip
    End Class
    Public Enum ToolTipAnchor
        [Default]
    End Enum

    ' Reads a field of a row of any data source (DataRowView or object) by name.
    Friend Module DataUtil
        Function Field(item As Object, name As String) As Object
            Dim row = TryCast(item, DataRowView)
            If row IsNot Nothing Then Return If(row.Row.Table.Columns.Contains(name), row(name), Nothing)
            Dim p = If(item Is Nothing OrElse name Is Nothing, Nothing, TypeDescriptor.GetProperties(item).Find(name, True))
            Return If(p Is Nothing, Nothing, p.GetValue(item))
        End Function
        Function Items(source As Object) As IList
            Return If(source Is Nothing, New ArrayList(), ListBindingHelper.GetList(source))
        End Function
    End Module
End Namespace

Namespace DevExpress.Utils.Behaviors
    Public Class BehaviorManager
        Inherits Component
        Implements ISupportInitialize
        Public Sub New(container As IContainer)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.Data
    Public Enum SummaryItemType
        Sum
        Count
        None
    End Enum
End Namespace

Namespace DevExpress.LookAndFeel
    Public Class UserLookAndFeel
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Enum BorderStyles
        [Default]
        NoBorder
    End Enum
    Public Enum ButtonPredefines
        Glyph
        Combo
    End Enum
    Public Enum ExceptionMode
        DisplayError
        NoAction
    End Enum
    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum
    Public Class ComboBoxItemCollection
        Inherits List(Of Object)
        Public Overloads Sub AddRange(items As Object())
            MyBase.AddRange(items)
        End Sub
    End Class
    Public Class EditorButton
        ''' <summary>
        ''' Both constructors ignore their arguments, and no editor here reads Buttons, so
        ''' SearchLookUpEdit draws its own ... button; DevExpress keeps each button's kind, caption
        ''' and other settings and draws the buttons.
        ''' </summary>
        Public Sub New(kind As ButtonPredefines)
        End Sub
        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean,
                       left As Boolean, image As EditorButtonImageOptions, shortcut As KeyShortcut, a1 As AppearanceObject,
                       a2 As AppearanceObject, a3 As AppearanceObject, a4 As AppearanceObject, hint As String, tag As Object,
                       tip As SuperToolTip, anchor As ToolTipAnchor)
        End Sub
    End Class
    Public Class EditorButtonCollection
        Inherits List(Of EditorButton)
        Public Overloads Sub AddRange(buttons As EditorButton())
            MyBase.AddRange(buttons)
        End Sub
    End Class
    Public Class EditorButtonImageOptions
        Public Property Image As Image
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Mask
    Public Class MaskProperties
        Public Property EditMask As String
        Public Property MaskType As MaskType
        Public Property UseMaskAsDisplayFormat As Boolean
    End Class
    Public Enum MaskType
        None
        Numeric
        DateTime
        RegEx
    End Enum
End Namespace

Namespace DevExpress.XtraEditors.Repository
    ' The settings of an editor; the same object serves a stand-alone editor (its Properties) and a
    ' grid column (ColumnEdit), where CreateEditor makes the control of the column's edit form.
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String
        Public Property AutoHeight As Boolean
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property [ReadOnly] As Boolean
        ''' <summary>
        ''' NullText is never read here: an empty or DBNull value shows as blank text, whereas
        ''' DevExpress shows NullText in its place.
        ''' </summary>
        Public Property NullText As String
        Public Property BorderStyle As BorderStyles
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Overridable Function GetDisplayText(editValue As Object) As String
            Return Convert.ToString(editValue)
        End Function
        Friend Overridable Function CreateEditor() As BaseEdit
            Return New TextEdit()
        End Function
    End Class
    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        ''' <summary>
        ''' Mask is never read here, so TextEdit accepts any text, whereas DevExpress restricts
        ''' input to EditMask and can use it as the display format.
        ''' </summary>
        Public ReadOnly Property Mask As New MaskProperties
        ''' <summary>
        ''' Never read here; DevExpress shows this prompt in an empty editor.
        ''' </summary>
        Public Property NullValuePrompt As String
        Public Property PasswordChar As Char
        Public Property MaxLength As Integer
        Friend Overrides Function CreateEditor() As BaseEdit
            Dim t As New TextEdit()
            t.Properties.PasswordChar = PasswordChar
            t.Properties.MaxLength = MaxLength
            Return t
        End Function
    End Class
    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Public ReadOnly Property Buttons As New EditorButtonCollection
        Public Property TextEditStyle As TextEditStyles
    End Class
    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemButtonEdit
    End Class
    Public Class RepositoryItemPopupBase
        Inherits RepositoryItemButtonEdit
        Public Property AllowNullInput As DefaultBoolean
        Public Property PopupSizeable As Boolean
    End Class
    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Public Property Caption As String
        Friend Overrides Function CreateEditor() As BaseEdit
            Return New CheckEdit()
        End Function
    End Class
    Public Class RepositoryItemComboBox
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property Items As New ComboBoxItemCollection
        ''' <summary>
        ''' Never read here, so the drop-down shows the combo box's default number of rows, whereas
        ''' DevExpress shows this many.
        ''' </summary>
        Public Property DropDownRows As Integer
        Public Property AutoComplete As Boolean
        Friend Overrides Function CreateEditor() As BaseEdit
            Dim c As New ComboBoxEdit()
            c.Properties.Items.AddRange(Items.ToArray())
            c.Properties.TextEditStyle = TextEditStyle
            Return c
        End Function
    End Class
    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemTimeEdit
        ''' <summary>
        ''' MinValue is never read here, so DateEdit accepts any date, whereas DevExpress keeps the
        ''' user from choosing a date before it.
        ''' </summary>
        Public Property MinValue As Date
        Friend Overrides Function CreateEditor() As BaseEdit
            Return New DateEdit()
        End Function
    End Class
    Public Class RepositoryItemLookUpEditBase
        Inherits RepositoryItemPopupBase
        Public Property DataSource As Object
        Public Property DisplayMember As String
        Public Property ValueMember As String
        ''' <summary>
        ''' PopupFormSize is never read here: ShowPopup sizes the popup from PopupFormWidth (300
        ''' when it is not positive, and at least the editor's width) with a fixed height of 300,
        ''' whereas DevExpress sizes the popup by PopupFormSize.
        ''' </summary>
        Public Property PopupFormSize As Size
        Public Property PopupFormWidth As Integer
        ' The row of DataSource whose ValueMember equals the value (compared as text), or Nothing.
        Friend Function FindRow(value As Object) As Object
            If value Is Nothing OrElse IsDBNull(value) Then Return Nothing
            For Each r In DataUtil.Items(DataSource)
                If Convert.ToString(DataUtil.Field(r, ValueMember)) = Convert.ToString(value) Then Return r
            Next
            Return Nothing
        End Function
        Public Overrides Function GetDisplayText(editValue As Object) As String
            Dim r = FindRow(editValue)
            Return If(r Is Nothing, Convert.ToString(editValue), Convert.ToString(DataUtil.Field(r, DisplayMember)))
        End Function
    End Class
    Public Class RepositoryItemGridLookUpEditBase
        Inherits RepositoryItemLookUpEditBase
        Private _view As ColumnView
        ' The grid of the popup; it gets a GridControl of its own so View.GridControl can be used.
        Public Property PopupView As ColumnView
            Get
                If _view Is Nothing Then SetView(New GridView())
                Return _view
            End Get
            Set(value As ColumnView)
                SetView(value)
            End Set
        End Property
        Private Sub SetView(view As ColumnView)
            _view = view
            If view.GridControl Is Nothing Then view.GridControl = New GridControl() With {.MainView = view}
        End Sub
    End Class
    Public Class RepositoryItemSearchLookUpEdit
        Inherits RepositoryItemGridLookUpEditBase
        Public Property View As GridView
            Get
                Return CType(PopupView, GridView)
            End Get
            Set(value As GridView)
                PopupView = value
            End Set
        End Property
        Friend Overrides Function CreateEditor() As BaseEdit
            Return New SearchLookUpEdit(Me)
        End Function
    End Class
    Public Class RepositoryItemCollection
        Inherits List(Of RepositoryItem)
        Public Overloads Sub AddRange(items As RepositoryItem())
            MyBase.AddRange(items)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors
    Public Class XtraForm
        Inherits Form
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    Public Class LabelControl
        Inherits Label
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    Public Class PanelControl
        Inherits Panel
    End Class

    Public Class GroupControl
        Inherits PanelControl
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' An editor: a WinForms control (Inner) fills it; EditValue is the value, Inner shows it.
    Public MustInherit Class BaseEdit
        Inherits Control
        Private Shared ReadOnly Errors As New ErrorProvider()
        Protected Inner As Control
        Protected Current As Object
        Private _showing As Boolean
        Public Event EditValueChanged As EventHandler
        Public Property MenuManager As Object

        Protected Sub Host(c As Control)
            Inner = c
            c.Dock = DockStyle.Fill
            Controls.Add(c)
            Size = New Size(100, 20)
            AddHandler c.KeyDown, Sub(s, e) OnKeyDown(e)
        End Sub

        Public Property EditValue As Object
            Get
                Return Current
            End Get
            Set(v As Object)
                SetValue(v, True)
            End Set
        End Property

        ' Called when the user changes the inner control (not while EditValue is being shown).
        Protected Sub UserChanged(v As Object)
            If Not _showing Then SetValue(v, False)
        End Sub

        Private Sub SetValue(v As Object, show As Boolean)
            Dim changed = Not Object.Equals(v, Current)
            Current = v
            If show Then
                _showing = True
                Try
                    ShowValue()
                Finally
                    _showing = False
                End Try
            End If
            If changed Then RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub

        Protected MustOverride Sub ShowValue()

        Public Property ErrorText As String
            Get
                Return Errors.GetError(Me)
            End Get
            Set(value As String)
                Errors.SetError(Me, value)
            End Set
        End Property

        Public Overridable Property [ReadOnly] As Boolean
            Get
                Return Not Inner.Enabled
            End Get
            Set(value As Boolean)
                Inner.Enabled = Not value
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return Inner.Text
            End Get
            Set(value As String)
                Inner.Text = value
            End Set
        End Property

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Inner.Focus()
        End Sub
    End Class

    Public Class TextEdit
        Inherits BaseEdit
        Protected Box As New TextBox()
        Public ReadOnly Property Properties As New RepositoryItemTextEdit

        Public Sub New()
            Host(Box)
            AddHandler Box.TextChanged, Sub() UserChanged(Box.Text)
        End Sub

        Protected Overrides Sub ShowValue()
            Box.Text = If(IsDBNull(Current), "", Convert.ToString(Current))
        End Sub

        Public Overrides Property [ReadOnly] As Boolean
            Get
                Return Box.ReadOnly
            End Get
            Set(value As Boolean)
                Box.ReadOnly = value
            End Set
        End Property

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            If Properties.ReadOnly Then Box.ReadOnly = True
            If Properties.MaxLength > 0 Then Box.MaxLength = Properties.MaxLength
            If Properties.PasswordChar <> Nothing Then Box.PasswordChar = Properties.PasswordChar
        End Sub
    End Class

    Public Class CheckEdit
        Inherits BaseEdit
        Private ReadOnly Box As New CheckBox()
        Public ReadOnly Property Properties As New RepositoryItemCheckEdit
        Public Event CheckedChanged As EventHandler

        Public Sub New()
            Host(Box)
            Current = False
            AddHandler Box.CheckedChanged, Sub()
                                               UserChanged(Box.Checked)
                                               RaiseEvent CheckedChanged(Me, EventArgs.Empty)
                                           End Sub
        End Sub

        Public Property Checked As Boolean
            Get
                Return Box.Checked
            End Get
            Set(value As Boolean)
                EditValue = value
            End Set
        End Property

        Protected Overrides Sub ShowValue()
            Dim text = Convert.ToString(Current).ToLower()
            Box.Checked = text = "true" OrElse text = "1"
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            If Properties.Caption IsNot Nothing Then Box.Text = Properties.Caption
        End Sub
    End Class

    Public Class ComboBoxEdit
        Inherits BaseEdit
        Private ReadOnly Box As New ComboBox()
        Public ReadOnly Property Properties As New RepositoryItemComboBox
        Public Event SelectedIndexChanged As EventHandler

        Public Sub New()
            Host(Box)
            AddHandler Box.TextChanged, Sub() UserChanged(If(Box.SelectedItem, CObj(Box.Text)))
            AddHandler Box.SelectedIndexChanged, Sub()
                                                     UserChanged(Box.SelectedItem)
                                                     RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
                                                 End Sub
            AddHandler Box.DropDown, Sub() Sync()
        End Sub

        ' Copies Properties.Items into the combo box when they differ.
        Private Sub Sync()
            ' Only the counts are compared, so replacing the items with the same number of others
            ' leaves the old ones in the box; a DevExpress ComboBoxEdit lists Properties.Items
            ' directly, so every change shows.
            If Box.Items.Count = Properties.Items.Count Then Return
            Box.Items.Clear()
            Box.Items.AddRange(Properties.Items.ToArray())
        End Sub

        Public Property SelectedIndex As Integer
            Get
                Sync()
                Return Box.SelectedIndex
            End Get
            Set(value As Integer)
                Sync()
                Box.SelectedIndex = value
            End Set
        End Property

        Public Property SelectedItem As Object
            Get
                Sync()
                Return Box.SelectedItem
            End Get
            Set(value As Object)
                Sync()
                Box.SelectedItem = value
            End Set
        End Property

        Protected Overrides Sub ShowValue()
            Sync()
            Dim i = Properties.Items.IndexOf(Current)
            If i >= 0 Then Box.SelectedIndex = i Else Box.SelectedIndex = -1 : Box.Text = Convert.ToString(Current)
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Sync()
            If Properties.TextEditStyle <> TextEditStyles.Standard Then Box.DropDownStyle = ComboBoxStyle.DropDownList
            ShowValue()
        End Sub
    End Class

    Public Class DateEdit
        Inherits BaseEdit
        Private ReadOnly Box As New DateTimePicker() With {.Format = DateTimePickerFormat.Custom}
        Public ReadOnly Property Properties As New RepositoryItemDateEdit

        Public Sub New()
            Host(Box)
            ShowValue()
            AddHandler Box.ValueChanged, Sub()
                                             UserChanged(Box.Value.Date)
                                             Box.CustomFormat = "dd/MM/yyyy"
                                         End Sub
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            If Properties.ReadOnly Then [ReadOnly] = True
        End Sub

        Public Property DateTime As Date
            Get
                Return If(TypeOf Current Is Date, CDate(Current), Date.MinValue)
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property

        ' An empty value shows a blank field.
        Protected Overrides Sub ShowValue()
            Dim has = TypeOf Current Is Date AndAlso CDate(Current) >= Box.MinDate
            If has Then Box.Value = CDate(Current)
            Box.CustomFormat = If(has, "dd/MM/yyyy", " ")
        End Sub

        Public Overrides Property Text As String
            Get
                ' Always dd/MM/yyyy in this stub, and empty without a date, whereas a DevExpress
                ' DateEdit formats its text by its mask and display format.
                Return If(TypeOf Current Is Date, CDate(Current).ToString("dd/MM/yyyy"), "")
            End Get
            Set(value As String)
                Dim d As Date
                EditValue = If(Date.TryParse(value, d), CObj(d), Nothing)
            End Set
        End Property
    End Class

    ' Shows the DisplayMember of the picked row; EditValue is its ValueMember. The button or a key
    ' opens a popup with a search box over Properties.View, the grid of the data source's rows.
    Public Class SearchLookUpEdit
        Inherits BaseEdit
        Private ReadOnly Box As New TextBox() With {.ReadOnly = True, .BackColor = SystemColors.Window}
        Private ReadOnly Arrow As New Button() With {.Text = "...", .Dock = DockStyle.Right, .Width = 22}
        Private ReadOnly _props As RepositoryItemSearchLookUpEdit

        Public Sub New()
            Me.New(New RepositoryItemSearchLookUpEdit())
        End Sub

        Friend Sub New(props As RepositoryItemSearchLookUpEdit)
            _props = props
            Host(Box)
            Controls.Add(Arrow)
            AddHandler Arrow.Click, Sub() ShowPopup()
            AddHandler Box.Click, Sub() ShowPopup()
        End Sub

        Public ReadOnly Property Properties As RepositoryItemSearchLookUpEdit
            Get
                Return _props
            End Get
        End Property

        Protected Overrides Sub ShowValue()
            Box.Text = Properties.GetDisplayText(Current)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If Not e.Handled AndAlso (e.KeyCode = Keys.F4 OrElse e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Enter) Then ShowPopup()
        End Sub

        Public Sub ShowPopup()
            If Not Enabled OrElse [ReadOnly] OrElse Properties.ReadOnly Then Return
            Dim view = Properties.View, grid = view.GridControl
            If Properties.DataSource IsNot Nothing AndAlso grid.DataSource IsNot Properties.DataSource Then grid.DataSource = Properties.DataSource
            Dim search As New TextBox() With {.Dock = DockStyle.Top}
            Dim f As New Form() With {.FormBorderStyle = FormBorderStyle.SizableToolWindow, .ShowInTaskbar = False,
                .StartPosition = FormStartPosition.Manual, .Text = "Cari",
                .Location = PointToScreen(New Point(0, Height)), .Size = New Size(Math.Max(Width, If(Properties.PopupFormWidth > 0, Properties.PopupFormWidth, 300)), 300)}
            grid.Dock = DockStyle.Fill
            f.Controls.Add(grid)
            f.Controls.Add(search)
            Dim pick As EventHandler = Sub()
                                           If view.RowCount > 0 AndAlso view.FocusedRowHandle >= 0 Then
                                               EditValue = view.GetRowCellValue(view.FocusedRowHandle, Properties.ValueMember)
                                               f.DialogResult = DialogResult.OK
                                           End If
                                       End Sub
            Dim onKey As KeyEventHandler = Sub(s, e)
                                              If e.KeyCode = Keys.Enter Then pick(s, e)
                                              If e.KeyCode = Keys.Down AndAlso s Is search Then grid.Focus()
                                              If e.KeyCode = Keys.Escape Then f.Close()
                                          End Sub
            AddHandler search.TextChanged, Sub() view.FindFilter(search.Text)
            AddHandler search.KeyDown, onKey
            AddHandler view.KeyDown, onKey
            AddHandler view.DoubleClick, pick
            f.ActiveControl = search
            Try
                f.ShowDialog(FindForm())
            Finally
                RemoveHandler view.DoubleClick, pick
                RemoveHandler view.KeyDown, onKey
                view.FindFilter("")
                f.Controls.Remove(grid)
                f.Dispose()
            End Try
        End Sub
    End Class
End Namespace
