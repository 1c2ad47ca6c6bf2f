Partial Class form_beranda
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject133 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject134 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject135 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject136 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        '
        'GridColumn161
        '
        Me.GridColumn161.DisplayFormat.FormatString = "c2"
        Me.GridColumn161.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn161.FieldName = "sisa_kredit"
        Me.GridColumn161.MinWidth = 23
        Me.GridColumn161.Name = "GridColumn161"
        Me.GridColumn161.Visible = True
        Me.GridColumn161.VisibleIndex = 7
        Me.GridColumn161.Width = 87
        '
        'GridColumn162
        '
        Me.GridColumn162.Caption = "Supplier"
        Me.GridColumn162.FieldName = "nama_supplier"
        Me.GridColumn162.MinWidth = 23
        Me.GridColumn162.Name = "GridColumn162"
        Me.GridColumn162.Visible = True
        Me.GridColumn162.VisibleIndex = 8
        Me.GridColumn162.Width = 87
        '
        'GridColumn163
        '
        Me.GridColumn163.Caption = "Admin"
        Me.GridColumn163.FieldName = "nama_admin"
        Me.GridColumn163.MinWidth = 23
        Me.GridColumn163.Name = "GridColumn163"
        Me.GridColumn163.Visible = True
        Me.GridColumn163.VisibleIndex = 9
        Me.GridColumn163.Width = 87
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        EditorButtonImageOptions1.Image = My.Resources.Resources.eye
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject133, SerializableAppearanceObject134, SerializableAppearanceObject135, SerializableAppearanceObject136, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        Me.RepositoryItemButtonEdit1.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'tabPoPembelian
        '
        Me.tabPoPembelian.Controls.Add(Me.TableLayoutPanel5)
        Me.tabPoPembelian.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tabPoPembelian.Name = "tabPoPembelian"
        Me.tabPoPembelian.PageVisible = False
        Me.tabPoPembelian.Size = New System.Drawing.Size(1348, 488)
        Me.tabPoPembelian.Text = "Daftar PO. Pembelian"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 1
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.Panel4, 0, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.TableLayoutPanel7, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.GridControl4, 0, 1)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 3
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 78.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(1348, 488)
        Me.TableLayoutPanel5.TabIndex = 1
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Button17)
        Me.Panel4.Controls.Add(Me.Button16)
        Me.Panel4.Controls.Add(Me.Button15)
        Me.Panel4.Controls.Add(Me.Button6)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 436)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1348, 52)
        Me.Panel4.TabIndex = 4
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.Button17.FlatAppearance.BorderSize = 0
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button17.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.ForeColor = System.Drawing.Color.White
        Me.Button17.Location = New System.Drawing.Point(565, 1)
        Me.Button17.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(154, 52)
        Me.Button17.TabIndex = 3
        Me.Button17.Text = "Batalkan Order"
        Me.Button17.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.Button16.FlatAppearance.BorderSize = 0
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.ForeColor = System.Drawing.Color.White
        Me.Button16.Location = New System.Drawing.Point(376, 0)
        Me.Button16.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(154, 52)
        Me.Button16.TabIndex = 2
        Me.Button16.Text = "Order Preorder "
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.Button15.FlatAppearance.BorderSize = 0
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.ForeColor = System.Drawing.Color.White
        Me.Button15.Location = New System.Drawing.Point(189, 0)
        Me.Button15.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(154, 52)
        Me.Button15.TabIndex = 1
        Me.Button15.Text = "Acc Preorder "
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.Button6.FlatAppearance.BorderSize = 0
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.White
        Me.Button6.Location = New System.Drawing.Point(3, -1)
        Me.Button6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(154, 52)
        Me.Button6.TabIndex = 0
        Me.Button6.Text = "Tambah (F1)"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 3
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 233.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 233.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.Label3, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.DateEdit5, 0, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.DateEdit6, 1, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.Button7, 2, 1)
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(3, 4)
        Me.TableLayoutPanel7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 2
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(905, 70)
        Me.TableLayoutPanel7.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Tanggal"
        '
        'DateEdit5
        '
        Me.DateEdit5.EditValue = Nothing
        Me.DateEdit5.Location = New System.Drawing.Point(3, 39)
        Me.DateEdit5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateEdit5.MenuManager = Me.RibbonControl1
        Me.DateEdit5.Name = "DateEdit5"
        Me.DateEdit5.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEdit5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEdit5.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEdit5.Size = New System.Drawing.Size(226, 24)
        Me.DateEdit5.TabIndex = 1
        '
        'DateEdit6
        '
        Me.DateEdit6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateEdit6.EditValue = Nothing
        Me.DateEdit6.Location = New System.Drawing.Point(236, 39)
        Me.DateEdit6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateEdit6.MenuManager = Me.RibbonControl1
        Me.DateEdit6.Name = "DateEdit6"
        Me.DateEdit6.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEdit6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEdit6.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEdit6.Size = New System.Drawing.Size(227, 24)
        Me.DateEdit6.TabIndex = 2
        '
        'Button7
        '
        Me.Button7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button7.Location = New System.Drawing.Point(466, 37)
        Me.Button7.Margin = New System.Windows.Forms.Padding(0)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(87, 30)
        Me.Button7.TabIndex = 3
        Me.Button7.Text = "Cari"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'GridControl4
        '
        Me.GridControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl4.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl4.Location = New System.Drawing.Point(3, 82)
        Me.GridControl4.MainView = Me.GridView4
        Me.GridControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl4.MenuManager = Me.RibbonControl1
        Me.GridControl4.Name = "GridControl4"
        Me.GridControl4.Size = New System.Drawing.Size(1342, 350)
        Me.GridControl4.TabIndex = 3
        Me.GridControl4.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView4})
        '
        'GridView4
        '
        Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn18, Me.GridColumn19, Me.GridColumn20, Me.GridColumn21, Me.GridColumn33, Me.GridColumn34})
        Me.GridView4.DetailHeight = 458
        Me.GridView4.FixedLineWidth = 3
        Me.GridView4.GridControl = Me.GridControl4
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsBehavior.Editable = False
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "No PO"
        Me.GridColumn18.FieldName = "nomor_preorder"
        Me.GridColumn18.MinWidth = 23
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 0
        Me.GridColumn18.Width = 87
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Status"
        Me.GridColumn19.FieldName = "status"
        Me.GridColumn19.MinWidth = 23
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 1
        Me.GridColumn19.Width = 87
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Tanggal Order"
        Me.GridColumn20.FieldName = "ordered_datetime"
        Me.GridColumn20.MinWidth = 23
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 2
        Me.GridColumn20.Width = 87
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Keterangan"
        Me.GridColumn21.FieldName = "keterangan"
        Me.GridColumn21.MinWidth = 23
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 3
        Me.GridColumn21.Width = 87
        '
        'GridColumn33
        '
        Me.GridColumn33.Caption = "Supplier"
        Me.GridColumn33.FieldName = "nama_supplier"
        Me.GridColumn33.MinWidth = 23
        Me.GridColumn33.Name = "GridColumn33"
        Me.GridColumn33.Visible = True
        Me.GridColumn33.VisibleIndex = 4
        Me.GridColumn33.Width = 87
        '
        'GridColumn34
        '
        Me.GridColumn34.Caption = "Pegawai"
        Me.GridColumn34.FieldName = "nama_pegawai_acc"
        Me.GridColumn34.MinWidth = 23
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.Visible = True
        Me.GridColumn34.VisibleIndex = 5
        Me.GridColumn34.Width = 87
        '
        'tabreturpembelian
        '
        Me.tabreturpembelian.Controls.Add(Me.TableLayoutPanel8)
        Me.tabreturpembelian.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tabreturpembelian.Name = "tabreturpembelian"
        Me.tabreturpembelian.PageVisible = False
        Me.tabreturpembelian.Size = New System.Drawing.Size(1348, 488)
        Me.tabreturpembelian.Text = "Retur Pembelian"
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 1
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.Button8, 0, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.GridControl5, 0, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.TableLayoutPanel9, 0, 0)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 3
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 78.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(1348, 488)
        Me.TableLayoutPanel8.TabIndex = 1
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.Button8.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.Button8.FlatAppearance.BorderSize = 2
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.White
        Me.Button8.Location = New System.Drawing.Point(3, 440)
        Me.Button8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(141, 43)
        Me.Button8.TabIndex = 9
        Me.Button8.Text = "Tambah"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'GridControl5
        '
        Me.GridControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl5.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl5.Location = New System.Drawing.Point(3, 82)
        Me.GridControl5.MainView = Me.GridView5
        Me.GridControl5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl5.MenuManager = Me.RibbonControl1
        Me.GridControl5.Name = "GridControl5"
        Me.GridControl5.Size = New System.Drawing.Size(1342, 350)
        Me.GridControl5.TabIndex = 0
        Me.GridControl5.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView5})
        '
        'GridView5
        '
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn17, Me.GridColumn23, Me.GridColumn171, Me.GridColumn27, Me.GridColumn24})
        Me.GridView5.DetailHeight = 458
        Me.GridView5.FixedLineWidth = 3
        Me.GridView5.GridControl = Me.GridControl5
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsBehavior.Editable = False
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Nomor Transaksi"
        Me.GridColumn17.FieldName = "nomor_transaksi"
        Me.GridColumn17.MinWidth = 23
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 0
        Me.GridColumn17.Width = 87
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "Tanggal Retur"
        Me.GridColumn23.FieldName = "tanggal_retur"
        Me.GridColumn23.MinWidth = 23
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 1
        Me.GridColumn23.Width = 87
        '
        'GridColumn171
        '
        Me.GridColumn171.Caption = "Terima Deposit"
        Me.GridColumn171.DisplayFormat.FormatString = "c"
        Me.GridColumn171.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn171.FieldName = "terima_deposit"
        Me.GridColumn171.MinWidth = 23
        Me.GridColumn171.Name = "GridColumn171"
        Me.GridColumn171.Visible = True
        Me.GridColumn171.VisibleIndex = 2
        Me.GridColumn171.Width = 87
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "Supplier"
        Me.GridColumn27.FieldName = "nama_supplier"
        Me.GridColumn27.MinWidth = 23
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 4
        Me.GridColumn27.Width = 87
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Pegawai"
        Me.GridColumn24.FieldName = "nama_pegawai"
        Me.GridColumn24.MinWidth = 23
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 3
        Me.GridColumn24.Width = 87
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 3
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 233.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 233.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.Label4, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.DateEdit7, 0, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.DateEdit8, 1, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.Button9, 2, 1)
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(3, 4)
        Me.TableLayoutPanel9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 2
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(905, 70)
        Me.TableLayoutPanel9.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Tanggal"
        '
        'DateEdit7
        '
        Me.DateEdit7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateEdit7.EditValue = Nothing
        Me.DateEdit7.Location = New System.Drawing.Point(3, 39)
        Me.DateEdit7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateEdit7.MenuManager = Me.RibbonControl1
        Me.DateEdit7.Name = "DateEdit7"
        Me.DateEdit7.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEdit7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEdit7.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEdit7.Size = New System.Drawing.Size(227, 24)
        Me.DateEdit7.TabIndex = 1
        '
        'DateEdit8
        '
        Me.DateEdit8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateEdit8.EditValue = Nothing
        Me.DateEdit8.Location = New System.Drawing.Point(236, 39)
        Me.DateEdit8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateEdit8.MenuManager = Me.RibbonControl1
        Me.DateEdit8.Name = "DateEdit8"
        Me.DateEdit8.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEdit8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEdit8.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEdit8.Size = New System.Drawing.Size(227, 24)
        Me.DateEdit8.TabIndex = 2
        '
        'Button9
        '
        Me.Button9.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button9.Location = New System.Drawing.Point(466, 37)
        Me.Button9.Margin = New System.Windows.Forms.Padding(0)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(87, 30)
        Me.Button9.TabIndex = 3
        Me.Button9.Text = "Cari"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'tabhutang
        '
        Me.tabhutang.Controls.Add(Me.TableLayoutPanel10)
        Me.tabhutang.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tabhutang.Name = "tabhutang"
        Me.tabhutang.PageVisible = False
        Me.tabhutang.Size = New System.Drawing.Size(1348, 488)
        Me.tabhutang.Text = "Hutang"
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.ColumnCount = 1
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.Controls.Add(Me.GridControl6, 0, 1)
        Me.TableLayoutPanel10.Controls.Add(Me.TableLayoutPanel11, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.TableLayoutPanel64, 0, 2)
        Me.TableLayoutPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 3
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 78.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(1348, 488)
        Me.TableLayoutPanel10.TabIndex = 4
        '
        'GridControl6
        '
        Me.GridControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl6.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl6.Location = New System.Drawing.Point(3, 82)
        Me.GridControl6.MainView = Me.GridView6
        Me.GridControl6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl6.MenuManager = Me.RibbonControl1
        Me.GridControl6.Name = "GridControl6"
        Me.GridControl6.Size = New System.Drawing.Size(1342, 350)
        Me.GridControl6.TabIndex = 0
        Me.GridControl6.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView6})
        '
        'GridView6
        '
        Me.GridView6.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn29, Me.GridColumn32, Me.GridColumn28, Me.GridColumn164, Me.GridColumn165, Me.GridColumn166, Me.GridColumn167, Me.GridColumn168, Me.GridColumn169, Me.GridColumn170})
        Me.GridView6.DetailHeight = 458
        Me.GridView6.FixedLineWidth = 3
        Me.GridView6.GridControl = Me.GridControl6
        Me.GridView6.Name = "GridView6"
        Me.GridView6.OptionsBehavior.Editable = False
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "No Faktur"
        Me.GridColumn29.FieldName = "nomor_faktur"
        Me.GridColumn29.MinWidth = 23
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 1
        Me.GridColumn29.Width = 87
        '
        'GridColumn32
        '
        Me.GridColumn32.Caption = "Tanggal Faktur"
        Me.GridColumn32.FieldName = "tanggal_faktur"
        Me.GridColumn32.MinWidth = 23
        Me.GridColumn32.Name = "GridColumn32"
        Me.GridColumn32.Visible = True
        Me.GridColumn32.VisibleIndex = 0
        Me.GridColumn32.Width = 87
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "Jatuh Tempo"
        Me.GridColumn28.FieldName = "jatuh_tempo"
        Me.GridColumn28.MinWidth = 23
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 2
        Me.GridColumn28.Width = 87
        '
        'GridColumn164
        '
        Me.GridColumn164.Caption = "Keterangan"
        Me.GridColumn164.FieldName = "keterangan"
        Me.GridColumn164.MinWidth = 23
        Me.GridColumn164.Name = "GridColumn164"
        Me.GridColumn164.Visible = True
        Me.GridColumn164.VisibleIndex = 3
        Me.GridColumn164.Width = 87
        '
        'GridColumn165
        '
        Me.GridColumn165.Caption = "Pemakaian Deposit"
        Me.GridColumn165.DisplayFormat.FormatString = "c0"
        Me.GridColumn165.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn165.FieldName = "penggunaan_deposit"
        Me.GridColumn165.MinWidth = 23
        Me.GridColumn165.Name = "GridColumn165"
        Me.GridColumn165.Visible = True
        Me.GridColumn165.VisibleIndex = 4
        Me.GridColumn165.Width = 87
        '
        'GridColumn166
        '
        Me.GridColumn166.Caption = "Tunai"
        Me.GridColumn166.DisplayFormat.FormatString = "c0"
        Me.GridColumn166.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn166.FieldName = "tunai"
        Me.GridColumn166.MinWidth = 23
        Me.GridColumn166.Name = "GridColumn166"
        Me.GridColumn166.Visible = True
        Me.GridColumn166.VisibleIndex = 5
        Me.GridColumn166.Width = 87
        '
        'GridColumn167
        '
        Me.GridColumn167.Caption = "Total Kredit"
        Me.GridColumn167.DisplayFormat.FormatString = "c0"
        Me.GridColumn167.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn167.FieldName = "total_kredit"
        Me.GridColumn167.MinWidth = 23
        Me.GridColumn167.Name = "GridColumn167"
        Me.GridColumn167.Visible = True
        Me.GridColumn167.VisibleIndex = 6
        Me.GridColumn167.Width = 87
        '
        'GridColumn168
        '
        Me.GridColumn168.Caption = "Sisa Kredit"
        Me.GridColumn168.DisplayFormat.FormatString = "c0"
        Me.GridColumn168.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn168.FieldName = "sisa_kredit"
        Me.GridColumn168.MinWidth = 23
        Me.GridColumn168.Name = "GridColumn168"
        Me.GridColumn168.Visible = True
        Me.GridColumn168.VisibleIndex = 7
        Me.GridColumn168.Width = 87
        '
        'GridColumn169
        '
        Me.GridColumn169.Caption = "Supplier"
        Me.GridColumn169.FieldName = "nama_supplier"
        Me.GridColumn169.MinWidth = 23
        Me.GridColumn169.Name = "GridColumn169"
        Me.GridColumn169.Visible = True
        Me.GridColumn169.VisibleIndex = 8
        Me.GridColumn169.Width = 87
        '
        'GridColumn170
        '
        Me.GridColumn170.Caption = "Pegawai"
        Me.GridColumn170.FieldName = "nama_admin"
        Me.GridColumn170.MinWidth = 23
        Me.GridColumn170.Name = "GridColumn170"
        Me.GridColumn170.Visible = True
        Me.GridColumn170.VisibleIndex = 9
        Me.GridColumn170.Width = 87
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.ColumnCount = 3
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 233.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 233.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.Label5, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.DateEdit9, 0, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.DateEdit10, 1, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.Button10, 2, 1)
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(3, 4)
        Me.TableLayoutPanel11.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 2
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(905, 70)
        Me.TableLayoutPanel11.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 23)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Tanggal"
        '
        'DateEdit9
        '
        Me.DateEdit9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateEdit9.EditValue = Nothing
        Me.DateEdit9.Location = New System.Drawing.Point(3, 39)
        Me.DateEdit9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateEdit9.MenuManager = Me.RibbonControl1
        Me.DateEdit9.Name = "DateEdit9"
        Me.DateEdit9.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEdit9.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEdit9.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEdit9.Size = New System.Drawing.Size(227, 24)
        Me.DateEdit9.TabIndex = 1
        '
        'DateEdit10
        '
        Me.DateEdit10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateEdit10.EditValue = Nothing
        Me.DateEdit10.Location = New System.Drawing.Point(236, 39)
        Me.DateEdit10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateEdit10.MenuManager = Me.RibbonControl1
        Me.DateEdit10.Name = "DateEdit10"
        Me.DateEdit10.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEdit10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEdit10.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEdit10.Size = New System.Drawing.Size(227, 24)
        Me.DateEdit10.TabIndex = 2
        '
        'Button10
        '
        Me.Button10.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button10.Location = New System.Drawing.Point(466, 37)
        Me.Button10.Margin = New System.Windows.Forms.Padding(0)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(87, 30)
        Me.Button10.TabIndex = 3
        Me.Button10.Text = "Cari"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel64
        '
        Me.TableLayoutPanel64.ColumnCount = 2
        Me.TableLayoutPanel64.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 63.84181!))
        Me.TableLayoutPanel64.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 36.15819!))
        Me.TableLayoutPanel64.Controls.Add(Me.Label60, 0, 0)
        Me.TableLayoutPanel64.Location = New System.Drawing.Point(0, 436)
        Me.TableLayoutPanel64.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel64.Name = "TableLayoutPanel64"
        Me.TableLayoutPanel64.RowCount = 1
        Me.TableLayoutPanel64.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel64.Size = New System.Drawing.Size(826, 52)
        Me.TableLayoutPanel64.TabIndex = 2
        '
        'Label60
        '
        Me.Label60.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(3, 7)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(452, 38)
        Me.Label60.TabIndex = 21
        Me.Label60.Text = "- Untuk melakukan pembayaran, Silahkan klik 2x pada baris yang diinginkan"
        '
        'tabPembayaranPiutang
        '
        Me.tabPembayaranPiutang.Controls.Add(Me.TableLayoutPanel12)
        Me.tabPembayaranPiutang.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tabPembayaranPiutang.Name = "tabPembayaranPiutang"
        Me.tabPembayaranPiutang.PageVisible = False
        Me.tabPembayaranPiutang.Size = New System.Drawing.Size(1348, 488)
        Me.tabPembayaranPiutang.Text = "Pembayaran Piutang"
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.ColumnCount = 1
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel12.Controls.Add(Me.Panel9, 0, 2)
        Me.TableLayoutPanel12.Controls.Add(Me.TableLayoutPanel13, 0, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.GridControl7, 0, 1)
        Me.TableLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel12.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RowCount = 3
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 78.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(1348, 488)
        Me.TableLayoutPanel12.TabIndex = 3
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.LabelControl1)
        Me.Panel9.Controls.Add(Me.Button28)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(0, 434)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1348, 54)
        Me.Panel9.TabIndex = 5
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(173, 18)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(356, 17)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Klik 2x ke transaksi untuk melakukan pembayaran piutang"
        '
        'Button28
        '
        Me.Button28.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.Button28.FlatAppearance.BorderSize = 0
        Me.Button28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button28.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button28.ForeColor = System.Drawing.Color.White
        Me.Button28.Location = New System.Drawing.Point(3, -1)
        Me.Button28.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(154, 52)
        Me.Button28.TabIndex = 0
        Me.Button28.Text = "Tambah"
        Me.Button28.UseVisualStyleBackColor = False
        Me.Button28.Visible = False
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.ColumnCount = 5
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 233.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 233.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 284.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 417.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel13.Controls.Add(Me.Label6, 0, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.DateEdit11, 0, 1)
        Me.TableLayoutPanel13.Controls.Add(Me.DateEdit12, 1, 1)
        Me.TableLayoutPanel13.Controls.Add(Me.Button29, 4, 1)
        Me.TableLayoutPanel13.Controls.Add(Me.Label7, 2, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.Panel5, 2, 1)
        Me.TableLayoutPanel13.Controls.Add(Me.Label8, 3, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.Panel6, 3, 1)
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(3, 4)
        Me.TableLayoutPanel13.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RowCount = 2
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(1274, 70)
        Me.TableLayoutPanel13.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 23)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Tanggal"
        '
        'DateEdit11
        '
        Me.DateEdit11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateEdit11.EditValue = Nothing
        Me.DateEdit11.Location = New System.Drawing.Point(3, 39)
        Me.DateEdit11.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateEdit11.MenuManager = Me.RibbonControl1
        Me.DateEdit11.Name = "DateEdit11"
        Me.DateEdit11.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    End Sub

End Class
