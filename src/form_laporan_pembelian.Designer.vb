<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_laporan_pembelian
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
        Me.btnsimpan = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.SearchUser = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SearchSupplier = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RadioUser = New System.Windows.Forms.RadioButton()
        Me.RadioSupplier = New System.Windows.Forms.RadioButton()
        Me.RadioOff = New System.Windows.Forms.RadioButton()
        Me.RadioTransaksi = New System.Windows.Forms.RadioButton()
        Me.btnbatal = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioAll = New System.Windows.Forms.RadioButton()
        Me.RadioPeriode = New System.Windows.Forms.RadioButton()
        Me.DateEdit2 = New DevExpress.XtraEditors.DateEdit()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DateEdit1 = New DevExpress.XtraEditors.DateEdit()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RadioDetail = New System.Windows.Forms.RadioButton()
        Me.RadioRekap = New System.Windows.Forms.RadioButton()
        Me.txttransaksi = New DevExpress.XtraEditors.TextEdit()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox2.SuspendLayout()
        CType(Me.SearchUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchSupplier.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DateEdit2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.txttransaksi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnsimpan
        '
        Me.btnsimpan.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.btnsimpan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnsimpan.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsimpan.ForeColor = System.Drawing.Color.White
        Me.btnsimpan.Location = New System.Drawing.Point(475, 428)
        Me.btnsimpan.Margin = New System.Windows.Forms.Padding(4)
        Me.btnsimpan.Name = "btnsimpan"
        Me.btnsimpan.Size = New System.Drawing.Size(142, 49)
        Me.btnsimpan.TabIndex = 79
        Me.btnsimpan.Text = "Preview"
        Me.btnsimpan.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txttransaksi)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.SearchUser)
        Me.GroupBox2.Controls.Add(Me.SearchSupplier)
        Me.GroupBox2.Controls.Add(Me.RadioUser)
        Me.GroupBox2.Controls.Add(Me.RadioSupplier)
        Me.GroupBox2.Controls.Add(Me.RadioOff)
        Me.GroupBox2.Controls.Add(Me.RadioTransaksi)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 238)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(605, 178)
        Me.GroupBox2.TabIndex = 78
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Detail"
        '
        'SearchUser
        '
        Me.SearchUser.Enabled = False
        Me.SearchUser.Location = New System.Drawing.Point(154, 130)
        Me.SearchUser.Margin = New System.Windows.Forms.Padding(4)
        Me.SearchUser.Name = "SearchUser"
        Me.SearchUser.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchUser.Properties.Appearance.Options.UseFont = True
        Me.SearchUser.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SearchUser.Properties.NullText = ""
        Me.SearchUser.Properties.PopupView = Me.GridView2
        Me.SearchUser.Size = New System.Drawing.Size(262, 28)
        Me.SearchUser.TabIndex = 80
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'SearchSupplier
        '
        Me.SearchSupplier.Enabled = False
        Me.SearchSupplier.Location = New System.Drawing.Point(154, 83)
        Me.SearchSupplier.Margin = New System.Windows.Forms.Padding(4)
        Me.SearchSupplier.Name = "SearchSupplier"
        Me.SearchSupplier.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchSupplier.Properties.Appearance.Options.UseFont = True
        Me.SearchSupplier.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SearchSupplier.Properties.NullText = ""
        Me.SearchSupplier.Properties.PopupView = Me.GridView1
        Me.SearchSupplier.Size = New System.Drawing.Size(262, 28)
        Me.SearchSupplier.TabIndex = 79
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'RadioUser
        '
        Me.RadioUser.AutoSize = True
        Me.RadioUser.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioUser.Location = New System.Drawing.Point(20, 130)
        Me.RadioUser.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioUser.Name = "RadioUser"
        Me.RadioUser.Size = New System.Drawing.Size(65, 27)
        Me.RadioUser.TabIndex = 76
        Me.RadioUser.Text = "User"
        Me.RadioUser.UseVisualStyleBackColor = True
        '
        'RadioSupplier
        '
        Me.RadioSupplier.AutoSize = True
        Me.RadioSupplier.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioSupplier.Location = New System.Drawing.Point(20, 83)
        Me.RadioSupplier.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioSupplier.Name = "RadioSupplier"
        Me.RadioSupplier.Size = New System.Drawing.Size(93, 27)
        Me.RadioSupplier.TabIndex = 75
        Me.RadioSupplier.Text = "Supplier"
        Me.RadioSupplier.UseVisualStyleBackColor = True
        '
        'RadioOff
        '
        Me.RadioOff.AutoSize = True
        Me.RadioOff.Checked = True
        Me.RadioOff.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioOff.Location = New System.Drawing.Point(542, 36)
        Me.RadioOff.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioOff.Name = "RadioOff"
        Me.RadioOff.Size = New System.Drawing.Size(56, 27)
        Me.RadioOff.TabIndex = 73
        Me.RadioOff.TabStop = True
        Me.RadioOff.Text = "Off"
        Me.RadioOff.UseVisualStyleBackColor = True
        '
        'RadioTransaksi
        '
        Me.RadioTransaksi.AutoSize = True
        Me.RadioTransaksi.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioTransaksi.Location = New System.Drawing.Point(19, 36)
        Me.RadioTransaksi.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioTransaksi.Name = "RadioTransaksi"
        Me.RadioTransaksi.Size = New System.Drawing.Size(127, 27)
        Me.RadioTransaksi.TabIndex = 74
        Me.RadioTransaksi.Text = "No.Transaksi"
        Me.RadioTransaksi.UseVisualStyleBackColor = True
        '
        'btnbatal
        '
        Me.btnbatal.BackColor = System.Drawing.Color.Transparent
        Me.btnbatal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnbatal.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnbatal.ForeColor = System.Drawing.Color.Maroon
        Me.btnbatal.Location = New System.Drawing.Point(12, 428)
        Me.btnbatal.Margin = New System.Windows.Forms.Padding(4)
        Me.btnbatal.Name = "btnbatal"
        Me.btnbatal.Size = New System.Drawing.Size(140, 49)
        Me.btnbatal.TabIndex = 77
        Me.btnbatal.Text = "Batal"
        Me.btnbatal.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioAll)
        Me.GroupBox1.Controls.Add(Me.RadioPeriode)
        Me.GroupBox1.Controls.Add(Me.DateEdit2)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.DateEdit1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 108)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(605, 118)
        Me.GroupBox1.TabIndex = 80
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Periode Waktu"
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
        'DateEdit2
        '
        Me.DateEdit2.EditValue = Nothing
        Me.DateEdit2.Location = New System.Drawing.Point(406, 28)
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
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(360, 31)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 23)
        Me.Label2.TabIndex = 72
        Me.Label2.Text = "s/d"
        '
        'DateEdit1
        '
        Me.DateEdit1.EditValue = Nothing
        Me.DateEdit1.Location = New System.Drawing.Point(174, 28)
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
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioDetail)
        Me.GroupBox3.Controls.Add(Me.RadioRekap)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 19)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(605, 79)
        Me.GroupBox3.TabIndex = 81
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Periode Waktu"
        '
        'RadioDetail
        '
        Me.RadioDetail.AutoSize = True
        Me.RadioDetail.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioDetail.Location = New System.Drawing.Point(235, 28)
        Me.RadioDetail.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioDetail.Name = "RadioDetail"
        Me.RadioDetail.Size = New System.Drawing.Size(159, 27)
        Me.RadioDetail.TabIndex = 74
        Me.RadioDetail.Text = "Pembelian Detail"
        Me.RadioDetail.UseVisualStyleBackColor = True
        '
        'RadioRekap
        '
        Me.RadioRekap.AutoSize = True
        Me.RadioRekap.Checked = True
        Me.RadioRekap.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioRekap.Location = New System.Drawing.Point(30, 28)
        Me.RadioRekap.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioRekap.Name = "RadioRekap"
        Me.RadioRekap.Size = New System.Drawing.Size(163, 27)
        Me.RadioRekap.TabIndex = 73
        Me.RadioRekap.TabStop = True
        Me.RadioRekap.Text = "Pembelian Rekap"
        Me.RadioRekap.UseVisualStyleBackColor = True
        '
        'txttransaksi
        '
        Me.txttransaksi.Enabled = False
        Me.txttransaksi.Location = New System.Drawing.Point(156, 30)
        Me.txttransaksi.Name = "txttransaksi"
        Me.txttransaksi.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttransaksi.Properties.Appearance.Options.UseFont = True
        Me.txttransaksi.Size = New System.Drawing.Size(260, 30)
        Me.txttransaksi.TabIndex = 95
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(422, 30)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(73, 39)
        Me.Button1.TabIndex = 94
        Me.Button1.Text = "Pilih"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'form_laporan_pembelian
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(630, 492)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnsimpan)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnbatal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "form_laporan_pembelian"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "form_laporan_pembelian"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.SearchUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchSupplier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DateEdit2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.txttransaksi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnsimpan As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents SearchUser As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SearchSupplier As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RadioUser As System.Windows.Forms.RadioButton
    Friend WithEvents RadioSupplier As System.Windows.Forms.RadioButton
    Friend WithEvents RadioTransaksi As System.Windows.Forms.RadioButton
    Friend WithEvents RadioOff As System.Windows.Forms.RadioButton
    Friend WithEvents btnbatal As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioAll As System.Windows.Forms.RadioButton
    Friend WithEvents RadioPeriode As System.Windows.Forms.RadioButton
    Friend WithEvents DateEdit2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DateEdit1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioDetail As System.Windows.Forms.RadioButton
    Friend WithEvents RadioRekap As System.Windows.Forms.RadioButton
    Friend WithEvents txttransaksi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
