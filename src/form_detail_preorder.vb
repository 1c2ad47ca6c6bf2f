' Shows the lines of one purchase preorder in a grid and posts an order or cancel request for that
' preorder. On load, createTablePreorder defines the columns of the form-level tablepreorder
' DataTable, and tampilDataDetailPOPembelian then fills it from a GET request. prosesPreorder
' sends only the preorder id, the user id and a cancel flag, never the grid rows. The grid row
' count only has to be nonzero. Each request replaces the shared token with the one in its
' response, so every call depends on the previous reply.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports DevExpress.XtraEditors.Repository

Public Class form_detail_preorder

    Dim tablepreorder As New DataTable
    ''' <summary>
    ''' Query string shared by both requests and rebuilt from scratch each time.
    ''' </summary>
    Dim pdata As String = ""
    ''' <summary>
    ''' Must be set by the caller before the form loads, because Load reads it straight away.
    ''' </summary>
    Public id_preorder As String = ""

    Private Sub form_detail_preorder_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The columns must exist before rows are loaded. Calling createTablePreorder a second time
        ' throws, because the column names would repeat.
        createTablePreorder()
        tampilDataDetailPOPembelian()
    End Sub

    Private Sub tampilDataDetailPOPembelian()
        Try
            ' The grid stays unbound unless a "data" property is processed without error, so a
            ' failed or partial load shows an empty grid.
            GridControl1.DataSource = Nothing
            Dim json As JObject
            Dim array As List(Of JToken)
            pdata = "id_preorder=" + id_preorder
            ' The employee id is sent empty for this lookup.
            pdata = pdata + "&id_pegawai="
            pdata = pdata + "&id_outlet=" + base_api.id_outlet
            pdata = pdata + "&token=" + token
            json = baseUrlCRUD("pembelian/preorder/detail", pdata, "GET")
            If sukses Then
                ' The token is taken before the success flag is checked, so even a rejected
                ' request refreshes it.
                token = json("token").ToString
                If json("sukses").ToString = "True" Then

                    array = json.Children.ToList
                    ' Only the top-level "data" property is handled. Every other property is
                    ' skipped.
                    For Each item As JProperty In array
                        item.CreateReader()
                        Select Case item.Name
                            Case "data"
                                ' Removes old rows but keeps the columns, so reloading does not
                                ' need createTablePreorder again.
                                tablepreorder.Clear()
                                Dim datalist As List(Of detail_preorder) = JsonConvert.DeserializeObject(Of List(Of detail_preorder))(item.Value.ToString)
                                For Each dd In datalist
                                    ' Values are added by position and must follow the column
                                    ' order in createTablePreorder. qty and acc_qty have "." turned
                                    ' into ",", so "2.5" parses as 2.5 only under a culture whose
                                    ' decimal separator is a comma.
                                    tablepreorder.Rows.Add(
                                        dd.id_produk,
                                        dd.nama_produk,
                                        dd.id_satuan,
                                        dd.nama_satuan,
                                        Convert.ToDecimal(dd.qty.Replace(".", ",")),
                                        Convert.ToDecimal(dd.qty_kemasan),
                                        Convert.ToDecimal(dd.harga_pokok_produksi),
                                        dd.id_pegawai_req,
                                        dd.nama_pegawai_req,
                                        Convert.ToDecimal(dd.acc_qty.Replace(".", ",")),
                                        dd.acc_keterangan
                                    )
                                Next
                                GridControl1.DataSource = tablepreorder
                        End Select
                    Next
                Else
                    ' The server's gagal_detail text is shown as the failure reason.
                    MsgBox(json("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
            End If

        Catch ex As Exception
            ' This also catches a conversion failure partway through the rows, which leaves the
            ' grid unbound.
            viewErrorCatch(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the empty table straight away, so the grid shows its columns before any data arrives.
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
        tablepreorder.Columns.Add(New DataColumn("acc_qty", GetType(Decimal)))
        tablepreorder.Columns.Add(New DataColumn("acc_keterangan", GetType(String)))

        GridControl1.DataSource = tablepreorder
    End Sub

    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Delete Then
            ' Any answer other than Yes leaves the row in place.
            If MessageBox.Show("Ingin hapus data?", "Konfirmasi", MessageBoxButtons.YesNo) <> Windows.Forms.DialogResult.Yes Then Exit Sub
            Try
                Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
                ' Removes the focused row from the bound table only. No request is sent, and
                ' prosesPreorder does not send rows.
                view.DeleteRow(view.FocusedRowHandle)
            Catch ex As Exception
                viewErrorCatch(ex)
            End Try
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        ' True means a real order, so cancel=0 is sent.
        prosesPreorder(True)
    End Sub

    Sub prosesPreorder(ByVal status As Boolean)
        ' An empty grid blocks both order and cancel, even though the rows are not part of the
        ' request.
        If GridView1.RowCount = 0 Then
            MsgBox("Data produk belum ada diinput")
            Exit Sub
        End If
        Try
            Dim json As JObject
            pdata = "id_preorder=" + id_preorder
            pdata = pdata + "&id_pegawai=" + id_user
            ' For example, prosesPreorder(True) sends cancel=0 and prosesPreorder(False) sends
            ' cancel=1.
            pdata = pdata + "&cancel=" + If(status, "0", "1")
            ' Copied before the token is appended, so the console line and the XML log never
            ' contain the token.
            Dim pdataLog As String = pdata
            pdata = pdata + "&token=" + token
            Console.WriteLine(pdataLog)
            json = baseUrlCRUD("pembelian/preorder/order", pdata, "POST")
            If sukses Then
                token = json("token").ToString
                If json("sukses").ToString = "True" Then
                    ' The log entry is written only after the server reports success.
                    createXMLLog(nama + "MELAKUKAN ORDER PREORDER", pdataLog)
                    MsgBox("Input data berhasil!", MsgBoxStyle.Information, "Pesan")
                    ' Setting DialogResult closes a modally shown form and reports OK to its
                    ' caller.
                    DialogResult = Windows.Forms.DialogResult.OK
                Else
                    MsgBox(json("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            viewErrorCatch(ex)
        End Try
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs)
        ' False sends cancel=1, which asks the server to cancel this preorder.
        prosesPreorder(False)
    End Sub

End Class
