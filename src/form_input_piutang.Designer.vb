<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class form_input_piutang
    Inherits DevExpress.XtraEditors.XtraForm

    'Overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtTransaksi = New DevExpress.XtraEditors.TextEdit()
        Me.Txttgl = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit4 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit5 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtJatuh = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtCustomer = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.waktu_created = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.penggunaan_deposit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.jmlh_bayar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ket = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TxtSisa = New DevExpress.XtraEditors.TextEdit()
        Me.TxtDeposit = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.CheckEdit2 = New DevExpress.XtraEditors.CheckEdit()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.Txtbayar = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        CType(Me.TxtTransaksi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txttgl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtJatuh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCustomer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.TxtSisa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDeposit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txtbayar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(20, 120)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(97, 23)
        Me.LabelControl1.TabIndex = 81
        Me.LabelControl1.Text = "No Transaksi"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(417, 120)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(81, 23)
        Me.LabelControl2.TabIndex = 83
        Me.LabelControl2.Text = "Pelanggan"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(20, 71)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(61, 23)
        Me.LabelControl4.TabIndex = 87
        Me.LabelControl4.Text = "Tanggal"
        '
        'TxtTransaksi
        '
        Me.TxtTransaksi.Enabled = False
        Me.TxtTransaksi.Location = New System.Drawing.Point(135, 117)
        Me.TxtTransaksi.Name = "TxtTransaksi"
        Me.TxtTransaksi.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTransaksi.Properties.Appearance.Options.UseFont = True
        Me.TxtTransaksi.Size = New System.Drawing.Size(169, 30)
        Me.TxtTransaksi.TabIndex = 90
        '
        'Txttgl
        '
        Me.Txttgl.Enabled = False
        Me.Txttgl.Location = New System.Drawing.Point(135, 68)
        Me.Txttgl.Name = "Txttgl"
        Me.Txttgl.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txttgl.Properties.Appearance.Options.UseFont = True
        Me.Txttgl.Properties.Mask.EditMask = "d"
        Me.Txttgl.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTime
        Me.Txttgl.Size = New System.Drawing.Size(169, 30)
        Me.Txttgl.TabIndex = 91
        '
        'TextEdit4
        '
        Me.TextEdit4.Enabled = False
        Me.TextEdit4.Location = New System.Drawing.Point(837, 68)
        Me.TextEdit4.Name = "TextEdit4"
        Me.TextEdit4.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextEdit4.Properties.Appearance.Options.UseFont = True
        Me.TextEdit4.Size = New System.Drawing.Size(147, 30)
        Me.TextEdit4.TabIndex = 95
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(773, 75)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(34, 23)
        Me.LabelControl7.TabIndex = 94
        Me.LabelControl7.Text = "User"
        '
        'TextEdit5
        '
        Me.TextEdit5.Enabled = False
        Me.TextEdit5.Location = New System.Drawing.Point(837, 117)
        Me.TextEdit5.Name = "TextEdit5"
        Me.TextEdit5.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextEdit5.Properties.Appearance.Options.UseFont = True
        Me.TextEdit5.Size = New System.Drawing.Size(147, 30)
        Me.TextEdit5.TabIndex = 97
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(773, 124)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(41, 23)
        Me.LabelControl8.TabIndex = 96
        Me.LabelControl8.Text = "Dept."
        '
        'TxtJatuh
        '
        Me.TxtJatuh.Enabled = False
        Me.TxtJatuh.Location = New System.Drawing.Point(543, 68)
        Me.TxtJatuh.Name = "TxtJatuh"
        Me.TxtJatuh.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtJatuh.Properties.Appearance.Options.UseFont = True
        Me.TxtJatuh.Properties.Mask.EditMask = "d"
        Me.TxtJatuh.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTime
        Me.TxtJatuh.Size = New System.Drawing.Size(160, 30)
        Me.TxtJatuh.TabIndex = 102
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(417, 71)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(99, 23)
        Me.LabelControl11.TabIndex = 101
        Me.LabelControl11.Text = "Jatuh Tempo"
        '
        'TxtCustomer
        '
        Me.TxtCustomer.Enabled = False
        Me.TxtCustomer.Location = New System.Drawing.Point(543, 117)
        Me.TxtCustomer.Name = "TxtCustomer"
        Me.TxtCustomer.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCustomer.Properties.Appearance.Options.UseFont = True
        Me.TxtCustomer.Size = New System.Drawing.Size(160, 30)
        Me.TxtCustomer.TabIndex = 99
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(701, 33)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(72, 23)
        Me.LabelControl12.TabIndex = 103
        Me.LabelControl12.Text = "Total Sisa"
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.Location = New System.Drawing.Point(14, 167)
        Me.GridControl1.MainView = Me.GridView3
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemDateEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(970, 273)
        Me.GridControl1.TabIndex = 99
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3})
        '
        'GridView3
        '
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.waktu_created, Me.penggunaan_deposit, Me.jmlh_bayar, Me.ket})
        Me.GridView3.GridControl = Me.GridControl1
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsBehavior.Editable = False
        '
        'waktu_created
        '
        Me.waktu_created.Caption = "Tanggal Pembayaran"
        Me.waktu_created.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.waktu_created.FieldName = "waktu_created"
        Me.waktu_created.MinWidth = 25
        Me.waktu_created.Name = "waktu_created"
        Me.waktu_created.Visible = True
        Me.waktu_created.VisibleIndex = 0
        Me.waktu_created.Width = 94
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'penggunaan_deposit
        '
        Me.penggunaan_deposit.Caption = "Deposit"
        Me.penggunaan_deposit.DisplayFormat.FormatString = "c2"
        Me.penggunaan_deposit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.penggunaan_deposit.FieldName = "penggunaan_deposit"
        Me.penggunaan_deposit.MinWidth = 25
        Me.penggunaan_deposit.Name = "penggunaan_deposit"
        Me.penggunaan_deposit.Visible = True
        Me.penggunaan_deposit.VisibleIndex = 1
        Me.penggunaan_deposit.Width = 94
        '
        'jmlh_bayar
        '
        Me.jmlh_bayar.Caption = "Tunai"
        Me.jmlh_bayar.DisplayFormat.FormatString = "c2"
        Me.jmlh_bayar.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.jmlh_bayar.FieldName = "nilai_bayar"
        Me.jmlh_bayar.MinWidth = 25
        Me.jmlh_bayar.Name = "jmlh_bayar"
        Me.jmlh_bayar.Visible = True
        Me.jmlh_bayar.VisibleIndex = 2
        Me.jmlh_bayar.Width = 94
        '
        'ket
        '
        Me.ket.Caption = "Keterangan"
        Me.ket.FieldName = "keterangan"
        Me.ket.MinWidth = 25
        Me.ket.Name = "ket"
        Me.ket.Visible = True
        Me.ket.VisibleIndex = 3
        Me.ket.Width = 94
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TxtSisa)
        Me.GroupBox2.Controls.Add(Me.TxtDeposit)
        Me.GroupBox2.Controls.Add(Me.LabelControl3)
        Me.GroupBox2.Controls.Add(Me.CheckEdit2)
        Me.GroupBox2.Controls.Add(Me.LabelControl12)
        Me.GroupBox2.Controls.Add(Me.Button7)
        Me.GroupBox2.Controls.Add(Me.Button5)
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Controls.Add(Me.CheckEdit1)
        Me.GroupBox2.Controls.Add(Me.Txtbayar)
        Me.GroupBox2.Controls.Add(Me.LabelControl10)
        Me.GroupBox2.Controls.Add(Me.LabelControl9)
        Me.GroupBox2.Controls.Add(Me.RichTextBox1)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 446)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(971, 206)
        Me.GroupBox2.TabIndex = 100
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Pembayaran"
        '
        'TxtSisa
        '
        Me.TxtSisa.Enabled = False
        Me.TxtSisa.Location = New System.Drawing.Point(792, 30)
        Me.TxtSisa.Name = "TxtSisa"
        Me.TxtSisa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.2!)
        Me.TxtSisa.Properties.Appearance.Options.UseFont = True
        Me.TxtSisa.Properties.Mask.EditMask = "c0"
        Me.TxtSisa.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtSisa.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TxtSisa.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtSisa.Size = New System.Drawing.Size(160, 30)
        Me.TxtSisa.TabIndex = 120
        '
        'TxtDeposit
        '
        Me.TxtDeposit.Enabled = False
        Me.TxtDeposit.Location = New System.Drawing.Point(792, 120)
        Me.TxtDeposit.Name = "TxtDeposit"
        Me.TxtDeposit.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.2!)
        Me.TxtDeposit.Properties.Appearance.Options.UseFont = True
        Me.TxtDeposit.Properties.Mask.EditMask = "c0"
        Me.TxtDeposit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtDeposit.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtDeposit.Size = New System.Drawing.Size(160, 30)
        Me.TxtDeposit.TabIndex = 119
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(701, 125)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(58, 20)
        Me.LabelControl3.TabIndex = 118
        Me.LabelControl3.Text = "Deposit"
        '
        'CheckEdit2
        '
        Me.CheckEdit2.Location = New System.Drawing.Point(434, 81)
        Me.CheckEdit2.Name = "CheckEdit2"
        Me.CheckEdit2.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckEdit2.Properties.Appearance.Options.UseFont = True
        Me.CheckEdit2.Properties.Caption = "Penggunaan Deposit"
        Me.CheckEdit2.Size = New System.Drawing.Size(198, 24)
        Me.CheckEdit2.TabIndex = 117
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Transparent
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Button7.ForeColor = System.Drawing.Color.Maroon
        Me.Button7.Location = New System.Drawing.Point(264, 146)
        Me.Button7.Margin = New System.Windows.Forms.Padding(4)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(120, 41)
        Me.Button7.TabIndex = 116
        Me.Button7.Text = "Batal"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Transparent
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button5.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.Location = New System.Drawing.Point(11, 147)
        Me.Button5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(120, 41)
        Me.Button5.TabIndex = 113
        Me.Button5.Text = "Cetak"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(137, 147)
        Me.Button3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(120, 41)
        Me.Button3.TabIndex = 111
        Me.Button3.Text = "Bayar"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'CheckEdit1
        '
        Me.CheckEdit1.Location = New System.Drawing.Point(434, 31)
        Me.CheckEdit1.Name = "CheckEdit1"
        Me.CheckEdit1.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckEdit1.Properties.Appearance.Options.UseFont = True
        Me.CheckEdit1.Properties.Caption = "Lunas"
        Me.CheckEdit1.Size = New System.Drawing.Size(94, 24)
        Me.CheckEdit1.TabIndex = 109
        '
        'Txtbayar
        '
        Me.Txtbayar.Location = New System.Drawing.Point(792, 75)
        Me.Txtbayar.Name = "Txtbayar"
        Me.Txtbayar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.2!)
        Me.Txtbayar.Properties.Appearance.Options.UseFont = True
        Me.Txtbayar.Properties.Mask.EditMask = "c0"
        Me.Txtbayar.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.Txtbayar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Txtbayar.Size = New System.Drawing.Size(160, 30)
        Me.Txtbayar.TabIndex = 105
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(701, 80)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(41, 20)
        Me.LabelControl10.TabIndex = 104
        Me.LabelControl10.Text = "Tunai"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(25, 31)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(89, 25)
        Me.LabelControl9.TabIndex = 102
        Me.LabelControl9.Text = "Keterangan"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(129, 31)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(299, 91)
        Me.RichTextBox1.TabIndex = 103
        Me.RichTextBox1.Text = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(13, 9)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(428, 41)
        Me.Label4.TabIndex = 101
        Me.Label4.Text = "Tambah Pembayaran Piutang"
        '
        'form_input_piutang
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1004, 664)
        Me.Controls.Add(Me.TxtJatuh)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LabelControl11)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.TxtCustomer)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.Txttgl)
        Me.Controls.Add(Me.TxtTransaksi)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.TextEdit4)
        Me.Controls.Add(Me.TextEdit5)
        Me.Controls.Add(Me.LabelControl4)
        Me.Name = "form_input_piutang"
        Me.Text = "Detail Input Pembayaran Piutang"
        CType(Me.TxtTransaksi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txttgl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtJatuh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCustomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.TxtSisa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDeposit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txtbayar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTransaksi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Txttgl As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents Button5 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Txtbayar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Button7 As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents TxtCustomer As DevExpress.XtraEditors.TextEdit
    Friend WithEvents waktu_created As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents jmlh_bayar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents penggunaan_deposit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TxtJatuh As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents CheckEdit2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TxtDeposit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ket As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TxtSisa As DevExpress.XtraEditors.TextEdit
End Class
