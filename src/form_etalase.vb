''' <summary>
''' Keeps two master lists for the outlet: shelves (etalase) in GridView1 and displays in GridView2.
''' Load builds each table's columns, merges in the lists returned by dataMaster and binds them,
''' with a warehouse lookup for the etalase rows. Adding a row only saves when its row validation
''' passes and simpanMaster accepts it. Existing rows are checked for a name but are never posted
''' from here.
''' </summary>
Public Class form_etalase
    ''' <summary>
    ''' Each table backs one grid; new rows typed into either grid are added to these tables.
    ''' </summary>
    Dim tableEtalase As New DataTable, tableDisplay As New DataTable

    Private Sub form_etalase_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The columns exist before the lists are merged in, so an empty list still gives a
        ' new-item row to type into.
        tableEtalase.Columns.AddRange({New DataColumn("id"), New DataColumn("nama"), New DataColumn("id_gudang")})
        tableDisplay.Columns.AddRange({New DataColumn("id"), New DataColumn("nama")})
        ' Merge with Ignore drops any list column the table lacks, so each grid keeps only the
        ' columns added above.
        tableEtalase.Merge(dataMaster("gudang/list_etalase"), False, MissingSchemaAction.Ignore)
        tableDisplay.Merge(dataMaster("gudang/list_display"), False, MissingSchemaAction.Ignore)
        ' A shelf (etalase) stands in one of the outlet's warehouses.
        RepositoryItemSearchLookUpEdit1.DataSource = dataMaster("gudang/list_gudang")
        RepositoryItemSearchLookUpEdit1.DisplayMember = "nama"
        RepositoryItemSearchLookUpEdit1.ValueMember = "id"
        ' The popup list of the warehouse lookup shows only the warehouse name, captioned Gudang.
        Dim col As DevExpress.XtraGrid.Columns.GridColumn = RepositoryItemSearchLookUpEdit1View.Columns.AddField("nama")
        col.VisibleIndex = 0
        col.Caption = "Gudang"
        GridControl1.DataSource = tableEtalase
        GridControl2.DataSource = tableDisplay
    End Sub

    ''' <summary>
    ''' Reads the focused row; a blank name or an unset warehouse blocks the row with a column error
    ''' before anything is posted.
    ''' </summary>
    Private Sub GridView1_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView1.ValidateRow
        Dim nama As String = Convert.ToString(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, Me.nama))
        Dim gudang As String = Convert.ToString(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, Me.id_gudang))
        If nama.Trim.Length = 0 Then
            e.Valid = False
            GridView1.SetColumnError(Me.nama, "Nama harus diisi")
        ElseIf gudang.Length = 0 Then
            e.Valid = False
            GridView1.SetColumnError(Me.id_gudang, "Gudang harus diisi")
        ElseIf GridView1.IsNewItemRow(GridView1.FocusedRowHandle) Then
            ' Only the new-item row is posted; it stays in edit when the server refuses it.
            e.Valid = simpanMaster("gudang/input_etalase", "nama=" & Uri.EscapeDataString(nama) & "&id_gudang=" & gudang)
        End If
    End Sub

    Private Sub GridView2_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView2.ValidateRow
        Dim nama As String = Convert.ToString(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, Me.nama_display))
        If nama.Trim.Length = 0 Then
            e.Valid = False
            GridView2.SetColumnError(Me.nama_display, "Nama harus diisi")
        ElseIf GridView2.IsNewItemRow(GridView2.FocusedRowHandle) Then
            ' A display row posts only its name; unlike an etalase, no warehouse is needed.
            e.Valid = simpanMaster("gudang/input_display", "nama=" & Uri.EscapeDataString(nama))
        End If
    End Sub
End Class
