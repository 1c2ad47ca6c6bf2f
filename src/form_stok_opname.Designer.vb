<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_stok_opname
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
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbsisastok = New DevExpress.XtraEditors.TextEdit()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.tbketerangan = New DevExpress.XtraEditors.TextEdit()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbnamaproduk = New DevExpress.XtraEditors.TextEdit()
        Me.tbsatuan = New DevExpress.XtraEditors.TextEdit()
        Me.tbsumber = New DevExpress.XtraEditors.TextEdit()
        Me.tbdisplayetalase = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DateEdit1 = New DevExpress.XtraEditors.DateEdit()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.rbhilang = New System.Windows.Forms.RadioButton()
        Me.rbrusak = New System.Windows.Forms.RadioButton()
        Me.rblainnya = New System.Windows.Forms.RadioButton()
        CType(Me.tbsisastok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbketerangan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbnamaproduk.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbsatuan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbsumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(24, 170)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 17)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "Sisa Stok"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(24, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 17)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Satuan"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 17)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Produk"
        '
        'tbsisastok
        '
        Me.tbsisastok.Location = New System.Drawing.Point(178, 170)
        Me.tbsisastok.Name = "tbsisastok"
        Me.tbsisastok.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tbsisastok.Properties.Appearance.Options.UseFont = True
        Me.tbsisastok.Properties.Mask.EditMask = "n2"
        Me.tbsisastok.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.tbsisastok.Size = New System.Drawing.Size(275, 24)
        Me.tbsisastok.TabIndex = 3
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(336, 300)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(117, 40)
        Me.Button2.TabIndex = 5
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
        Me.Button1.Location = New System.Drawing.Point(27, 300)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(117, 40)
        Me.Button1.TabIndex = 31
        Me.Button1.Text = "Batal"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'tbketerangan
        '
        Me.tbketerangan.Location = New System.Drawing.Point(178, 241)
        Me.tbketerangan.Name = "tbketerangan"
        Me.tbketerangan.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tbketerangan.Properties.Appearance.Options.UseFont = True
        Me.tbketerangan.Size = New System.Drawing.Size(275, 24)
        Me.tbketerangan.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(25, 244)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 17)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "Keterangan"
        '
        'tbnamaproduk
        '
        Me.tbnamaproduk.Location = New System.Drawing.Point(178, 23)
        Me.tbnamaproduk.Name = "tbnamaproduk"
        Me.tbnamaproduk.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tbnamaproduk.Properties.Appearance.Options.UseFont = True
        Me.tbnamaproduk.Properties.ReadOnly = True
        Me.tbnamaproduk.Size = New System.Drawing.Size(275, 24)
        Me.tbnamaproduk.TabIndex = 34
        '
        'tbsatuan
        '
        Me.tbsatuan.Location = New System.Drawing.Point(178, 57)
        Me.tbsatuan.Name = "tbsatuan"
        Me.tbsatuan.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tbsatuan.Properties.Appearance.Options.UseFont = True
        Me.tbsatuan.Properties.ReadOnly = True
        Me.tbsatuan.Size = New System.Drawing.Size(275, 24)
        Me.tbsatuan.TabIndex = 35
        '
        'tbsumber
        '
        Me.tbsumber.Location = New System.Drawing.Point(178, 94)
        Me.tbsumber.Name = "tbsumber"
        Me.tbsumber.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tbsumber.Properties.Appearance.Options.UseFont = True
        Me.tbsumber.Properties.ReadOnly = True
        Me.tbsumber.Size = New System.Drawing.Size(275, 24)
        Me.tbsumber.TabIndex = 37
        '
        'tbdisplayetalase
        '
        Me.tbdisplayetalase.AutoSize = True
        Me.tbdisplayetalase.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbdisplayetalase.Location = New System.Drawing.Point(24, 97)
        Me.tbdisplayetalase.Name = "tbdisplayetalase"
        Me.tbdisplayetalase.Size = New System.Drawing.Size(55, 17)
        Me.tbdisplayetalase.TabIndex = 36
        Me.tbdisplayetalase.Text = "Sumber"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(24, 135)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 17)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "Expiry Date"
        '
        'DateEdit1
        '
        Me.DateEdit1.EditValue = Nothing
        Me.DateEdit1.Location = New System.Drawing.Point(178, 132)
        Me.DateEdit1.Name = "DateEdit1"
        Me.DateEdit1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.DateEdit1.Properties.Appearance.Options.UseFont = True
        Me.DateEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit1.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit1.Properties.ReadOnly = True
        Me.DateEdit1.Size = New System.Drawing.Size(275, 24)
        Me.DateEdit1.TabIndex = 39
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(25, 209)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 17)
        Me.Label6.TabIndex = 40
        Me.Label6.Text = "Keterangan"
        '
        'rbhilang
        '
        Me.rbhilang.AutoSize = True
        Me.rbhilang.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbhilang.Location = New System.Drawing.Point(178, 205)
        Me.rbhilang.Name = "rbhilang"
        Me.rbhilang.Size = New System.Drawing.Size(63, 21)
        Me.rbhilang.TabIndex = 41
        Me.rbhilang.Text = "Hilang"
        Me.rbhilang.UseVisualStyleBackColor = True
        '
        'rbrusak
        '
        Me.rbrusak.AutoSize = True
        Me.rbrusak.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbrusak.Location = New System.Drawing.Point(260, 205)
        Me.rbrusak.Name = "rbrusak"
        Me.rbrusak.Size = New System.Drawing.Size(60, 21)
        Me.rbrusak.TabIndex = 42
        Me.rbrusak.Text = "Rusak"
        Me.rbrusak.UseVisualStyleBackColor = True
        '
        'rblainnya
        '
        Me.rblainnya.AutoSize = True
        Me.rblainnya.Checked = True
        Me.rblainnya.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rblainnya.Location = New System.Drawing.Point(345, 205)
        Me.rblainnya.Name = "rblainnya"
        Me.rblainnya.Size = New System.Drawing.Size(69, 21)
        Me.rblainnya.TabIndex = 43
        Me.rblainnya.TabStop = True
        Me.rblainnya.Text = "Lainnya"
        Me.rblainnya.UseVisualStyleBackColor = True
        '
        'form_stok_opname
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(489, 361)
        Me.Controls.Add(Me.rblainnya)
        Me.Controls.Add(Me.rbrusak)
        Me.Controls.Add(Me.rbhilang)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.DateEdit1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.tbsumber)
        Me.Controls.Add(Me.tbdisplayetalase)
        Me.Controls.Add(Me.tbsatuan)
        Me.Controls.Add(Me.tbnamaproduk)
        Me.Controls.Add(Me.tbketerangan)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.tbsisastok)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "form_stok_opname"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stok Opname"
        CType(Me.tbsisastok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbketerangan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbnamaproduk.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbsatuan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbsumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents tbsisastok As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents tbketerangan As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label4 As Label
    Friend WithEvents tbnamaproduk As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tbsatuan As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tbsumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tbdisplayetalase As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents DateEdit1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Label6 As Label
    Friend WithEvents rbhilang As RadioButton
    Friend WithEvents rbrusak As RadioButton
    Friend WithEvents rblainnya As RadioButton
End Class
