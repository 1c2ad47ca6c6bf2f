<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class form_list_produk_etalase
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.GridControl23 = New DevExpress.XtraGrid.GridControl()
        Me.GridView33 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn177 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn178 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn179 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn182 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn183 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn180 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn181 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GridControl23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView33, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl23
        '
        Me.GridControl23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl23.Location = New System.Drawing.Point(0, 0)
        Me.GridControl23.MainView = Me.GridView33
        Me.GridControl23.Name = "GridControl23"
        Me.GridControl23.Size = New System.Drawing.Size(854, 329)
        Me.GridControl23.TabIndex = 2
        Me.GridControl23.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView33})
        '
        'GridView33
        '
        Me.GridView33.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn177, Me.GridColumn178, Me.GridColumn179, Me.GridColumn182, Me.GridColumn183, Me.GridColumn180, Me.GridColumn181})
        Me.GridView33.GridControl = Me.GridControl23
        Me.GridView33.Name = "GridView33"
        Me.GridView33.OptionsBehavior.Editable = False
        '
        'GridColumn177
        '
        Me.GridColumn177.Caption = "Produk"
        Me.GridColumn177.FieldName = "nama_produk"
        Me.GridColumn177.Name = "GridColumn177"
        Me.GridColumn177.Visible = True
        Me.GridColumn177.VisibleIndex = 0
        '
        'GridColumn178
        '
        Me.GridColumn178.Caption = "Barcode"
        Me.GridColumn178.FieldName = "barcode_produk"
        Me.GridColumn178.Name = "GridColumn178"
        Me.GridColumn178.Visible = True
        Me.GridColumn178.VisibleIndex = 1
        '
        'GridColumn179
        '
        Me.GridColumn179.Caption = "Kemasan"
        Me.GridColumn179.FieldName = "nama_kemasan"
        Me.GridColumn179.Name = "GridColumn179"
        Me.GridColumn179.Visible = True
        Me.GridColumn179.VisibleIndex = 2
        '
        'GridColumn182
        '
        Me.GridColumn182.Caption = "Qty Kemasan"
        Me.GridColumn182.FieldName = "qty_kemasan"
        Me.GridColumn182.Name = "GridColumn182"
        Me.GridColumn182.Visible = True
        Me.GridColumn182.VisibleIndex = 3
        '
        'GridColumn183
        '
        Me.GridColumn183.Caption = "Expired Date"
        Me.GridColumn183.FieldName = "expiry_date"
        Me.GridColumn183.Name = "GridColumn183"
        Me.GridColumn183.Visible = True
        Me.GridColumn183.VisibleIndex = 4
        '
        'GridColumn180
        '
        Me.GridColumn180.Caption = "Qty"
        Me.GridColumn180.DisplayFormat.FormatString = "n2"
        Me.GridColumn180.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn180.FieldName = "qty"
        Me.GridColumn180.Name = "GridColumn180"
        Me.GridColumn180.Visible = True
        Me.GridColumn180.VisibleIndex = 6
        '
        'GridColumn181
        '
        Me.GridColumn181.Caption = "Etalase"
        Me.GridColumn181.FieldName = "nama_etalase"
        Me.GridColumn181.Name = "GridColumn181"
        Me.GridColumn181.Visible = True
        Me.GridColumn181.VisibleIndex = 5
        '
        'form_list_produk_etalase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(854, 329)
        Me.Controls.Add(Me.GridControl23)
        Me.Name = "form_list_produk_etalase"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "List Produk Etalase"
        CType(Me.GridControl23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView33, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridControl23 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView33 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn177 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn178 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn179 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn182 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn183 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn180 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn181 As DevExpress.XtraGrid.Columns.GridColumn
End Class
