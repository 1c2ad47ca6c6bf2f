<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_atur_expired
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.nama_produk = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.barcode_produk = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.jenis_produk = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.nama_kemasan = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.qty_kemasan = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.qty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.expiry_date = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemDateEdit1, Me.RepositoryItemTextEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(1036, 553)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.nama_produk, Me.barcode_produk, Me.jenis_produk, Me.nama_kemasan, Me.qty_kemasan, Me.qty, Me.expiry_date})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.EditingMode = DevExpress.XtraGrid.Views.Grid.GridEditingMode.EditFormInplaceHideCurrentRow
        Me.GridView1.OptionsEditForm.EditFormColumnCount = 1
        '
        'nama_produk
        '
        Me.nama_produk.Caption = "Produk"
        Me.nama_produk.FieldName = "nama_produk"
        Me.nama_produk.Name = "nama_produk"
        Me.nama_produk.Visible = True
        Me.nama_produk.VisibleIndex = 0
        '
        'barcode_produk
        '
        Me.barcode_produk.Caption = "Barcode Produk"
        Me.barcode_produk.FieldName = "barcode_produk"
        Me.barcode_produk.Name = "barcode_produk"
        Me.barcode_produk.OptionsEditForm.Visible = DevExpress.Utils.DefaultBoolean.[False]
        Me.barcode_produk.Visible = True
        Me.barcode_produk.VisibleIndex = 3
        '
        'jenis_produk
        '
        Me.jenis_produk.Caption = "Jenis Produk"
        Me.jenis_produk.FieldName = "jenis_produk"
        Me.jenis_produk.Name = "jenis_produk"
        Me.jenis_produk.OptionsEditForm.Visible = DevExpress.Utils.DefaultBoolean.[False]
        Me.jenis_produk.Visible = True
        Me.jenis_produk.VisibleIndex = 1
        '
        'nama_kemasan
        '
        Me.nama_kemasan.Caption = "Kemasan"
        Me.nama_kemasan.FieldName = "nama_kemasan"
        Me.nama_kemasan.Name = "nama_kemasan"
        Me.nama_kemasan.Visible = True
        Me.nama_kemasan.VisibleIndex = 2
        '
        'qty_kemasan
        '
        Me.qty_kemasan.Caption = "Qty Kemasan"
        Me.qty_kemasan.FieldName = "qty_kemasan"
        Me.qty_kemasan.Name = "qty_kemasan"
        Me.qty_kemasan.OptionsEditForm.Visible = DevExpress.Utils.DefaultBoolean.[False]
        Me.qty_kemasan.Visible = True
        Me.qty_kemasan.VisibleIndex = 4
        '
        'qty
        '
        Me.qty.Caption = "Qty"
        Me.qty.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.qty.FieldName = "qty"
        Me.qty.Name = "qty"
        Me.qty.Visible = True
        Me.qty.VisibleIndex = 5
        '
        'expiry_date
        '
        Me.expiry_date.Caption = "Expired Date"
        Me.expiry_date.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.expiry_date.FieldName = "expiry_date"
        Me.expiry_date.Name = "expiry_date"
        Me.expiry_date.OptionsEditForm.Visible = DevExpress.Utils.DefaultBoolean.[True]
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Mask.EditMask = "n"
        Me.RepositoryItemTextEdit1.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.[Numeric]
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'form_atur_expired
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1036, 553)
        Me.Controls.Add(Me.GridControl1)
        Me.Name = "form_atur_expired"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Atur Expired"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents nama_produk As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents jenis_produk As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents nama_kemasan As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents barcode_produk As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents qty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents qty_kemasan As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents expiry_date As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
End Class
