<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_produk_display_ke_gudang_penerimaan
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
        Me.tbqty = New DevExpress.XtraEditors.TextEdit()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtexpired_date = New DevExpress.XtraEditors.DateEdit()
        Me.tbsatuan = New DevExpress.XtraEditors.TextEdit()
        Me.tbproduk = New DevExpress.XtraEditors.TextEdit()
        CType(Me.tbqty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtexpired_date.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtexpired_date.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbsatuan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbproduk.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(24, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 17)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "Qty"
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
        'tbqty
        '
        Me.tbqty.Location = New System.Drawing.Point(178, 96)
        Me.tbqty.Name = "tbqty"
        Me.tbqty.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tbqty.Properties.Appearance.Options.UseFont = True
        Me.tbqty.Properties.Mask.EditMask = "n2"
        Me.tbqty.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.tbqty.Size = New System.Drawing.Size(275, 24)
        Me.tbqty.TabIndex = 1
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(336, 184)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(117, 40)
        Me.Button2.TabIndex = 32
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
        Me.Button1.Location = New System.Drawing.Point(27, 184)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(117, 40)
        Me.Button1.TabIndex = 31
        Me.Button1.Text = "Batal"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(24, 136)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 17)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "Expire Date"
        '
        'dtexpired_date
        '
        Me.dtexpired_date.EditValue = Nothing
        Me.dtexpired_date.Location = New System.Drawing.Point(178, 133)
        Me.dtexpired_date.Name = "dtexpired_date"
        Me.dtexpired_date.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.dtexpired_date.Properties.Appearance.Options.UseFont = True
        Me.dtexpired_date.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtexpired_date.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtexpired_date.Size = New System.Drawing.Size(275, 24)
        Me.dtexpired_date.TabIndex = 2
        '
        'tbsatuan
        '
        Me.tbsatuan.Location = New System.Drawing.Point(178, 57)
        Me.tbsatuan.Name = "tbsatuan"
        Me.tbsatuan.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tbsatuan.Properties.Appearance.Options.UseFont = True
        Me.tbsatuan.Properties.ReadOnly = True
        Me.tbsatuan.Size = New System.Drawing.Size(275, 24)
        Me.tbsatuan.TabIndex = 41
        '
        'tbproduk
        '
        Me.tbproduk.Location = New System.Drawing.Point(178, 23)
        Me.tbproduk.Name = "tbproduk"
        Me.tbproduk.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tbproduk.Properties.Appearance.Options.UseFont = True
        Me.tbproduk.Properties.ReadOnly = True
        Me.tbproduk.Size = New System.Drawing.Size(275, 24)
        Me.tbproduk.TabIndex = 40
        '
        'form_produk_display_ke_gudang_penerimaan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(489, 252)
        Me.Controls.Add(Me.tbsatuan)
        Me.Controls.Add(Me.tbproduk)
        Me.Controls.Add(Me.dtexpired_date)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.tbqty)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_produk_display_ke_gudang_penerimaan"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Perpindahan Produk Etalase ke Gudang Penerimaan"
        CType(Me.tbqty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtexpired_date.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtexpired_date.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbsatuan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbproduk.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents tbqty As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents dtexpired_date As DevExpress.XtraEditors.DateEdit
    Friend WithEvents tbsatuan As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tbproduk As DevExpress.XtraEditors.TextEdit
End Class
