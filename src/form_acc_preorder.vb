' Loads the detail lines of one preorder from the server into a grid, lets the user delete lines,
' then sends the remaining lines back to approve or cancel it. Load first builds the ten-column
' table and then fills it, so the columns exist before rows are added. The token from each
' response replaces the shared token before the result is checked, so the next request carries the
' new one. The caller must set id_preorder before the form loads, because Load sends it straight
' away.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Public Class form_acc_preorder
    ''' <summary>
    ''' Backs the grid. A row deleted in GridView1 no longer counts in RowCount, so prosesPreorder
    ''' does not send it.
    ''' </summary>
    Dim tablepreorder As New DataTable
    ''' <summary>
    ''' Both requests rebuild this query string from scratch with a plain assignment before
    ''' appending to it.
    ''' </summary>
    Dim pdata As String = ""
    Public id_preorder As String = ""
    Private Sub form_acc_preorder_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call createTablePreorder()
        Call tampilDataDetailPOPembelian()
    End Sub

    Private Sub tampilDataDetailPOPembelian()
        Try
            GridControl1.DataSource = Nothing
            ' The load request sends id_pegawai with no value.
            pdata = "id_preorder=" & id_preorder
            pdata += "&id_pegawai="
            pdata += "&id_outlet=" & base_api.id_outlet
            pdata += "&token=" & token
            Dim Obj As JObject = baseUrlCRUD("pembelian/preorder/detail", pdata, "GET")
            If sukses Then
                ' The token is taken before "sukses" is checked, so the new token is kept even
                ' when the server reports a failure.
                token = Obj.Item("token").ToString
                If Obj.Item("sukses").ToString = "True" Then
                    ' Walks the top-level properties of the response and ignores every property
                    ' except "data".
                    Dim data As List(Of JToken) = Obj.Children.ToList

                    For Each item As JProperty In data
                        item.CreateReader()
                        Select Case item.Name
                            Case "data"
                                ' Clearing first keeps a repeated load from duplicating rows.
                                tablepreorder.Clear()
                                Dim data_row = JsonConvert.DeserializeObject(Of List(Of get_detail_preorder))(item.Value.ToString)
                                For Each x In data_row
                                    ' Values go in column order from createTablePreorder. The dot in
                                    ' qty and qty_kemasan becomes a comma before parsing with the
                                    ' current culture, so "12.5" reads as 12.5 where the comma is
                                    ' the decimal separator. The row note starts empty.
                                    tablepreorder.Rows.Add(x.id_produk, x.nama_produk, x.id_satuan, x.nama_satuan, Convert.ToDecimal(x.qty.Replace(".", ",")), Convert.ToDecimal(x.qty_kemasan.Replace(".", ",")), Convert.ToDecimal(x.harga_pokok_produksi), x.id_pegawai_req, x.nama_pegawai_req, "")
                                Next
                                GridControl1.DataSource = tablepreorder
                        End Select
                    Next
                Else
                    ' On failure the server's own "gagal_detail" text is shown and the grid stays
                    ' empty.
                    MsgBox(Obj.Item("gagal_detail"), vbInformation, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", vbInformation)
            End If
        Catch ex As Exception
            Call viewErrorCatch(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Adds ten columns, and the Rows.Add call in tampilDataDetailPOPembelian relies on their
    ''' order. A second call would throw, because DataTable rejects duplicate column names.
    ''' </summary>
    Public Sub createTablePreorder()
        tablepreorder.Columns.Add(New DataColumn("id_produk", GetType(String)))
        tablepreorder.Columns.Add(New DataColumn("nama_produk", GetType(String)))
        tablepreorder.Columns.Add(New DataColumn("id_satuan", GetType(String)))
        tablepreorder.Columns.Add(New DataColumn("nama_satuan", GetType(String)))
        tablepreorder.Columns.Add(New DataColumn("qty", GetType(Decimal)))
        tablepreorder.Columns.Add(New DataColumn("qty_kemasan", GetType(Decimal)))
        tablepreorder.Columns.Add(New DataColumn("harga_pokok_produksi", GetType(Decimal)))
        tablepreorder.Columns.Add(New DataColumn("id_pegawai_req", GetType(String)))
        tablepreorder.Columns.Add(New DataColumn("nama_pegawai_req", GetType(String)))
        tablepreorder.Columns.Add(New DataColumn("keterangan", GetType(String)))
        GridControl1.DataSource = tablepreorder
    End Sub

    ''' <summary>
    ''' Delete removes the focused row only after the user answers Yes.
    ''' </summary>
    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown
        If e.KeyCode = Keys.Delete Then
            If MessageBox.Show("Ingin hapus data?", "Konfirmasi", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                Try
                    Dim View As DevExpress.XtraGrid.Views.Grid.GridView = sender
                    View.DeleteRow(View.FocusedRowHandle)
                Catch ex As Exception
                    Call viewErrorCatch(ex)
                End Try
            End If
        End If
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Call prosesPreorder(True)

    End Sub
    ''' <summary>
    ''' status True approves the preorder and False cancels it. With an empty grid only a message
    ''' appears and nothing is sent.
    ''' </summary>
    Sub prosesPreorder(status As Boolean)
        If GridView1.RowCount = 0 Then
            MsgBox("Data produk belum ada diinput")
        Else
            Try
                Dim list_produk As New List(Of produk_detail_preorder)
                ' Cells are read by row handle from 0 to RowCount - 1. The names and qty_kemasan
                ' stay in the grid and are not sent.
                For i = 0 To GridView1.RowCount - 1
                    Dim row As New produk_detail_preorder
                    row.id_produk = GridView1.GetRowCellValue(i, "id_produk").ToString
                    row.id_satuan = GridView1.GetRowCellValue(i, "id_satuan").ToString
                    row.qty = GridView1.GetRowCellValue(i, "qty").ToString
                    row.harga_pokok_produksi = GridView1.GetRowCellValue(i, "harga_pokok_produksi").ToString
                    row.id_pegawai_req = GridView1.GetRowCellValue(i, "id_pegawai_req").ToString
                    row.keterangan = GridView1.GetRowCellValue(i, "keterangan").ToString
                    list_produk.Add(row)
                Next
                pdata = "id_preorder=" & id_preorder
                pdata += "&id_pegawai=" & id_user
                ' cancel is "0" for an approval and "1" for a cancellation, so two rows with
                ' status True send cancel=0.
                pdata += "&cancel=" & If(status, "0", "1")
                ' The note and the JSON list are escaped so that any & or = inside them cannot
                ' split the query string.
                pdata += "&keterangan=" & Uri.EscapeDataString(TextEdit1.Text)
                pdata += "&list_produk=" & Uri.EscapeDataString(JsonConvert.SerializeObject(list_produk))
                ' The snapshot is taken before the token is appended, so the console line and the
                ' log entry never contain the token.
                Dim pdata_log As String = pdata
                pdata += "&token=" & token
                Console.WriteLine(pdata_log)
                Dim Obj As JObject = baseUrlCRUD("pembelian/preorder/acc", pdata, "POST")
                If sukses Then
                    token = Obj.Item("token").ToString
                    If Obj.Item("sukses").ToString = "True" Then

                        ' Writes the log only when the server reports success, with the action
                        ' text picked by status.
                        Call createXMLLog(nama & If(status, "MELAKUKAN ACC PREORDER", "MEMBATALKAN PREORDER"), pdata_log)
                        MsgBox("Input data berhasil!", vbInformation, "Pesan")
                        ' Setting DialogResult closes a modally shown form and reports OK to the
                        ' code that opened it.
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                    Else
                        MsgBox(Obj.Item("gagal_detail"), vbInformation, "Pesan")
                    End If
                Else
                    MsgBox("Tidak Tersambung Ke Server!", vbInformation)
                End If
            Catch ex As Exception
                Call viewErrorCatch(ex)
            End Try
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Button3 sends the same rows with the cancel flag set.
        Call prosesPreorder(False)

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Closes without sending anything, so the caller gets no OK result.
        Me.Close()
    End Sub
End Class
