' Sales entry form. The user builds a cart in GridView1, and every change to the cart sends the
' whole cart to the "produk/harga_by_qty" endpoint: adding a product, editing a quantity or
' deleting a line. The reply then replaces the cart grid, the promo grid in GridView2 and the
' total. All three change paths follow the same steps: collect id_produk and a quantity for each
' line into db_temp, serialize it with the outlet and token into pdata, keep the returned token,
' then rebuild both grids row by row from the "data" and "promo" arrays. Payment passes each
' line's base quantity to FormBayar, and for KASIR users closing the form depends on the
' till-closing dialog.
Imports DevExpress.XtraGrid
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Public Class Form_input_penjualan
    Dim qty_old As String
    Friend tb_bank As New DataTable
    ''' <summary>
    ''' Form-encoded request body, rebuilt from scratch before each price request by assigning
    ''' id_outlet first and appending the rest.
    ''' </summary>
    Dim pdata As String = ""
    Dim sementara As String = "0"
    ''' <summary>
    ''' Staging table for the reply's "data" array. It is filled and read by position, so its column
    ''' names do not describe what each index holds: index 4 is satuan_qty, 5 harga_satuan, 6
    ''' qty_kemasan, 7 the after-promo subtotal, 8 the discount and 9 the before-promo subtotal.
    ''' </summary>
    Dim tbl As New DataTable
    ''' <summary>
    ''' Request payload for harga_by_qty: one row per cart line, holding id_produk and a quantity
    ''' string that uses a dot as the decimal separator.
    ''' </summary>
    Dim db_temp As New DataTable
    ''' <summary>
    ''' Carries id_produk and the base quantity of each cart line to FormBayar at payment.
    ''' </summary>
    Dim tbl_produk As New DataTable
    ''' <summary>
    ''' Holds the "promo" array before it is copied into GridView2. Its qty_kemasan column is a
    ''' String, unlike in the bound promo table, so values are converted to Decimal while they are
    ''' copied.
    ''' </summary>
    Dim temptablepromo As New DataTable
    ''' <summary>
    ''' Sets up the fixed schemas. db_temp, tbl and tbl_produk get their columns only here, and
    ''' every other method only clears their rows, so no code may add the same columns again on this
    ''' form instance.
    ''' </summary>
    Private Sub form_input_penjualan_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Button1 only calls Close, which leads to the till-closing dialog in FormClosing, so only
        ' KASIR users see it.
        If jabatan = "KASIR" Then
            Button1.Visible = True
        End If
        ' The member lookup is filled once, here, from the customer/list master data.
        InitLookUpDataCustomer(SearchMember, dataMaster("customer/list"))
        txtuser.Text = nama
        createTablepromo()
        Txttgl.Text = Format(Now, "dd/MM/yyyy")
        ' Binds an empty cart table so GridView1 has its columns before the first product is
        ' added.
        createTable()
        createTabletemppromo()
        db_temp.Columns.Add("id_produk")
        db_temp.Columns.Add("qty")
        tbl.Columns.Add("barcode")
        tbl.Columns.Add("id_produk")
        tbl.Columns.Add("nama_produk")
        tbl.Columns.Add("qty")
        tbl.Columns.Add("qty_kemasan")
        tbl.Columns.Add("satuan_qty")
        tbl.Columns.Add("harga_satuan")
        tbl.Columns.Add("total_harga")
        tbl.Columns.Add("potongan")
        tbl.Columns.Add("subtotal")
        tbl_produk.Columns.Add("id_produk")
        tbl_produk.Columns.Add("qty")
    End Sub
    ''' <summary>
    ''' NoAction suppresses the grid's own error dialog and keeps the row focused;
    ''' GridView1_ValidateRow already sets the column error and shows its own MsgBox.
    ''' </summary>
    Private Sub GridView1_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridView1.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub
    ''' <summary>
    ''' Creates a new empty cart table on every call and binds it to GridControl1, replacing the
    ''' previous binding. The price-request handlers use this to wipe the cart before writing the
    ''' server's lines back in.
    ''' </summary>
    Sub createTable()
        'CREATE TABEL---------------------------------------------------
        Dim tableKeranjang As New DataTable
        tableKeranjang.Columns.Add(New DataColumn("barcode", GetType(String)))
        tableKeranjang.Columns.Add(New DataColumn("id_produk", GetType(String)))
        tableKeranjang.Columns.Add(New DataColumn("nama_produk", GetType(String)))
        tableKeranjang.Columns.Add(New DataColumn("qty", GetType(Decimal)))
        tableKeranjang.Columns.Add(New DataColumn("nama_satuan", GetType(String)))
        tableKeranjang.Columns.Add(New DataColumn("harga_jual", GetType(Decimal)))
        tableKeranjang.Columns.Add(New DataColumn("total_harga", GetType(Decimal)))
        tableKeranjang.Columns.Add(New DataColumn("potongan", GetType(Decimal)))
        tableKeranjang.Columns.Add(New DataColumn("subtotal", GetType(Decimal)))
        tableKeranjang.Columns.Add(New DataColumn("qty_kemasan", GetType(Decimal)))
        GridControl1.DataSource = tableKeranjang
        '---------------------------------------------------------------
    End Sub
    ''' <summary>
    ''' Works like createTable for the promo grid: each call binds a fresh table to GridControl2, so
    ''' any promo rows shown before are dropped.
    ''' </summary>
    Sub createTablepromo()
        'CREATE TABEL---------------------------------------------------
        Dim tablePromo As New DataTable
        tablePromo.Columns.Add(New DataColumn("id_produk", GetType(String)))
        tablePromo.Columns.Add(New DataColumn("nama_produk", GetType(String)))
        tablePromo.Columns.Add(New DataColumn("jenis_promo", GetType(String)))
        tablePromo.Columns.Add(New DataColumn("qty_kemasan", GetType(Decimal)))
        tablePromo.Columns.Add(New DataColumn("satuan_qty", GetType(String)))
        tablePromo.Columns.Add(New DataColumn("potongan_harga", GetType(Decimal)))
        GridControl2.DataSource = tablePromo
        '---------------------------------------------------------------
    End Sub
    ''' <summary>
    ''' Adds columns to the long-lived temptablepromo field instead of creating a new table. It can
    ''' therefore run only once per form instance, which is why Load calls it; a second call would
    ''' fail on duplicate column names.
    ''' </summary>
    Sub createTabletemppromo()
        'CREATE TABEL---------------------------------------------------
        temptablepromo.Columns.Add(New DataColumn("id_produk", GetType(String)))
        temptablepromo.Columns.Add(New DataColumn("nama_produk", GetType(String)))
        temptablepromo.Columns.Add(New DataColumn("jenis_promo", GetType(String)))
        temptablepromo.Columns.Add(New DataColumn("qty_kemasan", GetType(String)))
        temptablepromo.Columns.Add(New DataColumn("satuan_qty", GetType(String)))
        temptablepromo.Columns.Add(New DataColumn("potongan_harga", GetType(Decimal)))
        '---------------------------------------------------------------
    End Sub
    ''' <summary>
    ''' Adds the product chosen in Form_in_produk_penjualan and reprices the whole cart. Nothing
    ''' changes unless the dialog returns OK and the product is not yet in the cart. Any exception
    ''' during the request or the rebuild goes to viewErrorCatch, and the grids keep whatever they
    ''' held at that moment.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles ButtonTambah.Click
        Dim f As New Form_in_produk_penjualan
        If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                Dim gridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
                ' Compares the chosen product id with every cart line's id_produk and stops before
                ' any request is sent. Each product can therefore appear only once; to change its
                ' amount the user edits the existing line.
                If GridView1.DataSource IsNot Nothing Then

                    Dim produk = Convert.ToString(f.SearchLookUpEdit1.EditValue)
                    For x = 0 To GridView1.RowCount - 1
                        If produk = GridView1.GetRowCellValue(x, id_produk).ToString Then
                            MsgBox("Barang sudah diinput", MsgBoxStyle.Exclamation, "Informasi")
                            Exit Sub
                        End If
                    Next
                End If

                ' Both staging tables are emptied so the payload holds only the current cart plus
                ' the new product.
                temptablepromo.Clear()
                db_temp.Clear()


                If GridView1.DataSource IsNot Nothing Then

                    ' Existing lines are sent in base units, qty times qty_kemasan: 2 packs with
                    ' qty_kemasan 12 become 24. The product is turned into text with the current
                    ' culture and any comma is replaced by a dot, so 1,5 is sent as 1.5.
                    For x = 0 To GridView1.RowCount - 1
                        Dim q As Double = Convert.ToDouble(GridView1.GetRowCellValue(x, qty)) * Convert.ToDouble(GridView1.GetRowCellValue(x, qty_kemasan))
                        Dim dr As DataRow

                        dr = db_temp.NewRow()
                        dr.Item("id_produk") = GridView1.GetRowCellValue(x, id_produk)
                        dr.Item("qty") = Convert.ToString(q).Replace(",", ".")
                        db_temp.Rows.Add(dr)
                    Next
                End If

                Dim row As DataRow


                ' The new product goes last, with the quantity exactly as typed in TextEdit2 apart
                ' from commas turned into dots; it is not multiplied by a pack size.
                row = db_temp.NewRow()
                row.Item("id_produk") = Convert.ToString(f.SearchLookUpEdit1.EditValue)
                row.Item("qty") = f.TextEdit2.Text.Replace(",", ".")
                db_temp.Rows.Add(row)

                ' The body carries id_outlet, db_temp as a JSON array of id_produk and qty pairs,
                ' and the current token. baseUrlCRUD sends it with GET.
                pdata = "id_outlet=" + base_api.id_outlet
                pdata += "&detail_produk=" + JsonConvert.SerializeObject(db_temp)
                pdata += "&token=" + token
                Console.WriteLine(pdata)
                Dim cek = baseUrlCRUD("produk/harga_by_qty", pdata, "GET")
                ' sukses decides between handling the reply and showing the connection message.
                ' The token is then replaced with the returned one, so the next request uses it.
                If sukses Then
                    token = cek("token").ToString
                    ' The reply's top-level properties are walked by name. Only "data" and "promo"
                    ' are used; any other property is ignored.
                    If cek("sukses").ToString = "True" Then

                        Dim json = cek.Children().ToList
                        For Each item As JProperty In json
                            item.CreateReader()
                            Select Case item.Name
                                Case "data"
                                    ' The "data" array becomes the new cart. tbl is filled by
                                    ' position from temp_produk in this order: barcode, id, name,
                                    ' qty, satuan_qty, harga_satuan, qty_kemasan, after-promo
                                    ' subtotal, discount, before-promo subtotal.
                                    tbl.Clear()
                                    Dim dt_temp As List(Of temp_produk)
                                    dt_temp = JsonConvert.DeserializeObject(Of List(Of temp_produk))(item.Value.ToString())
                                    For Each barang As temp_produk In dt_temp
                                        tbl.Rows.Add(barang.barcode, barang.id_produk, barang.namaProduk, barang.qty, barang.satuan_qty, barang.harga_satuan, barang.qty_kemasan, barang.subtotal_setelah_promo, barang.subtotal_potongan, barang.subtotal_sebelum_promo)
                                    Next
                                    ' Both grids are unbound and then bound to fresh empty tables.
                                    ' The cart and promo list are replaced by what the server
                                    ' returned, not merged with what was there.
                                    GridControl1.DataSource = Nothing
                                    GridControl2.DataSource = Nothing
                                    createTable()
                                    createTablepromo()

                                    ' Nothing for a Decimal is 0, so the total starts at zero and
                                    ' stays 0 when the "data" array is empty.
                                    Dim total As Decimal = Nothing
                                    For z = 0 To tbl.Rows.Count - 1

                                        ' Each line is written into the new-item row and committed
                                        ' by UpdateCurrentRow. That commit runs through
                                        ' GridView1_ValidateRow, where the IsNewItemRow check
                                        ' stops it from sending another price request; a qty of 0
                                        ' from the server would be rejected there.
                                        GridView1.AddNewRow()
                                        GridView1.SetRowCellValue(GridControl.NewItemRowHandle, "barcode", tbl.Rows(z).Item(0).ToString())
                                        GridView1.SetRowCellValue(GridControl.NewItemRowHandle, "id_produk", tbl.Rows(z).Item(1).ToString())
                                        GridView1.SetRowCellValue(GridControl.NewItemRowHandle, "nama_produk", tbl.Rows(z).Item(2).ToString())
                                        ' The dot is swapped for a comma before Convert.ToDecimal,
                                        ' which parses with the current culture, so "1.5" is read
                                        ' as 1,5. This requires a culture that uses the comma as
                                        ' its decimal separator.
                                        GridView1.SetRowCellValue(GridControl.NewItemRowHandle, "qty", Convert.ToDecimal(tbl.Rows(z).Item(3).ToString().Replace(".", ",")))

                                        GridView1.SetRowCellValue(GridControl.NewItemRowHandle, "nama_satuan", tbl.Rows(z).Item(4).ToString())
                                        GridView1.SetRowCellValue(GridControl.NewItemRowHandle, "harga_jual", tbl.Rows(z).Item(5).ToString())
                                        ' total_harga takes index 9, the before-promo subtotal,
                                        ' and potongan takes index 8. subtotal below takes index
                                        ' 7, the after-promo amount.
                                        GridView1.SetRowCellValue(GridControl.NewItemRowHandle, "total_harga", tbl.Rows(z).Item(9).ToString())
                                        GridView1.SetRowCellValue(GridControl.NewItemRowHandle, "potongan", tbl.Rows(z).Item(8).ToString())

                                        GridView1.SetRowCellValue(GridControl.NewItemRowHandle, "qty_kemasan", Convert.ToDecimal(tbl.Rows(z).Item(6).ToString().Replace(".", ",")))
                                        GridView1.SetRowCellValue(GridControl.NewItemRowHandle, "subtotal", tbl.Rows(z).Item(7).ToString())
                                        GridView1.UpdateCurrentRow()
                                        ' The displayed total adds up the after-promo subtotals:
                                        ' lines of 15000 and 7500 give 22500.
                                        total = total + CDec(tbl.Rows(z).Item(7).ToString())

                                    Next

                                    tbl.Clear()
                                    txttotal.EditValue = total

                                ' Promo rows are written into the table bound in the "data" case
                                ' above. The promo grid therefore ends up filled only when "data"
                                ' comes before "promo" in the reply; if "promo" came first, the
                                ' later createTablepromo call would drop these rows.
                                Case "promo"
                                    temptablepromo.Clear()
                                    Dim promo_barang As List(Of temp_promo)
                                    promo_barang = JsonConvert.DeserializeObject(Of List(Of temp_promo))(item.Value.ToString())
                                    For Each promo_add As temp_promo In promo_barang
                                        temptablepromo.Rows.Add(promo_add.id_produk, promo_add.namaProduk, promo_add.jenis_promo, promo_add.qty_kemasan, promo_add.satuan_qty, promo_add.potongan_harga)
                                    Next

                                    ' Uses the same new-item-row steps as the cart. qty_kemasan
                                    ' arrives as text and goes through the same dot-to-comma swap
                                    ' before the Decimal conversion.
                                    For b = 0 To temptablepromo.Rows.Count - 1

                                        GridView2.AddNewRow()
                                        GridView2.SetRowCellValue(GridControl.NewItemRowHandle, "id_produk", temptablepromo.Rows(b).Item(0).ToString())
                                        GridView2.SetRowCellValue(GridControl.NewItemRowHandle, "nama_produk", temptablepromo.Rows(b).Item(1).ToString())
                                        GridView2.SetRowCellValue(GridControl.NewItemRowHandle, "jenis_promo", temptablepromo.Rows(b).Item(2).ToString())
                                        GridView2.SetRowCellValue(GridControl.NewItemRowHandle, "qty_kemasan", Convert.ToDecimal(temptablepromo.Rows(b).Item(3).ToString().Replace(".", ",")))
                                        GridView2.SetRowCellValue(GridControl.NewItemRowHandle, "satuan_qty", temptablepromo.Rows(b).Item(4).ToString())
                                        GridView2.SetRowCellValue(GridControl.NewItemRowHandle, "potongan_harga", temptablepromo.Rows(b).Item(5).ToString())
                                        GridView2.UpdateCurrentRow()
                                    Next
                                    ' Cleared after copying, so temptablepromo never keeps rows
                                    ' from one request to the next.
                                    temptablepromo.Clear()
                            End Select
                        Next
                    Else
                        ' When sukses is anything other than "True", the server's gagal_detail
                        ' text is shown and both grids keep their previous content.
                        MsgBox(cek("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                    End If
                Else
                    MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
                End If
            Catch ex As Exception
                viewErrorCatch(ex)
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Runs each time a GridView1 row is committed, both after user edits and for the rows written
    ''' during a rebuild. It first rejects an empty, "0" or " " quantity. Then, only for an existing
    ''' row (not the new-item row), it reprices the cart with the edited quantity.
    ''' </summary>
    Private Sub GridView1_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView1.ValidateRow
        Dim gridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim val = Convert.ToString(gridView.GetRowCellValue(gridView.FocusedRowHandle, "qty"))

        If val = "" Or val = "0" Then
            e.Valid = False
            gridView.SetColumnError(qty, "Qty harus diisi minimal 1")
            MsgBox("Qty harus diisi minimal 1", MsgBoxStyle.Exclamation, "Informasi")
            Return
        End If
        If val = " " Then
            e.Valid = False
            gridView.SetColumnError(qty, "Qty harus diisi angka dan tidak boleh kosong.")
            MsgBox("Qty harus diisi angka dan tidak boleh kosong.", MsgBoxStyle.Exclamation, "Informasi")
            Return
        End If
        ' An edited line is repriced by removing it and sending it again. Its id and new qty are
        ' saved in row1 first; the row is then deleted so the loop below does not send it a second
        ' time.
        If Not GridView1.IsNewItemRow(gridView.FocusedRowHandle) Then
            Dim row1 As DataTable = New DataTable()
            row1.Clear()
            db_temp.Clear()
            row1.Columns.Add("id_produk")
            row1.Columns.Add("qty")
            Dim dr As DataRow = row1.NewRow
            dr.Item("id_produk") = gridView.GetRowCellValue(gridView.FocusedRowHandle, id_produk)
            ' The edited qty is sent as entered, with commas turned into dots and no
            ' multiplication by qty_kemasan, the same as for a newly added product. The other
            ' lines are sent in base units.
            dr.Item("qty") = Convert.ToString(gridView.GetRowCellValue(gridView.FocusedRowHandle, qty)).Replace(",", ".")
            row1.Rows.Add(dr)
            gridView.DeleteRow(gridView.FocusedRowHandle)


            If GridView1.DataSource IsNot Nothing Then
                For x = 0 To GridView1.RowCount - 1
                    Dim q As Double = Convert.ToDouble(GridView1.GetRowCellValue(x, qty)) * Convert.ToDouble(GridView1.GetRowCellValue(x, qty_kemasan))
                    Dim dr_temp As DataRow

                    dr_temp = db_temp.NewRow()
                    dr_temp.Item("id_produk") = GridView1.GetRowCellValue(x, id_produk)
                    dr_temp.Item("qty") = Convert.ToString(q).Replace(",", ".")
                    db_temp.Rows.Add(dr_temp)

                Next
            End If

            ' The edited line is added last. With line A at 2 × 12 and line B edited to 3, the
            ' payload is A 24, then B 3.
            Dim row As DataRow
            row = db_temp.NewRow()
            row.Item("id_produk") = row1.Rows(0)(0).ToString()
            row.Item("qty") = row1.Rows(0)(1).ToString()
            db_temp.Rows.Add(row)
            pdata = "id_outlet=" + base_api.id_outlet
            pdata += "&detail_produk=" + JsonConvert.SerializeObject(db_temp)
            pdata += "&token=" + token
            Console.WriteLine(pdata)
            ' Uses the same request and rebuild as the add handler. The rebuild's own commits come
            ' back into this handler as new-item rows and stop after the qty checks.
            Dim cek = baseUrlCRUD("produk/harga_by_qty", pdata, "GET")
            If sukses Then
                token = cek("token").ToString
                If cek("sukses").ToString = "True" Then

                    Dim json = cek.Children().ToList
                    For Each item As JProperty In json
                        item.CreateReader()
                        Select Case item.Name
                            Case "data"
                                tbl.Clear()
                                Dim dt_temp As List(Of temp_produk)
                                dt_temp = JsonConvert.DeserializeObject(Of List(Of temp_produk))(item.Value.ToString())
                                For Each barang As temp_produk In dt_temp
                                    tbl.Rows.Add(barang.barcode, barang.id_produk, barang.namaProduk, barang.qty, barang.satuan_qty, barang.harga_satuan, barang.qty_kemasan, barang.subtotal_setelah_promo, barang.subtotal_potongan, barang.subtotal_sebelum_promo)
                                Next
                                GridControl1.DataSource = Nothing
                                GridControl2.DataSource = Nothing
                                createTable()
                                createTablepromo()

                                Dim total As Decimal = Nothing
                                For z = 0 To tbl.Rows.Count - 1

                                    GridView1.AddNewRow()
                                    GridView1.SetRowCellValue(GridControl.NewItemRowHandle, "barcode", tbl.Rows(z).Item(0).ToString())
                                    GridView1.SetRowCellValue(GridControl.NewItemRowHandle, "id_produk", tbl.Rows(z).Item(1).ToString())
                                    GridView1.SetRowCellValue(GridControl.NewItemRowHandle, "nama_produk", tbl.Rows(z).Item(2).ToString())
                                    GridView1.SetRowCellValue(GridControl.NewItemRowHandle, "qty", Convert.ToDecimal(tbl.Rows(z).Item(3).ToString().Replace(".", ",")))

                                    GridView1.SetRowCellValue(GridControl.NewItemRowHandle, "nama_satuan", tbl.Rows(z).Item(4).ToString())
                                    GridView1.SetRowCellValue(GridControl.NewItemRowHandle, "harga_jual", tbl.Rows(z).Item(5).ToString())
                                    GridView1.SetRowCellValue(GridControl.NewItemRowHandle, "total_harga", tbl.Rows(z).Item(9).ToString())
                                    GridView1.SetRowCellValue(GridControl.NewItemRowHandle, "potongan", tbl.Rows(z).Item(8).ToString())

                                    GridView1.SetRowCellValue(GridControl.NewItemRowHandle, "qty_kemasan", Convert.ToDecimal(tbl.Rows(z).Item(6).ToString().Replace(".", ",")))
                                    GridView1.SetRowCellValue(GridControl.NewItemRowHandle, "subtotal", tbl.Rows(z).Item(7).ToString())
                                    GridView1.UpdateCurrentRow()
                                    total = total + CDec(tbl.Rows(z).Item(7).ToString())

                                Next

                                tbl.Clear()
                                txttotal.EditValue = total

                            Case "promo"
                                temptablepromo.Clear()
                                Dim promo_barang As List(Of temp_promo)
                                promo_barang = JsonConvert.DeserializeObject(Of List(Of temp_promo))(item.Value.ToString())
                                For Each promo_add As temp_promo In promo_barang
                                    temptablepromo.Rows.Add(promo_add.id_produk, promo_add.namaProduk, promo_add.jenis_promo, promo_add.qty_kemasan, promo_add.satuan_qty, promo_add.potongan_harga)
                                Next

                                For b = 0 To temptablepromo.Rows.Count - 1

                                    GridView2.AddNewRow()
                                    GridView2.SetRowCellValue(GridControl.NewItemRowHandle, "id_produk", temptablepromo.Rows(b).Item(0).ToString())
                                    GridView2.SetRowCellValue(GridControl.NewItemRowHandle, "nama_produk", temptablepromo.Rows(b).Item(1).ToString())
                                    GridView2.SetRowCellValue(GridControl.NewItemRowHandle, "jenis_promo", temptablepromo.Rows(b).Item(2).ToString())
                                    GridView2.SetRowCellValue(GridControl.NewItemRowHandle, "qty_kemasan", Convert.ToDecimal(temptablepromo.Rows(b).Item(3).ToString().Replace(".", ",")))
                                    GridView2.SetRowCellValue(GridControl.NewItemRowHandle, "satuan_qty", temptablepromo.Rows(b).Item(4).ToString())
                                    GridView2.SetRowCellValue(GridControl.NewItemRowHandle, "potongan_harga", temptablepromo.Rows(b).Item(5).ToString())
                                    GridView2.UpdateCurrentRow()
                                Next
                                temptablepromo.Clear()
                        End Select
                    Next
                Else
                    MsgBox(cek("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
            End If
        End If

    End Sub

    ''' <summary>
    ''' The Delete key removes the focused cart line after a Yes confirmation and then reprices the
    ''' remaining lines; other keys do nothing here.
    ''' </summary>
    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown
        Dim gridView As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If (e.KeyCode = Windows.Forms.Keys.Delete) Then
            If Not MessageBox.Show("Ingin hapus data?", "Konfirmasi", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                Return
            End If
            Try

                ' The row is deleted before db_temp is rebuilt, so the payload holds only the
                ' remaining lines. When the last line is deleted, an empty JSON array is still
                ' sent.
                gridView.DeleteRow(gridView.FocusedRowHandle)

                db_temp.Clear()

                For x = 0 To GridView1.RowCount - 1
                    Dim q As Double = Convert.ToDouble(GridView1.GetRowCellValue(x, qty)) * Convert.ToDouble(GridView1.GetRowCellValue(x, qty_kemasan))
                    Dim dr_temp As DataRow
                    dr_temp = db_temp.NewRow()
                    dr_temp.Item("id_produk") = GridView1.GetRowCellValue(x, id_produk)
                    dr_temp.Item("qty") = Convert.ToString(q).Replace(",", ".")
                    db_temp.Rows.Add(dr_temp)
                Next

                pdata = "id_outlet=" + base_api.id_outlet
                pdata += "&detail_produk=" + JsonConvert.SerializeObject(db_temp)
                pdata += "&token=" + token
                Console.WriteLine(pdata)
                Dim cek = baseUrlCRUD("produk/harga_by_qty", pdata, "GET")
                If sukses Then
                    token = cek("token").ToString
                    If cek("sukses").ToString = "True" Then

                        Dim json = cek.Children().ToList
                        For Each item As JProperty In json
                            item.CreateReader()
                            Select Case item.Name
                                Case "data"
                                    tbl.Clear()
                                    Dim dt_temp As List(Of temp_produk)
                                    dt_temp = JsonConvert.DeserializeObject(Of List(Of temp_produk))(item.Value.ToString())
                                    For Each barang As temp_produk In dt_temp
                                        tbl.Rows.Add(barang.barcode, barang.id_produk, barang.namaProduk, barang.qty, barang.satuan_qty, barang.harga_satuan, barang.qty_kemasan, barang.subtotal_setelah_promo, barang.subtotal_potongan, barang.subtotal_sebelum_promo)
                                    Next

                                    ' Both grids are unbound. The cart is rebound at once by
                                    ' createTable, but the promo grid only when the "promo"
                                    ' property is reached, so a reply without that property leaves
                                    ' GridControl2 unbound.
                                    GridControl1.DataSource = Nothing
                                    GridControl2.DataSource = Nothing

                                    Dim total As Decimal = Nothing
                                    createTable()
                                    ' The row-count guard means an empty "data" array leaves an
                                    ' empty cart and a total of 0.
                                    If tbl.Rows.Count > 0 Then
                                        For z = 0 To tbl.Rows.Count - 1

                                            GridView1.AddNewRow()
                                            GridView1.SetRowCellValue(GridControl.NewItemRowHandle, "barcode", tbl.Rows(z).Item(0).ToString())
                                            GridView1.SetRowCellValue(GridControl.NewItemRowHandle, "id_produk", tbl.Rows(z).Item(1).ToString())
                                            GridView1.SetRowCellValue(GridControl.NewItemRowHandle, "nama_produk", tbl.Rows(z).Item(2).ToString())
                                            GridView1.SetRowCellValue(GridControl.NewItemRowHandle, "qty", Convert.ToDecimal(tbl.Rows(z).Item(3).ToString().Replace(".", ",")))

                                            GridView1.SetRowCellValue(GridControl.NewItemRowHandle, "nama_satuan", tbl.Rows(z).Item(4).ToString())
                                            GridView1.SetRowCellValue(GridControl.NewItemRowHandle, "harga_jual", tbl.Rows(z).Item(5).ToString())
                                            GridView1.SetRowCellValue(GridControl.NewItemRowHandle, "total_harga", tbl.Rows(z).Item(9).ToString())
                                            GridView1.SetRowCellValue(GridControl.NewItemRowHandle, "potongan", tbl.Rows(z).Item(8).ToString())

                                            GridView1.SetRowCellValue(GridControl.NewItemRowHandle, "qty_kemasan", Convert.ToDecimal(tbl.Rows(z).Item(6).ToString().Replace(".", ",")))
                                            GridView1.SetRowCellValue(GridControl.NewItemRowHandle, "subtotal", tbl.Rows(z).Item(7).ToString())
                                            GridView1.UpdateCurrentRow()
                                            total = total + CDec(tbl.Rows(z).Item(7).ToString())

                                        Next
                                    End If

                                    tbl.Clear()
                                    txttotal.EditValue = total

                                Case "promo"
                                    temptablepromo.Clear()
                                    Dim promo_barang As List(Of temp_promo)
                                    promo_barang = JsonConvert.DeserializeObject(Of List(Of temp_promo))(item.Value.ToString())
                                    For Each promo_add As temp_promo In promo_barang
                                        temptablepromo.Rows.Add(promo_add.id_produk, promo_add.namaProduk, promo_add.jenis_promo, promo_add.qty_kemasan, promo_add.satuan_qty, promo_add.potongan_harga)
                                    Next

                                    ' Because the promo grid is rebound here and not in the "data"
                                    ' case, it is filled whichever order "data" and "promo" come
                                    ' in.
                                    createTablepromo()
                                    If temptablepromo.Rows.Count > 0 Then
                                        For b = 0 To temptablepromo.Rows.Count - 1

                                            GridView2.AddNewRow()
                                            GridView2.SetRowCellValue(GridControl.NewItemRowHandle, "id_produk", temptablepromo.Rows(b).Item(0).ToString())
                                            GridView2.SetRowCellValue(GridControl.NewItemRowHandle, "nama_produk", temptablepromo.Rows(b).Item(1).ToString())
                                            GridView2.SetRowCellValue(GridControl.NewItemRowHandle, "jenis_promo", temptablepromo.Rows(b).Item(2).ToString())
                                            GridView2.SetRowCellValue(GridControl.NewItemRowHandle, "qty_kemasan", Convert.ToDecimal(temptablepromo.Rows(b).Item(3).ToString().Replace(".", ",")))
                                            GridView2.SetRowCellValue(GridControl.NewItemRowHandle, "satuan_qty", temptablepromo.Rows(b).Item(4).ToString())
                                            GridView2.SetRowCellValue(GridControl.NewItemRowHandle, "potongan_harga", temptablepromo.Rows(b).Item(5).ToString())
                                            GridView2.UpdateCurrentRow()
                                        Next
                                    End If

                                    temptablepromo.Clear()

                            End Select
                        Next
                    Else
                        MsgBox(cek("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                    End If
                Else
                    MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
                End If
            Catch ex As Exception
                viewErrorCatch(ex)
            End Try


        End If
    End Sub

    ''' <summary>
    ''' Opens the customer form modally. SearchMember keeps the list loaded in Load, since nothing
    ''' here reloads it afterwards.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim formtambahcustomer As New form_customer
        formtambahcustomer.ShowDialog()
    End Sub

    ''' <summary>
    ''' Payment needs at least one cart line. Each line goes to FormBayar in base units with two
    ''' decimals and a dot: qty 3 with qty_kemasan 6 gives "18.00".
    ''' </summary>
    Private Sub ButtonBayar_Click(sender As Object, e As EventArgs) Handles ButtonBayar.Click
        If GridView1.RowCount = 0 Then
            MsgBox("Silahkan input barang terlebih dahulu, sebelum melakukan transaksi.", MsgBoxStyle.Exclamation, "Informasi")
            Exit Sub
        End If
        Dim fb As FormBayar
        tbl_produk.Clear()
        For a = 0 To GridView1.RowCount - 1
            Dim row As DataRow
            row = tbl_produk.NewRow()
            ' The grid values are parsed from their text with the current culture, the same way
            ' the rebuild wrote them.
            Dim qt = Convert.ToDecimal(GridView1.GetRowCellValue(a, "qty").ToString)
            Dim qt_kemasan = Convert.ToDecimal(GridView1.GetRowCellValue(a, "qty_kemasan").ToString)
            Dim qty_dasar = qt * qt_kemasan

            row.Item("id_produk") = GridView1.GetRowCellValue(a, "id_produk").ToString
            row.Item("qty") = String.Format("{0:F2}", qty_dasar).Replace(",", ".")
            tbl_produk.Rows.Add(row)
        Next

        ' FormBayar gets tbl_produk through its constructor, plus the displayed total text and the
        ' member id, which is empty when no member is chosen.
        fb = New FormBayar(tbl_produk)
        fb.txtTotalBayar.Text = Me.txttotal.Text

        If Convert.ToString(SearchMember.EditValue) = "" Then
            fb.id_customer = ""
        Else
            fb.id_customer = Convert.ToString(SearchMember.EditValue)
        End If
        ' Only an OK result clears the sale: the cart is rebound empty, the total becomes "0" and
        ' the member is cleared. The promo grid stays unbound until the next price request rebinds
        ' it.
        If fb.ShowDialog = Windows.Forms.DialogResult.OK Then
            GridControl1.DataSource = Nothing
            GridControl2.DataSource = Nothing
            Me.txttotal.Text = "0"
            SearchMember.EditValue = ""
            tbl.Clear()
            createTable()
        End If
    End Sub

    ''' <summary>
    ''' Discards the current sale without contacting the server. The note, total, member and both
    ''' grids are cleared, but only the cart grid is rebound to an empty table.
    ''' </summary>
    Private Sub ButtonReset_Click(sender As Object, e As EventArgs) Handles ButtonReset.Click
        txtket.Text = ""
        txttotal.EditValue = 0
        GridControl1.DataSource = Nothing
        GridControl2.DataSource = Nothing
        SearchMember.EditValue = ""
        createTable()
        tbl.Clear()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' FormClosing asks for the till closing.
        Me.Close()
    End Sub

    Private Sub Form_input_penjualan_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' For KASIR, closing this form opens the till-closing dialog; only OK lets it close.
        If jabatan = "KASIR" Then
            Dim ftr As New Form_Tutup_kas
            e.Cancel = ftr.ShowDialog <> Windows.Forms.DialogResult.OK
        End If
    End Sub
End Class
