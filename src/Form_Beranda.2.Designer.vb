Partial Class form_beranda
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.ItemLinks.Add(Me.BarButtonItem3)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.BarButtonItem4)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.BarButtonItem5)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.BarButtonItem11)
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.Text = "Data Personal"
        '
        'RibbonPageGroup8
        '
        Me.RibbonPageGroup8.ItemLinks.Add(Me.BarButtonItem8)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.BarButtonItem9)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.BarButtonItem10)
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        Me.RibbonPageGroup8.Text = "Data Etalase"
        '
        'RibbonPageGroup9
        '
        Me.RibbonPageGroup9.ItemLinks.Add(Me.btngroupbarang)
        Me.RibbonPageGroup9.ItemLinks.Add(Me.BarButtonItem6)
        Me.RibbonPageGroup9.ItemLinks.Add(Me.BarButtonItem7)
        Me.RibbonPageGroup9.Name = "RibbonPageGroup9"
        Me.RibbonPageGroup9.Text = "Data Pendukung"
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup2})
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "Pembelian"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnbarangmasuk)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnbarangkeluar)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnreturbarang)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem2)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem13)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        '
        'RibbonPage5
        '
        Me.RibbonPage5.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup10, Me.RibbonPageGroup11})
        Me.RibbonPage5.Name = "RibbonPage5"
        Me.RibbonPage5.Text = "Gudang"
        '
        'RibbonPageGroup10
        '
        Me.RibbonPageGroup10.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup10.ItemLinks.Add(Me.btntransferproduk)
        Me.RibbonPageGroup10.Name = "RibbonPageGroup10"
        Me.RibbonPageGroup10.Text = "Perpindahan Barang"
        '
        'RibbonPageGroup11
        '
        Me.RibbonPageGroup11.ItemLinks.Add(Me.BarButtonItem12)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.BarButtonItem14)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.v)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.BarButtonItem16)
        Me.RibbonPageGroup11.Name = "RibbonPageGroup11"
        Me.RibbonPageGroup11.Text = "Pemantauan"
        '
        'RibbonPage6
        '
        Me.RibbonPage6.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup12})
        Me.RibbonPage6.Name = "RibbonPage6"
        Me.RibbonPage6.Text = "Penjualan"
        '
        'RibbonPageGroup12
        '
        Me.RibbonPageGroup12.ItemLinks.Add(Me.BarButtonItem15)
        Me.RibbonPageGroup12.ItemLinks.Add(Me.BarButtonItem17)
        Me.RibbonPageGroup12.ItemLinks.Add(Me.BarButtonItem18)
        Me.RibbonPageGroup12.ItemLinks.Add(Me.BarButtonItem19)
        Me.RibbonPageGroup12.Name = "RibbonPageGroup12"
        '
        'RibbonPage3
        '
        Me.RibbonPage3.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup3, Me.RibbonPageGroup5, Me.RibbonPageGroup6})
        Me.RibbonPage3.Name = "RibbonPage3"
        Me.RibbonPage3.Text = "Laporan"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnlappiutangpelanggan)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.Text = "Penjualan"
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnlapbarangmasuk)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnlapreturbarang)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.Text = "Pembelian"
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnlapkartustok)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem20)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.Text = "Barang"
        '
        'RibbonPage4
        '
        Me.RibbonPage4.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup4})
        Me.RibbonPage4.Name = "RibbonPage4"
        Me.RibbonPage4.Text = "Setting"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btncompany)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnuser)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnsetnotransaksi)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnmenu)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.ClosePageButtonShowMode = DevExpress.XtraTab.ClosePageButtonShowMode.InAllTabPageHeaders
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 195)
        Me.XtraTabControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabSupplier
        Me.XtraTabControl1.Size = New System.Drawing.Size(1350, 519)
        Me.XtraTabControl1.TabIndex = 1
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabProduk, Me.tabSupplier, Me.tabCustomer, Me.tabPembelian, Me.tabPoPembelian, Me.tabreturpembelian, Me.tabhutang, Me.tabPembayaranPiutang, Me.tabpencarianprodukdidisplay, Me.tabPencarianProdukdiEtalase, Me.tabPromo, Me.tabPembayaran, Me.Tabpenjualan, Me.Tabreturpenjualan, Me.tabStokOpname})
        '
        'tabSupplier
        '
        Me.tabSupplier.Controls.Add(Me.TableLayoutPanel1)
        Me.tabSupplier.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tabSupplier.Name = "tabSupplier"
        Me.tabSupplier.PageVisible = False
        Me.tabSupplier.Size = New System.Drawing.Size(1348, 488)
        Me.tabSupplier.Text = "Supplier"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Button1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GridControl1, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1348, 488)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(3, 440)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(154, 44)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Tambah"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl1.Location = New System.Drawing.Point(3, 4)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl1.MenuManager = Me.RibbonControl1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1342, 428)
        Me.GridControl1.TabIndex = 2
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.nama_supplier, Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn5})
        Me.GridView1.DetailHeight = 458
        Me.GridView1.FixedLineWidth = 3
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        '
        'nama_supplier
        '
        Me.nama_supplier.Caption = "Supplier"
        Me.nama_supplier.FieldName = "nama_supplier"
        Me.nama_supplier.MinWidth = 23
        Me.nama_supplier.Name = "nama_supplier"
        Me.nama_supplier.Visible = True
        Me.nama_supplier.VisibleIndex = 0
        Me.nama_supplier.Width = 87
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Saldo Deposit"
        Me.GridColumn1.FieldName = "deposit"
        Me.GridColumn1.MinWidth = 23
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 1
        Me.GridColumn1.Width = 87
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Alamat"
        Me.GridColumn2.FieldName = "alamat"
        Me.GridColumn2.MinWidth = 23
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 2
        Me.GridColumn2.Width = 87
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Telepon"
        Me.GridColumn3.FieldName = "no_telp"
        Me.GridColumn3.MinWidth = 23
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 3
        Me.GridColumn3.Width = 87
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Asal Kota"
        Me.GridColumn5.FieldName = "kota"
        Me.GridColumn5.MinWidth = 23
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        Me.GridColumn5.Width = 87
        '
        'tabProduk
        '
        Me.tabProduk.Controls.Add(Me.TableLayoutPanel37)
        Me.tabProduk.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tabProduk.Name = "tabProduk"
        Me.tabProduk.PageVisible = False
        Me.tabProduk.Size = New System.Drawing.Size(1348, 488)
        Me.tabProduk.Text = "Produk"
        '
        'TableLayoutPanel37
        '
        Me.TableLayoutPanel37.ColumnCount = 1
        Me.TableLayoutPanel37.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel37.Controls.Add(Me.Panel1, 0, 2)
        Me.TableLayoutPanel37.Controls.Add(Me.TableLayoutPanel38, 0, 0)
        Me.TableLayoutPanel37.Controls.Add(Me.GridControl24, 0, 1)
        Me.TableLayoutPanel37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel37.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel37.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel37.Name = "TableLayoutPanel37"
        Me.TableLayoutPanel37.RowCount = 3
        Me.TableLayoutPanel37.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 78.0!))
        Me.TableLayoutPanel37.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel37.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.TableLayoutPanel37.Size = New System.Drawing.Size(1348, 488)
        Me.TableLayoutPanel37.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button27)
        Me.Panel1.Controls.Add(Me.Button25)
        Me.Panel1.Controls.Add(Me.Button18)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 436)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1348, 52)
        Me.Panel1.TabIndex = 4
        '
        'Button27
        '
        Me.Button27.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.Button27.FlatAppearance.BorderSize = 0
        Me.Button27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button27.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button27.ForeColor = System.Drawing.Color.White
        Me.Button27.Location = New System.Drawing.Point(378, 0)
        Me.Button27.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(180, 52)
        Me.Button27.TabIndex = 2
        Me.Button27.Text = "Konversi Produksi"
        Me.Button27.UseVisualStyleBackColor = False
        '
        'Button25
        '
        Me.Button25.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.Button25.FlatAppearance.BorderSize = 0
        Me.Button25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button25.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button25.ForeColor = System.Drawing.Color.White
        Me.Button25.Location = New System.Drawing.Point(190, -1)
        Me.Button25.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(154, 52)
        Me.Button25.TabIndex = 1
        Me.Button25.Text = "Konversi Satuan"
        Me.Button25.UseVisualStyleBackColor = False
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.Button18.FlatAppearance.BorderSize = 0
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button18.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.ForeColor = System.Drawing.Color.White
        Me.Button18.Location = New System.Drawing.Point(3, -1)
        Me.Button18.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(154, 52)
        Me.Button18.TabIndex = 0
        Me.Button18.Text = "Tambah (F1)"
        Me.Button18.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel38
        '
        Me.TableLayoutPanel38.ColumnCount = 2
        Me.TableLayoutPanel38.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.9617!))
        Me.TableLayoutPanel38.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 44.0383!))
        Me.TableLayoutPanel38.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel38.Controls.Add(Me.Panel2, 1, 0)
        Me.TableLayoutPanel38.Controls.Add(Me.Panel10, 0, 0)
        Me.TableLayoutPanel38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel38.Location = New System.Drawing.Point(3, 4)
        Me.TableLayoutPanel38.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel38.Name = "TableLayoutPanel38"
        Me.TableLayoutPanel38.RowCount = 1
        Me.TableLayoutPanel38.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel38.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel38.Size = New System.Drawing.Size(1342, 70)
        Me.TableLayoutPanel38.TabIndex = 2
        '
        'Panel2
        '
        Me.Panel2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Panel2.Controls.Add(Me.Label32)
        Me.Panel2.Controls.Add(Me.ComboBox6)
        Me.Panel2.Controls.Add(Me.Label33)
        Me.Panel2.Location = New System.Drawing.Point(836, 13)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(503, 44)
        Me.Panel2.TabIndex = 0
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label32.Location = New System.Drawing.Point(423, 8)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(78, 23)
        Me.Label32.TabIndex = 25
        Me.Label32.Text = "Halaman"
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(343, 9)
        Me.ComboBox6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(73, 25)
        Me.ComboBox6.TabIndex = 24
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label33.Location = New System.Drawing.Point(262, 9)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(78, 23)
        Me.Label33.TabIndex = 23
        Me.Label33.Text = "Halaman"
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Button26)
        Me.Panel10.Controls.Add(Me.ComboBoxEdit1)
        Me.Panel10.Controls.Add(Me.Label14)
        Me.Panel10.Controls.Add(Me.TextBox1)
        Me.Panel10.Controls.Add(Me.Label13)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Panel10.Location = New System.Drawing.Point(3, 4)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(745, 62)
        Me.Panel10.TabIndex = 1
        '
        'Button26
        '
        Me.Button26.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button26.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.Button26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button26.ForeColor = System.Drawing.Color.White
        Me.Button26.Location = New System.Drawing.Point(520, 30)
        Me.Button26.Margin = New System.Windows.Forms.Padding(0)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(87, 34)
        Me.Button26.TabIndex = 5
        Me.Button26.Text = "Cari"
        Me.Button26.UseVisualStyleBackColor = False
        '
        'ComboBoxEdit1
        '
        Me.ComboBoxEdit1.Location = New System.Drawing.Point(276, 29)
        Me.ComboBoxEdit1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBoxEdit1.MenuManager = Me.RibbonControl1
        Me.ComboBoxEdit1.Name = "ComboBoxEdit1"
        Me.ComboBoxEdit1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ComboBoxEdit1.Properties.Appearance.Options.UseFont = True
        Me.ComboBoxEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEdit1.Properties.Items.AddRange(New Object() {"SEMUA KATEGORI", "PRODUK", "PAKET", "KONVERSI", "BAHAN OPERASIONAL", "BUAH"})
        Me.ComboBoxEdit1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEdit1.Size = New System.Drawing.Size(233, 30)
        Me.ComboBoxEdit1.TabIndex = 4
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(273, 5)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(74, 23)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "Kategori"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.TextBox1.Location = New System.Drawing.Point(7, 29)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(255, 30)
        Me.TextBox1.TabIndex = 2
        '
        'Label13
        '
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(6, 4)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(91, 23)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Kata Kunci"
        '
        'GridControl24
        '
        Me.GridControl24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl24.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl24.Location = New System.Drawing.Point(3, 82)
        Me.GridControl24.MainView = Me.GridView36
        Me.GridControl24.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl24.MenuManager = Me.RibbonControl1
        Me.GridControl24.Name = "GridControl24"
        Me.GridControl24.Size = New System.Drawing.Size(1342, 350)
        Me.GridControl24.TabIndex = 3
        Me.GridControl24.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView36})
        '
        'GridView36
        '
        Me.GridView36.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn184, Me.GridColumn185, Me.GridColumn186, Me.GridColumn187, Me.GridColumn188, Me.GridColumn189, Me.GridColumn190, Me.GridColumn191})
        Me.GridView36.DetailHeight = 458
        Me.GridView36.FixedLineWidth = 3
        Me.GridView36.GridControl = Me.GridControl24
        Me.GridView36.Name = "GridView36"
        Me.GridView36.OptionsBehavior.Editable = False
        '
        'GridColumn184
        '
        Me.GridColumn184.Caption = "Produk"
        Me.GridColumn184.FieldName = "nama_produk"
        Me.GridColumn184.MinWidth = 23
        Me.GridColumn184.Name = "GridColumn184"
        Me.GridColumn184.Visible = True
        Me.GridColumn184.VisibleIndex = 0
        Me.GridColumn184.Width = 87
        '
        'GridColumn185
        '
        Me.GridColumn185.Caption = "Barcode"
        Me.GridColumn185.FieldName = "barcode"
        Me.GridColumn185.MinWidth = 23
        Me.GridColumn185.Name = "GridColumn185"
        Me.GridColumn185.Visible = True
        Me.GridColumn185.VisibleIndex = 1
        Me.GridColumn185.Width = 87
        '
        'GridColumn186
        '
        Me.GridColumn186.Caption = "Jenis Produk"
        Me.GridColumn186.FieldName = "jenis_produk"
        Me.GridColumn186.MinWidth = 23
        Me.GridColumn186.Name = "GridColumn186"
        Me.GridColumn186.Visible = True
        Me.GridColumn186.VisibleIndex = 2
        Me.GridColumn186.Width = 87
        '
        'GridColumn187
        '
        Me.GridColumn187.Caption = "Kategori"
        Me.GridColumn187.FieldName = "nama_kategori"
        Me.GridColumn187.MinWidth = 23
        Me.GridColumn187.Name = "GridColumn187"
        Me.GridColumn187.Visible = True
        Me.GridColumn187.VisibleIndex = 3
        Me.GridColumn187.Width = 87
        '
        'GridColumn188
        '
        Me.GridColumn188.Caption = "Harga Pokok Produksi"
        Me.GridColumn188.DisplayFormat.FormatString = "c2"
        Me.GridColumn188.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn188.FieldName = "harga_pokok_produksi"
        Me.GridColumn188.MinWidth = 23
        Me.GridColumn188.Name = "GridColumn188"
        Me.GridColumn188.Visible = True
        Me.GridColumn188.VisibleIndex = 4
        Me.GridColumn188.Width = 87
        '
        'GridColumn189
        '
        Me.GridColumn189.Caption = "Stok Awal"
        Me.GridColumn189.DisplayFormat.FormatString = "n2"
        Me.GridColumn189.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn189.FieldName = "stok_awal_qty"
        Me.GridColumn189.MinWidth = 23
        Me.GridColumn189.Name = "GridColumn189"
        Me.GridColumn189.Visible = True
        Me.GridColumn189.VisibleIndex = 5
        Me.GridColumn189.Width = 87
        '
        'GridColumn190
        '
        Me.GridColumn190.Caption = "Qty Keseluruhan"
        Me.GridColumn190.DisplayFormat.FormatString = "n2"
        Me.GridColumn190.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn190.FieldName = "stok_keseluruhan"
        Me.GridColumn190.MinWidth = 23
        Me.GridColumn190.Name = "GridColumn190"
        Me.GridColumn190.Visible = True
        Me.GridColumn190.VisibleIndex = 6
        Me.GridColumn190.Width = 87
        '
        'GridColumn191
        '
        Me.GridColumn191.Caption = "Satuan"
        Me.GridColumn191.FieldName = "stok_awal_nama_satuan"
        Me.GridColumn191.MinWidth = 23
        Me.GridColumn191.Name = "GridColumn191"
        Me.GridColumn191.Visible = True
        Me.GridColumn191.VisibleIndex = 7
        Me.GridColumn191.Width = 87
        '
        'tabCustomer
        '
        Me.tabCustomer.Controls.Add(Me.TableLayoutPanel2)
        Me.tabCustomer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tabCustomer.Name = "tabCustomer"
        Me.tabCustomer.PageVisible = False
        Me.tabCustomer.Size = New System.Drawing.Size(1348, 488)
        Me.tabCustomer.Text = "Customer"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.GridControl2, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Button2, 0, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1348, 488)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'GridControl2
        '
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl2.Location = New System.Drawing.Point(3, 4)
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl2.MenuManager = Me.RibbonControl1
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.Size = New System.Drawing.Size(1342, 428)
        Me.GridControl2.TabIndex = 1
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn10, Me.GridColumn4, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn12, Me.GridColumn13})
        Me.GridView2.DetailHeight = 458
        Me.GridView2.FixedLineWidth = 3
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.Editable = False
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "No Customer"
        Me.GridColumn10.FieldName = "no_customer"
        Me.GridColumn10.MinWidth = 23
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 0
        Me.GridColumn10.Width = 87
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Customer"
        Me.GridColumn4.FieldName = "nama_customer"
        Me.GridColumn4.MinWidth = 23
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 1
        Me.GridColumn4.Width = 87
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Alamat"
        Me.GridColumn6.FieldName = "alamat"
        Me.GridColumn6.MinWidth = 23
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 3
        Me.GridColumn6.Width = 87
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Telpon"
        Me.GridColumn7.FieldName = "no_telp"
        Me.GridColumn7.MinWidth = 23
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 4
        Me.GridColumn7.Width = 87
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Saldo Deposit"
        Me.GridColumn8.DisplayFormat.FormatString = "c0"
        Me.GridColumn8.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn8.FieldName = "deposit"
        Me.GridColumn8.MinWidth = 23
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 2
        Me.GridColumn8.Width = 87
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Poin"
        Me.GridColumn9.FieldName = "poin"
        Me.GridColumn9.MinWidth = 23
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 5
        Me.GridColumn9.Width = 87
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Kota"
        Me.GridColumn12.FieldName = "kota"
        Me.GridColumn12.MinWidth = 23
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 6
        Me.GridColumn12.Width = 87
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Provinsi"
        Me.GridColumn13.FieldName = "provinsi"
        Me.GridColumn13.MinWidth = 23
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 7
        Me.GridColumn13.Width = 87
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(3, 440)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(154, 44)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "Tambah"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'tabPembelian
        '
        Me.tabPembelian.Controls.Add(Me.TableLayoutPanel3)
        Me.tabPembelian.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tabPembelian.Name = "tabPembelian"
        Me.tabPembelian.PageVisible = False
        Me.tabPembelian.Size = New System.Drawing.Size(1348, 488)
        Me.tabPembelian.Text = "Daftar Pembelian"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Panel3, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel4, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.GridControl3, 0, 1)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 78.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(1348, 488)
        Me.TableLayoutPanel3.TabIndex = 1
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Button3)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 436)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1348, 52)
        Me.Panel3.TabIndex = 4
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(3, -1)
        Me.Button3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(154, 52)
        Me.Button3.TabIndex = 0
        Me.Button3.Text = "Tambah (F1)"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 3
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 233.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 233.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.DateEdit1, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.DateEdit2, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Button4, 2, 1)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 4)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(905, 70)
        Me.TableLayoutPanel4.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Tanggal"
        '
        'DateEdit1
        '
        Me.DateEdit1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateEdit1.EditValue = Nothing
        Me.DateEdit1.Location = New System.Drawing.Point(3, 39)
        Me.DateEdit1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateEdit1.MenuManager = Me.RibbonControl1
        Me.DateEdit1.Name = "DateEdit1"
        Me.DateEdit1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit1.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit1.Size = New System.Drawing.Size(227, 24)
        Me.DateEdit1.TabIndex = 1
        '
        'DateEdit2
        '
        Me.DateEdit2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateEdit2.EditValue = Nothing
        Me.DateEdit2.Location = New System.Drawing.Point(236, 39)
        Me.DateEdit2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateEdit2.MenuManager = Me.RibbonControl1
        Me.DateEdit2.Name = "DateEdit2"
        Me.DateEdit2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit2.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit2.Size = New System.Drawing.Size(227, 24)
        Me.DateEdit2.TabIndex = 2
        '
        'Button4
        '
        Me.Button4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button4.Location = New System.Drawing.Point(466, 37)
        Me.Button4.Margin = New System.Windows.Forms.Padding(0)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(87, 30)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "Cari"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'GridControl3
        '
        Me.GridControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl3.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl3.Location = New System.Drawing.Point(3, 82)
        Me.GridControl3.MainView = Me.GridView3
        Me.GridControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl3.MenuManager = Me.RibbonControl1
        Me.GridControl3.Name = "GridControl3"
        Me.GridControl3.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEdit1})
        Me.GridControl3.Size = New System.Drawing.Size(1342, 350)
        Me.GridControl3.TabIndex = 3
        Me.GridControl3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3})
        '
        'GridView3
        '
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn14, Me.GridColumn15, Me.GridColumn16, Me.GridColumn11, Me.GridColumn22, Me.GridColumn153, Me.GridColumn154, Me.GridColumn161, Me.GridColumn162, Me.GridColumn163})
        Me.GridView3.DetailHeight = 458
        Me.GridView3.FixedLineWidth = 3
        Me.GridView3.GridControl = Me.GridControl3
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsBehavior.Editable = False
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Nomor Faktur"
        Me.GridColumn14.FieldName = "nomor_faktur"
        Me.GridColumn14.MinWidth = 23
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 0
        Me.GridColumn14.Width = 87
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Tanggal Faktur"
        Me.GridColumn15.FieldName = "tanggal_faktur"
        Me.GridColumn15.MinWidth = 23
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 1
        Me.GridColumn15.Width = 87
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Jatuh Tempo"
        Me.GridColumn16.FieldName = "jatuh_tempo"
        Me.GridColumn16.MinWidth = 23
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 2
        Me.GridColumn16.Width = 87
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Keterangan"
        Me.GridColumn11.FieldName = "keterangan"
        Me.GridColumn11.MinWidth = 23
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 3
        Me.GridColumn11.Width = 87
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Pemakaian Deposit"
        Me.GridColumn22.FieldName = "penggunaan_deposit"
        Me.GridColumn22.MinWidth = 23
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 4
        Me.GridColumn22.Width = 87
        '
        'GridColumn153
        '
        Me.GridColumn153.Caption = "Tunai"
        Me.GridColumn153.DisplayFormat.FormatString = "c2"
        Me.GridColumn153.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn153.FieldName = "tunai"
        Me.GridColumn153.MinWidth = 23
        Me.GridColumn153.Name = "GridColumn153"
        Me.GridColumn153.Visible = True
        Me.GridColumn153.VisibleIndex = 5
        Me.GridColumn153.Width = 87
        '
        'GridColumn154
        '
        Me.GridColumn154.Caption = "Total Kredit"
        Me.GridColumn154.DisplayFormat.FormatString = "c2"
        Me.GridColumn154.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn154.FieldName = "total_kredit"
        Me.GridColumn154.MinWidth = 23
        Me.GridColumn154.Name = "GridColumn154"
        Me.GridColumn154.Visible = True
        Me.GridColumn154.VisibleIndex = 6
        Me.GridColumn154.Width = 87
        '
        'GridColumn161
        '
        Me.GridColumn161.Caption = "Sisa Kredit"

    End Sub

End Class
