' Stand-in for DevExpress.XtraBars and DevExpress.XtraBars.Ribbon (not served by any registry):
' a RibbonControl built on a WinForms TabControl, one tab per RibbonPage holding its groups' items as buttons.
Imports System.ComponentModel

Namespace DevExpress.XtraBars
    Public Enum BarItemVisibility
        Always
        Never
    End Enum

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As BarItem
    End Class

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class BarItemImageOptions
        Public Property Image As Image
    End Class

    Public Class BarItemLinkCollection
        Inherits List(Of BarItem)
    End Class

    Public Class BarItem
        Inherits Component
        Private _caption As String
        Private ReadOnly views As New List(Of Control)
        Public Property Id As Integer
        Public Property Name As String
        Public ReadOnly Property ImageOptions As New BarItemImageOptions
        Public Property RibbonStyle As Ribbon.RibbonItemStyles
        Public Property Visibility As BarItemVisibility
        Public Event ItemClick As ItemClickEventHandler

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                For Each v In views
                    v.Text = value
                Next
            End Set
        End Property

        Public Sub PerformClick()
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub

        ' The control that shows this item on the ribbon: a label for static items, else a button.
        Friend Function CreateView() As Control
            Dim v As Control
            If TypeOf Me Is BarStaticItem Then
                v = New Label With {.AutoSize = True, .Padding = New Padding(4)}
            Else
                Dim b As New Button With {.Size = New Size(96, 72), .TextImageRelation = TextImageRelation.ImageAboveText}
                If ImageOptions.Image IsNot Nothing Then b.Image = New Bitmap(ImageOptions.Image, 32, 32)
                AddHandler b.Click, Sub() PerformClick()
                v = b
            End If
            v.Text = Caption
            views.Add(v)
            Return v
        End Function
    End Class

    Public Class BarBaseButtonItem
        Inherits BarItem
    End Class

    Public Class BarButtonItem
        Inherits BarBaseButtonItem
    End Class

    Public Class BarStaticItem
        Inherits BarItem
    End Class

    Public Class BarHeaderItem
        Inherits BarStaticItem
    End Class
End Namespace

Namespace DevExpress.XtraBars.Ribbon
    Public Enum RibbonItemStyles
        [Default]
        Large
    End Enum

    Public Class RibbonBarItems
        Inherits List(Of BarItem)
    End Class

    Public Class RibbonPageGroupCollection
        Inherits List(Of RibbonPageGroup)
    End Class

    Public Class RibbonPageCollection
        Inherits List(Of RibbonPage)
    End Class

    Public Class RibbonPageGroup
        Inherits Component
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Public Property Name As String
        Public Property Text As String
    End Class

    Public Class RibbonPage
        Inherits Component
        Public ReadOnly Property Groups As New RibbonPageGroupCollection
        Public Property Name As String
        Public Property Text As String
    End Class

    Public Class RibbonControl
        Inherits Control
        Implements ISupportInitialize
        Private ReadOnly tabs As New TabControl With {.Dock = DockStyle.Fill}
        Private ReadOnly captionBar As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True, .FlowDirection = FlowDirection.RightToLeft}
        Public ReadOnly Property CaptionBarItemLinks As New BarItemLinkCollection
        Public ReadOnly Property ExpandCollapseItem As New BarButtonItem
        Public ReadOnly Property SearchEditItem As BarItem = New BarButtonItem
        Public ReadOnly Property Items As New RibbonBarItems
        Public ReadOnly Property Pages As New RibbonPageCollection
        Public Property AutoHideEmptyItems As Boolean
        Public Property MaxItemId As Integer
        Public Property ShowApplicationButton As DevExpress.Utils.DefaultBoolean

        Public Sub New()
            Dock = DockStyle.Top
            Controls.Add(tabs)
            Controls.Add(captionBar)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ' The designer fills pages and groups before EndInit: the tabs are laid out then.
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ' Pages, groups and items are turned into controls only here. Anything added after
            ' EndInit appears only if EndInit runs again, whereas a DevExpress ribbon shows it at
            ' once.
            tabs.TabPages.Clear()
            captionBar.Controls.Clear()
            For Each page In Pages
                Dim flow As New FlowLayoutPanel With {.Dock = DockStyle.Fill}
                For Each g In page.Groups
                    Dim row As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False}
                    ' Visibility is read only while EndInit builds the tabs, so setting it later
                    ' neither shows nor hides an item. In DevExpress the ribbon follows a
                    ' Visibility change at once.
                    For Each item In g.ItemLinks.Where(Function(i) i.Visibility <> BarItemVisibility.Never)
                        row.Controls.Add(item.CreateView())
                    Next
                    Dim box As New GroupBox With {.Text = g.Text, .Size = New Size(row.Controls.Count * 102 + 12, 110)}
                    box.Controls.Add(row)
                    flow.Controls.Add(box)
                Next
                Dim tp As New TabPage(page.Text)
                tp.Controls.Add(flow)
                tabs.TabPages.Add(tp)
            Next
            For Each item In CaptionBarItemLinks
                captionBar.Controls.Add(item.CreateView())
            Next
        End Sub
    End Class

    Public Class RibbonForm
        Inherits DevExpress.XtraEditors.XtraForm
        Public Property Ribbon As RibbonControl
    End Class
End Namespace
