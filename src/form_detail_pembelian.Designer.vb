<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_detail_pembelian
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.satuan = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.qty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.harga_pokok_produksi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemSearchLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemSearchLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit()
        Me.RepositoryItemSearchLookUpEdit2View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dttgltransaksi = New DevExpress.XtraEditors.DateEdit()
        Me.tbnomorfaktur = New DevExpress.XtraEditors.TextEdit()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tbketerangan = New DevExpress.XtraEditors.TextEdit()
        Me.tbsupplier = New DevExpress.XtraEditors.TextEdit()
        Me.tbpotongannominalakhir = New DevExpress.XtraEditors.TextEdit()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.tbpotonganpersen = New DevExpress.XtraEditors.TextEdit()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.tbpotongannominalawal = New DevExpress.XtraEditors.TextEdit()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.tbsisa = New DevExpress.XtraEditors.TextEdit()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tbtunai = New DevExpress.XtraEditors.TextEdit()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tbpenggunaandeposit = New DevExpress.XtraEditors.TextEdit()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dttgljatuhtempo = New DevExpress.XtraEditors.DateEdit()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tbtotalpenjualan = New DevExpress.XtraEditors.TextEdit()
        Me.Label10 = New System.Windows.Forms.Label()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSearchLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSearchLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSearchLookUpEdit2View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dttgltransaksi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dttgltransaksi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbnomorfaktur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbketerangan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbsupplier.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbpotongannominalakhir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbpotonganpersen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbpotongannominalawal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbsisa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbtunai.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbpenggunaandeposit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dttgljatuhtempo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dttgljatuhtempo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbtotalpenjualan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 2
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(24, 508)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(117, 40)
        Me.Button1.TabIndex = 54
        Me.Button1.Text = "Batal"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(24, 101)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemSearchLookUpEdit1, Me.RepositoryItemTextEdit1, Me.RepositoryItemTextEdit2, Me.RepositoryItemTextEdit3, Me.RepositoryItemSearchLookUpEdit2})
        Me.GridControl1.Size = New System.Drawing.Size(1064, 285)
        Me.GridControl1.TabIndex = 53
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.satuan, Me.GridColumn4, Me.qty, Me.harga_pokok_produksi, Me.GridColumn2, Me.GridColumn3, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsBehavior.EditingMode = DevExpress.XtraGrid.Views.Grid.GridEditingMode.EditFormInplaceHideCurrentRow
        Me.GridView1.OptionsEditForm.EditFormColumnCount = 1
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Produk"
        Me.GridColumn1.FieldName = "nama_produk"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'satuan
        '
        Me.satuan.Caption = "Satuan"
        Me.satuan.FieldName = "nama_satuan"
        Me.satuan.Name = "satuan"
        Me.satuan.Visible = True
        Me.satuan.VisibleIndex = 1
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Harga"
        Me.GridColumn4.DisplayFormat.FormatString = "c"
        Me.GridColumn4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn4.FieldName = "harga_beli"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 2
        '
        'qty
        '
        Me.qty.Caption = "Qty"
        Me.qty.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.qty.DisplayFormat.FormatString = "n2"
        Me.qty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.qty.FieldName = "qty_pembelian"
        Me.qty.Name = "qty"
        Me.qty.Visible = True
        Me.qty.VisibleIndex = 3
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Mask.EditMask = "n2"
        Me.RepositoryItemTextEdit1.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'harga_pokok_produksi
        '
        Me.harga_pokok_produksi.Caption = "Potongan Awal"
        Me.harga_pokok_produksi.ColumnEdit = Me.RepositoryItemTextEdit2
        Me.harga_pokok_produksi.DisplayFormat.FormatString = "c2"
        Me.harga_pokok_produksi.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.harga_pokok_produksi.FieldName = "nominal_potongan_awal"
        Me.harga_pokok_produksi.Name = "harga_pokok_produksi"
        Me.harga_pokok_produksi.Visible = True
        Me.harga_pokok_produksi.VisibleIndex = 4
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.Mask.EditMask = "c2"
        Me.RepositoryItemTextEdit2.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "(%1)"
        Me.GridColumn2.FieldName = "persentase_potongan_1"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 5
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "(%2)"
        Me.GridColumn3.FieldName = "persentase_potongan_2"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 6
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "(%3)"
        Me.GridColumn5.FieldName = "persentase_potongan_3"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 7
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "(%4)"
        Me.GridColumn6.FieldName = "persentase_potongan_4"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 8
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "(%5)"
        Me.GridColumn7.FieldName = "persentase_potongan_5"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 9
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Potongan Akhir"
        Me.GridColumn8.FieldName = "nominal_potongan_akhir"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 10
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
        Me.Label3.Location = New System.Drawing.Point(451, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 17)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "Supplier"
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
        'dttgltransaksi
        '
        Me.dttgltransaksi.EditValue = Nothing
        Me.dttgltransaksi.Location = New System.Drawing.Point(135, 18)
        Me.dttgltransaksi.Name = "dttgltransaksi"
        Me.dttgltransaksi.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.dttgltransaksi.Properties.Appearance.Options.UseFont = True
        Me.dttgltransaksi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dttgltransaksi.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dttgltransaksi.Properties.ReadOnly = True
        Me.dttgltransaksi.Size = New System.Drawing.Size(256, 24)
        Me.dttgltransaksi.TabIndex = 64
        '
        'tbnomorfaktur
        '
        Me.tbnomorfaktur.Location = New System.Drawing.Point(135, 57)
        Me.tbnomorfaktur.Name = "tbnomorfaktur"
        Me.tbnomorfaktur.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tbnomorfaktur.Properties.Appearance.Options.UseFont = True
        Me.tbnomorfaktur.Properties.ReadOnly = True
        Me.tbnomorfaktur.Size = New System.Drawing.Size(256, 24)
        Me.tbnomorfaktur.TabIndex = 65
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(451, 60)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 17)
        Me.Label6.TabIndex = 69
        Me.Label6.Text = "Keterangan"
        '
        'tbketerangan
        '
        Me.tbketerangan.Location = New System.Drawing.Point(580, 57)
        Me.tbketerangan.Name = "tbketerangan"
        Me.tbketerangan.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tbketerangan.Properties.Appearance.Options.UseFont = True
        Me.tbketerangan.Properties.ReadOnly = True
        Me.tbketerangan.Size = New System.Drawing.Size(251, 24)
        Me.tbketerangan.TabIndex = 70
        '
        'tbsupplier
        '
        Me.tbsupplier.Location = New System.Drawing.Point(580, 18)
        Me.tbsupplier.Name = "tbsupplier"
        Me.tbsupplier.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tbsupplier.Properties.Appearance.Options.UseFont = True
        Me.tbsupplier.Properties.ReadOnly = True
        Me.tbsupplier.Size = New System.Drawing.Size(251, 24)
        Me.tbsupplier.TabIndex = 79
        '
        'tbpotongannominalakhir
        '
        Me.tbpotongannominalakhir.Location = New System.Drawing.Point(485, 462)
        Me.tbpotongannominalakhir.Name = "tbpotongannominalakhir"
        Me.tbpotongannominalakhir.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tbpotongannominalakhir.Properties.Appearance.Options.UseFont = True
        Me.tbpotongannominalakhir.Properties.Mask.EditMask = "c2"
        Me.tbpotongannominalakhir.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.tbpotongannominalakhir.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tbpotongannominalakhir.Properties.ReadOnly = True
        Me.tbpotongannominalakhir.Size = New System.Drawing.Size(196, 24)
        Me.tbpotongannominalakhir.TabIndex = 100
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(323, 465)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(159, 17)
        Me.Label12.TabIndex = 99
        Me.Label12.Text = "Potongan Nominal Akhir"
        '
        'tbpotonganpersen
        '
        Me.tbpotonganpersen.Location = New System.Drawing.Point(485, 432)
        Me.tbpotonganpersen.Name = "tbpotonganpersen"
        Me.tbpotonganpersen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tbpotonganpersen.Properties.Appearance.Options.UseFont = True
        Me.tbpotonganpersen.Properties.Mask.EditMask = "n"
        Me.tbpotonganpersen.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.tbpotonganpersen.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tbpotonganpersen.Properties.ReadOnly = True
        Me.tbpotonganpersen.Size = New System.Drawing.Size(196, 24)
        Me.tbpotonganpersen.TabIndex = 98
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(323, 435)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(113, 17)
        Me.Label13.TabIndex = 97
        Me.Label13.Text = "Potongan Persen"
        '
        'tbpotongannominalawal
        '
        Me.tbpotongannominalawal.Location = New System.Drawing.Point(485, 402)
        Me.tbpotongannominalawal.Name = "tbpotongannominalawal"
        Me.tbpotongannominalawal.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tbpotongannominalawal.Properties.Appearance.Options.UseFont = True
        Me.tbpotongannominalawal.Properties.Mask.EditMask = "c2"
        Me.tbpotongannominalawal.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.tbpotongannominalawal.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tbpotongannominalawal.Properties.ReadOnly = True
        Me.tbpotongannominalawal.Size = New System.Drawing.Size(196, 24)
        Me.tbpotongannominalawal.TabIndex = 96
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(323, 405)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(156, 17)
        Me.Label14.TabIndex = 95
        Me.Label14.Text = "Potongan Nominal Awal"
        '
        'tbsisa
        '
        Me.tbsisa.Location = New System.Drawing.Point(892, 462)
        Me.tbsisa.Name = "tbsisa"
        Me.tbsisa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tbsisa.Properties.Appearance.Options.UseFont = True
        Me.tbsisa.Properties.Mask.EditMask = "c2"
        Me.tbsisa.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.tbsisa.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tbsisa.Properties.ReadOnly = True
        Me.tbsisa.Size = New System.Drawing.Size(196, 24)
        Me.tbsisa.TabIndex = 94
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(751, 465)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(31, 17)
        Me.Label11.TabIndex = 93
        Me.Label11.Text = "Sisa"
        '
        'tbtunai
        '
        Me.tbtunai.Location = New System.Drawing.Point(892, 432)
        Me.tbtunai.Name = "tbtunai"
        Me.tbtunai.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tbtunai.Properties.Appearance.Options.UseFont = True
        Me.tbtunai.Properties.Mask.EditMask = "c2"
        Me.tbtunai.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.tbtunai.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tbtunai.Properties.ReadOnly = True
        Me.tbtunai.Size = New System.Drawing.Size(196, 24)
        Me.tbtunai.TabIndex = 92
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(751, 435)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 17)
        Me.Label8.TabIndex = 91
        Me.Label8.Text = "Tunai / Dp"
        '
        'tbpenggunaandeposit
        '
        Me.tbpenggunaandeposit.Location = New System.Drawing.Point(892, 402)
        Me.tbpenggunaandeposit.Name = "tbpenggunaandeposit"
        Me.tbpenggunaandeposit.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tbpenggunaandeposit.Properties.Appearance.Options.UseFont = True
        Me.tbpenggunaandeposit.Properties.Mask.EditMask = "c2"
        Me.tbpenggunaandeposit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.tbpenggunaandeposit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tbpenggunaandeposit.Properties.ReadOnly = True
        Me.tbpenggunaandeposit.Size = New System.Drawing.Size(196, 24)
        Me.tbpenggunaandeposit.TabIndex = 90
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(751, 405)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(135, 17)
        Me.Label7.TabIndex = 89
        Me.Label7.Text = "Penggunaan Deposit"
        '
        'dttgljatuhtempo
        '
        Me.dttgljatuhtempo.EditValue = Nothing
        Me.dttgljatuhtempo.Location = New System.Drawing.Point(135, 402)
        Me.dttgljatuhtempo.Name = "dttgljatuhtempo"
        Me.dttgljatuhtempo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.dttgljatuhtempo.Properties.Appearance.Options.UseFont = True
        Me.dttgljatuhtempo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dttgljatuhtempo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dttgljatuhtempo.Properties.ReadOnly = True
        Me.dttgljatuhtempo.Size = New System.Drawing.Size(160, 24)
        Me.dttgljatuhtempo.TabIndex = 88
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(28, 405)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(86, 17)
        Me.Label5.TabIndex = 87
        Me.Label5.Text = "Jatuh Tempo"
        '
        'tbtotalpenjualan
        '
        Me.tbtotalpenjualan.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.tbtotalpenjualan.EditValue = "0"
        Me.tbtotalpenjualan.Enabled = False
        Me.tbtotalpenjualan.Location = New System.Drawing.Point(847, 47)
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
        Me.tbtotalpenjualan.TabIndex = 102
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(1002, 21)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 17)
        Me.Label10.TabIndex = 101
        Me.Label10.Text = "Total Transaksi"
        '
        'form_detail_pembelian
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1110, 560)
        Me.Controls.Add(Me.tbtotalpenjualan)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.tbpotongannominalakhir)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.tbpotonganpersen)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.tbpotongannominalawal)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.tbsisa)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.tbtunai)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.tbpenggunaandeposit)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.dttgljatuhtempo)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.tbsupplier)
        Me.Controls.Add(Me.tbketerangan)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.tbnomorfaktur)
        Me.Controls.Add(Me.dttgltransaksi)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.Label3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_detail_pembelian"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Detail Pembelian"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSearchLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSearchLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSearchLookUpEdit2View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dttgltransaksi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dttgltransaksi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbnomorfaktur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbketerangan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbsupplier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbpotongannominalakhir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbpotonganpersen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbpotongannominalawal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbsisa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbtunai.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbpenggunaandeposit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dttgljatuhtempo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dttgljatuhtempo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbtotalpenjualan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As Button
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents satuan As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemSearchLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents qty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents harga_pokok_produksi As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents Label3 As Label
    Friend WithEvents RepositoryItemSearchLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Friend WithEvents RepositoryItemSearchLookUpEdit2View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dttgltransaksi As DevExpress.XtraEditors.DateEdit
    Friend WithEvents tbnomorfaktur As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label6 As Label
    Friend WithEvents tbketerangan As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tbsupplier As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tbpotongannominalakhir As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label12 As Label
    Friend WithEvents tbpotonganpersen As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label13 As Label
    Friend WithEvents tbpotongannominalawal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label14 As Label
    Friend WithEvents tbsisa As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label11 As Label
    Friend WithEvents tbtunai As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label8 As Label
    Friend WithEvents tbpenggunaandeposit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label7 As Label
    Friend WithEvents dttgljatuhtempo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Label5 As Label
    Friend WithEvents tbtotalpenjualan As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label10 As Label
End Class
