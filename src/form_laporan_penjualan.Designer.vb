<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_laporan_penjualan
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
        Me.btnbatal = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DateEdit1 = New DevExpress.XtraEditors.DateEdit()
        Me.DateEdit2 = New DevExpress.XtraEditors.DateEdit()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.RadioAll = New System.Windows.Forms.RadioButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.RadioPeriode = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txttransaksi = New DevExpress.XtraEditors.TextEdit()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ComboBoxStatus = New System.Windows.Forms.ComboBox()
        Me.RadioOff = New System.Windows.Forms.RadioButton()
        Me.SearchLookUpEditUser = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SearchLookUpEditpelanggan = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RadioStatus = New System.Windows.Forms.RadioButton()
        Me.RadioUser = New System.Windows.Forms.RadioButton()
        Me.Radiopelanggan = New System.Windows.Forms.RadioButton()
        Me.RadioTransaki = New System.Windows.Forms.RadioButton()
        Me.btnsimpan = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RadioRugi = New System.Windows.Forms.RadioButton()
        Me.radiolabajual = New System.Windows.Forms.RadioButton()
        Me.RadioDetail = New System.Windows.Forms.RadioButton()
        Me.RadioRekap = New System.Windows.Forms.RadioButton()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        CType(Me.DateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.txttransaksi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchLookUpEditUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchLookUpEditpelanggan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnbatal
        '
        Me.btnbatal.BackColor = System.Drawing.Color.Transparent
        Me.btnbatal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnbatal.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnbatal.ForeColor = System.Drawing.Color.Maroon
        Me.btnbatal.Location = New System.Drawing.Point(13, 421)
        Me.btnbatal.Margin = New System.Windows.Forms.Padding(4)
        Me.btnbatal.Name = "btnbatal"
        Me.btnbatal.Size = New System.Drawing.Size(156, 49)
        Me.btnbatal.TabIndex = 53
        Me.btnbatal.Text = "Batal"
        Me.btnbatal.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(352, 28)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 23)
        Me.Label2.TabIndex = 72
        Me.Label2.Text = "s/d"
        '
        'DateEdit1
        '
        Me.DateEdit1.EditValue = Nothing
        Me.DateEdit1.Location = New System.Drawing.Point(169, 25)
        Me.DateEdit1.Margin = New System.Windows.Forms.Padding(4)
        Me.DateEdit1.Name = "DateEdit1"
        Me.DateEdit1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEdit1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateEdit1.Properties.Appearance.Options.UseFont = True
        Me.DateEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit1.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit1.Size = New System.Drawing.Size(175, 28)
        Me.DateEdit1.TabIndex = 69
        '
        'DateEdit2
        '
        Me.DateEdit2.EditValue = Nothing
        Me.DateEdit2.Location = New System.Drawing.Point(394, 25)
        Me.DateEdit2.Margin = New System.Windows.Forms.Padding(4)
        Me.DateEdit2.Name = "DateEdit2"
        Me.DateEdit2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEdit2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateEdit2.Properties.Appearance.Options.UseFont = True
        Me.DateEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit2.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit2.Size = New System.Drawing.Size(175, 28)
        Me.DateEdit2.TabIndex = 70
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DateTimePicker1)
        Me.GroupBox1.Controls.Add(Me.RadioAll)
        Me.GroupBox1.Controls.Add(Me.LabelControl1)
        Me.GroupBox1.Controls.Add(Me.RadioPeriode)
        Me.GroupBox1.Controls.Add(Me.DateEdit2)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.DateEdit1)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 119)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(848, 118)
        Me.GroupBox1.TabIndex = 73
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Periode Waktu"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(692, 74)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(136, 25)
        Me.DateTimePicker1.TabIndex = 85
        '
        'RadioAll
        '
        Me.RadioAll.AutoSize = True
        Me.RadioAll.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioAll.Location = New System.Drawing.Point(20, 72)
        Me.RadioAll.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioAll.Name = "RadioAll"
        Me.RadioAll.Size = New System.Drawing.Size(125, 27)
        Me.RadioAll.TabIndex = 74
        Me.RadioAll.Text = "Keseluruhan"
        Me.RadioAll.UseVisualStyleBackColor = True
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(626, 77)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(40, 21)
        Me.LabelControl1.TabIndex = 84
        Me.LabelControl1.Text = "Bulan"
        '
        'RadioPeriode
        '
        Me.RadioPeriode.AutoSize = True
        Me.RadioPeriode.Checked = True
        Me.RadioPeriode.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioPeriode.Location = New System.Drawing.Point(20, 28)
        Me.RadioPeriode.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioPeriode.Name = "RadioPeriode"
        Me.RadioPeriode.Size = New System.Drawing.Size(88, 27)
        Me.RadioPeriode.TabIndex = 73
        Me.RadioPeriode.TabStop = True
        Me.RadioPeriode.Text = "Periode"
        Me.RadioPeriode.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txttransaksi)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.ComboBoxStatus)
        Me.GroupBox2.Controls.Add(Me.RadioOff)
        Me.GroupBox2.Controls.Add(Me.SearchLookUpEditUser)
        Me.GroupBox2.Controls.Add(Me.SearchLookUpEditpelanggan)
        Me.GroupBox2.Controls.Add(Me.RadioStatus)
        Me.GroupBox2.Controls.Add(Me.RadioUser)
        Me.GroupBox2.Controls.Add(Me.Radiopelanggan)
        Me.GroupBox2.Controls.Add(Me.RadioTransaki)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 255)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(849, 159)
        Me.GroupBox2.TabIndex = 75
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Detail Laporan"
        '
        'txttransaksi
        '
        Me.txttransaksi.Enabled = False
        Me.txttransaksi.Location = New System.Drawing.Point(169, 27)
        Me.txttransaksi.Name = "txttransaksi"
        Me.txttransaksi.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttransaksi.Properties.Appearance.Options.UseFont = True
        Me.txttransaksi.Size = New System.Drawing.Size(138, 30)
        Me.txttransaksi.TabIndex = 93
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(314, 22)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(73, 39)
        Me.Button1.TabIndex = 92
        Me.Button1.Text = "Pilih"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'ComboBoxStatus
        '
        Me.ComboBoxStatus.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxStatus.FormattingEnabled = True
        Me.ComboBoxStatus.Items.AddRange(New Object() {"LUNAS", "BELUM LUNAS"})
        Me.ComboBoxStatus.Location = New System.Drawing.Point(611, 73)
        Me.ComboBoxStatus.Name = "ComboBoxStatus"
        Me.ComboBoxStatus.Size = New System.Drawing.Size(218, 31)
        Me.ComboBoxStatus.TabIndex = 85
        '
        'RadioOff
        '
        Me.RadioOff.AutoSize = True
        Me.RadioOff.Checked = True
        Me.RadioOff.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioOff.Location = New System.Drawing.Point(20, 123)
        Me.RadioOff.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioOff.Name = "RadioOff"
        Me.RadioOff.Size = New System.Drawing.Size(56, 27)
        Me.RadioOff.TabIndex = 73
        Me.RadioOff.TabStop = True
        Me.RadioOff.Text = "Off"
        Me.RadioOff.UseVisualStyleBackColor = True
        '
        'SearchLookUpEditUser
        '
        Me.SearchLookUpEditUser.Location = New System.Drawing.Point(611, 28)
        Me.SearchLookUpEditUser.Margin = New System.Windows.Forms.Padding(4)
        Me.SearchLookUpEditUser.Name = "SearchLookUpEditUser"
        Me.SearchLookUpEditUser.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchLookUpEditUser.Properties.Appearance.Options.UseFont = True
        Me.SearchLookUpEditUser.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SearchLookUpEditUser.Properties.NullText = ""
        Me.SearchLookUpEditUser.Properties.PopupView = Me.GridView2
        Me.SearchLookUpEditUser.Size = New System.Drawing.Size(218, 28)
        Me.SearchLookUpEditUser.TabIndex = 80
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'SearchLookUpEditpelanggan
        '
        Me.SearchLookUpEditpelanggan.Location = New System.Drawing.Point(169, 77)
        Me.SearchLookUpEditpelanggan.Margin = New System.Windows.Forms.Padding(4)
        Me.SearchLookUpEditpelanggan.Name = "SearchLookUpEditpelanggan"
        Me.SearchLookUpEditpelanggan.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchLookUpEditpelanggan.Properties.Appearance.Options.UseFont = True
        Me.SearchLookUpEditpelanggan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SearchLookUpEditpelanggan.Properties.NullText = ""
        Me.SearchLookUpEditpelanggan.Properties.PopupView = Me.GridView1
        Me.SearchLookUpEditpelanggan.Size = New System.Drawing.Size(218, 28)
        Me.SearchLookUpEditpelanggan.TabIndex = 79
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'RadioStatus
        '
        Me.RadioStatus.AutoSize = True
        Me.RadioStatus.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioStatus.Location = New System.Drawing.Point(411, 77)
        Me.RadioStatus.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioStatus.Name = "RadioStatus"
        Me.RadioStatus.Size = New System.Drawing.Size(178, 27)
        Me.RadioStatus.TabIndex = 77
        Me.RadioStatus.Text = "Status Pembayaran"
        Me.RadioStatus.UseVisualStyleBackColor = True
        '
        'RadioUser
        '
        Me.RadioUser.AutoSize = True
        Me.RadioUser.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioUser.Location = New System.Drawing.Point(411, 30)
        Me.RadioUser.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioUser.Name = "RadioUser"
        Me.RadioUser.Size = New System.Drawing.Size(65, 27)
        Me.RadioUser.TabIndex = 76
        Me.RadioUser.Text = "User"
        Me.RadioUser.UseVisualStyleBackColor = True
        '
        'Radiopelanggan
        '
        Me.Radiopelanggan.AutoSize = True
        Me.Radiopelanggan.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Radiopelanggan.Location = New System.Drawing.Point(21, 77)
        Me.Radiopelanggan.Margin = New System.Windows.Forms.Padding(4)
        Me.Radiopelanggan.Name = "Radiopelanggan"
        Me.Radiopelanggan.Size = New System.Drawing.Size(111, 27)
        Me.Radiopelanggan.TabIndex = 75
        Me.Radiopelanggan.Text = "Pelanggan"
        Me.Radiopelanggan.UseVisualStyleBackColor = True
        '
        'RadioTransaki
        '
        Me.RadioTransaki.AutoSize = True
        Me.RadioTransaki.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioTransaki.Location = New System.Drawing.Point(20, 25)
        Me.RadioTransaki.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioTransaki.Name = "RadioTransaki"
        Me.RadioTransaki.Size = New System.Drawing.Size(127, 27)
        Me.RadioTransaki.TabIndex = 74
        Me.RadioTransaki.Text = "No.Transaksi"
        Me.RadioTransaki.UseVisualStyleBackColor = True
        '
        'btnsimpan
        '
        Me.btnsimpan.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.btnsimpan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnsimpan.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsimpan.ForeColor = System.Drawing.Color.White
        Me.btnsimpan.Location = New System.Drawing.Point(708, 421)
        Me.btnsimpan.Margin = New System.Windows.Forms.Padding(4)
        Me.btnsimpan.Name = "btnsimpan"
        Me.btnsimpan.Size = New System.Drawing.Size(156, 49)
        Me.btnsimpan.TabIndex = 76
        Me.btnsimpan.Text = "Preview"
        Me.btnsimpan.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioRugi)
        Me.GroupBox3.Controls.Add(Me.radiolabajual)
        Me.GroupBox3.Controls.Add(Me.RadioDetail)
        Me.GroupBox3.Controls.Add(Me.RadioRekap)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 24)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(849, 77)
        Me.GroupBox3.TabIndex = 77
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Jenis Laporan"
        '
        'RadioRugi
        '
        Me.RadioRugi.AutoSize = True
        Me.RadioRugi.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioRugi.Location = New System.Drawing.Point(664, 28)
        Me.RadioRugi.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioRugi.Name = "RadioRugi"
        Me.RadioRugi.Size = New System.Drawing.Size(107, 27)
        Me.RadioRugi.TabIndex = 76
        Me.RadioRugi.Text = "Laba Rugi"
        Me.RadioRugi.UseVisualStyleBackColor = True
        '
        'radiolabajual
        '
        Me.radiolabajual.AutoSize = True
        Me.radiolabajual.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radiolabajual.Location = New System.Drawing.Point(468, 28)
        Me.radiolabajual.Margin = New System.Windows.Forms.Padding(4)
        Me.radiolabajual.Name = "radiolabajual"
        Me.radiolabajual.Size = New System.Drawing.Size(102, 27)
        Me.radiolabajual.TabIndex = 75
        Me.radiolabajual.Text = "Laba Jual"
        Me.radiolabajual.UseVisualStyleBackColor = True
        '
        'RadioDetail
        '
        Me.RadioDetail.AutoSize = True
        Me.RadioDetail.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioDetail.Location = New System.Drawing.Point(252, 28)
        Me.RadioDetail.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioDetail.Name = "RadioDetail"
        Me.RadioDetail.Size = New System.Drawing.Size(154, 27)
        Me.RadioDetail.TabIndex = 74
        Me.RadioDetail.Text = "Penjualan Detail"
        Me.RadioDetail.UseVisualStyleBackColor = True
        '
        'RadioRekap
        '
        Me.RadioRekap.AutoSize = True
        Me.RadioRekap.Checked = True
        Me.RadioRekap.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioRekap.Location = New System.Drawing.Point(20, 28)
        Me.RadioRekap.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioRekap.Name = "RadioRekap"
        Me.RadioRekap.Size = New System.Drawing.Size(158, 27)
        Me.RadioRekap.TabIndex = 73
        Me.RadioRekap.TabStop = True
        Me.RadioRekap.Text = "Penjualan Rekap"
        Me.RadioRekap.UseVisualStyleBackColor = True
        '
        'TextEdit1
        '
        Me.TextEdit1.Enabled = False
        Me.TextEdit1.Location = New System.Drawing.Point(215, 431)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextEdit1.Properties.Appearance.Options.UseFont = True
        Me.TextEdit1.Size = New System.Drawing.Size(72, 30)
        Me.TextEdit1.TabIndex = 94
        Me.TextEdit1.Visible = False
        '
        'form_laporan_penjualan
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(877, 482)
        Me.Controls.Add(Me.TextEdit1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.btnsimpan)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnbatal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "form_laporan_penjualan"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "form_laporan_penjualan"
        CType(Me.DateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.txttransaksi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchLookUpEditUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchLookUpEditpelanggan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnbatal As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents DateEdit1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateEdit2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents RadioAll As RadioButton
    Friend WithEvents RadioPeriode As RadioButton
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents SearchLookUpEditUser As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SearchLookUpEditpelanggan As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RadioStatus As RadioButton
    Friend WithEvents RadioUser As RadioButton
    Friend WithEvents Radiopelanggan As RadioButton
    Friend WithEvents RadioTransaki As RadioButton
    Friend WithEvents RadioOff As RadioButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnsimpan As Button
    Friend WithEvents ComboBoxStatus As ComboBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents RadioRugi As RadioButton
    Friend WithEvents radiolabajual As RadioButton
    Friend WithEvents RadioDetail As RadioButton
    Friend WithEvents RadioRekap As RadioButton
    Friend WithEvents DateTimePicker1 As DateTimePicker
    Friend WithEvents txttransaksi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Button1 As Button
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
End Class
