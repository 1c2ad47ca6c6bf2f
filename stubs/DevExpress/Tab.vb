' Stand-in for DevExpress.XtraTab (not served by any registry): XtraTabControl wraps a WinForms TabControl
' that holds the visible pages; a close button raises CloseButtonClick for the selected page.
Imports System.ComponentModel

Namespace DevExpress.XtraTab
    Public Enum ClosePageButtonShowMode
        [Default]
        InAllTabPageHeaders
    End Enum

    Public Class XtraTabPage
        Inherits TabPage
        Private _visible As Boolean = True
        Friend Owner As XtraTabControl

        Public Property PageVisible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If Owner IsNot Nothing Then Owner.Sync(Me)
            End Set
        End Property

        ' Brings the page forward in its tab control.
        Public Shadows Sub Show()
            If Owner IsNot Nothing Then Owner.SelectedTabPage = Me
        End Sub
    End Class

    Public Class XtraTabPageCollection
        Inherits ObjectModel.Collection(Of XtraTabPage)
        Private ReadOnly owner As XtraTabControl

        Friend Sub New(owner As XtraTabControl)
            Me.owner = owner
        End Sub

        Public Sub AddRange(pages As XtraTabPage())
            For Each p In pages
                Add(p)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As XtraTabPage)
            MyBase.InsertItem(index, item)
            item.Owner = owner
            owner.Sync(item)
        End Sub
    End Class

    Public Class XtraTabControl
        Inherits Control
        Implements ISupportInitialize
        Private ReadOnly tabs As New TabControl With {.Dock = DockStyle.Fill}
        Private ReadOnly closeButton As New Button With {.Text = "×", .Size = New Size(24, 22), .Anchor = AnchorStyles.Top Or AnchorStyles.Right, .Visible = False}
        Private _selected As XtraTabPage
        Private _mode As ClosePageButtonShowMode
        Public ReadOnly Property TabPages As XtraTabPageCollection
        Public Event CloseButtonClick As EventHandler

        Public Sub New()
            TabPages = New XtraTabPageCollection(Me)
            Controls.Add(closeButton)
            Controls.Add(tabs)
            closeButton.Location = New Point(Width - closeButton.Width, 0)
            ' One close button at the top right stands for every header and always names the
            ' selected page. DevExpress draws a button in each page header and passes the page
            ' whose button was clicked.
            AddHandler closeButton.Click, Sub() If SelectedTabPage IsNot Nothing Then RaiseEvent CloseButtonClick(Me, New ViewInfo.ClosePageButtonEventArgs(SelectedTabPage))
        End Sub

        Public Property ClosePageButtonShowMode As ClosePageButtonShowMode
            Get
                Return _mode
            End Get
            Set(value As ClosePageButtonShowMode)
                _mode = value
                closeButton.Visible = value <> ClosePageButtonShowMode.Default
            End Set
        End Property

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(tabs.SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                If tabs.TabPages.Contains(value) Then tabs.SelectedTab = value Else _selected = value
            End Set
        End Property

        ' Shows a page in the tab strip (in collection order) while PageVisible, else takes it out.
        Friend Sub Sync(p As XtraTabPage)
            If p.PageVisible = tabs.TabPages.Contains(p) Then Return
            Dim sel = tabs.SelectedTab
            If p.PageVisible Then
                tabs.TabPages.Insert(TabPages.TakeWhile(Function(x) x IsNot p).Count(Function(x) tabs.TabPages.Contains(x)), p)
                If p Is _selected Then sel = p : _selected = Nothing
            Else
                tabs.TabPages.Remove(p)
            End If
            If sel Is Nothing OrElse Not tabs.TabPages.Contains(sel) Then sel = tabs.TabPages.Cast(Of TabPage).FirstOrDefault()
            ' Mono keeps showing the old page when an insert or remove shifts the selected index, so
            ' the page is selected afresh.
            tabs.SelectedIndex = -1
            tabs.SelectedTab = sel
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraTab.ViewInfo
    Public Class ClosePageButtonEventArgs
        Inherits EventArgs
        Public Sub New(page As Object)
            Me.Page = page
        End Sub
        Public ReadOnly Property Page As Object
    End Class
End Namespace
