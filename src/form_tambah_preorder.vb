Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

''' <summary>
''' New pre-order: a supplier, a note and the requested lines (product, unit, quantity and the
''' line's total cost estimate). Saved as Open; it returns OK after saving.
''' </summary>
Public Class form_tambah_preorder
    ''' <summary>
    ''' Grid source with one row per requested line. Rows.Add in Button3_Click fills these columns
    ''' by position.
    ''' </summary>
    Dim tablepreorder As New DataTable
    ''' <summary>
    ''' Assigned afresh at the start of each save, so nothing from an earlier attempt is carried
    ''' over.
    ''' </summary>
    Dim pdata As String = ""

    Private Sub form_tambah_preorder_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        tablepreorder.Columns.Add(New DataColumn("id_produk", GetType(String)))
        tablepreorder.Columns.Add(New DataColumn("nama_produk", GetType(String)))
        tablepreorder.Columns.Add(New DataColumn("id_satuan", GetType(String)))
        tablepreorder.Columns.Add(New DataColumn("nama_satuan", GetType(String)))
        ' Quantity and cost are Decimal so the grid shows and sums them as numbers.
        tablepreorder.Columns.Add(New DataColumn("qty", GetType(Decimal)))
        tablepreorder.Columns.Add(New DataColumn("harga_pokok_produksi", GetType(Decimal)))
        GridControl1.DataSource = tablepreorder
        ' The supplier lookup is filled once at load. An empty EditValue means no supplier has
        ' been chosen.
        InitLookUpDataSupplier(searchsupplier, dataMaster("supplier/list"))
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim frm As New form_in_produk
        ' Here TextEdit1 is the quantity and TextEdit2 the cost, matching the column order qty
        ' then harga_pokok_produksi.
        If frm.ShowDialog = DialogResult.OK Then
            ' The price typed in the picker is kept as the line's total cost (detail_preorder.vb).
            tablepreorder.Rows.Add(Convert.ToString(frm.SearchLookUpEdit1.EditValue), frm.SearchLookUpEdit1.Properties.GetDisplayText(frm.SearchLookUpEdit1.EditValue),
                                   Convert.ToString(frm.SearchLookUpEdit2.EditValue), frm.SearchLookUpEdit2.Properties.GetDisplayText(frm.SearchLookUpEdit2.EditValue),
                                   Convert.ToDecimal(frm.TextEdit1.Text), Convert.ToDecimal(frm.TextEdit2.Text))
        End If
    End Sub

    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown
        ' After confirmation, the focused row is removed from the view and from tablepreorder.
        If e.KeyCode = Keys.Delete Then
            If MessageBox.Show("Ingin hapus data?", "Konfirmasi", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                GridView1.DeleteRow(GridView1.FocusedRowHandle)
            End If
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Checks run in order, supplier before lines, and the first failure stops the save.
        If Convert.ToString(searchsupplier.EditValue) = "" Then
            MsgBox("Supplier belum dipilih", MsgBoxStyle.Exclamation, "Informasi")
            searchsupplier.Select()
            Exit Sub
        ElseIf GridView1.RowCount = 0 Then
            MsgBox("Data produk belum ada diinput", MsgBoxStyle.Exclamation, "Informasi")
            Exit Sub
        End If
        Try
            Dim list_produk As New List(Of produk_preorder)
            ' Rows are read from the grid view, so their order follows the view's current sort.
            ' Each value is sent as its ToString text, which formats decimals with the machine's
            ' current culture.
            For i = 0 To GridView1.RowCount - 1
                Dim row As New produk_preorder
                row.id_produk = GridView1.GetRowCellValue(i, "id_produk").ToString
                row.id_satuan = GridView1.GetRowCellValue(i, "id_satuan").ToString
                row.qty = GridView1.GetRowCellValue(i, "qty").ToString
                row.harga_pokok_produksi = GridView1.GetRowCellValue(i, "harga_pokok_produksi").ToString
                list_produk.Add(row)
            Next
            pdata = "id_supplier=" & Convert.ToString(searchsupplier.EditValue)
            pdata &= "&keterangan=" & Uri.EscapeDataString(TextEdit1.Text)
            pdata &= "&id_pegawai=" & id_user
            pdata &= "&id_outlet=" & base_api.id_outlet
            pdata &= "&list_produk=" & JsonConvert.SerializeObject(list_produk)
            ' Copied before the token is appended, so the log entry does not contain the token.
            Dim pdata_log As String = pdata
            pdata &= "&token=" & token
            Dim Obj As JObject = baseUrlCRUD("pembelian/preorder/input", pdata, "POST")
            If sukses Then
                ' The server's new token is stored before its result is checked, so the next
                ' request stays valid even after a refusal.
                token = Obj.Item("token").ToString
                If Obj.Item("sukses").ToString = "True" Then
                    ' The log entry is written only after the server accepts the pre-order.
                    Call createXMLLog(nama & "MELAKUKAN PENAMBAHAN PREORDER", pdata_log)
                    MsgBox("Input data berhasil!", vbInformation, "Pesan")
                    ' Returning OK lets the caller know that a pre-order was stored.
                    Me.DialogResult = DialogResult.OK
                Else
                    MsgBox(Obj.Item("gagal_detail"), vbInformation, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", vbInformation)
            End If
        Catch ex As Exception
            Call viewErrorCatch(ex)
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
