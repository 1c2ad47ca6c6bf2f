Public Class form_pegawai
    Dim table As New DataTable

    Private Sub form_pegawai_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The columns exist before the list is merged in, so an empty list still gives a new-item
        ' row to type into.
        table.Columns.AddRange({New DataColumn("id_pegawai"), New DataColumn("nama_pegawai"), New DataColumn("jabatan"), New DataColumn("telepon")})
        table.Merge(dataMaster("pegawai/list"), False, MissingSchemaAction.Ignore)
        GridControl1.DataSource = table
    End Sub

    Private Sub GridView1_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView1.ValidateRow
        Dim nama As String = Convert.ToString(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, Me.nama_pegawai))
        Dim jabatan As String = Convert.ToString(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, Me.jabatan))
        Dim telepon As String = Convert.ToString(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, Me.telepon))
        If nama.Trim.Length = 0 Then
            e.Valid = False
            GridView1.SetColumnError(Me.nama_pegawai, "Nama harus diisi")
        ElseIf jabatan.Trim.Length = 0 Then
            e.Valid = False
            GridView1.SetColumnError(Me.jabatan, "Jabatan harus diisi")
        ElseIf GridView1.IsNewItemRow(GridView1.FocusedRowHandle) Then
            ' Only the new-item row is posted; it stays in edit when the server refuses it.
            e.Valid = simpanMaster("pegawai/input", "nama=" & Uri.EscapeDataString(nama) & "&jabatan=" & jabatan & "&telepon=" & Uri.EscapeDataString(telepon))
        End If
    End Sub
End Class
