' Builds a sales-return transaction from an existing sale. On load the sale's items are fetched
' from the server into the lower grid (GridView2 over table_detail); double-clicking an item opens
' a picker for a display or shelf location and moves the item into the return grid (GridView1 over
' table). Row validation there keeps each return quantity above zero and no larger than the sold
' quantity. Saving serializes every return row to JSON and posts it with the sale id, the employee
' and the cash-refund flag. Both server calls share the pdata buffer and the session token, which
' each successful response replaces.
Imports Produk_retur_penjualan = Penjualanretail_lorvetor.Produk_Retur
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Public Class form_input_retur_penjualan
    ''' <summary>
    ''' The caller must set id_penjualan before the form loads, because Load passes it straight to
    ''' the detail request.
    ''' </summary>
    Public id_customer, id_penjualan As String
    ''' <summary>
    ''' Form-encoded request body shared by both server calls; each call starts with a plain
    ''' assignment, so earlier content is dropped.
    ''' </summary>
    Dim pdata As String = ""
    Dim table_detail As New DataTable
    Dim table As New DataTable
    Private Sub form_input_retur_penjualan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Both tables need their columns before tampilDataPenjualan adds rows, so the create calls
        ' must stay ahead of the fetch.
        createTabledetail()
        createTable()
        tampilDataPenjualan(id_penjualan)
        TextEdit1.EditValue = Format(Now, "dd-MM-yyyy")
    End Sub

    ''' <summary>
    ''' Loads the lines of sale id into table_detail. The sukses flag is checked after baseUrlCRUD
    ''' returns, and the token is replaced before the response's own success field is read, so a
    ''' rejected request still refreshes the token.
    ''' </summary>
    Private Sub tampilDataPenjualan(id As String)
        Try
            GridControl2.DataSource = Nothing
            pdata = "id=" + id
            pdata = pdata + "&token=" + token
            Dim objek As JObject = baseUrlCRUD("penjualan/detail", pdata, "GET")
            If sukses Then
                token = objek("token").ToString
                If objek("sukses").ToString = "True" Then
                    Dim x As List(Of JToken) = objek.Children().ToList
                    ' Only the "data" property is used; every other property of the response is
                    ' passed over.
                    For Each item As JProperty In x
                        item.CreateReader()
                        Select Case item.Name
                            Case "data"
                                ' Clearing first means a reload replaces the sold lines instead of
                                ' appending duplicates.
                                table_detail.Clear()
                                Dim data As List(Of Produk_detail) = JsonConvert.DeserializeObject(Of List(Of Produk_detail))(item.Value.ToString)
                                For Each produk_data As Produk_detail In data
                                    ' The argument order must match the column order from
                                    ' createTabledetail: id, name, unit id, unit name, price, qty.
                                    table_detail.Rows.Add(produk_data.id_produk, produk_data.nama_produk, produk_data.id_satuan, produk_data.nama_satuan, produk_data.harga, produk_data.qty)
                                Next
                                GridControl2.DataSource = table_detail
                        End Select
                    Next
                Else
                    MsgBox(objek("gagal_detail"), vbInformation, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", vbInformation)
            End If
        Catch ex As Exception
            viewErrorCatch(ex)
        End Try
    End Sub
    Sub createTabledetail()
        table_detail.Columns.Add(New DataColumn("id_produk", GetType(System.String)))
        table_detail.Columns.Add(New DataColumn("nama_produk", GetType(System.String)))
        table_detail.Columns.Add(New DataColumn("id_satuan", GetType(System.String)))
        table_detail.Columns.Add(New DataColumn("nama_satuan", GetType(System.String)))
        table_detail.Columns.Add(New DataColumn("harga", GetType(System.Decimal)))
        table_detail.Columns.Add(New DataColumn("qty", GetType(System.String)))
        GridControl2.DataSource = table_detail
    End Sub
    ''' <summary>
    ''' Return grid schema: the sold columns plus the return quantity, the source kind, the chosen
    ''' location and an expiry date, all filled per row by the double-click handler.
    ''' </summary>
    Sub createTable()
        table.Columns.Add(New DataColumn("id_produk", GetType(System.String)))
        table.Columns.Add(New DataColumn("nama_produk", GetType(System.String)))
        table.Columns.Add(New DataColumn("id_satuan", GetType(System.String)))
        table.Columns.Add(New DataColumn("nama_satuan", GetType(System.String)))
        table.Columns.Add(New DataColumn("harga", GetType(System.Decimal)))
        table.Columns.Add(New DataColumn("qty", GetType(System.String)))
        table.Columns.Add(New DataColumn("qty_retur", GetType(System.String)))
        table.Columns.Add(New DataColumn("jenis_sumber", GetType(System.String)))
        table.Columns.Add(New DataColumn("id_etalase_display", GetType(System.String)))
        table.Columns.Add(New DataColumn("nama_etalase_display", GetType(System.String)))
        table.Columns.Add(New DataColumn("expiry_date", GetType(System.DateTime)))
        GridControl1.DataSource = table
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Btnsimpan.Click
        ' RowCount here counts only rows moved into the return grid, so nothing is posted when no
        ' item was picked.
        If GridView1.RowCount = 0 Then
            MsgBox("Tidak ada retur produk.", vbInformation, "Pesan")
        Else
            Try

                Dim list As New List(Of Produk_retur_penjualan)
                For i = 0 To GridView1.RowCount - 1
                    Dim detail As New Produk_retur_penjualan
                    detail.id_produk = GridView1.GetRowCellValue(i, "id_produk").ToString
                    detail.id_satuan = GridView1.GetRowCellValue(i, "id_satuan").ToString
                    ' The DateTime cell is sent as its ToString text, so its format follows the
                    ' current culture rather than a fixed pattern.
                    detail.expiry_date = GridView1.GetRowCellValue(i, "expiry_date").ToString
                    detail.jenis_sumber = GridView1.GetRowCellValue(i, "jenis_sumber").ToString
                    ' The server's qty field carries the return quantity, not the quantity
                    ' originally sold.
                    detail.qty = GridView1.GetRowCellValue(i, "qty_retur").ToString
                    detail.id_etalase_display = GridView1.GetRowCellValue(i, "id_etalase_display").ToString
                    list.Add(detail)
                Next
                pdata = "id_penjualan=" & id_penjualan
                pdata = pdata + "&id_pegawai=" + id_user
                If CheckEdit1.Checked = True Then
                    pdata = pdata + "&terima_tunai=1"
                Else
                    pdata = pdata + "&terima_tunai=0"
                End If

                ' The list is sent as one JSON array in a single form field, e.g.
                ' [{"id_produk":"P1","qty":"2",...}].
                pdata = pdata + "&list_produk=" + JsonConvert.SerializeObject(list)
                pdata = pdata + "&token=" + token
                ' Prints the request body up to the token parameter, so the token is left out of
                ' the console output.
                Console.WriteLine(pdata.Substring(0, pdata.LastIndexOf("&token=")))
                Dim objek As JObject = baseUrlCRUD("penjualan/retur", pdata, "POST")
                If sukses Then
                    token = objek("token").ToString

                    If objek("sukses").ToString = "True" Then
                        MsgBox("Transaksi Retur berhasil!", vbInformation, "Pesan")
                        ' The form closes only when the server confirms the return; on any failure
                        ' it stays open with its rows intact.
                        Me.Close()
                    Else
                        MsgBox(objek("gagal_detail"), vbInformation, "Pesan")

                    End If
                Else
                    MsgBox("Tidak Tersambung Ke Server!", vbInformation)
                End If
            Catch ex As Exception
                viewErrorCatch(ex)
            End Try
        End If
    End Sub


    Private Sub btnbatal_Click(sender As Object, e As EventArgs) Handles btnbatal.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Takes the focused sold line, asks the picker for a source location, and on OK copies the
    ''' line into a new return row.
    ''' </summary>
    Private Sub GridControl2_DoubleClick(sender As Object, e As EventArgs) Handles GridControl2.DoubleClick
        Dim f As New form_pilih_produk_etalase_display

        Dim id_produk As String = Convert.ToString(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "id_produk"))
        Dim id_satuan As String = Convert.ToString(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "id_satuan"))
        Dim nama_produk As String = Convert.ToString(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "nama_produk"))
        Dim nama_satuan As String = Convert.ToString(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "nama_satuan"))
        Dim qty As String = Convert.ToString(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "qty"))
        f.id_produk_pembelian = id_produk
        f.id_satuan_produk = id_satuan

        ' Cancelling the picker leaves both grids unchanged.
        If f.ShowDialog = DialogResult.OK Then
            GridView1.AddNewRow()
            GridView1.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, GridView1.Columns("id_produk"), id_produk)
            GridView1.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, GridView1.Columns("nama_produk"), nama_produk)
            GridView1.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, GridView1.Columns("id_satuan"), id_satuan)
            GridView1.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, GridView1.Columns("nama_satuan"), nama_satuan)
            GridView1.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, GridView1.Columns("qty"), qty)
            ' The return quantity starts empty, so validation rejects the row until the user types
            ' a value from 1 up to the sold qty.
            GridView1.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, GridView1.Columns("qty_retur"), "")
            GridView1.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, GridView1.Columns("jenis_sumber"), f.jenis_sumber)
            GridView1.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, GridView1.Columns("expiry_date"), Now)
            ' The source kind decides which picker grid supplies the id: "ETALASE" reads
            ' id_etalase from GridView33, anything else reads id_display from GridView31.
            GridView1.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, GridView1.Columns("id_etalase_display"), If(f.jenis_sumber = "ETALASE", Convert.ToString(f.GridView33.GetRowCellValue(f.GridView33.FocusedRowHandle, "id_etalase")), Convert.ToString(f.GridView31.GetRowCellValue(f.GridView31.FocusedRowHandle, "id_display"))))
            GridView1.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, GridView1.Columns("nama_etalase_display"), If(f.jenis_sumber = "ETALASE", Convert.ToString(f.GridView33.GetRowCellValue(f.GridView33.FocusedRowHandle, "nama_etalase")), Convert.ToString(f.GridView31.GetRowCellValue(f.GridView31.FocusedRowHandle, "nama_display"))))
            ' Commits the new row so it is stored in table and counted by RowCount at save time.
            GridView1.UpdateCurrentRow()
            ' Removing the line from the sold grid stops the same item from being picked twice.
            GridView2.DeleteRow(GridView2.FocusedRowHandle)
        End If

    End Sub

    ''' <summary>
    ''' Val turns text into numbers, so an empty or non-numeric qty_retur counts as 0. With qty "5",
    ''' qty_retur "7" fails the first test; "0" or "" fails the second; "3" passes and clears the
    ''' errors.
    ''' </summary>
    Private Sub GridView1_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GridView1.ValidateRow
        Dim View As GridView = TryCast(sender, GridView)

        Dim cek_nilai_qty As String = Convert.ToString(View.GetRowCellValue(View.FocusedRowHandle, "qty"))
        Dim cek_nilai_qty_retur As String = Convert.ToString(View.GetRowCellValue(View.FocusedRowHandle, "qty_retur"))

        ' The over-quantity check comes first, so a row that is both too large and invalid shows
        ' the "melebihi" message.
        If Val(cek_nilai_qty) < Val(cek_nilai_qty_retur) Then
            e.Valid = False
            View.SetColumnError(qty_retur, "Jumlah Qty Retur melebihi qty")
        ElseIf Val(cek_nilai_qty_retur) <= 0 Or cek_nilai_qty_retur = "" Then
            e.Valid = False
            View.SetColumnError(qty_retur, "Jumlah Qty Retur tidak boleh nol atau kosong.")
        Else
            View.ClearColumnErrors()
        End If
    End Sub

    Private Sub GridView1_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles GridView1.InvalidRowException
        ' NoAction suppresses the grid's own error dialog, so the column error set in ValidateRow
        ' is the only feedback and the invalid row stays in edit.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    Private Sub GridView1_EditFormPrepared(sender As Object, e As DevExpress.XtraGrid.Views.Grid.EditFormPreparedEventArgs) Handles GridView1.EditFormPrepared
        ' The grid's edit form is hosted in a parent Form; setting its start position centres that
        ' popup on screen each time it opens.
        TryCast(e.Panel.Parent, Form).StartPosition = FormStartPosition.CenterScreen
    End Sub

End Class
