<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBayar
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
        Me.txtsisabayar = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.Txtbayar = New DevExpress.XtraEditors.TextEdit()
        Me.btnbatal = New System.Windows.Forms.Button()
        Me.btnsimpan = New System.Windows.Forms.Button()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTotalBayar = New DevExpress.XtraEditors.TextEdit()
        Me.ComboBoxEdit1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtbank = New DevExpress.XtraEditors.TextEdit()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtkartu = New DevExpress.XtraEditors.TextEdit()
        Me.txtjatuhtempo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.TextPoin = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.Textdeposit = New DevExpress.XtraEditors.TextEdit()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        CType(Me.txtsisabayar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txtbayar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalBayar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbank.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtkartu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtjatuhtempo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.TextPoin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Textdeposit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtsisabayar
        '
        Me.txtsisabayar.Enabled = False
        Me.txtsisabayar.Location = New System.Drawing.Point(375, 490)
        Me.txtsisabayar.Name = "txtsisabayar"
        Me.txtsisabayar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsisabayar.Properties.Appearance.Options.UseFont = True
        Me.txtsisabayar.Properties.Mask.EditMask = "c0"
        Me.txtsisabayar.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtsisabayar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtsisabayar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtsisabayar.Size = New System.Drawing.Size(219, 38)
        Me.txtsisabayar.TabIndex = 13
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(207, 493)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(106, 31)
        Me.LabelControl4.TabIndex = 92
        Me.LabelControl4.Text = "Sisa Bayar"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(22, 34)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(100, 23)
        Me.LabelControl3.TabIndex = 91
        Me.LabelControl3.Text = "Jatuh Tempo"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(24, 50)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(148, 25)
        Me.LabelControl6.TabIndex = 116
        Me.LabelControl6.Text = "Jenis Pembayaran"
        '
        'Txtbayar
        '
        Me.Txtbayar.Location = New System.Drawing.Point(376, 428)
        Me.Txtbayar.Name = "Txtbayar"
        Me.Txtbayar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtbayar.Properties.Appearance.Options.UseFont = True
        Me.Txtbayar.Properties.Mask.EditMask = "c0"
        Me.Txtbayar.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.Txtbayar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.Txtbayar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Txtbayar.Size = New System.Drawing.Size(219, 38)
        Me.Txtbayar.TabIndex = 115
        '
        'btnbatal
        '
        Me.btnbatal.BackColor = System.Drawing.Color.Transparent
        Me.btnbatal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnbatal.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnbatal.ForeColor = System.Drawing.Color.Maroon
        Me.btnbatal.Location = New System.Drawing.Point(408, 563)
        Me.btnbatal.Margin = New System.Windows.Forms.Padding(4)
        Me.btnbatal.Name = "btnbatal"
        Me.btnbatal.Size = New System.Drawing.Size(152, 46)
        Me.btnbatal.TabIndex = 89
        Me.btnbatal.Text = "Batal"
        Me.btnbatal.UseVisualStyleBackColor = False
        '
        'btnsimpan
        '
        Me.btnsimpan.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.btnsimpan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnsimpan.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsimpan.ForeColor = System.Drawing.Color.White
        Me.btnsimpan.Location = New System.Drawing.Point(248, 563)
        Me.btnsimpan.Margin = New System.Windows.Forms.Padding(4)
        Me.btnsimpan.Name = "btnsimpan"
        Me.btnsimpan.Size = New System.Drawing.Size(152, 46)
        Me.btnsimpan.TabIndex = 90
        Me.btnsimpan.Text = "Simpan"
        Me.btnsimpan.UseVisualStyleBackColor = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(207, 369)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(118, 31)
        Me.LabelControl1.TabIndex = 120
        Me.LabelControl1.Text = "Total Bayar"
        '
        'txtTotalBayar
        '
        Me.txtTotalBayar.Enabled = False
        Me.txtTotalBayar.Location = New System.Drawing.Point(375, 366)
        Me.txtTotalBayar.Name = "txtTotalBayar"
        Me.txtTotalBayar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalBayar.Properties.Appearance.Options.UseFont = True
        Me.txtTotalBayar.Properties.Mask.EditMask = "c0"
        Me.txtTotalBayar.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtTotalBayar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtTotalBayar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtTotalBayar.Size = New System.Drawing.Size(220, 38)
        Me.txtTotalBayar.TabIndex = 119
        '
        'ComboBoxEdit1
        '
        Me.ComboBoxEdit1.EditValue = "Cash"
        Me.ComboBoxEdit1.Location = New System.Drawing.Point(199, 49)
        Me.ComboBoxEdit1.Name = "ComboBoxEdit1"
        Me.ComboBoxEdit1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxEdit1.Properties.Appearance.Options.UseFont = True
        Me.ComboBoxEdit1.Properties.AutoComplete = False
        Me.ComboBoxEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEdit1.Properties.DropDownRows = 5
        Me.ComboBoxEdit1.Properties.Items.AddRange(New Object() {"Cash", "Deposit", "Poin", "Kartu Debit", "Kartu Kredit"})
        Me.ComboBoxEdit1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEdit1.Size = New System.Drawing.Size(167, 30)
        Me.ComboBoxEdit1.TabIndex = 126
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(207, 431)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(138, 31)
        Me.LabelControl2.TabIndex = 127
        Me.LabelControl2.Text = "Jumlah Bayar"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(22, 36)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(41, 25)
        Me.LabelControl5.TabIndex = 129
        Me.LabelControl5.Text = "Bank"
        '
        'txtbank
        '
        Me.txtbank.Enabled = False
        Me.txtbank.Location = New System.Drawing.Point(156, 31)
        Me.txtbank.Name = "txtbank"
        Me.txtbank.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbank.Properties.Appearance.Options.UseFont = True
        Me.txtbank.Size = New System.Drawing.Size(163, 30)
        Me.txtbank.TabIndex = 128
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(314, 29)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(191, 41)
        Me.Label4.TabIndex = 130
        Me.Label4.Text = "Pembayaran"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(22, 81)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(109, 25)
        Me.LabelControl7.TabIndex = 132
        Me.LabelControl7.Text = "Nomor Kartu"
        '
        'txtkartu
        '
        Me.txtkartu.Enabled = False
        Me.txtkartu.Location = New System.Drawing.Point(156, 80)
        Me.txtkartu.Name = "txtkartu"
        Me.txtkartu.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtkartu.Properties.Appearance.Options.UseFont = True
        Me.txtkartu.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtkartu.Size = New System.Drawing.Size(163, 30)
        Me.txtkartu.TabIndex = 131
        '
        'txtjatuhtempo
        '
        Me.txtjatuhtempo.Location = New System.Drawing.Point(156, 31)
        Me.txtjatuhtempo.Name = "txtjatuhtempo"
        Me.txtjatuhtempo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtjatuhtempo.Properties.Appearance.Options.UseFont = True
        Me.txtjatuhtempo.Properties.Mask.EditMask = "n0"
        Me.txtjatuhtempo.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtjatuhtempo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtjatuhtempo.Size = New System.Drawing.Size(111, 30)
        Me.txtjatuhtempo.TabIndex = 133
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(291, 34)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(32, 23)
        Me.LabelControl8.TabIndex = 134
        Me.LabelControl8.Text = "Hari"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.LabelControl6)
        Me.GroupBox1.Controls.Add(Me.ComboBoxEdit1)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(27, 73)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(778, 278)
        Me.GroupBox1.TabIndex = 136
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Pembayaran"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.LabelControl10)
        Me.GroupBox4.Controls.Add(Me.TextPoin)
        Me.GroupBox4.Controls.Add(Me.LabelControl11)
        Me.GroupBox4.Controls.Add(Me.Textdeposit)
        Me.GroupBox4.Location = New System.Drawing.Point(401, 116)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(349, 138)
        Me.GroupBox4.TabIndex = 138
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Deposit/Poin"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(22, 81)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(65, 25)
        Me.LabelControl10.TabIndex = 132
        Me.LabelControl10.Text = "Deposit"
        '
        'TextPoin
        '
        Me.TextPoin.Enabled = False
        Me.TextPoin.Location = New System.Drawing.Point(156, 31)
        Me.TextPoin.Name = "TextPoin"
        Me.TextPoin.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextPoin.Properties.Appearance.Options.UseFont = True
        Me.TextPoin.Properties.Mask.EditMask = "c0"
        Me.TextPoin.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextPoin.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TextPoin.Size = New System.Drawing.Size(163, 30)
        Me.TextPoin.TabIndex = 128
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(22, 36)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(38, 25)
        Me.LabelControl11.TabIndex = 129
        Me.LabelControl11.Text = "Poin"
        '
        'Textdeposit
        '
        Me.Textdeposit.Enabled = False
        Me.Textdeposit.Location = New System.Drawing.Point(156, 80)
        Me.Textdeposit.Name = "Textdeposit"
        Me.Textdeposit.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textdeposit.Properties.Appearance.Options.UseFont = True
        Me.Textdeposit.Properties.Mask.EditMask = "c0"
        Me.Textdeposit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.Textdeposit.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Textdeposit.Size = New System.Drawing.Size(163, 30)
        Me.Textdeposit.TabIndex = 131
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.LabelControl3)
        Me.GroupBox3.Controls.Add(Me.LabelControl8)
        Me.GroupBox3.Controls.Add(Me.txtjatuhtempo)
        Me.GroupBox3.Location = New System.Drawing.Point(400, 21)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(350, 80)
        Me.GroupBox3.TabIndex = 138
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Hutang"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LabelControl7)
        Me.GroupBox2.Controls.Add(Me.txtbank)
        Me.GroupBox2.Controls.Add(Me.LabelControl5)
        Me.GroupBox2.Controls.Add(Me.txtkartu)
        Me.GroupBox2.Location = New System.Drawing.Point(24, 115)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(349, 138)
        Me.GroupBox2.TabIndex = 137
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Kartu Kredit/Debit"
        '
        'TextEdit1
        '
        Me.TextEdit1.Enabled = False
        Me.TextEdit1.Location = New System.Drawing.Point(727, 592)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextEdit1.Properties.Appearance.Options.UseFont = True
        Me.TextEdit1.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TextEdit1.Size = New System.Drawing.Size(78, 30)
        Me.TextEdit1.TabIndex = 128
        Me.TextEdit1.Visible = False
        '
        'FormBayar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(829, 634)
        Me.Controls.Add(Me.txtTotalBayar)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.TextEdit1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.btnsimpan)
        Me.Controls.Add(Me.txtsisabayar)
        Me.Controls.Add(Me.btnbatal)
        Me.Controls.Add(Me.Txtbayar)
        Me.Controls.Add(Me.LabelControl4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormBayar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pembayaran"
        CType(Me.txtsisabayar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txtbayar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalBayar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbank.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtkartu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtjatuhtempo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.TextPoin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Textdeposit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtsisabayar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Txtbayar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnbatal As Button
    Friend WithEvents btnsimpan As Button
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEdit1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtbank As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label4 As Label
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtkartu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtjatuhtempo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents txtTotalBayar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextPoin As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Textdeposit As DevExpress.XtraEditors.TextEdit
End Class
