<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_bayar_utang_pembelian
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
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tbnamasupplier = New DevExpress.XtraEditors.TextEdit()
        Me.tbsaldodeposit = New DevExpress.XtraEditors.TextEdit()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tbsisakredit = New DevExpress.XtraEditors.TextEdit()
        Me.tbpenggunaandeposit = New DevExpress.XtraEditors.TextEdit()
        Me.tbnilaibayar = New DevExpress.XtraEditors.TextEdit()
        Me.tbketerangan = New DevExpress.XtraEditors.TextEdit()
        CType(Me.tbnamasupplier.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbsaldodeposit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbsisakredit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbpenggunaandeposit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbnilaibayar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbketerangan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(335, 272)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(117, 40)
        Me.Button2.TabIndex = 10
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
        Me.Button1.Location = New System.Drawing.Point(40, 272)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(117, 40)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "Batal"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(34, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(0, 32)
        Me.Label4.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(37, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 17)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Nama Supplier"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(37, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 17)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Saldo Deposit"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(37, 91)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 17)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Sisa Kredit"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(37, 125)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(135, 17)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Penggunaan Deposit"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(39, 160)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 17)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Nilai Bayar"
        '
        'tbnamasupplier
        '
        Me.tbnamasupplier.Location = New System.Drawing.Point(177, 20)
        Me.tbnamasupplier.Name = "tbnamasupplier"
        Me.tbnamasupplier.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbnamasupplier.Properties.Appearance.Options.UseFont = True
        Me.tbnamasupplier.Properties.MaxLength = 100
        Me.tbnamasupplier.Properties.NullText = "Nama Supplier"
        Me.tbnamasupplier.Properties.NullValuePrompt = "Nama Supplier"
        Me.tbnamasupplier.Properties.ReadOnly = True
        Me.tbnamasupplier.Size = New System.Drawing.Size(275, 24)
        Me.tbnamasupplier.TabIndex = 18
        '
        'tbsaldodeposit
        '
        Me.tbsaldodeposit.Location = New System.Drawing.Point(177, 54)
        Me.tbsaldodeposit.Name = "tbsaldodeposit"
        Me.tbsaldodeposit.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbsaldodeposit.Properties.Appearance.Options.UseFont = True
        Me.tbsaldodeposit.Properties.Mask.EditMask = "c0"
        Me.tbsaldodeposit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.tbsaldodeposit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tbsaldodeposit.Properties.NullText = "Saldo Deposit"
        Me.tbsaldodeposit.Properties.NullValuePrompt = "Saldo Deposit"
        Me.tbsaldodeposit.Properties.ReadOnly = True
        Me.tbsaldodeposit.Size = New System.Drawing.Size(275, 24)
        Me.tbsaldodeposit.TabIndex = 19
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(39, 195)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(78, 17)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "Keterangan"
        '
        'tbsisakredit
        '
        Me.tbsisakredit.Location = New System.Drawing.Point(177, 88)
        Me.tbsisakredit.Name = "tbsisakredit"
        Me.tbsisakredit.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbsisakredit.Properties.Appearance.Options.UseFont = True
        Me.tbsisakredit.Properties.Mask.EditMask = "n0"
        Me.tbsisakredit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.tbsisakredit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tbsisakredit.Properties.NullText = "Sisa Kredit"
        Me.tbsisakredit.Properties.NullValuePrompt = "Sisa Kredit"
        Me.tbsisakredit.Properties.ReadOnly = True
        Me.tbsisakredit.Size = New System.Drawing.Size(275, 24)
        Me.tbsisakredit.TabIndex = 24
        '
        'tbpenggunaandeposit
        '
        Me.tbpenggunaandeposit.Location = New System.Drawing.Point(178, 122)
        Me.tbpenggunaandeposit.Name = "tbpenggunaandeposit"
        Me.tbpenggunaandeposit.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbpenggunaandeposit.Properties.Appearance.Options.UseFont = True
        Me.tbpenggunaandeposit.Properties.Mask.EditMask = "c0"
        Me.tbpenggunaandeposit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.tbpenggunaandeposit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tbpenggunaandeposit.Size = New System.Drawing.Size(275, 24)
        Me.tbpenggunaandeposit.TabIndex = 25
        '
        'tbnilaibayar
        '
        Me.tbnilaibayar.Location = New System.Drawing.Point(177, 157)
        Me.tbnilaibayar.Name = "tbnilaibayar"
        Me.tbnilaibayar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbnilaibayar.Properties.Appearance.Options.UseFont = True
        Me.tbnilaibayar.Properties.Mask.EditMask = "c0"
        Me.tbnilaibayar.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.tbnilaibayar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tbnilaibayar.Size = New System.Drawing.Size(275, 24)
        Me.tbnilaibayar.TabIndex = 26
        '
        'tbketerangan
        '
        Me.tbketerangan.Location = New System.Drawing.Point(177, 192)
        Me.tbketerangan.Name = "tbketerangan"
        Me.tbketerangan.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbketerangan.Properties.Appearance.Options.UseFont = True
        Me.tbketerangan.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tbketerangan.Size = New System.Drawing.Size(275, 24)
        Me.tbketerangan.TabIndex = 27
        '
        'form_bayar_utang_pembelian
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(495, 337)
        Me.Controls.Add(Me.tbketerangan)
        Me.Controls.Add(Me.tbnilaibayar)
        Me.Controls.Add(Me.tbpenggunaandeposit)
        Me.Controls.Add(Me.tbsisakredit)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.tbsaldodeposit)
        Me.Controls.Add(Me.tbnamasupplier)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_bayar_utang_pembelian"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bayar Piutang"
        CType(Me.tbnamasupplier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbsaldodeposit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbsisakredit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbpenggunaandeposit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbnilaibayar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbketerangan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents tbnamasupplier As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tbsaldodeposit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label7 As Label
    Friend WithEvents tbsisakredit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tbpenggunaandeposit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tbnilaibayar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tbketerangan As DevExpress.XtraEditors.TextEdit
End Class
