<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_tambah_pembelian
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
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.satuan = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.harga = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.qty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.potongan_awal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.diskon1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.diskon2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.diskon3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.diskon4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.diskon5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.potongan_akhir = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.subtotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemSearchLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemSearchLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit()
        Me.RepositoryItemSearchLookUpEdit2View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.searchsupplier = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.SearchLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dttgltransaksi = New DevExpress.XtraEditors.DateEdit()
        Me.tbnomorfaktur = New DevExpress.XtraEditors.TextEdit()
        Me.tbnomorpreorder = New DevExpress.XtraEditors.TextEdit()
        Me.dttgljatuhtempo = New DevExpress.XtraEditors.DateEdit()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tbpenggunaandeposit = New DevExpress.XtraEditors.TextEdit()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tbtunai = New DevExpress.XtraEditors.TextEdit()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tbketerangan = New DevExpress.XtraEditors.TextEdit()
        Me.tbdeposit = New DevExpress.XtraEditors.TextEdit()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.tbtotalpenjualan = New DevExpress.XtraEditors.TextEdit()
        Me.tbsisa = New DevExpress.XtraEditors.TextEdit()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tbpotongannominalakhir = New DevExpress.XtraEditors.TextEdit()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.tbpotonganpersen = New DevExpress.XtraEditors.TextEdit()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.tbpotongannominalawal = New DevExpress.XtraEditors.TextEdit()
        Me.Label14 = New System.Windows.Forms.Label()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSearchLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSearchLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSearchLookUpEdit2View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.searchsupplier.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dttgltransaksi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dttgltransaksi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbnomorfaktur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbnomorpreorder.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dttgljatuhtempo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dttgljatuhtempo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbpenggunaandeposit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbtunai.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbketerangan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbdeposit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbtotalpenjualan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbsisa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbpotongannominalakhir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbpotonganpersen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbpotongannominalawal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(971, 559)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(117, 40)
        Me.Button2.TabIndex = 55
        Me.Button2.Text = "Simpan"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 2
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(24, 559)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(117, 40)
        Me.Button1.TabIndex = 54
        Me.Button1.Text = "Batal"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(24, 141)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemSearchLookUpEdit1, Me.RepositoryItemTextEdit1, Me.RepositoryItemTextEdit2, Me.RepositoryItemTextEdit3, Me.RepositoryItemSearchLookUpEdit2})
        Me.GridControl1.Size = New System.Drawing.Size(1064, 285)
        Me.GridControl1.TabIndex = 53
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.satuan, Me.harga, Me.qty, Me.potongan_awal, Me.diskon1, Me.diskon2, Me.diskon3, Me.diskon4, Me.diskon5, Me.potongan_akhir, Me.GridColumn10, Me.subtotal})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsEditForm.EditFormColumnCount = 1
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Produk"
        Me.GridColumn1.FieldName = "nama_produk"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 108
        '
        'satuan
        '
        Me.satuan.Caption = "Satuan"
        Me.satuan.FieldName = "nama_satuan"
        Me.satuan.Name = "satuan"
        Me.satuan.OptionsColumn.AllowEdit = False
        Me.satuan.Visible = True
        Me.satuan.VisibleIndex = 1
        Me.satuan.Width = 51
        '
        'harga
        '
        Me.harga.Caption = "Harga"
        Me.harga.ColumnEdit = Me.RepositoryItemTextEdit2
        Me.harga.DisplayFormat.FormatString = "c2"
        Me.harga.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.harga.FieldName = "harga"
        Me.harga.Name = "harga"
        Me.harga.Visible = True
        Me.harga.VisibleIndex = 2
        Me.harga.Width = 40
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.Mask.EditMask = "c2"
        Me.RepositoryItemTextEdit2.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        '
        'qty
        '
        Me.qty.Caption = "Qty"
        Me.qty.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.qty.DisplayFormat.FormatString = "n2"
        Me.qty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.qty.FieldName = "qty"
        Me.qty.Name = "qty"
        Me.qty.Visible = True
        Me.qty.VisibleIndex = 3
        Me.qty.Width = 52
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Mask.EditMask = "n2"
        Me.RepositoryItemTextEdit1.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'potongan_awal
        '
        Me.potongan_awal.Caption = "Potongan Awal"
        Me.potongan_awal.ColumnEdit = Me.RepositoryItemTextEdit2
        Me.potongan_awal.DisplayFormat.FormatString = "c2"
        Me.potongan_awal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.potongan_awal.FieldName = "potongan_awal"
        Me.potongan_awal.Name = "potongan_awal"
        Me.potongan_awal.Visible = True
        Me.potongan_awal.VisibleIndex = 4
        Me.potongan_awal.Width = 80
        '
        'diskon1
        '
        Me.diskon1.Caption = "(%1)"
        Me.diskon1.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.diskon1.DisplayFormat.FormatString = "n2"
        Me.diskon1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.diskon1.FieldName = "potongan_persen_1"
        Me.diskon1.Name = "diskon1"
        Me.diskon1.Visible = True
        Me.diskon1.VisibleIndex = 5
        Me.diskon1.Width = 25
        '
        'diskon2
        '
        Me.diskon2.Caption = "(%2)"
        Me.diskon2.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.diskon2.DisplayFormat.FormatString = "n2"
        Me.diskon2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.diskon2.FieldName = "potongan_persen_2"
        Me.diskon2.Name = "diskon2"
        Me.diskon2.Visible = True
        Me.diskon2.VisibleIndex = 6
        Me.diskon2.Width = 25
        '
        'diskon3
        '
        Me.diskon3.Caption = "(%3)"
        Me.diskon3.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.diskon3.DisplayFormat.FormatString = "n2"
        Me.diskon3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.diskon3.FieldName = "potongan_persen_3"
        Me.diskon3.Name = "diskon3"
        Me.diskon3.Visible = True
        Me.diskon3.VisibleIndex = 7
        Me.diskon3.Width = 26
        '
        'diskon4
        '
        Me.diskon4.Caption = "(%4)"
        Me.diskon4.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.diskon4.DisplayFormat.FormatString = "n2"
        Me.diskon4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.diskon4.FieldName = "potongan_persen_4"
        Me.diskon4.Name = "diskon4"
        Me.diskon4.Visible = True
        Me.diskon4.VisibleIndex = 8
        Me.diskon4.Width = 29
        '
        'diskon5
        '
        Me.diskon5.Caption = "(%5)"
        Me.diskon5.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.diskon5.DisplayFormat.FormatString = "n2"
        Me.diskon5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.diskon5.FieldName = "potongan_persen_5"
        Me.diskon5.Name = "diskon5"
        Me.diskon5.Visible = True
        Me.diskon5.VisibleIndex = 9
        Me.diskon5.Width = 43
        '
        'potongan_akhir
        '
        Me.potongan_akhir.Caption = "Potongan Akhir"
        Me.potongan_akhir.ColumnEdit = Me.RepositoryItemTextEdit2
        Me.potongan_akhir.DisplayFormat.FormatString = "c2"
        Me.potongan_akhir.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.potongan_akhir.FieldName = "potongan_akhir"
        Me.potongan_akhir.Name = "potongan_akhir"
        Me.potongan_akhir.Visible = True
        Me.potongan_akhir.VisibleIndex = 10
        Me.potongan_akhir.Width = 118
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Set Modal"
        Me.GridColumn10.FieldName = "set_modal"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 11
        '
        'subtotal
        '
        Me.subtotal.Caption = "Subtotal"
        Me.subtotal.ColumnEdit = Me.RepositoryItemTextEdit2
        Me.subtotal.DisplayFormat.FormatString = "c2"
        Me.subtotal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.subtotal.FieldName = "subtotal"
        Me.subtotal.Name = "subtotal"
        Me.subtotal.OptionsColumn.AllowEdit = False
        Me.subtotal.Visible = True
        Me.subtotal.VisibleIndex = 12
        Me.subtotal.Width = 88
        '
        'RepositoryItemSearchLookUpEdit1
        '
        Me.RepositoryItemSearchLookUpEdit1.AutoHeight = False
        Me.RepositoryItemSearchLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemSearchLookUpEdit1.Name = "RepositoryItemSearchLookUpEdit1"
        Me.RepositoryItemSearchLookUpEdit1.NullText = ""
        Me.RepositoryItemSearchLookUpEdit1.PopupView = Me.GridView2
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'RepositoryItemTextEdit3
        '
        Me.RepositoryItemTextEdit3.AutoHeight = False
        Me.RepositoryItemTextEdit3.Mask.EditMask = "n2"
        Me.RepositoryItemTextEdit3.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEdit3.Name = "RepositoryItemTextEdit3"
        '
        'RepositoryItemSearchLookUpEdit2
        '
        Me.RepositoryItemSearchLookUpEdit2.AutoHeight = False
        Me.RepositoryItemSearchLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemSearchLookUpEdit2.Name = "RepositoryItemSearchLookUpEdit2"
        Me.RepositoryItemSearchLookUpEdit2.NullText = ""
        Me.RepositoryItemSearchLookUpEdit2.PopupView = Me.RepositoryItemSearchLookUpEdit2View
        '
        'RepositoryItemSearchLookUpEdit2View
        '
        Me.RepositoryItemSearchLookUpEdit2View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemSearchLookUpEdit2View.Name = "RepositoryItemSearchLookUpEdit2View"
        Me.RepositoryItemSearchLookUpEdit2View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemSearchLookUpEdit2View.OptionsView.ShowGroupPanel = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(451, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 17)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "Supplier"
        '
        'searchsupplier
        '
        Me.searchsupplier.Location = New System.Drawing.Point(580, 57)
        Me.searchsupplier.Name = "searchsupplier"
        Me.searchsupplier.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.searchsupplier.Properties.Appearance.Options.UseFont = True
        Me.searchsupplier.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.searchsupplier.Properties.NullText = ""
        Me.searchsupplier.Properties.PopupView = Me.SearchLookUpEdit1View
        Me.searchsupplier.Properties.ReadOnly = True
        Me.searchsupplier.Size = New System.Drawing.Size(251, 24)
        Me.searchsupplier.TabIndex = 56
        '
        'SearchLookUpEdit1View
        '
        Me.SearchLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.SearchLookUpEdit1View.Name = "SearchLookUpEdit1View"
        Me.SearchLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.SearchLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Transparent
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.Button3.FlatAppearance.BorderSize = 2
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.Button3.Location = New System.Drawing.Point(714, 91)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(117, 28)
        Me.Button3.TabIndex = 57
        Me.Button3.Text = "Tambah Barang"
        Me.Button3.UseVisualStyleBackColor = False
        Me.Button3.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(28, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 17)
        Me.Label1.TabIndex = 58
        Me.Label1.Text = "Nomor Faktur"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(28, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 17)
        Me.Label2.TabIndex = 60
        Me.Label2.Text = "Tanggal"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(451, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(108, 17)
        Me.Label4.TabIndex = 62
        Me.Label4.Text = "Nomor Preorder"
        '
        'dttgltransaksi
        '
        Me.dttgltransaksi.EditValue = Nothing
        Me.dttgltransaksi.Location = New System.Drawing.Point(135, 18)
        Me.dttgltransaksi.Name = "dttgltransaksi"
        Me.dttgltransaksi.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.dttgltransaksi.Properties.Appearance.Options.UseFont = True
        Me.dttgltransaksi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dttgltransaksi.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dttgltransaksi.Size = New System.Drawing.Size(256, 24)
        Me.dttgltransaksi.TabIndex = 64
        '
        'tbnomorfaktur
        '
        Me.tbnomorfaktur.Location = New System.Drawing.Point(135, 57)
        Me.tbnomorfaktur.Name = "tbnomorfaktur"
        Me.tbnomorfaktur.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tbnomorfaktur.Properties.Appearance.Options.UseFont = True
        Me.tbnomorfaktur.Properties.Mask.EditMask = "[a-zA-Z0-9 ]{0,25}"
        Me.tbnomorfaktur.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.tbnomorfaktur.Size = New System.Drawing.Size(256, 24)
        Me.tbnomorfaktur.TabIndex = 65
        '
        'tbnomorpreorder
        '
        Me.tbnomorpreorder.Location = New System.Drawing.Point(580, 18)
        Me.tbnomorpreorder.Name = "tbnomorpreorder"
        Me.tbnomorpreorder.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tbnomorpreorder.Properties.Appearance.Options.UseFont = True
        Me.tbnomorpreorder.Properties.ReadOnly = True
        Me.tbnomorpreorder.Size = New System.Drawing.Size(251, 24)
        Me.tbnomorpreorder.TabIndex = 66
        '
        'dttgljatuhtempo
        '
        Me.dttgljatuhtempo.EditValue = Nothing
        Me.dttgljatuhtempo.Location = New System.Drawing.Point(135, 443)
        Me.dttgljatuhtempo.Name = "dttgljatuhtempo"
        Me.dttgljatuhtempo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.dttgljatuhtempo.Properties.Appearance.Options.UseFont = True
        Me.dttgljatuhtempo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dttgljatuhtempo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dttgljatuhtempo.Size = New System.Drawing.Size(160, 24)
        Me.dttgljatuhtempo.TabIndex = 68
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(28, 446)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(86, 17)
        Me.Label5.TabIndex = 67
        Me.Label5.Text = "Jatuh Tempo"
        '
        'tbpenggunaandeposit
        '
        Me.tbpenggunaandeposit.Location = New System.Drawing.Point(892, 443)
        Me.tbpenggunaandeposit.Name = "tbpenggunaandeposit"
        Me.tbpenggunaandeposit.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tbpenggunaandeposit.Properties.Appearance.Options.UseFont = True
        Me.tbpenggunaandeposit.Properties.Mask.EditMask = "c"
        Me.tbpenggunaandeposit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.tbpenggunaandeposit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tbpenggunaandeposit.Size = New System.Drawing.Size(196, 24)
        Me.tbpenggunaandeposit.TabIndex = 72
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(751, 446)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(135, 17)
        Me.Label7.TabIndex = 71
        Me.Label7.Text = "Penggunaan Deposit"
        '
        'tbtunai
        '
        Me.tbtunai.Location = New System.Drawing.Point(892, 473)
        Me.tbtunai.Name = "tbtunai"
        Me.tbtunai.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tbtunai.Properties.Appearance.Options.UseFont = True
        Me.tbtunai.Properties.Mask.EditMask = "c"
        Me.tbtunai.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.tbtunai.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tbtunai.Size = New System.Drawing.Size(196, 24)
        Me.tbtunai.TabIndex = 74
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(751, 476)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 17)
        Me.Label8.TabIndex = 73
        Me.Label8.Text = "Tunai / Dp"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(28, 97)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 17)
        Me.Label6.TabIndex = 69
        Me.Label6.Text = "Keterangan"
        '
        'tbketerangan
        '
        Me.tbketerangan.Location = New System.Drawing.Point(135, 94)
        Me.tbketerangan.Name = "tbketerangan"
        Me.tbketerangan.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tbketerangan.Properties.Appearance.Options.UseFont = True
        Me.tbketerangan.Size = New System.Drawing.Size(256, 24)
        Me.tbketerangan.TabIndex = 70
        '
        'tbdeposit
        '
        Me.tbdeposit.Location = New System.Drawing.Point(580, 94)
        Me.tbdeposit.Name = "tbdeposit"
        Me.tbdeposit.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tbdeposit.Properties.Appearance.Options.UseFont = True
        Me.tbdeposit.Properties.ReadOnly = True
        Me.tbdeposit.Size = New System.Drawing.Size(76, 24)
        Me.tbdeposit.TabIndex = 76
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(451, 97)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(124, 17)
        Me.Label9.TabIndex = 75
        Me.Label9.Text = "Persediaan Deposit"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(992, 21)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 17)
        Me.Label10.TabIndex = 77
        Me.Label10.Text = "Total Transaksi"
        '
        'tbtotalpenjualan
        '
        Me.tbtotalpenjualan.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.tbtotalpenjualan.EditValue = "0"
        Me.tbtotalpenjualan.Enabled = False
        Me.tbtotalpenjualan.Location = New System.Drawing.Point(837, 58)
        Me.tbtotalpenjualan.Name = "tbtotalpenjualan"
        Me.tbtotalpenjualan.Properties.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.tbtotalpenjualan.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 17.0!, System.Drawing.FontStyle.Bold)
        Me.tbtotalpenjualan.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.tbtotalpenjualan.Properties.Appearance.Options.UseBackColor = True
        Me.tbtotalpenjualan.Properties.Appearance.Options.UseFont = True
        Me.tbtotalpenjualan.Properties.Appearance.Options.UseForeColor = True
        Me.tbtotalpenjualan.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tbtotalpenjualan.Properties.Mask.EditMask = "c2"
        Me.tbtotalpenjualan.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.tbtotalpenjualan.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tbtotalpenjualan.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tbtotalpenjualan.Size = New System.Drawing.Size(251, 36)
        Me.tbtotalpenjualan.TabIndex = 78
        '
        'tbsisa
        '
        Me.tbsisa.Location = New System.Drawing.Point(892, 503)
        Me.tbsisa.Name = "tbsisa"
        Me.tbsisa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tbsisa.Properties.Appearance.Options.UseFont = True
        Me.tbsisa.Properties.Mask.EditMask = "c2"
        Me.tbsisa.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.tbsisa.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tbsisa.Properties.ReadOnly = True
        Me.tbsisa.Size = New System.Drawing.Size(196, 24)
        Me.tbsisa.TabIndex = 80
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(751, 506)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(31, 17)
        Me.Label11.TabIndex = 79
        Me.Label11.Text = "Sisa"
        '
        'tbpotongannominalakhir
        '
        Me.tbpotongannominalakhir.Location = New System.Drawing.Point(485, 503)
        Me.tbpotongannominalakhir.Name = "tbpotongannominalakhir"
        Me.tbpotongannominalakhir.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tbpotongannominalakhir.Properties.Appearance.Options.UseFont = True
        Me.tbpotongannominalakhir.Properties.Mask.EditMask = "c"
        Me.tbpotongannominalakhir.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.tbpotongannominalakhir.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tbpotongannominalakhir.Size = New System.Drawing.Size(196, 24)
        Me.tbpotongannominalakhir.TabIndex = 86
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(323, 506)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(159, 17)
        Me.Label12.TabIndex = 85
        Me.Label12.Text = "Potongan Nominal Akhir"
        '
        'tbpotonganpersen
        '
        Me.tbpotonganpersen.Location = New System.Drawing.Point(485, 473)
        Me.tbpotonganpersen.Name = "tbpotonganpersen"
        Me.tbpotonganpersen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tbpotonganpersen.Properties.Appearance.Options.UseFont = True
        Me.tbpotonganpersen.Properties.Mask.EditMask = "d"
        Me.tbpotonganpersen.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.tbpotonganpersen.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tbpotonganpersen.Size = New System.Drawing.Size(196, 24)
        Me.tbpotonganpersen.TabIndex = 84
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(323, 476)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(113, 17)
        Me.Label13.TabIndex = 83
        Me.Label13.Text = "Potongan Persen"
        '
        'tbpotongannominalawal
        '
        Me.tbpotongannominalawal.Location = New System.Drawing.Point(485, 443)
        Me.tbpotongannominalawal.Name = "tbpotongannominalawal"
        Me.tbpotongannominalawal.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tbpotongannominalawal.Properties.Appearance.Options.UseFont = True
        Me.tbpotongannominalawal.Properties.Mask.EditMask = "c"
        Me.tbpotongannominalawal.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.tbpotongannominalawal.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tbpotongannominalawal.Size = New System.Drawing.Size(196, 24)
        Me.tbpotongannominalawal.TabIndex = 82
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(323, 446)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(156, 17)
        Me.Label14.TabIndex = 81
        Me.Label14.Text = "Potongan Nominal Awal"
        '
        'form_tambah_pembelian
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1110, 611)
        Me.Controls.Add(Me.tbpotongannominalakhir)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.tbpotonganpersen)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.tbpotongannominalawal)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.tbsisa)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.tbtotalpenjualan)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.tbdeposit)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.tbtunai)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.tbpenggunaandeposit)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.tbketerangan)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.dttgljatuhtempo)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.tbnomorpreorder)
        Me.Controls.Add(Me.tbnomorfaktur)
        Me.Controls.Add(Me.dttgltransaksi)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.searchsupplier)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.Label3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_tambah_pembelian"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tambah Pembelian"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSearchLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSearchLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSearchLookUpEdit2View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.searchsupplier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dttgltransaksi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dttgltransaksi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbnomorfaktur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbnomorpreorder.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dttgljatuhtempo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dttgljatuhtempo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbpenggunaandeposit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbtunai.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbketerangan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbdeposit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbtotalpenjualan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbsisa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbpotongannominalakhir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbpotonganpersen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbpotongannominalawal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents satuan As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemSearchLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents qty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents potongan_awal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents Label3 As Label
    Friend WithEvents RepositoryItemSearchLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Friend WithEvents RepositoryItemSearchLookUpEdit2View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents searchsupplier As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents SearchLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Button3 As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents harga As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents diskon1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents diskon2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents diskon3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents diskon4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents diskon5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents potongan_akhir As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents subtotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label4 As Label
    Friend WithEvents dttgltransaksi As DevExpress.XtraEditors.DateEdit
    Friend WithEvents tbnomorfaktur As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tbnomorpreorder As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dttgljatuhtempo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Label5 As Label
    Friend WithEvents tbpenggunaandeposit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label7 As Label
    Friend WithEvents tbtunai As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label8 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents tbketerangan As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tbdeposit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents tbtotalpenjualan As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tbsisa As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label11 As Label
    Friend WithEvents tbpotongannominalakhir As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label12 As Label
    Friend WithEvents tbpotonganpersen As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label13 As Label
    Friend WithEvents tbpotongannominalawal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label14 As Label
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
End Class
