' Shows the lines of one preorder and lets the user submit it as an order or cancel it. On load,
' tablepreorder gets its columns and is then filled from a GET request keyed by id_preorder, and
' the Delete key removes the focused row after confirmation. Both action buttons go through
' prosesPreorder, which posts only the preorder id, the user id and a cancel flag, so the grid
' rows only decide whether the request is sent. Each successful server reply carries a new token,
' which replaces the stored one for the next request.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Public Class form_order_preorder
    Private tablepreorder As New DataTable()
    Private pdata As String = ""
    ''' <summary>
    ''' The caller must set this before the form is shown, because Load reads it at once to build
    ''' the detail request.
    ''' </summary>
    Public id_preorder As String = ""
    Private Sub form_order_preorder_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The columns must exist before rows are added. This runs only once, because adding a
        ' column with the same name again would throw.
        createTablePreorder()
        tampilDataDetailPOPembelian()
    End Sub
    Private Sub tampilDataDetailPOPembelian()
        Try
            GridControl1.DataSource = Nothing
            pdata = "id_preorder=" + id_preorder
            pdata += "&token=" + base_api.token
            Dim hasil As Newtonsoft.Json.Linq.JObject = base_api.baseUrlCRUD("pembelian/preorder/detail_for_order", pdata, "GET")
            If base_api.sukses = True Then
                base_api.token = hasil("token").ToString()
                ' The JSON boolean is compared through its text form, so true reads as "True".
                If hasil("sukses").ToString() = "True" Then
                    Dim datas As List(Of JToken) = hasil.Children().ToList
                    For Each item As JProperty In datas
                        item.CreateReader()
                        Select Case item.Name
                            Case "data"
                                ' Clear drops the old rows but keeps the columns, so a reload
                                ' never adds to stale lines.
                                tablepreorder.Clear()

                                Dim detailPreorder As List(Of get_detail_acc_preorder) = JsonConvert.DeserializeObject(Of List(Of get_detail_acc_preorder))(item.Value.ToString)
                                For Each x As get_detail_acc_preorder In detailPreorder
                                    ' Values are added in the column order set in
                                    ' createTablePreorder. The dot is replaced with a comma because
                                    ' Convert.ToDecimal parses with the current culture, which is
                                    ' taken to use a comma decimal separator: "2.5" becomes "2,5".
                                    ' The delivered column is typed String, so this decimal is
                                    ' stored as text.
                                    tablepreorder.Rows.Add(x.id_produk, x.nama_produk, x.id_satuan, x.nama_kemasan, Convert.ToDecimal(x.qty_order.Replace(".", ",")), Convert.ToDecimal(x.qty_kemasan), Convert.ToDecimal(x.harga_pokok_produksi), Convert.ToDecimal(x.delivered.Replace(".", ",")))
                                Next
                                GridControl1.DataSource = tablepreorder
                        End Select
                    Next

                Else
                    MsgBox(hasil("gagal_detail"), vbInformation, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", vbInformation)
            End If
        Catch ex As Exception
            viewErrorCatch(ex)
        End Try
    End Sub
    Sub createTablePreorder()
        tablepreorder.Columns.Add(New DataColumn("id_produk", GetType(String)))
        tablepreorder.Columns.Add(New DataColumn("nama_produk", GetType(String)))
        tablepreorder.Columns.Add(New DataColumn("id_satuan", GetType(String)))
        tablepreorder.Columns.Add(New DataColumn("nama_kemasan", GetType(String)))
        tablepreorder.Columns.Add(New DataColumn("qty_order", GetType(Decimal)))
        tablepreorder.Columns.Add(New DataColumn("qty_kemasan", GetType(Decimal)))
        tablepreorder.Columns.Add(New DataColumn("harga_pokok_produksi", GetType(Decimal)))
        tablepreorder.Columns.Add(New DataColumn("delivered", GetType(String)))
        GridControl1.DataSource = tablepreorder
    End Sub
    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown
        If e.KeyCode = Keys.Delete Then
            If MessageBox.Show("Ingin hapus data?", "Konfirmasi", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                Try
                    Dim vi As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
                    ' This removes the focused row from the grid's bound tablepreorder. If every
                    ' row is deleted, RowCount becomes zero and prosesPreorder refuses to send.
                    vi.DeleteRow(vi.FocusedRowHandle)
                Catch ex As Exception
                    viewErrorCatch(ex)
                End Try

            End If
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        prosesPreorder(True)
    End Sub
    Sub prosesPreorder(status As Boolean)
        ' With no rows, the server is never called, whether the user is ordering or cancelling.
        If GridView1.RowCount = 0 Then
            MsgBox("Data produk belum ada diinput")
        Else
            Try
                pdata = "id_preorder=" + id_preorder
                pdata += "&id_pegawai=" + id_user
                ' status True (Button2) sends cancel=0, which places the order. status False
                ' (Button3) sends cancel=1, which cancels the preorder.
                pdata += "&cancel=" + If(status = True, "0", "1")
                ' The copy is taken before the token is appended, so the console line and the XML
                ' log never include the token.
                Dim pdataLog As String = pdata
                pdata += "&token=" + token
                Console.WriteLine(pdataLog)
                Dim hasil As Newtonsoft.Json.Linq.JObject = baseUrlCRUD("pembelian/preorder/order", pdata, "POST")
                If sukses = True Then
                    token = hasil("token").ToString()
                    If hasil("sukses").ToString() = "True" Then
                        ' The log text starts with the user's nama, followed by the action chosen
                        ' by status.
                        createXMLLog(nama + If(status = True, "MELAKUKAN ORDER PREORDER", "MEMBATALKAN PREORDER"), pdataLog)
                        MsgBox("Input data berhasil!", vbInformation, "Pesan")
                        ' Setting DialogResult closes a modally shown form and tells the caller
                        ' the request succeeded. A failure leaves the form open.
                        Me.DialogResult = DialogResult.OK
                    Else
                        MsgBox(hasil("gagal_detail"), vbInformation, "Pesan")
                    End If
                Else
                    MsgBox("Tidak Tersambung Ke Server!", vbInformation)
                End If
            Catch ex As Exception
                viewErrorCatch(ex)
            End Try
        End If
    End Sub


    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        prosesPreorder(False)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' This closes without setting DialogResult, so the caller sees no success result.
        Me.Close()
    End Sub
End Class
