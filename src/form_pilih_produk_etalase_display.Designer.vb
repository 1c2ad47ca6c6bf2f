<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_pilih_produk_etalase_display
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.GridControl23 = New DevExpress.XtraGrid.GridControl()
        Me.GridView33 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn177 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn178 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn179 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn182 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn183 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn180 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn181 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.GridControl22 = New DevExpress.XtraGrid.GridControl()
        Me.GridView31 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn172 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn173 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn174 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn175 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn176 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.GridControl23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView33, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.GridControl22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView31, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(975, 476)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.GridControl23, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 241)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(969, 232)
        Me.TableLayoutPanel3.TabIndex = 1
        '
        'GridControl23
        '
        Me.GridControl23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl23.Location = New System.Drawing.Point(3, 33)
        Me.GridControl23.MainView = Me.GridView33
        Me.GridControl23.Name = "GridControl23"
        Me.GridControl23.Size = New System.Drawing.Size(963, 196)
        Me.GridControl23.TabIndex = 1
        Me.GridControl23.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView33})
        '
        'GridView33
        '
        Me.GridView33.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn177, Me.GridColumn178, Me.GridColumn179, Me.GridColumn182, Me.GridColumn183, Me.GridColumn180, Me.GridColumn181})
        Me.GridView33.GridControl = Me.GridControl23
        Me.GridView33.Name = "GridView33"
        Me.GridView33.OptionsBehavior.Editable = False
        '
        'GridColumn177
        '
        Me.GridColumn177.Caption = "Produk"
        Me.GridColumn177.FieldName = "nama_produk"
        Me.GridColumn177.Name = "GridColumn177"
        Me.GridColumn177.Visible = True
        Me.GridColumn177.VisibleIndex = 0
        '
        'GridColumn178
        '
        Me.GridColumn178.Caption = "Barcode"
        Me.GridColumn178.FieldName = "barcode_produk"
        Me.GridColumn178.Name = "GridColumn178"
        Me.GridColumn178.Visible = True
        Me.GridColumn178.VisibleIndex = 1
        '
        'GridColumn179
        '
        Me.GridColumn179.Caption = "Kemasan"
        Me.GridColumn179.FieldName = "nama_kemasan"
        Me.GridColumn179.Name = "GridColumn179"
        Me.GridColumn179.Visible = True
        Me.GridColumn179.VisibleIndex = 2
        '
        'GridColumn182
        '
        Me.GridColumn182.Caption = "Qty Kemasan"
        Me.GridColumn182.FieldName = "qty_kemasan"
        Me.GridColumn182.Name = "GridColumn182"
        Me.GridColumn182.Visible = True
        Me.GridColumn182.VisibleIndex = 3
        '
        'GridColumn183
        '
        Me.GridColumn183.Caption = "Expired Date"
        Me.GridColumn183.FieldName = "expiry_date"
        Me.GridColumn183.Name = "GridColumn183"
        Me.GridColumn183.Visible = True
        Me.GridColumn183.VisibleIndex = 4
        '
        'GridColumn180
        '
        Me.GridColumn180.Caption = "Qty"
        Me.GridColumn180.DisplayFormat.FormatString = "n2"
        Me.GridColumn180.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn180.FieldName = "qty"
        Me.GridColumn180.Name = "GridColumn180"
        Me.GridColumn180.Visible = True
        Me.GridColumn180.VisibleIndex = 6
        '
        'GridColumn181
        '
        Me.GridColumn181.Caption = "Etalase"
        Me.GridColumn181.FieldName = "nama_etalase"
        Me.GridColumn181.Name = "GridColumn181"
        Me.GridColumn181.Visible = True
        Me.GridColumn181.VisibleIndex = 5
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(3, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 19)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Produk Etalase"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(969, 232)
        Me.Panel1.TabIndex = 0
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.GridControl22, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(969, 232)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'GridControl22
        '
        Me.GridControl22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl22.Location = New System.Drawing.Point(3, 33)
        Me.GridControl22.MainView = Me.GridView31
        Me.GridControl22.Name = "GridControl22"
        Me.GridControl22.Size = New System.Drawing.Size(963, 196)
        Me.GridControl22.TabIndex = 1
        Me.GridControl22.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView31})
        '
        'GridView31
        '
        Me.GridView31.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn172, Me.GridColumn173, Me.GridColumn174, Me.GridColumn175, Me.GridColumn176})
        Me.GridView31.GridControl = Me.GridControl22
        Me.GridView31.Name = "GridView31"
        Me.GridView31.OptionsBehavior.Editable = False
        '
        'GridColumn172
        '
        Me.GridColumn172.Caption = "Produk"
        Me.GridColumn172.FieldName = "nama_produk"
        Me.GridColumn172.Name = "GridColumn172"
        Me.GridColumn172.Visible = True
        Me.GridColumn172.VisibleIndex = 0
        '
        'GridColumn173
        '
        Me.GridColumn173.Caption = "Barcode"
        Me.GridColumn173.FieldName = "barcode_produk"
        Me.GridColumn173.Name = "GridColumn173"
        Me.GridColumn173.Visible = True
        Me.GridColumn173.VisibleIndex = 1
        '
        'GridColumn174
        '
        Me.GridColumn174.Caption = "Satuan"
        Me.GridColumn174.FieldName = "nama_satuan"
        Me.GridColumn174.Name = "GridColumn174"
        Me.GridColumn174.Visible = True
        Me.GridColumn174.VisibleIndex = 2
        '
        'GridColumn175
        '
        Me.GridColumn175.Caption = "Qty"
        Me.GridColumn175.DisplayFormat.FormatString = "n2"
        Me.GridColumn175.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn175.FieldName = "qty"
        Me.GridColumn175.Name = "GridColumn175"
        Me.GridColumn175.Visible = True
        Me.GridColumn175.VisibleIndex = 4
        '
        'GridColumn176
        '
        Me.GridColumn176.Caption = "Display"
        Me.GridColumn176.FieldName = "nama_display"
        Me.GridColumn176.Name = "GridColumn176"
        Me.GridColumn176.Visible = True
        Me.GridColumn176.VisibleIndex = 3
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(3, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(111, 19)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Produk Display"
        '
        'form_pilih_produk_etalase_display
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(975, 476)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "form_pilih_produk_etalase_display"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pilih Produk Etalase / Display"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        CType(Me.GridControl23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView33, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.GridControl22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView31, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents GridControl22 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView31 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn172 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn173 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn174 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn175 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn176 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridControl23 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView33 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn177 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn178 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn179 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn182 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn183 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn180 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn181 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
End Class
