<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class form_pilih_perpindahan_produk_etalase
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

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.rbdisplay = New System.Windows.Forms.RadioButton()
        Me.rbgudangpenerimaan = New System.Windows.Forms.RadioButton()
        Me.rbetalase = New System.Windows.Forms.RadioButton()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'rbdisplay
        '
        Me.rbdisplay.AutoSize = True
        Me.rbdisplay.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.rbdisplay.Location = New System.Drawing.Point(27, 24)
        Me.rbdisplay.Name = "rbdisplay"
        Me.rbdisplay.TabIndex = 1
        Me.rbdisplay.Text = "Ke Display"
        '
        'rbgudangpenerimaan
        '
        Me.rbgudangpenerimaan.AutoSize = True
        Me.rbgudangpenerimaan.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.rbgudangpenerimaan.Location = New System.Drawing.Point(27, 56)
        Me.rbgudangpenerimaan.Name = "rbgudangpenerimaan"
        Me.rbgudangpenerimaan.TabIndex = 2
        Me.rbgudangpenerimaan.Text = "Ke Gudang Penerimaan"
        '
        'rbetalase
        '
        Me.rbetalase.AutoSize = True
        Me.rbetalase.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.rbetalase.Location = New System.Drawing.Point(27, 88)
        Me.rbetalase.Name = "rbetalase"
        Me.rbetalase.TabIndex = 3
        Me.rbetalase.Text = "Ke Etalase Lain"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(176, 132)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(117, 40)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "Pilih"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(27, 132)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(117, 40)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Batal"
        '
        'form_pilih_perpindahan_produk_etalase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(320, 192)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.rbetalase)
        Me.Controls.Add(Me.rbgudangpenerimaan)
        Me.Controls.Add(Me.rbdisplay)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_pilih_perpindahan_produk_etalase"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Perpindahan Produk Etalase"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rbdisplay As RadioButton
    Friend WithEvents rbgudangpenerimaan As RadioButton
    Friend WithEvents rbetalase As RadioButton
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
End Class
