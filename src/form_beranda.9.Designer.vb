Partial Class form_beranda
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.DateEdit11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEdit11.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEdit11.Size = New System.Drawing.Size(227, 24)
        Me.DateEdit11.TabIndex = 1
        Me.DateEdit12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateEdit12.EditValue = Nothing
        Me.DateEdit12.Location = New System.Drawing.Point(236, 39)
        Me.DateEdit12.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateEdit12.MenuManager = Me.RibbonControl1
        Me.DateEdit12.Name = "DateEdit12"
        Me.DateEdit12.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEdit12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEdit12.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEdit12.Size = New System.Drawing.Size(227, 24)
        Me.DateEdit12.TabIndex = 2
        Me.Button29.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button29.Location = New System.Drawing.Point(1167, 37)
        Me.Button29.Margin = New System.Windows.Forms.Padding(0)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(87, 30)
        Me.Button29.TabIndex = 7
        Me.Button29.Text = "Cari"
        Me.Button29.UseVisualStyleBackColor = True
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(469, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 23)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Status"
        Me.Panel5.Controls.Add(Me.RadioLunas)
        Me.Panel5.Controls.Add(Me.rbsemuastatus)
        Me.Panel5.Controls.Add(Me.rbblmlunaspiutang)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(466, 35)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(284, 35)
        Me.Panel5.TabIndex = 4
        Me.RadioLunas.AutoSize = True
        Me.RadioLunas.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioLunas.Location = New System.Drawing.Point(196, 7)
        Me.RadioLunas.Name = "RadioLunas"
        Me.RadioLunas.Size = New System.Drawing.Size(62, 21)
        Me.RadioLunas.TabIndex = 2
        Me.RadioLunas.Text = "Lunas"
        Me.RadioLunas.UseVisualStyleBackColor = True
        Me.rbsemuastatus.AutoSize = True
        Me.rbsemuastatus.Checked = True
        Me.rbsemuastatus.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbsemuastatus.Location = New System.Drawing.Point(3, 7)
        Me.rbsemuastatus.Name = "rbsemuastatus"
        Me.rbsemuastatus.Size = New System.Drawing.Size(67, 21)
        Me.rbsemuastatus.TabIndex = 0
        Me.rbsemuastatus.TabStop = True
        Me.rbsemuastatus.Text = "Semua"
        Me.rbsemuastatus.UseVisualStyleBackColor = True
        Me.rbblmlunaspiutang.AutoSize = True
        Me.rbblmlunaspiutang.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbblmlunaspiutang.Location = New System.Drawing.Point(76, 7)
        Me.rbblmlunaspiutang.Name = "rbblmlunaspiutang"
        Me.rbblmlunaspiutang.Size = New System.Drawing.Size(105, 21)
        Me.rbblmlunaspiutang.TabIndex = 1
        Me.rbblmlunaspiutang.Text = "Belum Lunas"
        Me.rbblmlunaspiutang.UseVisualStyleBackColor = True
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(753, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(82, 23)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Customer"
        Me.Panel6.Controls.Add(Me.searchcustomerpiutang)
        Me.Panel6.Controls.Add(Me.rbpercustpiutang)
        Me.Panel6.Controls.Add(Me.rbsemuacustpiutang)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(750, 35)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(417, 35)
        Me.Panel6.TabIndex = 6
        Me.searchcustomerpiutang.Location = New System.Drawing.Point(196, 4)
        Me.searchcustomerpiutang.MenuManager = Me.RibbonControl1
        Me.searchcustomerpiutang.Name = "searchcustomerpiutang"
        Me.searchcustomerpiutang.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.searchcustomerpiutang.Properties.NullText = "Customer"
        Me.searchcustomerpiutang.Properties.PopupView = Me.SearchLookUpEdit1View
        Me.searchcustomerpiutang.Size = New System.Drawing.Size(215, 24)
        Me.searchcustomerpiutang.TabIndex = 2
        Me.SearchLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.SearchLookUpEdit1View.Name = "SearchLookUpEdit1View"
        Me.SearchLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.SearchLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.rbpercustpiutang.AutoSize = True
        Me.rbpercustpiutang.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbpercustpiutang.Location = New System.Drawing.Point(76, 7)
        Me.rbpercustpiutang.Name = "rbpercustpiutang"
        Me.rbpercustpiutang.Size = New System.Drawing.Size(112, 21)
        Me.rbpercustpiutang.TabIndex = 1
        Me.rbpercustpiutang.Text = "Per Customer"
        Me.rbpercustpiutang.UseVisualStyleBackColor = True
        Me.rbsemuacustpiutang.AutoSize = True
        Me.rbsemuacustpiutang.Checked = True
        Me.rbsemuacustpiutang.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbsemuacustpiutang.Location = New System.Drawing.Point(3, 7)
        Me.rbsemuacustpiutang.Name = "rbsemuacustpiutang"
        Me.rbsemuacustpiutang.Size = New System.Drawing.Size(67, 21)
        Me.rbsemuacustpiutang.TabIndex = 0
        Me.rbsemuacustpiutang.TabStop = True
        Me.rbsemuacustpiutang.Text = "Semua"
        Me.rbsemuacustpiutang.UseVisualStyleBackColor = True
        Me.GridControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl7.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl7.Location = New System.Drawing.Point(3, 82)
        Me.GridControl7.MainView = Me.GridView7
        Me.GridControl7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl7.MenuManager = Me.RibbonControl1
        Me.GridControl7.Name = "GridControl7"
        Me.GridControl7.Size = New System.Drawing.Size(1342, 348)
        Me.GridControl7.TabIndex = 4
        Me.GridControl7.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView7})
        Me.GridView7.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn70, Me.GridColumn35, Me.GridColumn36, Me.GridColumn37, Me.GridColumn39, Me.GridColumn42, Me.GridColumn40, Me.GridColumn71})
        Me.GridView7.DetailHeight = 458
        Me.GridView7.FixedLineWidth = 3
        Me.GridView7.GridControl = Me.GridControl7
        Me.GridView7.Name = "GridView7"
        Me.GridView7.OptionsBehavior.Editable = False
        Me.GridColumn70.FieldName = "id_penjualan"
        Me.GridColumn70.MinWidth = 23
        Me.GridColumn70.Name = "GridColumn70"
        Me.GridColumn70.Width = 87
        Me.GridColumn35.Caption = "No Nota"
        Me.GridColumn35.FieldName = "nomor_nota"
        Me.GridColumn35.MinWidth = 23
        Me.GridColumn35.Name = "GridColumn35"
        Me.GridColumn35.Visible = True
        Me.GridColumn35.VisibleIndex = 0
        Me.GridColumn35.Width = 87
        Me.GridColumn36.Caption = "Tanggal"
        Me.GridColumn36.FieldName = "tanggal_transaksi"
        Me.GridColumn36.MinWidth = 23
        Me.GridColumn36.Name = "GridColumn36"
        Me.GridColumn36.Visible = True
        Me.GridColumn36.VisibleIndex = 1
        Me.GridColumn36.Width = 87
        Me.GridColumn37.Caption = "Customer"
        Me.GridColumn37.FieldName = "nama_customer"
        Me.GridColumn37.MinWidth = 23
        Me.GridColumn37.Name = "GridColumn37"
        Me.GridColumn37.Visible = True
        Me.GridColumn37.VisibleIndex = 2
        Me.GridColumn37.Width = 87
        Me.GridColumn39.Caption = "Total Kredit"
        Me.GridColumn39.DisplayFormat.FormatString = "c0"
        Me.GridColumn39.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn39.FieldName = "total_kredit"
        Me.GridColumn39.MinWidth = 23
        Me.GridColumn39.Name = "GridColumn39"
        Me.GridColumn39.Visible = True
        Me.GridColumn39.VisibleIndex = 3
        Me.GridColumn39.Width = 87
        Me.GridColumn42.Caption = "Sisa Kredit"
        Me.GridColumn42.DisplayFormat.FormatString = "c0"
        Me.GridColumn42.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn42.FieldName = "sisa_kredit"
        Me.GridColumn42.MinWidth = 23
        Me.GridColumn42.Name = "GridColumn42"
        Me.GridColumn42.Visible = True
        Me.GridColumn42.VisibleIndex = 4
        Me.GridColumn42.Width = 87
        Me.GridColumn40.Caption = "Jatuh Tempo"
        Me.GridColumn40.FieldName = "jatuh_tempo"
        Me.GridColumn40.MinWidth = 23
        Me.GridColumn40.Name = "GridColumn40"
        Me.GridColumn40.Visible = True
        Me.GridColumn40.VisibleIndex = 5
        Me.GridColumn40.Width = 87
        Me.GridColumn71.FieldName = "id_customer"
        Me.GridColumn71.MinWidth = 23
        Me.GridColumn71.Name = "GridColumn71"
        Me.GridColumn71.Width = 87
        '
        'tabpencarianprodukdidisplay
        '
        Me.tabpencarianprodukdidisplay.Controls.Add(Me.TableLayoutPanel6)
        Me.tabpencarianprodukdidisplay.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tabpencarianprodukdidisplay.Name = "tabpencarianprodukdidisplay"
        Me.tabpencarianprodukdidisplay.PageVisible = False
        Me.tabpencarianprodukdidisplay.Size = New System.Drawing.Size(1348, 488)
        Me.tabpencarianprodukdidisplay.Text = "Pencarian Produk di Display"
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.GridControl22, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel34, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Panel7, 0, 2)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 3
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 78.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(1348, 488)
        Me.TableLayoutPanel6.TabIndex = 0
        Me.GridControl22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl22.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl22.Location = New System.Drawing.Point(3, 82)
        Me.GridControl22.MainView = Me.GridView31
        Me.GridControl22.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl22.MenuManager = Me.RibbonControl1
        Me.GridControl22.Name = "GridControl22"
        Me.GridControl22.Size = New System.Drawing.Size(1342, 350)
        Me.GridControl22.TabIndex = 1
        Me.GridControl22.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView31})
        Me.GridView31.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn172, Me.GridColumn173, Me.GridColumn174, Me.GridColumn175, Me.GridColumn176})
        Me.GridView31.DetailHeight = 458
        Me.GridView31.FixedLineWidth = 3
        Me.GridView31.GridControl = Me.GridControl22
        Me.GridView31.Name = "GridView31"
        Me.GridView31.OptionsBehavior.Editable = False
        Me.GridColumn172.Caption = "Produk"
        Me.GridColumn172.FieldName = "nama_produk"
        Me.GridColumn172.MinWidth = 23
        Me.GridColumn172.Name = "GridColumn172"
        Me.GridColumn172.Visible = True
        Me.GridColumn172.VisibleIndex = 0
        Me.GridColumn172.Width = 87
        Me.GridColumn173.Caption = "Barcode"
        Me.GridColumn173.FieldName = "barcode_produk"
        Me.GridColumn173.MinWidth = 23
        Me.GridColumn173.Name = "GridColumn173"
        Me.GridColumn173.Visible = True
        Me.GridColumn173.VisibleIndex = 1
        Me.GridColumn173.Width = 87
        Me.GridColumn174.Caption = "Satuan"
        Me.GridColumn174.FieldName = "nama_satuan"
        Me.GridColumn174.MinWidth = 23
        Me.GridColumn174.Name = "GridColumn174"
        Me.GridColumn174.Visible = True
        Me.GridColumn174.VisibleIndex = 2
        Me.GridColumn174.Width = 87
        Me.GridColumn175.Caption = "Qty"
        Me.GridColumn175.DisplayFormat.FormatString = "n2"
        Me.GridColumn175.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn175.FieldName = "qty"
        Me.GridColumn175.MinWidth = 23
        Me.GridColumn175.Name = "GridColumn175"
        Me.GridColumn175.Visible = True
        Me.GridColumn175.VisibleIndex = 3
        Me.GridColumn175.Width = 87
        Me.GridColumn176.Caption = "Display"
        Me.GridColumn176.FieldName = "nama_display"
        Me.GridColumn176.MinWidth = 23
        Me.GridColumn176.Name = "GridColumn176"
        Me.GridColumn176.Visible = True
        Me.GridColumn176.VisibleIndex = 4
        Me.GridColumn176.Width = 87
        Me.TableLayoutPanel34.ColumnCount = 3
        Me.TableLayoutPanel34.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 233.0!))
        Me.TableLayoutPanel34.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 233.0!))
        Me.TableLayoutPanel34.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel34.Controls.Add(Me.Label28, 0, 0)
        Me.TableLayoutPanel34.Controls.Add(Me.Label2, 1, 0)
        Me.TableLayoutPanel34.Controls.Add(Me.Button11, 2, 1)
        Me.TableLayoutPanel34.Controls.Add(Me.SearchLookUpEdit3, 0, 1)
        Me.TableLayoutPanel34.Controls.Add(Me.SearchLookUpEdit4, 1, 1)
        Me.TableLayoutPanel34.Location = New System.Drawing.Point(3, 4)
        Me.TableLayoutPanel34.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel34.Name = "TableLayoutPanel34"
        Me.TableLayoutPanel34.RowCount = 2
        Me.TableLayoutPanel34.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel34.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel34.Size = New System.Drawing.Size(905, 70)
        Me.TableLayoutPanel34.TabIndex = 0
        Me.Label28.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(3, 6)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(61, 23)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "Produk"
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(236, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Display"
        Me.Button11.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button11.Location = New System.Drawing.Point(466, 37)
        Me.Button11.Margin = New System.Windows.Forms.Padding(0)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(87, 30)
        Me.Button11.TabIndex = 4
        Me.Button11.Text = "Cari"
        Me.Button11.UseVisualStyleBackColor = True
        Me.SearchLookUpEdit3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SearchLookUpEdit3.Location = New System.Drawing.Point(3, 39)
        Me.SearchLookUpEdit3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SearchLookUpEdit3.MenuManager = Me.RibbonControl1
        Me.SearchLookUpEdit3.Name = "SearchLookUpEdit3"
        Me.SearchLookUpEdit3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SearchLookUpEdit3.Properties.NullText = "Semua Produk"
        Me.SearchLookUpEdit3.Properties.PopupView = Me.SearchLookUpEdit3View
        Me.SearchLookUpEdit3.Size = New System.Drawing.Size(227, 24)
        Me.SearchLookUpEdit3.TabIndex = 2
        Me.SearchLookUpEdit3View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.SearchLookUpEdit3View.Name = "SearchLookUpEdit3View"
        Me.SearchLookUpEdit3View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.SearchLookUpEdit3View.OptionsView.ShowGroupPanel = False
        Me.SearchLookUpEdit4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SearchLookUpEdit4.Location = New System.Drawing.Point(236, 39)
        Me.SearchLookUpEdit4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SearchLookUpEdit4.MenuManager = Me.RibbonControl1
        Me.SearchLookUpEdit4.Name = "SearchLookUpEdit4"
        Me.SearchLookUpEdit4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SearchLookUpEdit4.Properties.NullText = "Semua Display"
        Me.SearchLookUpEdit4.Properties.PopupView = Me.GridView32
        Me.SearchLookUpEdit4.Size = New System.Drawing.Size(227, 24)
        Me.SearchLookUpEdit4.TabIndex = 3
        Me.GridView32.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView32.Name = "GridView32"
        Me.GridView32.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView32.OptionsView.ShowGroupPanel = False
        Me.Panel7.Controls.Add(Me.Button14)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(0, 436)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1348, 52)
        Me.Panel7.TabIndex = 2
        Me.Button14.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.Button14.FlatAppearance.BorderSize = 0
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.ForeColor = System.Drawing.Color.White
        Me.Button14.Location = New System.Drawing.Point(3, -1)
        Me.Button14.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(180, 52)
        Me.Button14.TabIndex = 0
        Me.Button14.Text = "Produk ke Display"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'tabPencarianProdukdiEtalase
        '
        Me.tabPencarianProdukdiEtalase.Controls.Add(Me.TableLayoutPanel35)
        Me.tabPencarianProdukdiEtalase.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tabPencarianProdukdiEtalase.Name = "tabPencarianProdukdiEtalase"
        Me.tabPencarianProdukdiEtalase.PageVisible = False
        Me.tabPencarianProdukdiEtalase.Size = New System.Drawing.Size(1348, 488)
        Me.tabPencarianProdukdiEtalase.Text = "Pencarian Produk di Etalase"
        Me.TableLayoutPanel35.ColumnCount = 1
        Me.TableLayoutPanel35.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel35.Controls.Add(Me.Panel8, 0, 2)
        Me.TableLayoutPanel35.Controls.Add(Me.GridControl23, 0, 1)
        Me.TableLayoutPanel35.Controls.Add(Me.TableLayoutPanel36, 0, 0)
        Me.TableLayoutPanel35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel35.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel35.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel35.Name = "TableLayoutPanel35"
        Me.TableLayoutPanel35.RowCount = 3
        Me.TableLayoutPanel35.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 78.0!))
        Me.TableLayoutPanel35.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel35.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.TableLayoutPanel35.Size = New System.Drawing.Size(1348, 488)
        Me.TableLayoutPanel35.TabIndex = 0
        Me.Panel8.Controls.Add(Me.Button20)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(0, 436)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1348, 52)
        Me.Panel8.TabIndex = 2
        Me.Button20.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.Button20.FlatAppearance.BorderSize = 0
        Me.Button20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button20.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button20.ForeColor = System.Drawing.Color.White
        Me.Button20.Location = New System.Drawing.Point(3, -1)
        Me.Button20.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(180, 52)
        Me.Button20.TabIndex = 0
        Me.Button20.Text = "Produk ke Etalase"
        Me.Button20.UseVisualStyleBackColor = False
        Me.GridControl23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl23.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl23.Location = New System.Drawing.Point(3, 82)
        Me.GridControl23.MainView = Me.GridView33
        Me.GridControl23.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl23.MenuManager = Me.RibbonControl1
        Me.GridControl23.Name = "GridControl23"
        Me.GridControl23.Size = New System.Drawing.Size(1342, 350)
        Me.GridControl23.TabIndex = 1
        Me.GridControl23.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView33})
        Me.GridView33.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn177, Me.GridColumn178, Me.GridColumn179, Me.GridColumn182, Me.GridColumn183, Me.GridColumn181, Me.GridColumn180})
        Me.GridView33.DetailHeight = 458
        Me.GridView33.FixedLineWidth = 3
        Me.GridView33.GridControl = Me.GridControl23
        Me.GridView33.Name = "GridView33"
        Me.GridView33.OptionsBehavior.Editable = False
        Me.GridColumn177.Caption = "Produk"
        Me.GridColumn177.FieldName = "nama_produk"
        Me.GridColumn177.MinWidth = 23
        Me.GridColumn177.Name = "GridColumn177"
        Me.GridColumn177.Visible = True
        Me.GridColumn177.VisibleIndex = 0
        Me.GridColumn177.Width = 87
        Me.GridColumn178.Caption = "Barcode"
        Me.GridColumn178.FieldName = "barcode_produk"
        Me.GridColumn178.MinWidth = 23
        Me.GridColumn178.Name = "GridColumn178"
        Me.GridColumn178.Visible = True
        Me.GridColumn178.VisibleIndex = 1
        Me.GridColumn178.Width = 87
        Me.GridColumn179.Caption = "Kemasan"
        Me.GridColumn179.FieldName = "nama_kemasan"
        Me.GridColumn179.MinWidth = 23
        Me.GridColumn179.Name = "GridColumn179"
        Me.GridColumn179.Visible = True
        Me.GridColumn179.VisibleIndex = 2
        Me.GridColumn179.Width = 87
        Me.GridColumn182.Caption = "Qty Kemasan"
        Me.GridColumn182.FieldName = "qty_kemasan"
        Me.GridColumn182.MinWidth = 23
        Me.GridColumn182.Name = "GridColumn182"
        Me.GridColumn182.Visible = True
        Me.GridColumn182.VisibleIndex = 3
        Me.GridColumn182.Width = 87
        Me.GridColumn183.Caption = "Expired Date"
        Me.GridColumn183.FieldName = "expiry_date"
        Me.GridColumn183.MinWidth = 23
        Me.GridColumn183.Name = "GridColumn183"
        Me.GridColumn183.Visible = True
        Me.GridColumn183.VisibleIndex = 4
        Me.GridColumn183.Width = 87
        Me.GridColumn181.Caption = "Etalase"
        Me.GridColumn181.FieldName = "nama_etalase"
        Me.GridColumn181.MinWidth = 23
        Me.GridColumn181.Name = "GridColumn181"
        Me.GridColumn181.Visible = True
        Me.GridColumn181.VisibleIndex = 5
        Me.GridColumn181.Width = 87
        Me.GridColumn180.Caption = "Qty"
        Me.GridColumn180.DisplayFormat.FormatString = "n2"
        Me.GridColumn180.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn180.FieldName = "qty"
        Me.GridColumn180.MinWidth = 23
        Me.GridColumn180.Name = "GridColumn180"
        Me.GridColumn180.Visible = True
        Me.GridColumn180.VisibleIndex = 6
        Me.GridColumn180.Width = 87
        Me.TableLayoutPanel36.ColumnCount = 4
        Me.TableLayoutPanel36.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 233.0!))
        Me.TableLayoutPanel36.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 233.0!))
        Me.TableLayoutPanel36.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 233.0!))
        Me.TableLayoutPanel36.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel36.Controls.Add(Me.Label29, 0, 0)
        Me.TableLayoutPanel36.Controls.Add(Me.Label30, 1, 0)
        Me.TableLayoutPanel36.Controls.Add(Me.Button5, 3, 1)
        Me.TableLayoutPanel36.Controls.Add(Me.SearchLookUpEdit5, 0, 1)
        Me.TableLayoutPanel36.Controls.Add(Me.SearchLookUpEdit6, 1, 1)
        Me.TableLayoutPanel36.Controls.Add(Me.Label31, 2, 0)
        Me.TableLayoutPanel36.Controls.Add(Me.DateEdit3, 2, 1)
        Me.TableLayoutPanel36.Location = New System.Drawing.Point(3, 4)
        Me.TableLayoutPanel36.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel36.Name = "TableLayoutPanel36"
        Me.TableLayoutPanel36.RowCount = 2
        Me.TableLayoutPanel36.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel36.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel36.Size = New System.Drawing.Size(905, 70)
        Me.TableLayoutPanel36.TabIndex = 0
        Me.Label29.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(3, 6)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(61, 23)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "Produk"
        Me.Label30.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(236, 6)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(63, 23)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "Etalase"
        Me.Button5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button5.Location = New System.Drawing.Point(699, 37)
        Me.Button5.Margin = New System.Windows.Forms.Padding(0)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(87, 30)
        Me.Button5.TabIndex = 6
        Me.Button5.Text = "Cari"
        Me.Button5.UseVisualStyleBackColor = True
        Me.SearchLookUpEdit5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SearchLookUpEdit5.Location = New System.Drawing.Point(3, 39)
        Me.SearchLookUpEdit5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SearchLookUpEdit5.MenuManager = Me.RibbonControl1
        Me.SearchLookUpEdit5.Name = "SearchLookUpEdit5"
        Me.SearchLookUpEdit5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SearchLookUpEdit5.Properties.NullText = "Semua Produk"
        Me.SearchLookUpEdit5.Properties.PopupView = Me.GridView34
        Me.SearchLookUpEdit5.Size = New System.Drawing.Size(227, 24)
        Me.SearchLookUpEdit5.TabIndex = 3
        Me.GridView34.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView34.Name = "GridView34"
        Me.GridView34.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView34.OptionsView.ShowGroupPanel = False
        Me.SearchLookUpEdit6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SearchLookUpEdit6.Location = New System.Drawing.Point(236, 39)
        Me.SearchLookUpEdit6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SearchLookUpEdit6.MenuManager = Me.RibbonControl1
        Me.SearchLookUpEdit6.Name = "SearchLookUpEdit6"
        Me.SearchLookUpEdit6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SearchLookUpEdit6.Properties.NullText = "Semua Etalase"
        Me.SearchLookUpEdit6.Properties.PopupView = Me.GridView35
        Me.SearchLookUpEdit6.Size = New System.Drawing.Size(227, 24)
        Me.SearchLookUpEdit6.TabIndex = 4
        Me.GridView35.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView35.Name = "GridView35"
        Me.GridView35.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView35.OptionsView.ShowGroupPanel = False
        Me.Label31.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(469, 6)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(106, 23)
        Me.Label31.TabIndex = 2
        Me.Label31.Text = "Expired Date"
        Me.DateEdit3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateEdit3.EditValue = Nothing
        Me.DateEdit3.Location = New System.Drawing.Point(469, 39)
        Me.DateEdit3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateEdit3.MenuManager = Me.RibbonControl1
        Me.DateEdit3.Name = "DateEdit3"
        Me.DateEdit3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEdit3.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEdit3.Size = New System.Drawing.Size(227, 24)
        Me.DateEdit3.TabIndex = 5
        '
        'tabPromo
        '
        Me.tabPromo.Controls.Add(Me.TableLayoutPanel14)
        Me.tabPromo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tabPromo.Name = "tabPromo"
        Me.tabPromo.PageVisible = False
        Me.tabPromo.Size = New System.Drawing.Size(1348, 488)
        Me.tabPromo.Text = "Promo"
        Me.TableLayoutPanel14.ColumnCount = 1
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel14.Controls.Add(Me.Button12, 0, 1)
        Me.TableLayoutPanel14.Controls.Add(Me.GridControl8, 0, 0)
        Me.TableLayoutPanel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel14.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel14.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel14.Name = "TableLayoutPanel14"
        Me.TableLayoutPanel14.RowCount = 2
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.TableLayoutPanel14.Size = New System.Drawing.Size(1348, 488)
        Me.TableLayoutPanel14.TabIndex = 0
        Me.Button12.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.Button12.FlatAppearance.BorderSize = 0
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.White
        Me.Button12.Location = New System.Drawing.Point(3, 440)
        Me.Button12.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(154, 44)
        Me.Button12.TabIndex = 0
        Me.Button12.Text = "Tambah"
        Me.Button12.UseVisualStyleBackColor = False
        Me.GridControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl8.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl8.Location = New System.Drawing.Point(3, 4)
        Me.GridControl8.MainView = Me.GridView8
        Me.GridControl8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl8.MenuManager = Me.RibbonControl1
        Me.GridControl8.Name = "GridControl8"
        Me.GridControl8.Size = New System.Drawing.Size(1342, 428)
        Me.GridControl8.TabIndex = 2
        Me.GridControl8.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView8})
        Me.GridView8.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn25, Me.GridColumn26, Me.GridColumn30, Me.GridColumn31, Me.GridColumn44})
        Me.GridView8.DetailHeight = 458
        Me.GridView8.FixedLineWidth = 3
        Me.GridView8.GridControl = Me.GridControl8
        Me.GridView8.Name = "GridView8"
        Me.GridView8.OptionsBehavior.Editable = False
        Me.GridColumn25.Caption = "Kode Promo"
        Me.GridColumn25.FieldName = "kode_promo"
        Me.GridColumn25.MinWidth = 23
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 0
        Me.GridColumn25.Width = 87
        Me.GridColumn26.Caption = "Keterangan"
        Me.GridColumn26.FieldName = "keterangan"
        Me.GridColumn26.MinWidth = 23
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 1
        Me.GridColumn26.Width = 87
        Me.GridColumn30.Caption = "Tanggal Mulai"
        Me.GridColumn30.FieldName = "date_start"
        Me.GridColumn30.MinWidth = 23
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 2
        Me.GridColumn30.Width = 87
        Me.GridColumn31.Caption = "Tanggal Berakhir"
        Me.GridColumn31.FieldName = "date_end"
        Me.GridColumn31.MinWidth = 23
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.Visible = True
        Me.GridColumn31.VisibleIndex = 3
        Me.GridColumn31.Width = 87
        Me.GridColumn44.Caption = "Aktif"
        Me.GridColumn44.FieldName = "aktif"
        Me.GridColumn44.MinWidth = 23
        Me.GridColumn44.Name = "GridColumn44"
        Me.GridColumn44.Visible = True
        Me.GridColumn44.VisibleIndex = 4
        Me.GridColumn44.Width = 87
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        '
        'tabPembayaran
        '
        Me.tabPembayaran.Controls.Add(Me.TableLayoutPanel15)
        Me.tabPembayaran.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tabPembayaran.Name = "tabPembayaran"
        Me.tabPembayaran.PageVisible = False
        Me.tabPembayaran.Size = New System.Drawing.Size(1348, 488)
        Me.tabPembayaran.Text = "History Pembayaran"
        Me.TableLayoutPanel15.ColumnCount = 1
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel15.Controls.Add(Me.GridControl9, 0, 1)
        Me.TableLayoutPanel15.Controls.Add(Me.TableLayoutPanel16, 0, 0)
        Me.TableLayoutPanel15.Controls.Add(Me.TableLayoutPanel17, 0, 2)
        Me.TableLayoutPanel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel15.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel15.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel15.Name = "TableLayoutPanel15"
        Me.TableLayoutPanel15.RowCount = 3
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 78.0!))
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.TableLayoutPanel15.Size = New System.Drawing.Size(1348, 488)
        Me.TableLayoutPanel15.TabIndex = 4
        Me.GridControl9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl9.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl9.Location = New System.Drawing.Point(3, 82)
        Me.GridControl9.MainView = Me.GridView9
        Me.GridControl9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl9.MenuManager = Me.RibbonControl1
        Me.GridControl9.Name = "GridControl9"
        Me.GridControl9.Size = New System.Drawing.Size(1342, 350)
        Me.GridControl9.TabIndex = 0
        Me.GridControl9.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView9})
        Me.GridView9.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn45, Me.GridColumn46, Me.GridColumn47, Me.GridColumn48, Me.GridColumn49, Me.GridColumn50, Me.GridColumn51, Me.GridColumn52, Me.GridColumn53, Me.GridColumn54})
        Me.GridView9.DetailHeight = 458
        Me.GridView9.FixedLineWidth = 3
        Me.GridView9.GridControl = Me.GridControl9
        Me.GridView9.Name = "GridView9"
        Me.GridView9.OptionsBehavior.Editable = False
        Me.GridColumn45.Caption = "Tanggal Faktur"
        Me.GridColumn45.FieldName = "tanggal_faktur"
        Me.GridColumn45.MinWidth = 23
        Me.GridColumn45.Name = "GridColumn45"
        Me.GridColumn45.Visible = True
        Me.GridColumn45.VisibleIndex = 0
        Me.GridColumn45.Width = 87
        Me.GridColumn46.Caption = "No Faktur"
        Me.GridColumn46.FieldName = "nomor_faktur"
        Me.GridColumn46.MinWidth = 23
        Me.GridColumn46.Name = "GridColumn46"
        Me.GridColumn46.Visible = True
        Me.GridColumn46.VisibleIndex = 1
        Me.GridColumn46.Width = 87
        Me.GridColumn47.Caption = "Jatuh Tempo"
        Me.GridColumn47.FieldName = "jatuh_tempo"
        Me.GridColumn47.MinWidth = 23
        Me.GridColumn47.Name = "GridColumn47"
        Me.GridColumn47.Visible = True
        Me.GridColumn47.VisibleIndex = 2
        Me.GridColumn47.Width = 87
        Me.GridColumn48.Caption = "Keterangan"
        Me.GridColumn48.FieldName = "keterangan"
        Me.GridColumn48.MinWidth = 23
        Me.GridColumn48.Name = "GridColumn48"
        Me.GridColumn48.Visible = True
        Me.GridColumn48.VisibleIndex = 3
        Me.GridColumn48.Width = 87
        Me.GridColumn49.Caption = "Pemakaian Deposit"
        Me.GridColumn49.DisplayFormat.FormatString = "c0"
        Me.GridColumn49.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn49.FieldName = "penggunaan_deposit"
        Me.GridColumn49.MinWidth = 23
        Me.GridColumn49.Name = "GridColumn49"
        Me.GridColumn49.Visible = True
        Me.GridColumn49.VisibleIndex = 4
        Me.GridColumn49.Width = 87
        Me.GridColumn50.Caption = "Tunai"
        Me.GridColumn50.DisplayFormat.FormatString = "c0"
        Me.GridColumn50.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn50.FieldName = "tunai"
        Me.GridColumn50.MinWidth = 23
        Me.GridColumn50.Name = "GridColumn50"
        Me.GridColumn50.Visible = True
        Me.GridColumn50.VisibleIndex = 5
        Me.GridColumn50.Width = 87
        Me.GridColumn51.Caption = "Total Kredit"
        Me.GridColumn51.DisplayFormat.FormatString = "c0"
        Me.GridColumn51.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn51.FieldName = "total_kredit"
        Me.GridColumn51.MinWidth = 23
        Me.GridColumn51.Name = "GridColumn51"
        Me.GridColumn51.Visible = True
        Me.GridColumn51.VisibleIndex = 6
        Me.GridColumn51.Width = 87
        Me.GridColumn52.Caption = "Sisa Kredit"
        Me.GridColumn52.DisplayFormat.FormatString = "c0"
        Me.GridColumn52.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn52.FieldName = "sisa_kredit"
        Me.GridColumn52.MinWidth = 23
        Me.GridColumn52.Name = "GridColumn52"
        Me.GridColumn52.Visible = True
        Me.GridColumn52.VisibleIndex = 7
        Me.GridColumn52.Width = 87
        Me.GridColumn53.Caption = "Supplier"
        Me.GridColumn53.FieldName = "nama_supplier"
        Me.GridColumn53.MinWidth = 23
        Me.GridColumn53.Name = "GridColumn53"
        Me.GridColumn53.Visible = True
        Me.GridColumn53.VisibleIndex = 8
        Me.GridColumn53.Width = 87
        Me.GridColumn54.Caption = "Pegawai"
        Me.GridColumn54.FieldName = "nama_admin"
        Me.GridColumn54.MinWidth = 23
        Me.GridColumn54.Name = "GridColumn54"
        Me.GridColumn54.Visible = True
        Me.GridColumn54.VisibleIndex = 9
        Me.GridColumn54.Width = 87
        Me.TableLayoutPanel16.ColumnCount = 3
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 233.0!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 233.0!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel16.Controls.Add(Me.Label9, 0, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.DateEdit4, 0, 1)
        Me.TableLayoutPanel16.Controls.Add(Me.DateEdit13, 1, 1)
        Me.TableLayoutPanel16.Controls.Add(Me.Button19, 2, 1)
        Me.TableLayoutPanel16.Location = New System.Drawing.Point(3, 4)
        Me.TableLayoutPanel16.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel16.Name = "TableLayoutPanel16"
        Me.TableLayoutPanel16.RowCount = 2
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel16.Size = New System.Drawing.Size(905, 70)
        Me.TableLayoutPanel16.TabIndex = 1
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(69, 23)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Tanggal"
        Me.DateEdit4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateEdit4.EditValue = Nothing
        Me.DateEdit4.Location = New System.Drawing.Point(3, 39)
        Me.DateEdit4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateEdit4.MenuManager = Me.RibbonControl1
        Me.DateEdit4.Name = "DateEdit4"
        Me.DateEdit4.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEdit4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEdit4.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEdit4.Size = New System.Drawing.Size(227, 24)
        Me.DateEdit4.TabIndex = 1
        Me.DateEdit13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateEdit13.EditValue = Nothing
        Me.DateEdit13.Location = New System.Drawing.Point(236, 39)
        Me.DateEdit13.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateEdit13.MenuManager = Me.RibbonControl1
        Me.DateEdit13.Name = "DateEdit13"
        Me.DateEdit13.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEdit13.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEdit13.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEdit13.Size = New System.Drawing.Size(227, 24)
        Me.DateEdit13.TabIndex = 2
        Me.Button19.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button19.Location = New System.Drawing.Point(466, 37)
        Me.Button19.Margin = New System.Windows.Forms.Padding(0)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(87, 30)
        Me.Button19.TabIndex = 3
        Me.Button19.Text = "Cari"
        Me.Button19.UseVisualStyleBackColor = True
        Me.TableLayoutPanel17.ColumnCount = 2
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 63.84181!))
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 36.15819!))
        Me.TableLayoutPanel17.Controls.Add(Me.Label10, 0, 0)
        Me.TableLayoutPanel17.Location = New System.Drawing.Point(0, 436)
        Me.TableLayoutPanel17.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel17.Name = "TableLayoutPanel17"
        Me.TableLayoutPanel17.RowCount = 1
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel17.Size = New System.Drawing.Size(826, 52)
        Me.TableLayoutPanel17.TabIndex = 2
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(3, 7)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(452, 38)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "- Untuk melihat history pembayaran, Silahkan klik 2x pada baris yang diinginkan"
        '
        'Tabpenjualan
        '
        Me.Tabpenjualan.Controls.Add(Me.TableLayoutPanel18)
        Me.Tabpenjualan.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Tabpenjualan.Name = "Tabpenjualan"
        Me.Tabpenjualan.PageVisible = False
        Me.Tabpenjualan.Size = New System.Drawing.Size(1348, 488)
        Me.Tabpenjualan.Text = "Daftar Penjualan"
        Me.TableLayoutPanel18.ColumnCount = 1
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel18.Controls.Add(Me.GridControl10, 0, 1)
        Me.TableLayoutPanel18.Controls.Add(Me.TableLayoutPanel19, 0, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.TableLayoutPanel24, 0, 2)
        Me.TableLayoutPanel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel18.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel18.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel18.Name = "TableLayoutPanel18"
        Me.TableLayoutPanel18.RowCount = 3
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 78.0!))
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.TableLayoutPanel18.Size = New System.Drawing.Size(1348, 488)
        Me.TableLayoutPanel18.TabIndex = 2
        Me.GridControl10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl10.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl10.Location = New System.Drawing.Point(3, 82)
        Me.GridControl10.MainView = Me.GridView10
        Me.GridControl10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl10.MenuManager = Me.RibbonControl1
        Me.GridControl10.Name = "GridControl10"
        Me.GridControl10.Size = New System.Drawing.Size(1342, 350)
        Me.GridControl10.TabIndex = 0
        Me.GridControl10.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView10})
        Me.GridView10.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn72, Me.colno, Me.GridColumn55, Me.GridColumn56, Me.GridColumn73, Me.GridColumn74})
        Me.GridView10.DetailHeight = 458
        Me.GridView10.FixedLineWidth = 3
        Me.GridView10.GridControl = Me.GridControl10
        Me.GridView10.Name = "GridView10"
        Me.GridView10.OptionsBehavior.Editable = False
        Me.GridColumn72.FieldName = "id_penjualan"
        Me.GridColumn72.MinWidth = 23
        Me.GridColumn72.Name = "GridColumn72"
        Me.GridColumn72.Width = 87
        Me.colno.Caption = "No Nota"
        Me.colno.FieldName = "nomor_nota"
        Me.colno.MinWidth = 23
        Me.colno.Name = "colno"
        Me.colno.Visible = True
        Me.colno.VisibleIndex = 0
        Me.colno.Width = 87
        Me.GridColumn55.Caption = "Tanggal"
        Me.GridColumn55.FieldName = "tanggal_transaksi"
        Me.GridColumn55.MinWidth = 23
        Me.GridColumn55.Name = "GridColumn55"
        Me.GridColumn55.Visible = True
        Me.GridColumn55.VisibleIndex = 1
        Me.GridColumn55.Width = 87
        Me.GridColumn56.Caption = "Total"
        Me.GridColumn56.DisplayFormat.FormatString = "c0"
        Me.GridColumn56.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn56.FieldName = "total_transaksi"
        Me.GridColumn56.MinWidth = 23
        Me.GridColumn56.Name = "GridColumn56"
        Me.GridColumn56.Visible = True
        Me.GridColumn56.VisibleIndex = 2
        Me.GridColumn56.Width = 87
        Me.GridColumn73.Caption = "Kasir"
        Me.GridColumn73.FieldName = "nama_pegawai_kasir"
        Me.GridColumn73.MinWidth = 23
        Me.GridColumn73.Name = "GridColumn73"
        Me.GridColumn73.Visible = True
        Me.GridColumn73.VisibleIndex = 3
        Me.GridColumn73.Width = 87
        Me.GridColumn74.Caption = "Customer"
        Me.GridColumn74.FieldName = "nama_customer"
        Me.GridColumn74.MinWidth = 23
        Me.GridColumn74.Name = "GridColumn74"
        Me.GridColumn74.Visible = True
        Me.GridColumn74.VisibleIndex = 4
        Me.GridColumn74.Width = 87
        Me.TableLayoutPanel19.ColumnCount = 3
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 233.0!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 233.0!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel19.Controls.Add(Me.DateEdit14, 0, 1)
        Me.TableLayoutPanel19.Controls.Add(Me.DateEdit15, 1, 1)
        Me.TableLayoutPanel19.Controls.Add(Me.Button21, 2, 1)
        Me.TableLayoutPanel19.Controls.Add(Me.Label11, 0, 0)
        Me.TableLayoutPanel19.Location = New System.Drawing.Point(3, 4)
        Me.TableLayoutPanel19.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel19.Name = "TableLayoutPanel19"
        Me.TableLayoutPanel19.RowCount = 2
        Me.TableLayoutPanel19.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel19.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel19.Size = New System.Drawing.Size(905, 70)
        Me.TableLayoutPanel19.TabIndex = 1
        Me.DateEdit14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateEdit14.EditValue = Nothing
        Me.DateEdit14.Location = New System.Drawing.Point(3, 39)
        Me.DateEdit14.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateEdit14.MenuManager = Me.RibbonControl1
        Me.DateEdit14.Name = "DateEdit14"
        Me.DateEdit14.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEdit14.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEdit14.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEdit14.Size = New System.Drawing.Size(227, 24)
        Me.DateEdit14.TabIndex = 1
        Me.DateEdit15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateEdit15.EditValue = Nothing
        Me.DateEdit15.Location = New System.Drawing.Point(236, 39)
        Me.DateEdit15.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateEdit15.MenuManager = Me.RibbonControl1
        Me.DateEdit15.Name = "DateEdit15"
        Me.DateEdit15.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEdit15.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEdit15.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEdit15.Size = New System.Drawing.Size(227, 24)
        Me.DateEdit15.TabIndex = 2
        Me.Button21.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button21.Location = New System.Drawing.Point(466, 37)
        Me.Button21.Margin = New System.Windows.Forms.Padding(0)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(87, 30)
        Me.Button21.TabIndex = 3
        Me.Button21.Text = "Cari"
        Me.Button21.UseVisualStyleBackColor = True
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(3, 6)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(69, 23)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Tanggal"
        Me.TableLayoutPanel24.ColumnCount = 3
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel24.Controls.Add(Me.Button13, 1, 0)
        Me.TableLayoutPanel24.Controls.Add(Me.Button22, 0, 0)
        Me.TableLayoutPanel24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel24.Location = New System.Drawing.Point(0, 436)
        Me.TableLayoutPanel24.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel24.Name = "TableLayoutPanel24"
        Me.TableLayoutPanel24.RowCount = 1
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel24.Size = New System.Drawing.Size(1348, 52)
        Me.TableLayoutPanel24.TabIndex = 2
        Me.Button13.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.Button13.FlatAppearance.BorderSize = 0
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.ForeColor = System.Drawing.Color.White
        Me.Button13.Location = New System.Drawing.Point(183, 0)
        Me.Button13.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(174, 52)
        Me.Button13.TabIndex = 1
        Me.Button13.Text = "Cetak Nota"
        Me.Button13.UseVisualStyleBackColor = False
        Me.Button22.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.Button22.FlatAppearance.BorderSize = 0
        Me.Button22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button22.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button22.ForeColor = System.Drawing.Color.White
        Me.Button22.Location = New System.Drawing.Point(3, 0)
        Me.Button22.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(174, 52)
        Me.Button22.TabIndex = 0
        Me.Button22.Text = "Tambah"
        Me.Button22.UseVisualStyleBackColor = False
        '
        'Tabreturpenjualan
        '
        Me.Tabreturpenjualan.Controls.Add(Me.TableLayoutPanel20)
        Me.Tabreturpenjualan.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Tabreturpenjualan.Name = "Tabreturpenjualan"
        Me.Tabreturpenjualan.PageVisible = False
        Me.Tabreturpenjualan.Size = New System.Drawing.Size(1348, 488)
        Me.Tabreturpenjualan.Text = "Retur Penjualan"
        Me.TableLayoutPanel20.ColumnCount = 1
        Me.TableLayoutPanel20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel20.Controls.Add(Me.Button24, 0, 2)
        Me.TableLayoutPanel20.Controls.Add(Me.GridControl11, 0, 1)
        Me.TableLayoutPanel20.Controls.Add(Me.TableLayoutPanel21, 0, 0)
        Me.TableLayoutPanel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel20.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel20.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel20.Name = "TableLayoutPanel20"
        Me.TableLayoutPanel20.RowCount = 3
        Me.TableLayoutPanel20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 78.0!))
        Me.TableLayoutPanel20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.TableLayoutPanel20.Size = New System.Drawing.Size(1348, 488)
        Me.TableLayoutPanel20.TabIndex = 1
        Me.Button24.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.Button24.FlatAppearance.BorderSize = 0
        Me.Button24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button24.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button24.ForeColor = System.Drawing.Color.White
        Me.Button24.Location = New System.Drawing.Point(3, 440)
        Me.Button24.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(154, 44)
        Me.Button24.TabIndex = 2
        Me.Button24.Text = "Tambah"
        Me.Button24.UseVisualStyleBackColor = False
        Me.GridControl11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl11.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl11.Location = New System.Drawing.Point(3, 82)
        Me.GridControl11.MainView = Me.GridView11
        Me.GridControl11.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl11.MenuManager = Me.RibbonControl1
        Me.GridControl11.Name = "GridControl11"
        Me.GridControl11.Size = New System.Drawing.Size(1342, 350)
        Me.GridControl11.TabIndex = 0
        Me.GridControl11.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView11})
        Me.GridView11.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn58, Me.GridColumn59, Me.GridColumn60, Me.GridColumn61})
        Me.GridView11.DetailHeight = 458
        Me.GridView11.FixedLineWidth = 3
        Me.GridView11.GridControl = Me.GridControl11
        Me.GridView11.Name = "GridView11"
        Me.GridView11.OptionsBehavior.Editable = False
        Me.GridColumn58.Caption = "No Transaksi"
        Me.GridColumn58.FieldName = "nomor_transaksi"
        Me.GridColumn58.MinWidth = 23
        Me.GridColumn58.Name = "GridColumn58"
        Me.GridColumn58.Visible = True
        Me.GridColumn58.VisibleIndex = 0
        Me.GridColumn58.Width = 87
        Me.GridColumn59.Caption = "Tanggal Retur"
        Me.GridColumn59.FieldName = "tanggal_retur"
        Me.GridColumn59.MinWidth = 23
        Me.GridColumn59.Name = "GridColumn59"
        Me.GridColumn59.Visible = True
        Me.GridColumn59.VisibleIndex = 1
        Me.GridColumn59.Width = 87
        Me.GridColumn60.Caption = "Pegawai"
        Me.GridColumn60.FieldName = "nama_pegawai"
        Me.GridColumn60.MinWidth = 23
        Me.GridColumn60.Name = "GridColumn60"
        Me.GridColumn60.Visible = True
        Me.GridColumn60.VisibleIndex = 2
        Me.GridColumn60.Width = 87
        Me.GridColumn61.Caption = "Customer"
        Me.GridColumn61.FieldName = "nama_customer"
        Me.GridColumn61.MinWidth = 23
        Me.GridColumn61.Name = "GridColumn61"
        Me.GridColumn61.Visible = True
        Me.GridColumn61.VisibleIndex = 3
        Me.GridColumn61.Width = 87
        Me.TableLayoutPanel21.ColumnCount = 3
        Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 233.0!))
        Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 233.0!))
        Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel21.Controls.Add(Me.Label12, 0, 0)
        Me.TableLayoutPanel21.Controls.Add(Me.DateEdit16, 0, 1)
        Me.TableLayoutPanel21.Controls.Add(Me.DateEdit17, 1, 1)
        Me.TableLayoutPanel21.Controls.Add(Me.Button23, 2, 1)
        Me.TableLayoutPanel21.Location = New System.Drawing.Point(3, 4)
        Me.TableLayoutPanel21.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel21.Name = "TableLayoutPanel21"
        Me.TableLayoutPanel21.RowCount = 2
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel21.Size = New System.Drawing.Size(905, 70)
        Me.TableLayoutPanel21.TabIndex = 1
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(3, 6)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(69, 23)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Tanggal"
        Me.DateEdit16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateEdit16.EditValue = Nothing
        Me.DateEdit16.Location = New System.Drawing.Point(3, 39)
        Me.DateEdit16.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateEdit16.MenuManager = Me.RibbonControl1
        Me.DateEdit16.Name = "DateEdit16"
        Me.DateEdit16.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEdit16.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEdit16.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEdit16.Size = New System.Drawing.Size(227, 24)
        Me.DateEdit16.TabIndex = 1
        Me.DateEdit17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateEdit17.EditValue = Nothing
        Me.DateEdit17.Location = New System.Drawing.Point(236, 39)
        Me.DateEdit17.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateEdit17.MenuManager = Me.RibbonControl1
        Me.DateEdit17.Name = "DateEdit17"
        Me.DateEdit17.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEdit17.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEdit17.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEdit17.Size = New System.Drawing.Size(227, 24)
        Me.DateEdit17.TabIndex = 2
        Me.Button23.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button23.Location = New System.Drawing.Point(466, 37)
        Me.Button23.Margin = New System.Windows.Forms.Padding(0)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(87, 30)
        Me.Button23.TabIndex = 3
        Me.Button23.Text = "Cari"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'tabStokOpname
        '
        Me.tabStokOpname.Controls.Add(Me.TableLayoutPanel22)
        Me.tabStokOpname.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tabStokOpname.Name = "tabStokOpname"
        Me.tabStokOpname.PageVisible = False
        Me.tabStokOpname.Size = New System.Drawing.Size(1348, 488)
        Me.tabStokOpname.Text = "Stok Opname"
        Me.TableLayoutPanel22.ColumnCount = 1
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel22.Controls.Add(Me.Panel11, 0, 2)
        Me.TableLayoutPanel22.Controls.Add(Me.TableLayoutPanel23, 0, 0)
        Me.TableLayoutPanel22.Controls.Add(Me.GridControl12, 0, 1)
        Me.TableLayoutPanel22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel22.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel22.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel22.Name = "TableLayoutPanel22"
        Me.TableLayoutPanel22.RowCount = 3
        Me.TableLayoutPanel22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 78.0!))
        Me.TableLayoutPanel22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.TableLayoutPanel22.Size = New System.Drawing.Size(1348, 488)
        Me.TableLayoutPanel22.TabIndex = 2
        Me.Panel11.Controls.Add(Me.Button30)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(0, 436)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(1348, 52)
        Me.Panel11.TabIndex = 4
        Me.Button30.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.Button30.FlatAppearance.BorderSize = 0
        Me.Button30.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button30.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button30.ForeColor = System.Drawing.Color.White
        Me.Button30.Location = New System.Drawing.Point(3, -1)
        Me.Button30.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(154, 52)
        Me.Button30.TabIndex = 0
        Me.Button30.Text = "Tambah"
        Me.Button30.UseVisualStyleBackColor = False
        Me.TableLayoutPanel23.ColumnCount = 2
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 284.0!))
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel23.Controls.Add(Me.Label15, 0, 0)
        Me.TableLayoutPanel23.Controls.Add(Me.Panel12, 0, 1)
        Me.TableLayoutPanel23.Controls.Add(Me.Button31, 1, 1)
        Me.TableLayoutPanel23.Location = New System.Drawing.Point(3, 4)
        Me.TableLayoutPanel23.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel23.Name = "TableLayoutPanel23"
        Me.TableLayoutPanel23.RowCount = 2
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel23.Size = New System.Drawing.Size(905, 70)
        Me.TableLayoutPanel23.TabIndex = 2
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(3, 6)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(111, 23)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Jenis Opname"
        Me.Button31.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button31.Location = New System.Drawing.Point(284, 37)
        Me.Button31.Margin = New System.Windows.Forms.Padding(0)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(87, 30)
        Me.Button31.TabIndex = 2
        Me.Button31.Text = "Cari"
        Me.Button31.UseVisualStyleBackColor = True
        Me.Panel12.Controls.Add(Me.RadioButton1)
        Me.Panel12.Controls.Add(Me.rbrusak)
        Me.Panel12.Controls.Add(Me.rbhilang)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(0, 35)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(284, 35)
        Me.Panel12.TabIndex = 1
        Me.rbrusak.AutoSize = True
        Me.rbrusak.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbrusak.Location = New System.Drawing.Point(76, 7)
        Me.rbrusak.Name = "rbrusak"
        Me.rbrusak.Size = New System.Drawing.Size(60, 21)
        Me.rbrusak.TabIndex = 1
        Me.rbrusak.Text = "Rusak"
        Me.rbrusak.UseVisualStyleBackColor = True
        Me.rbhilang.AutoSize = True
        Me.rbhilang.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbhilang.Location = New System.Drawing.Point(150, 7)
        Me.rbhilang.Name = "rbhilang"
        Me.rbhilang.Size = New System.Drawing.Size(63, 21)
        Me.rbhilang.TabIndex = 2
        Me.rbhilang.Text = "Hilang"
        Me.rbhilang.UseVisualStyleBackColor = True
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(3, 7)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(67, 21)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Semua"
        Me.RadioButton1.UseVisualStyleBackColor = True
        Me.GridControl12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl12.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl12.Location = New System.Drawing.Point(3, 82)
        Me.GridControl12.MainView = Me.GridView12
        Me.GridControl12.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl12.MenuManager = Me.RibbonControl1
        Me.GridControl12.Name = "GridControl12"
        Me.GridControl12.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEdit2})
        Me.GridControl12.Size = New System.Drawing.Size(1342, 350)
        Me.GridControl12.TabIndex = 3
        Me.GridControl12.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView12})
        Me.GridView12.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn38, Me.GridColumn41, Me.GridColumn43, Me.GridColumn62, Me.GridColumn63, Me.GridColumn64, Me.GridColumn69, Me.GridColumn65, Me.GridColumn66, Me.GridColumn67, Me.GridColumn68})
        Me.GridView12.DetailHeight = 458
        Me.GridView12.FixedLineWidth = 3
        Me.GridView12.GridControl = Me.GridControl12
        Me.GridView12.Name = "GridView12"
        Me.GridView12.OptionsBehavior.Editable = False
        Me.GridColumn38.Caption = "Tanggal"
        Me.GridColumn38.FieldName = "waktu"
        Me.GridColumn38.MinWidth = 23
        Me.GridColumn38.Name = "GridColumn38"
        Me.GridColumn38.Visible = True
        Me.GridColumn38.VisibleIndex = 0
        Me.GridColumn38.Width = 87
        Me.GridColumn41.Caption = "Produk"
        Me.GridColumn41.FieldName = "nama_produk"
        Me.GridColumn41.MinWidth = 23
        Me.GridColumn41.Name = "GridColumn41"
        Me.GridColumn41.Visible = True
        Me.GridColumn41.VisibleIndex = 1
        Me.GridColumn41.Width = 87
        Me.GridColumn43.Caption = "Barcode"
        Me.GridColumn43.FieldName = "barcode"
        Me.GridColumn43.MinWidth = 23
        Me.GridColumn43.Name = "GridColumn43"
        Me.GridColumn43.Visible = True
        Me.GridColumn43.VisibleIndex = 2
        Me.GridColumn43.Width = 87
        Me.GridColumn62.Caption = "Satuan"
        Me.GridColumn62.FieldName = "nama_satuan"
        Me.GridColumn62.MinWidth = 23
        Me.GridColumn62.Name = "GridColumn62"
        Me.GridColumn62.Visible = True
        Me.GridColumn62.VisibleIndex = 3
        Me.GridColumn62.Width = 87
        Me.GridColumn63.Caption = "Sumber"
        Me.GridColumn63.FieldName = "jenis_sumber"
        Me.GridColumn63.MinWidth = 23
        Me.GridColumn63.Name = "GridColumn63"
        Me.GridColumn63.Visible = True
        Me.GridColumn63.VisibleIndex = 4
        Me.GridColumn63.Width = 87
        Me.GridColumn64.Caption = "Etalase / Display"
        Me.GridColumn64.FieldName = "nama_etalase_display"
        Me.GridColumn64.MinWidth = 23
        Me.GridColumn64.Name = "GridColumn64"
        Me.GridColumn64.Visible = True
        Me.GridColumn64.VisibleIndex = 5
        Me.GridColumn64.Width = 87
        Me.GridColumn69.Caption = "Expired Date"
        Me.GridColumn69.FieldName = "expiry_date"
        Me.GridColumn69.MinWidth = 23
        Me.GridColumn69.Name = "GridColumn69"
        Me.GridColumn69.Visible = True
        Me.GridColumn69.VisibleIndex = 6
        Me.GridColumn69.Width = 87
        Me.GridColumn65.Caption = "Sisa Stok"
        Me.GridColumn65.FieldName = "sisa_stok"
    End Sub

End Class
