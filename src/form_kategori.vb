Public Class form_kategori
    Dim table As New DataTable

    Private Sub form_kategori_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The columns exist before the list is merged in, so an empty list still gives a new-item
        ' row to type into.
        table.Columns.AddRange({New DataColumn("id"), New DataColumn("nama")})
        table.Merge(dataMaster("kategori/list"), False, MissingSchemaAction.Ignore)
        GridControl1.DataSource = table
    End Sub

    Private Sub GridView1_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView1.ValidateRow
        Dim nama As String = Convert.ToString(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, Me.nama))
        If nama.Trim.Length = 0 Then
            e.Valid = False
            GridView1.SetColumnError(Me.nama, "Nama harus diisi")
        ElseIf GridView1.IsNewItemRow(GridView1.FocusedRowHandle) Then
            ' Only the new-item row is posted; it stays in edit when the server refuses it.
            e.Valid = simpanMaster("kategori/input", "nama=" & Uri.EscapeDataString(nama))
        End If
    End Sub
End Class
