' Declares the controls of a DevExpress ribbon form as Friend WithEvents fields, plus two String
' fields, in one part of a partial class. The DesignerGenerated attribute marks the class as one
' the Windows Forms designer maintains, so fields added by hand here can be rewritten by the
' designer. Every field is Nothing until some code creates the control and assigns it. Because the
' fields are WithEvents, a method in any part of the class can subscribe with a Handles clause,
' and assigning a new control to a field moves that subscription onto the new object.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class form_beranda
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Grid columns come from the DevExpress XtraGrid library. Their numeric suffixes are not in
    ''' sequence, so the order of the fields does not show which grid view each column belongs to.
    ''' </summary>
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Button2 As Button
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarButtonItem11 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btntransferproduk As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem14 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A bar button whose field is named only v. Handles clauses must use that exact name to
    ''' subscribe to its events.
    ''' </summary>
    Friend WithEvents v As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem16 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage5 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup10 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup11 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn153 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn154 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn161 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn162 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn163 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn171 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A DevExpress tab page. It shows its contents only while it is the selected page of its tab
    ''' control.
    ''' </summary>
    Friend WithEvents tabpencarianprodukdidisplay As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TableLayoutPanel6 As TableLayoutPanel
    ''' <summary>
    ''' A GridControl draws its rows through a view object, here an XtraGrid GridView. Data is bound
    ''' to the control, while columns and row events belong to the view.
    ''' </summary>
    Friend WithEvents GridControl22 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView31 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn172 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn173 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn174 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn175 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn176 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TableLayoutPanel34 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Label28 As System.Windows.Forms.Label
    ''' <summary>
    ''' A SearchLookUpEdit shows its drop-down list in a grid view with a search box. The GridView
    ''' declared next to it is typed for that role.
    ''' </summary>
    Friend WithEvents SearchLookUpEdit3 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents SearchLookUpEdit3View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SearchLookUpEdit4 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView32 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents tabPencarianProdukdiEtalase As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TableLayoutPanel35 As TableLayoutPanel
    Friend WithEvents GridControl23 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView33 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn177 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn178 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn179 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn182 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn183 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn180 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn181 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TableLayoutPanel36 As TableLayoutPanel
    Friend WithEvents Label29 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Button5 As Button
    Friend WithEvents SearchLookUpEdit5 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView34 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SearchLookUpEdit6 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView35 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Label31 As Label
    ''' <summary>
    ''' A DevExpress date editor. Its EditValue can be Nothing when no date is chosen, so code that
    ''' reads it has to allow for an empty value.
    ''' </summary>
    Friend WithEvents DateEdit3 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents tabProduk As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TableLayoutPanel37 As TableLayoutPanel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Button18 As Button
    Friend WithEvents TableLayoutPanel38 As TableLayoutPanel
    ''' <summary>
    ''' Another grid control. No view field is declared right after it, so it may use a view
    ''' declared elsewhere or a default one.
    ''' </summary>
    Friend WithEvents GridControl24 As DevExpress.XtraGrid.GridControl
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents tabStokOpname As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TableLayoutPanel22 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents GridControl12 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView12 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn38 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn41 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn43 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn62 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn63 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn64 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn69 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn65 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn66 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn67 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn68 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A repository item is an in-place editor that grid columns share through their ColumnEdit
    ''' setting. Declaring it WithEvents lets one ButtonClick handler serve every cell that uses it.
    ''' </summary>
    Friend WithEvents RepositoryItemButtonEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents TableLayoutPanel23 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Windows Forms radio buttons exclude each other only among siblings in the same parent
    ''' container. Which of these three deselect each other depends on the control they are added
    ''' to, not on their order here.
    ''' </summary>
    Friend WithEvents rbrusak As System.Windows.Forms.RadioButton
    Friend WithEvents rbhilang As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents GridColumn70 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn40 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn71 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' LabelControl is the DevExpress label, while Label15 above is the Windows Forms one. The two
    ''' types have different appearance properties.
    ''' </summary>
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' RadioLunas is declared apart from the three radio buttons above. It is grouped with them
    ''' only if it shares their parent container.
    ''' </summary>
    Friend WithEvents RadioLunas As RadioButton
    Friend WithEvents GridColumn72 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn73 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn74 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TableLayoutPanel24 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' The unqualified Button type and the fully qualified System.Windows.Forms.Button fields are
    ''' used side by side, so declarations in this file do not follow a single style.
    ''' </summary>
    Friend WithEvents Button13 As Button
    Friend WithEvents Button22 As Button

    ''' <summary>
    ''' In VB.NET a single As clause covers every name in the declaration, so utang_only and
    ''' id_customer_temp are both String. Like every other field here, both start as Nothing. Dim at
    ''' class level declares a Private field, the same access as the DataTable fields above.
    ''' </summary>
    Dim utang_only, id_customer_temp As String
End Class
