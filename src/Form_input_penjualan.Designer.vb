<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_input_penjualan
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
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
        Me.barcode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.id_produk = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.nama_produk = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.qty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.nama_satuan = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.harga_jual = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.total_harga = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.potongan = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.subtotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.qty_kemasan = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.Txttgl = New DevExpress.XtraEditors.TextEdit()
        Me.txtuser = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.SearchMember = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.SearchLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txttotal = New DevExpress.XtraEditors.TextEdit()
        Me.ButtonTambah = New System.Windows.Forms.Button()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtket = New System.Windows.Forms.RichTextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.ButtonBayar = New System.Windows.Forms.Button()
        Me.ButtonReset = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txttgl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtuser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchMember.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.Location = New System.Drawing.Point(12, 146)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1169, 203)
        Me.GridControl1.TabIndex = 96
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.barcode, Me.id_produk, Me.nama_produk, Me.qty, Me.nama_satuan, Me.harga_jual, Me.total_harga, Me.potongan, Me.subtotal, Me.qty_kemasan})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'barcode
        '
        Me.barcode.Caption = "Barcode"
        Me.barcode.FieldName = "barcode"
        Me.barcode.MaxWidth = 300
        Me.barcode.MinWidth = 25
        Me.barcode.Name = "barcode"
        Me.barcode.OptionsColumn.AllowEdit = False
        Me.barcode.Visible = True
        Me.barcode.VisibleIndex = 0
        Me.barcode.Width = 200
        '
        'id_produk
        '
        Me.id_produk.FieldName = "id_produk"
        Me.id_produk.MinWidth = 25
        Me.id_produk.Name = "id_produk"
        Me.id_produk.Width = 94
        '
        'nama_produk
        '
        Me.nama_produk.Caption = "Nama Produk"
        Me.nama_produk.FieldName = "nama_produk"
        Me.nama_produk.MaxWidth = 600
        Me.nama_produk.MinWidth = 25
        Me.nama_produk.Name = "nama_produk"
        Me.nama_produk.OptionsColumn.AllowEdit = False
        Me.nama_produk.Visible = True
        Me.nama_produk.VisibleIndex = 1
        Me.nama_produk.Width = 393
        '
        'qty
        '
        Me.qty.Caption = "Qty"
        Me.qty.DisplayFormat.FormatString = "n2"
        Me.qty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.qty.FieldName = "qty"
        Me.qty.MaxWidth = 150
        Me.qty.MinWidth = 25
        Me.qty.Name = "qty"
        Me.qty.Visible = True
        Me.qty.VisibleIndex = 2
        Me.qty.Width = 112
        '
        'nama_satuan
        '
        Me.nama_satuan.Caption = "Satuan"
        Me.nama_satuan.FieldName = "nama_satuan"
        Me.nama_satuan.MaxWidth = 300
        Me.nama_satuan.MinWidth = 25
        Me.nama_satuan.Name = "nama_satuan"
        Me.nama_satuan.OptionsColumn.AllowEdit = False
        Me.nama_satuan.Visible = True
        Me.nama_satuan.VisibleIndex = 3
        Me.nama_satuan.Width = 144
        '
        'harga_jual
        '
        Me.harga_jual.Caption = "Harga"
        Me.harga_jual.DisplayFormat.FormatString = "c0"
        Me.harga_jual.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.harga_jual.FieldName = "harga_jual"
        Me.harga_jual.MaxWidth = 300
        Me.harga_jual.MinWidth = 25
        Me.harga_jual.Name = "harga_jual"
        Me.harga_jual.OptionsColumn.AllowEdit = False
        Me.harga_jual.Visible = True
        Me.harga_jual.VisibleIndex = 4
        Me.harga_jual.Width = 151
        '
        'total_harga
        '
        Me.total_harga.Caption = "Total Harga"
        Me.total_harga.DisplayFormat.FormatString = "c0"
        Me.total_harga.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.total_harga.FieldName = "total_harga"
        Me.total_harga.MinWidth = 25
        Me.total_harga.Name = "total_harga"
        Me.total_harga.Visible = True
        Me.total_harga.VisibleIndex = 5
        Me.total_harga.Width = 94
        '
        'potongan
        '
        Me.potongan.Caption = "Potongan"
        Me.potongan.DisplayFormat.FormatString = "c0"
        Me.potongan.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.potongan.FieldName = "potongan"
        Me.potongan.MinWidth = 25
        Me.potongan.Name = "potongan"
        Me.potongan.Visible = True
        Me.potongan.VisibleIndex = 6
        Me.potongan.Width = 94
        '
        'subtotal
        '
        Me.subtotal.Caption = "SubTotal"
        Me.subtotal.DisplayFormat.FormatString = "c0"
        Me.subtotal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.subtotal.FieldName = "subtotal"
        Me.subtotal.MaxWidth = 300
        Me.subtotal.MinWidth = 25
        Me.subtotal.Name = "subtotal"
        Me.subtotal.OptionsColumn.AllowEdit = False
        Me.subtotal.Visible = True
        Me.subtotal.VisibleIndex = 7
        Me.subtotal.Width = 163
        '
        'qty_kemasan
        '
        Me.qty_kemasan.Caption = "GridColumn1"
        Me.qty_kemasan.FieldName = "qty_kemasan"
        Me.qty_kemasan.MinWidth = 25
        Me.qty_kemasan.Name = "qty_kemasan"
        Me.qty_kemasan.Width = 94
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(23, 12)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(66, 25)
        Me.LabelControl7.TabIndex = 109
        Me.LabelControl7.Text = "Tanggal"
        '
        'Txttgl
        '
        Me.Txttgl.Enabled = False
        Me.Txttgl.Location = New System.Drawing.Point(153, 12)
        Me.Txttgl.Name = "Txttgl"
        Me.Txttgl.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txttgl.Properties.Appearance.Options.UseFont = True
        Me.Txttgl.Size = New System.Drawing.Size(183, 30)
        Me.Txttgl.TabIndex = 111
        '
        'txtuser
        '
        Me.txtuser.Enabled = False
        Me.txtuser.Location = New System.Drawing.Point(153, 48)
        Me.txtuser.Name = "txtuser"
        Me.txtuser.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtuser.Properties.Appearance.Options.UseFont = True
        Me.txtuser.Size = New System.Drawing.Size(183, 30)
        Me.txtuser.TabIndex = 112
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(23, 87)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(71, 25)
        Me.LabelControl6.TabIndex = 110
        Me.LabelControl6.Text = "Member"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(23, 48)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(38, 25)
        Me.LabelControl2.TabIndex = 113
        Me.LabelControl2.Text = "User"
        '
        'SearchMember
        '
        Me.SearchMember.Location = New System.Drawing.Point(154, 88)
        Me.SearchMember.Margin = New System.Windows.Forms.Padding(4)
        Me.SearchMember.Name = "SearchMember"
        Me.SearchMember.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.2!)
        Me.SearchMember.Properties.Appearance.Options.UseFont = True
        Me.SearchMember.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SearchMember.Properties.NullText = ""
        Me.SearchMember.Properties.PopupView = Me.SearchLookUpEdit1View
        Me.SearchMember.Size = New System.Drawing.Size(259, 30)
        Me.SearchMember.TabIndex = 114
        '
        'SearchLookUpEdit1View
        '
        Me.SearchLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn8})
        Me.SearchLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.SearchLookUpEdit1View.Name = "SearchLookUpEdit1View"
        Me.SearchLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.SearchLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'GridColumn8
        '
        Me.GridColumn8.FieldName = "customer"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 0
        Me.GridColumn8.Width = 100
        '
        'txttotal
        '
        Me.txttotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txttotal.EditValue = "0"
        Me.txttotal.Enabled = False
        Me.txttotal.Location = New System.Drawing.Point(597, 12)
        Me.txttotal.Name = "txttotal"
        Me.txttotal.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttotal.Properties.Appearance.Options.UseFont = True
        Me.txttotal.Properties.Mask.EditMask = "c0"
        Me.txttotal.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txttotal.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txttotal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txttotal.Size = New System.Drawing.Size(584, 112)
        Me.txttotal.TabIndex = 115
        '
        'ButtonTambah
        '
        Me.ButtonTambah.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonTambah.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.ButtonTambah.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.ButtonTambah.ForeColor = System.Drawing.Color.White
        Me.ButtonTambah.Location = New System.Drawing.Point(12, 499)
        Me.ButtonTambah.Name = "ButtonTambah"
        Me.ButtonTambah.Size = New System.Drawing.Size(144, 50)
        Me.ButtonTambah.TabIndex = 116
        Me.ButtonTambah.Text = "Tambah Barang"
        Me.ButtonTambah.UseVisualStyleBackColor = False
        '
        'LabelControl5
        '
        Me.LabelControl5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(774, 355)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(89, 25)
        Me.LabelControl5.TabIndex = 117
        Me.LabelControl5.Text = "Keterangan"
        '
        'txtket
        '
        Me.txtket.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtket.Location = New System.Drawing.Point(774, 386)
        Me.txtket.Name = "txtket"
        Me.txtket.Size = New System.Drawing.Size(407, 107)
        Me.txtket.TabIndex = 118
        Me.txtket.Text = ""
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.Button4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(420, 82)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(45, 42)
        Me.Button4.TabIndex = 121
        Me.Button4.Text = "+"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'ButtonBayar
        '
        Me.ButtonBayar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonBayar.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.ButtonBayar.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.ButtonBayar.ForeColor = System.Drawing.Color.White
        Me.ButtonBayar.Location = New System.Drawing.Point(887, 499)
        Me.ButtonBayar.Name = "ButtonBayar"
        Me.ButtonBayar.Size = New System.Drawing.Size(144, 50)
        Me.ButtonBayar.TabIndex = 122
        Me.ButtonBayar.Text = "Pembayaran"
        Me.ButtonBayar.UseVisualStyleBackColor = False
        '
        'ButtonReset
        '
        Me.ButtonReset.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonReset.BackColor = System.Drawing.Color.Transparent
        Me.ButtonReset.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.ButtonReset.ForeColor = System.Drawing.Color.Maroon
        Me.ButtonReset.Location = New System.Drawing.Point(1037, 499)
        Me.ButtonReset.Name = "ButtonReset"
        Me.ButtonReset.Size = New System.Drawing.Size(144, 50)
        Me.ButtonReset.TabIndex = 123
        Me.ButtonReset.Text = "Reset"
        Me.ButtonReset.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.Button1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(162, 499)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(144, 50)
        Me.Button1.TabIndex = 124
        Me.Button1.Text = "Tutup Kasir"
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI Semibold", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 122)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(466, 19)
        Me.Label6.TabIndex = 125
        Me.Label6.Text = "Silakan klik produk dengan tekan tombol Del pada keyboard untuk hapus"
        '
        'GridControl2
        '
        Me.GridControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl2.Location = New System.Drawing.Point(12, 374)
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.Size = New System.Drawing.Size(593, 119)
        Me.GridControl2.TabIndex = 126
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn6, Me.GridColumn5})
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "GridColumn1"
        Me.GridColumn1.FieldName = "id_produk"
        Me.GridColumn1.MinWidth = 25
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Width = 94
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Nama Produk"
        Me.GridColumn2.FieldName = "nama_produk"
        Me.GridColumn2.MinWidth = 25
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        Me.GridColumn2.Width = 94
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Jenis Promo"
        Me.GridColumn3.FieldName = "jenis_promo"
        Me.GridColumn3.MinWidth = 25
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 1
        Me.GridColumn3.Width = 94
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Qty Kemasan"
        Me.GridColumn4.DisplayFormat.FormatString = "n2"
        Me.GridColumn4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn4.FieldName = "qty_kemasan"
        Me.GridColumn4.MaxWidth = 300
        Me.GridColumn4.MinWidth = 25
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 2
        Me.GridColumn4.Width = 94
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Satuan Qty"
        Me.GridColumn6.FieldName = "satuan_qty"
        Me.GridColumn6.MaxWidth = 300
        Me.GridColumn6.MinWidth = 25
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 3
        Me.GridColumn6.Width = 94
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Potongan Harga"
        Me.GridColumn5.FieldName = "potongan_harga"
        Me.GridColumn5.MaxWidth = 300
        Me.GridColumn5.MinWidth = 25
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        Me.GridColumn5.Width = 94
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 352)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 19)
        Me.Label1.TabIndex = 127
        Me.Label1.Text = "Promo Produk"
        '
        'Form_input_penjualan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1193, 561)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GridControl2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ButtonReset)
        Me.Controls.Add(Me.ButtonBayar)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.txtket)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.ButtonTambah)
        Me.Controls.Add(Me.txttotal)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.Txttgl)
        Me.Controls.Add(Me.txtuser)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.SearchMember)
        Me.Controls.Add(Me.GridControl1)
        Me.Name = "Form_input_penjualan"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form Input Penjualan"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txttgl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtuser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchMember.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents barcode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents id_produk As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents nama_produk As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents qty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents nama_satuan As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents harga_jual As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents subtotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Txttgl As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtuser As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchMember As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents SearchLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txttotal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ButtonTambah As System.Windows.Forms.Button
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtket As System.Windows.Forms.RichTextBox
    Friend WithEvents Button4 As Button
    Friend WithEvents ButtonBayar As Button
    Friend WithEvents ButtonReset As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents qty_kemasan As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Label1 As Label
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents potongan As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents total_harga As DevExpress.XtraGrid.Columns.GridColumn
End Class
