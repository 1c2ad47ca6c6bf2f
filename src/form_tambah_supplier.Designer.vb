<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class form_tambah_supplier
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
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
        Me.tblimitjatuhtempo = New DevExpress.XtraEditors.TextEdit()
        Me.searchkota = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.SearchLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.tbalamat = New DevExpress.XtraEditors.TextEdit()
        Me.tbnomortelpon = New DevExpress.XtraEditors.TextEdit()
        CType(Me.tbnamasupplier.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblimitjatuhtempo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.searchkota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbalamat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbnomortelpon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Label4.Size = New System.Drawing.Size(266, 32)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Tambah Data Supplier"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(37, 82)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 17)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Nama Supplier"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(37, 116)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 17)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Limit Jatuh Tempo"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(37, 150)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 17)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Asal Kota"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(37, 184)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 17)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Alamat"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(39, 219)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(95, 17)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Nomor Telpon"
        '
        'tbnamasupplier
        '
        Me.tbnamasupplier.Location = New System.Drawing.Point(177, 79)
        Me.tbnamasupplier.Name = "tbnamasupplier"
        Me.tbnamasupplier.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbnamasupplier.Properties.Appearance.Options.UseFont = True
        Me.tbnamasupplier.Properties.MaxLength = 100
        Me.tbnamasupplier.Properties.NullText = "Nama Supplier"
        Me.tbnamasupplier.Properties.NullValuePrompt = "Nama Supplier"
        Me.tbnamasupplier.Size = New System.Drawing.Size(275, 24)
        Me.tbnamasupplier.TabIndex = 18
        '
        'tblimitjatuhtempo
        '
        Me.tblimitjatuhtempo.Location = New System.Drawing.Point(177, 113)
        Me.tblimitjatuhtempo.Name = "tblimitjatuhtempo"
        Me.tblimitjatuhtempo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tblimitjatuhtempo.Properties.Appearance.Options.UseFont = True
        Me.tblimitjatuhtempo.Properties.Mask.EditMask = "n0"
        Me.tblimitjatuhtempo.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.tblimitjatuhtempo.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tblimitjatuhtempo.Properties.NullText = "Saldo Deposit"
        Me.tblimitjatuhtempo.Properties.NullValuePrompt = "Saldo Deposit"
        Me.tblimitjatuhtempo.Size = New System.Drawing.Size(275, 24)
        Me.tblimitjatuhtempo.TabIndex = 19
        '
        'searchkota
        '
        Me.searchkota.Location = New System.Drawing.Point(177, 147)
        Me.searchkota.Name = "searchkota"
        Me.searchkota.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.searchkota.Properties.Appearance.Options.UseFont = True
        Me.searchkota.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.searchkota.Properties.NullText = "Asal Kota"
        Me.searchkota.Properties.PopupView = Me.SearchLookUpEdit1View
        Me.searchkota.Size = New System.Drawing.Size(275, 24)
        Me.searchkota.TabIndex = 20
        '
        'SearchLookUpEdit1View
        '
        Me.SearchLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.SearchLookUpEdit1View.Name = "SearchLookUpEdit1View"
        Me.SearchLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.SearchLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'tbalamat
        '
        Me.tbalamat.Location = New System.Drawing.Point(177, 181)
        Me.tbalamat.Name = "tbalamat"
        Me.tbalamat.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbalamat.Properties.Appearance.Options.UseFont = True
        Me.tbalamat.Properties.NullText = "Alamat"
        Me.tbalamat.Properties.NullValuePrompt = "Alamat"
        Me.tbalamat.Size = New System.Drawing.Size(275, 24)
        Me.tbalamat.TabIndex = 21
        '
        'tbnomortelpon
        '
        Me.tbnomortelpon.Location = New System.Drawing.Point(177, 216)
        Me.tbnomortelpon.Name = "tbnomortelpon"
        Me.tbnomortelpon.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbnomortelpon.Properties.Appearance.Options.UseFont = True
        Me.tbnomortelpon.Properties.NullText = "Nomor Telpon"
        Me.tbnomortelpon.Properties.NullValuePrompt = "Nomor Telpon"
        Me.tbnomortelpon.Size = New System.Drawing.Size(275, 24)
        Me.tbnomortelpon.TabIndex = 22
        '
        'form_tambah_supplier
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(495, 337)
        Me.Controls.Add(Me.tbnomortelpon)
        Me.Controls.Add(Me.tbalamat)
        Me.Controls.Add(Me.searchkota)
        Me.Controls.Add(Me.tblimitjatuhtempo)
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
        Me.Name = "form_tambah_supplier"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tambah Supplier"
        CType(Me.tbnamasupplier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblimitjatuhtempo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.searchkota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbalamat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbnomortelpon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents tblimitjatuhtempo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents searchkota As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents SearchLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents tbalamat As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tbnomortelpon As DevExpress.XtraEditors.TextEdit
End Class
