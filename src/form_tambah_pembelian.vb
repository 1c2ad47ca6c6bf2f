' Records a purchase against a preorder. The preorder's lines are loaded from the server into a
' DataTable shown in the grid, the user can add, edit and delete lines, and the whole purchase is
' then posted to the server. Each edit to a line recomputes that line's subtotal in
' CellValueChanged. Committing a row in ValidateRow sums all subtotals into total_pembelian, which
' the note-level deduction handlers turn into the total box, and the payment handlers compare
' deposit plus cash against that total in tbsisa. Both server calls carry base_api.token and
' replace it with the token each answered reply returns. The column order fixed in
' createTablePembelian is shared by the positional row adds and by the field names every handler
' reads.
Imports System.Globalization
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Public Class form_tambah_pembelian
    ''' <summary>
    ''' Backs GridControl1. Its columns are created once in createTablePembelian and its rows are
    ''' replaced by each preorder load, so every handler that reads a field by name depends on this
    ''' schema.
    ''' </summary>
    Dim tablepreorder As New DataTable
    ''' <summary>
    ''' Request buffer shared by the two server calls. Each call starts it with a plain assignment
    ''' before appending, so text from an earlier request never carries into the next one.
    ''' </summary>
    Dim pdata As String = ""
    ''' <summary>
    ''' Read during Load and in Button2. If it is left empty, both the detail request and the
    ''' purchase post carry an empty id_preorder.
    ''' </summary>
    Public id_preorder As String = ""
    ''' <summary>
    ''' Applied to the supplier lookup in Load after the lookup has been filled, so the id can be
    ''' matched against the supplier list.
    ''' </summary>
    Public id_supplier As String = ""
    ''' <summary>
    ''' Sum of all row subtotals, recomputed only when a row passes ValidateRow. The three
    ''' note-level deduction handlers read it as the gross total, so until a row is validated they
    ''' compute from 0.
    ''' </summary>
    Public total_pembelian As Decimal = 0

    ''' <summary>
    ''' The due date starts at the current moment, including time of day. The grid schema is built
    ''' before the preorder lines are fetched, and the supplier list is bound before the preselected
    ''' id is applied.
    ''' </summary>
    Private Sub form_tambah_pembelian_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dttgljatuhtempo.EditValue = Now
        createTablePembelian()
        Module_Function.InitLookUpDataSupplier(searchsupplier, base_api.dataMaster("supplier/list"))
        searchsupplier.EditValue = id_supplier
        ' Must run after createTablePembelian, because it adds rows by position to the columns created
        ' there.
        tampilDataDetailPOPembelian()

        ' Button2 parses these boxes without an empty-text fallback, so they start at "0" rather
        ' than empty.
        tbpotongannominalawal.Text = "0"
        tbpotongannominalakhir.Text = "0"
        tbpotonganpersen.Text = "0"
        tbpenggunaandeposit.Text = "0"
        tbtunai.Text = "0"
    End Sub

    ''' <summary>
    ''' This column order is the positional order that tampilDataDetailPOPembelian passes to
    ''' Rows.Add, so inserting or moving a column shifts every value after it. qty, harga, the seven
    ''' deduction columns and subtotal are Decimal so the handlers can convert them; set_modal is
    ''' Boolean.
    ''' </summary>
    Sub createTablePembelian()
        tablepreorder.Columns.Add(New DataColumn("id_produk", GetType(String)))
        tablepreorder.Columns.Add(New DataColumn("nama_produk", GetType(String)))
        tablepreorder.Columns.Add(New DataColumn("id_satuan", GetType(String)))
        tablepreorder.Columns.Add(New DataColumn("nama_satuan", GetType(String)))

        tablepreorder.Columns.Add(New DataColumn("qty", GetType(Decimal)))
        tablepreorder.Columns.Add(New DataColumn("harga", GetType(Decimal)))

        tablepreorder.Columns.Add(New DataColumn("potongan_awal", GetType(Decimal)))
        tablepreorder.Columns.Add(New DataColumn("potongan_persen_1", GetType(Decimal)))
        tablepreorder.Columns.Add(New DataColumn("potongan_persen_2", GetType(Decimal)))
        tablepreorder.Columns.Add(New DataColumn("potongan_persen_3", GetType(Decimal)))
        tablepreorder.Columns.Add(New DataColumn("potongan_persen_4", GetType(Decimal)))
        tablepreorder.Columns.Add(New DataColumn("potongan_persen_5", GetType(Decimal)))
        tablepreorder.Columns.Add(New DataColumn("potongan_akhir", GetType(Decimal)))

        tablepreorder.Columns.Add(New DataColumn("set_modal", GetType(Boolean)))
        tablepreorder.Columns.Add(New DataColumn("subtotal", GetType(Decimal)))

        ' Binding here lets Button3 add lines even before any preorder lines arrive.
        ' tampilDataDetailPOPembelian unbinds and rebinds this same table.
        GridControl1.DataSource = tablepreorder
    End Sub

    ''' <summary>
    ''' Adds one line from form_in_produk, and only when that dialog returns OK. Each
    ''' SetRowCellValue raises CellValueChanged, so the subtotal is first computed with price 0 and
    ''' then again once harga is written. For example, qty 5 and then harga 2000 gives subtotal 0
    ''' and then 10000. UpdateCurrentRow commits the row, which raises ValidateRow with its quantity
    ''' and price checks.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim frm As New form_in_produk
        If frm.ShowDialog = DialogResult.OK Then
            GridView1.AddNewRow()
            ' Product and unit come from the two lookups: the id from EditValue, and the shown
            ' name from GetDisplayText of that same value.
            GridView1.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, "id_produk", Convert.ToString(frm.SearchLookUpEdit1.EditValue))
            GridView1.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, "nama_produk", Convert.ToString(frm.SearchLookUpEdit1.Properties.GetDisplayText(frm.SearchLookUpEdit1.EditValue)))
            GridView1.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, "id_satuan", Convert.ToString(frm.SearchLookUpEdit2.EditValue))
            GridView1.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, "nama_satuan", Convert.ToString(frm.SearchLookUpEdit2.Properties.GetDisplayText(frm.SearchLookUpEdit2.EditValue)))
            ' The dialog's text boxes are converted with Convert.ToDecimal under the current
            ' culture, so they must hold plain numbers.
            GridView1.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, "qty", Convert.ToDecimal(frm.TextEdit1.Text))
            GridView1.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, "harga", Convert.ToDecimal(frm.TextEdit2.Text))
            GridView1.UpdateCurrentRow()
        End If

    End Sub

    ''' <summary>
    ''' Delete removes the focused row of the sender view after a Yes answer, and any exception goes
    ''' to viewErrorCatch. This path does not pass through ValidateRow.
    ''' </summary>
    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown
        'Fungsi Kosongkan Isi Produk 
        If e.KeyCode = Keys.Delete Then
            If (MessageBox.Show("Ingin hapus data?", "Konfirmasi", MessageBoxButtons.YesNo) = DialogResult.Yes) Then
                Try
                    Dim view As DevExpress.XtraGrid.Views.Grid.GridView = sender
                    view.DeleteRow(view.FocusedRowHandle)
                Catch ex As Exception
                    viewErrorCatch(ex)
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the purchase. Three checks return early without any server call: no supplier, no grid
    ''' rows, or a due date earlier than the transaction date.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Convert.ToString turns a Nothing EditValue into empty text, so an unset lookup fails
        ' this check. The lookup then shows the error text and takes focus.
        If Convert.ToString(searchsupplier.EditValue) = "" Then
            searchsupplier.ErrorText = "Supplier belum dipilih"
            searchsupplier.Select()
            Return
        End If
        If GridView1.RowCount = 0 Then
            MsgBox("Data produk belum ada diinput")
            Return
        End If
        ' The comparison includes time of day, and a due date equal to the transaction date
        ' passes.
        If Convert.ToDateTime(dttgljatuhtempo.EditValue) < Convert.ToDateTime(dttgltransaksi.EditValue) Then
            MsgBox("Tanggal Jatuh tempo harus lebih dari tanggal transaksi")
            Return
        End If
        Try
            ' Each grid row counted by RowCount becomes one Produk_Pembelian. Values go through
            ' ToString, so DBNull cells become empty strings and set_modal becomes "True" or
            ' "False".
            Dim listproduk As List(Of Produk_Pembelian) = New List(Of Produk_Pembelian)
            For x = 0 To GridView1.RowCount - 1
                Dim produk As New Produk_Pembelian
                produk.id_produk = GridView1.GetRowCellValue(x, "id_produk").ToString
                produk.id_satuan = GridView1.GetRowCellValue(x, "id_satuan").ToString
                produk.qty = GridView1.GetRowCellValue(x, "qty").ToString

                produk.harga = GridView1.GetRowCellValue(x, "harga").ToString

                produk.potongan_nominal_awal = GridView1.GetRowCellValue(x, "potongan_awal").ToString
                produk.potongan_persen_1 = GridView1.GetRowCellValue(x, "potongan_persen_1").ToString
                produk.potongan_persen_2 = GridView1.GetRowCellValue(x, "potongan_persen_2").ToString
                produk.potongan_persen_3 = GridView1.GetRowCellValue(x, "potongan_persen_3").ToString
                produk.potongan_persen_4 = GridView1.GetRowCellValue(x, "potongan_persen_4").ToString
                produk.potongan_persen_5 = GridView1.GetRowCellValue(x, "potongan_persen_5").ToString
                produk.potongan_nominal_akhir = GridView1.GetRowCellValue(x, "potongan_akhir").ToString
                produk.set_modal = GridView1.GetRowCellValue(x, "set_modal").ToString

                listproduk.Add(produk)
            Next

            ' The body is form-encoded. The two free-text fields, nomor_faktur and keterangan, are
            ' escaped with Uri.EscapeDataString.
            pdata = "id_supplier=" + Convert.ToString(searchsupplier.EditValue)
            ' Only the date part is sent, as yyyy-MM-dd.
            pdata += "&tanggal=" + Format(Convert.ToDateTime(dttgltransaksi.EditValue), "yyyy-MM-dd")
            pdata += "&nomor_faktur=" + Uri.EscapeDataString(tbnomorfaktur.Text)
            pdata += "&id_preorder=" + id_preorder
            ' Sends the whole days between the due date and the transaction date using
            ' TimeSpan.Days, which truncates. A due date 29 days and 23 hours later sends 29; one
            ' exactly 30 days later sends 30.
            pdata += "&limit_jatuh_tempo=" + CStr((Convert.ToDateTime(dttgljatuhtempo.EditValue) - Convert.ToDateTime(dttgltransaksi.EditValue)).Days)
            ' Amount boxes are parsed with NumberStyles.Currency, which accepts the current
            ' culture's currency symbol and group separators. Convert.ToInt64 then rounds to the
            ' nearest whole number, with ties going to the even number: 1500.5 sends 1500 and
            ' 1501.5 sends 1502.
            pdata += "&potongan_nominal_nota_awal=" + Convert.ToInt64(Decimal.Parse(tbpotongannominalawal.Text, NumberStyles.Currency)).ToString
            ' The percentage text goes through Convert.ToInt32, so only integer text is accepted.
            ' "2.5" or "10%" throws FormatException, which the Catch passes to viewErrorCatch
            ' before any request is sent.
            pdata += "&potongan_persen_nota=" + Convert.ToInt32(tbpotonganpersen.Text).ToString
            pdata += "&potongan_nominal_nota_akhir=" + Convert.ToInt64(Decimal.Parse(tbpotongannominalakhir.Text, NumberStyles.Currency)).ToString
            pdata += "&penggunaan_deposit=" + Convert.ToInt64(Decimal.Parse(tbpenggunaandeposit.Text, NumberStyles.Currency)).ToString
            pdata += "&pembayaran_tunai=" + Convert.ToInt64(Decimal.Parse(tbtunai.Text, NumberStyles.Currency)).ToString
            pdata += "&keterangan=" + Uri.EscapeDataString(tbketerangan.Text)
            pdata += "&id_pegawai=" + base_api.id_user
            ' The row list is serialized whole by JsonConvert, using Produk_Pembelian's member
            ' names as keys.
            pdata += "&list_produk=" + JsonConvert.SerializeObject(listproduk)
            ' The snapshot is taken before the token is appended, so the console line and the XML
            ' log record the payload without the token.
            Dim pdatalog As String = pdata
            pdata += "&token=" + base_api.token
            Console.WriteLine(pdatalog)

            ' base_api.sukses reports whether the server answered at all, and res is read only in
            ' that case.
            Dim res As JObject = base_api.baseUrlCRUD("pembelian/input", pdata, "POST")
            If base_api.sukses Then
                ' The token is replaced whenever the server answered, even when sukses is not
                ' "True", so the next call through base_api uses the newest token.
                base_api.token = res.Item("token").ToString
                ' The JSON boolean is compared through its string form, which is "True" for true.
                If res.Item("sukses").ToString = "True" Then
                    ' The log entry is written only on success and pairs base_api.nama with the
                    ' tokenless payload.
                    base_xml.createXMLLog(base_api.nama + "MELAKUKAN PENAMBAHAN Preorder", pdatalog)
                    MsgBox("Input data berhasil!", MsgBoxStyle.Information, "Pesan")
                    ' Setting DialogResult closes a form shown with ShowDialog and hands OK to the
                    ' caller. The failure branches leave the form open so the user can correct the
                    ' input.
                    Me.DialogResult = DialogResult.OK
                Else
                    MsgBox(res.Item("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
            End If

        Catch ex As Exception
            viewErrorCatch(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the preorder's lines with a GET keyed by id_preorder and base_api.id_outlet. The grid
    ''' is unbound first and rebound only inside the "data" branch. After a failed call, an
    ''' unsuccessful reply or a reply without data, the grid is left without a data source.
    ''' </summary>
    Private Sub tampilDataDetailPOPembelian()
        Try
            GridControl1.DataSource = Nothing
            pdata = "id_preorder=" + id_preorder
            pdata += "&id_pegawai="
            pdata += "&id_outlet=" + base_api.id_outlet
            pdata += "&token=" + base_api.token
            Dim res As JObject = base_api.baseUrlCRUD("pembelian/preorder/detail_for_order", pdata, "GET")
            If base_api.sukses Then
                ' As in Button2, the token is taken from every answered reply before sukses is
                ' checked.
                base_api.token = res.Item("token").ToString
                If res.Item("sukses").ToString = "True" Then
                    ' Walks every top-level property of the reply and acts only on "data"; token,
                    ' sukses and any others fall through the Select Case.
                    Dim jChild As List(Of Newtonsoft.Json.Linq.JToken) = res.Children().ToList
                    For Each item As JProperty In jChild
                        item.CreateReader()
                        Select Case item.Name
                            Case "data"
                                ' Clear removes the old rows but keeps the columns, so a repeated
                                ' load replaces the lines instead of appending to them.
                                tablepreorder.Clear()
                                ' Each detail_preorder_acc supplies only ids and names. Price, all
                                ' deductions and subtotal start at 0 and set_modal starts False,
                                ' whatever the preorder held.
                                Dim aa = JsonConvert.DeserializeObject(Of List(Of detail_preorder_acc))(item.Value.ToString)
                                For Each zz As detail_preorder_acc In aa
                                    ' Values are positional and must follow the column order set
                                    ' in createTablePembelian: id_produk, nama_produk, id_satuan,
                                    ' nama_satuan, qty, harga, potongan_awal, the five
                                    ' percentages, potongan_akhir, set_modal, subtotal. The unit
                                    ' name comes from nama_kemasan. Lines load with qty 0, so each
                                    ' one fails ValidateRow until a quantity is entered.
                                    tablepreorder.Rows.Add(zz.id_produk, zz.nama_produk, zz.id_satuan, zz.nama_kemasan, 0, 0, 0, 0, 0, 0, 0, 0, 0, False, 0)
                                Next
                                ' Rebinding after the rows are added shows the whole refilled
                                ' table at once.
                                GridControl1.DataSource = tablepreorder
                        End Select
                    Next
                Else
                    MsgBox(res.Item("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            viewErrorCatch(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Runs when a row is committed and reads the row at FocusedRowHandle, not e.RowHandle. Only a
    ''' row that passes both checks refreshes total_pembelian, the total box and tbsisa. An invalid
    ''' row gets a column error and a message box.
    ''' </summary>
    Private Sub GridView1_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView1.ValidateRow
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        ' qty is the column object that SetColumnError below also takes. An empty cell text counts
        ' as 0.
        Dim qty1 As Decimal = Convert.ToDecimal(If(view.GetRowCellValue(view.FocusedRowHandle, qty).ToString = "", 0, view.GetRowCellValue(view.FocusedRowHandle, qty)))
        Dim harga1 As Decimal = Convert.ToDecimal(If(Convert.ToString(view.GetRowCellValue(view.FocusedRowHandle, "harga")) = "", 0, view.GetRowCellValue(view.FocusedRowHandle, "harga")))

        Dim potonganawal As Decimal = Convert.ToDecimal(If(Convert.ToString(view.GetRowCellValue(view.FocusedRowHandle, "potongan_awal")) = "", 0, view.GetRowCellValue(view.FocusedRowHandle, "potongan_awal")))
        Dim potongan As Decimal = Convert.ToDecimal(If(Convert.ToString(view.GetRowCellValue(view.FocusedRowHandle, "potongan_akhir")) = "", 0, view.GetRowCellValue(view.FocusedRowHandle, "potongan_akhir")))

        Dim persen1 As Decimal = Convert.ToDecimal(If(Convert.ToString(view.GetRowCellValue(view.FocusedRowHandle, "potongan_persen_1")) = "", 0, view.GetRowCellValue(view.FocusedRowHandle, "potongan_persen_1")))
        Dim persen2 As Decimal = Convert.ToDecimal(If(Convert.ToString(view.GetRowCellValue(view.FocusedRowHandle, "potongan_persen_2")) = "", 0, view.GetRowCellValue(view.FocusedRowHandle, "potongan_persen_2")))
        Dim persen3 As Decimal = Convert.ToDecimal(If(Convert.ToString(view.GetRowCellValue(view.FocusedRowHandle, "potongan_persen_3")) = "", 0, view.GetRowCellValue(view.FocusedRowHandle, "potongan_persen_3")))
        Dim persen4 As Decimal = Convert.ToDecimal(If(Convert.ToString(view.GetRowCellValue(view.FocusedRowHandle, "potongan_persen_4")) = "", 0, view.GetRowCellValue(view.FocusedRowHandle, "potongan_persen_4")))
        Dim persen5 As Decimal = Convert.ToDecimal(If(Convert.ToString(view.GetRowCellValue(view.FocusedRowHandle, "potongan_persen_5")) = "", 0, view.GetRowCellValue(view.FocusedRowHandle, "potongan_persen_5")))

        ' Quantity is checked first, so a row with both problems reports only the quantity. A
        ' price of exactly 0 is accepted.
        If qty1 <= 0 Then
            e.Valid = False
            view.SetColumnError(qty, "Stok harus diisi diatas 0")
            MsgBox("Stok harus diisi atau minimal 1", MsgBoxStyle.Exclamation, "Informasi")
        ElseIf harga1 < 0 Then
            e.Valid = False
            view.SetColumnError(harga, "Harga tidak boleh minus")
            MsgBox("Harga tidak boleh minus", MsgBoxStyle.Exclamation, "Informasi")
        Else
            ' Sums subtotal over every row, not just this one, using the values CellValueChanged
            ' last wrote. For example, subtotals 85000 and 15000 give total_pembelian 100000.
            total_pembelian = 0
            For x = 0 To GridView1.RowCount - 1
                total_pembelian += Convert.ToDecimal(GridView1.GetRowCellValue(x, "subtotal"))
            Next

            ' The total box receives the sum with the note-level deductions applied, through the
            ' same formula the three deduction handlers use.
            tbpotongannominalawal_EditValueChanged(Nothing, EventArgs.Empty)
            ' The remainder is deposit plus cash minus the total box. With total 100000, deposit
            ' 20000 and cash 50000, tbsisa shows -30000, so the value is negative while payments
            ' are below the total.
            Dim deposit As Decimal = Decimal.Parse(If(tbpenggunaandeposit.Text = "", "0", tbpenggunaandeposit.Text), NumberStyles.Currency)
            Dim tunai As Decimal = Decimal.Parse(If(tbtunai.Text = "", "0", tbtunai.Text), NumberStyles.Currency)
            ' tbtotalpenjualan was just rewritten by the handler call above, so this parse reads
            ' the total after note-level deductions.
            tbsisa.Text = ((deposit + tunai) - Decimal.Parse(tbtotalpenjualan.Text, NumberStyles.Currency)).ToString
        End If

    End Sub

    ''' <summary>
    ''' Recomputes one line's subtotal when qty, harga, any of the five percentages or either
    ''' nominal deduction changes. Each branch reads the other fields from the row, counting DBNull
    ''' as 0, and takes the edited field from e.Value. Writing subtotal raises this event again, but
    ''' no branch matches "subtotal", so there is no loop.
    ''' </summary>
    Private Sub GridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        Try
            Select Case e.Column.FieldName
                Case "qty"
                    Dim h As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "harga") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "harga")))
                    ' If e.Value cannot be converted, for example when it is DBNull,
                    ' Convert.ToDecimal throws and the Catch at the end hands the exception to
                    ' viewErrorCatch. In that case subtotal keeps its old value.
                    Dim q As Decimal = Convert.ToDecimal(e.Value)
                    Dim diskon1 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_1") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_1")))
                    Dim diskon2 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_2") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_2")))
                    Dim diskon3 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_3") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_3")))
                    Dim diskon4 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_4") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_4")))
                    Dim diskon5 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_5") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_5")))
                    Dim potongan_awal As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_awal") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_awal")))
                    Dim potongan_akhir As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_akhir") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_akhir")))
                    ' Example: qty 10, harga 10000 and percentages 10 and 5 give a net price of
                    ' 9000 and then 8550. The line total is 85500; subtracting potongan_awal 500
                    ' and potongan_akhir 0 gives 85000.
                    Dim harga_net As Decimal = hitungdiskonGridView(h, diskon1, diskon2, diskon3, diskon4, diskon5)
                    ' Nominal deductions are subtracted once from the line total, not per unit.
                    ' Deductions larger than qty times the net price give a negative subtotal.
                    Dim subtot As Decimal = (q * harga_net) - potongan_awal - potongan_akhir
                    GridView1.SetRowCellValue(e.RowHandle, subtotal, subtot)
                Case "harga"
                    Dim q As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "qty") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "qty")))
                    Dim h As Decimal = Convert.ToDecimal(e.Value)
                    Dim diskon1 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_1") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_1")))
                    Dim diskon2 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_2") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_2")))
                    Dim diskon3 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_3") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_3")))
                    Dim diskon4 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_4") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_4")))
                    Dim diskon5 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_5") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_5")))
                    Dim potongan_awal As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_awal") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_awal")))
                    Dim potongan_akhir As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_akhir") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_akhir")))
                    Dim harga_net As Decimal = hitungdiskonGridView(h, diskon1, diskon2, diskon3, diskon4, diskon5)
                    Dim subtot As Decimal = (q * harga_net) - potongan_awal - potongan_akhir
                    GridView1.SetRowCellValue(e.RowHandle, subtotal, subtot)
                ' The five percentage branches differ only in which percentage comes from e.Value.
                ' Each percentage multiplies the price by (1 - d/100), so their order changes the
                ' result only through rounding.
                Case "potongan_persen_1"
                    Dim q As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "qty") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "qty")))
                    Dim h As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "harga") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "harga")))
                    Dim diskon1 As Decimal = Convert.ToDecimal(e.Value)
                    Dim diskon2 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_2") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_2")))
                    Dim diskon3 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_3") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_3")))
                    Dim diskon4 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_4") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_4")))
                    Dim diskon5 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_5") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_5")))
                    Dim potongan_awal As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_awal") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_awal")))
                    Dim potongan_akhir As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_akhir") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_akhir")))
                    Dim harga_net As Decimal = hitungdiskonGridView(h, diskon1, diskon2, diskon3, diskon4, diskon5)
                    Dim subtot As Decimal = (q * harga_net) - potongan_awal - potongan_akhir
                    GridView1.SetRowCellValue(e.RowHandle, subtotal, subtot)
                Case "potongan_persen_2"
                    Dim q As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "qty") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "qty")))
                    Dim h As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "harga") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "harga")))
                    Dim diskon1 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_1") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_1")))
                    Dim diskon2 As Decimal = Convert.ToDecimal(e.Value)
                    Dim diskon3 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_3") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_3")))
                    Dim diskon4 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_4") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_4")))
                    Dim diskon5 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_5") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_5")))
                    Dim potongan_awal As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_awal") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_awal")))
                    Dim potongan_akhir As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_akhir") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_akhir")))
                    Dim harga_net As Decimal = hitungdiskonGridView(h, diskon1, diskon2, diskon3, diskon4, diskon5)
                    Dim subtot As Decimal = (q * harga_net) - potongan_awal - potongan_akhir
                    GridView1.SetRowCellValue(e.RowHandle, subtotal, subtot)
                Case "potongan_persen_3"
                    Dim q As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "qty") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "qty")))
                    Dim h As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "harga") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "harga")))
                    Dim diskon1 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_1") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_1")))
                    Dim diskon2 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_2") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_2")))
                    Dim diskon3 As Decimal = Convert.ToDecimal(e.Value)
                    Dim diskon4 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_4") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_4")))
                    Dim diskon5 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_5") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_5")))
                    Dim potongan_awal As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_awal") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_awal")))
                    Dim potongan_akhir As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_akhir") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_akhir")))
                    Dim harga_net As Decimal = hitungdiskonGridView(h, diskon1, diskon2, diskon3, diskon4, diskon5)
                    Dim subtot As Decimal = (q * harga_net) - potongan_awal - potongan_akhir
                    GridView1.SetRowCellValue(e.RowHandle, subtotal, subtot)
                Case "potongan_persen_4"
                    Dim q As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "qty") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "qty")))
                    Dim h As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "harga") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "harga")))
                    Dim diskon1 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_1") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_1")))
                    Dim diskon2 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_2") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_2")))
                    Dim diskon3 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_3") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_3")))
                    Dim diskon4 As Decimal = Convert.ToDecimal(e.Value)
                    Dim diskon5 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_5") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_5")))
                    Dim potongan_awal As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_awal") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_awal")))
                    Dim potongan_akhir As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_akhir") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_akhir")))
                    Dim harga_net As Decimal = hitungdiskonGridView(h, diskon1, diskon2, diskon3, diskon4, diskon5)
                    Dim subtot As Decimal = (q * harga_net) - potongan_awal - potongan_akhir
                    GridView1.SetRowCellValue(e.RowHandle, subtotal, subtot)
                Case "potongan_persen_5"
                    Dim q As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "qty") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "qty")))
                    Dim h As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "harga") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "harga")))
                    Dim diskon1 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_1") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_1")))
                    Dim diskon2 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_2") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_2")))
                    Dim diskon3 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_3") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_3")))
                    Dim diskon4 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_4") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_4")))
                    Dim diskon5 As Decimal = Convert.ToDecimal(e.Value)
                    Dim potongan_awal As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_awal") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_awal")))
                    Dim potongan_akhir As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_akhir") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_akhir")))
                    Dim harga_net As Decimal = hitungdiskonGridView(h, diskon1, diskon2, diskon3, diskon4, diskon5)
                    Dim subtot As Decimal = (q * harga_net) - potongan_awal - potongan_akhir
                    GridView1.SetRowCellValue(e.RowHandle, subtotal, subtot)
                ' potongan_awal 500 on a 10-unit line takes 500 off the line, not 5000.
                Case "potongan_awal"
                    Dim q As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "qty") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "qty")))
                    Dim h As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "harga") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "harga")))
                    Dim diskon1 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_1") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_1")))
                    Dim diskon2 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_2") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_2")))
                    Dim diskon3 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_3") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_3")))
                    Dim diskon4 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_4") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_4")))
                    Dim diskon5 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_5") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_5")))
                    Dim potongan_awal As Decimal = Convert.ToDecimal(e.Value)
                    Dim potongan_akhir As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_akhir") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_akhir")))
                    Dim harga_net As Decimal = hitungdiskonGridView(h, diskon1, diskon2, diskon3, diskon4, diskon5)
                    Dim subtot As Decimal = (q * harga_net) - potongan_awal - potongan_akhir
                    GridView1.SetRowCellValue(e.RowHandle, subtotal, subtot)
                Case "potongan_akhir"
                    Dim q As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "qty") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "qty")))
                    Dim h As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "harga") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "harga")))
                    Dim diskon1 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_1") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_1")))
                    Dim diskon2 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_2") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_2")))
                    Dim diskon3 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_3") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_3")))
                    Dim diskon4 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_4") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_4")))
                    Dim diskon5 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_5") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_persen_5")))
                    Dim potongan_awal As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, "potongan_awal") Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, "potongan_awal")))
                    Dim potongan_akhir As Decimal = Convert.ToDecimal(e.Value)
                    Dim harga_net As Decimal = hitungdiskonGridView(h, diskon1, diskon2, diskon3, diskon4, diskon5)
                    Dim subtot As Decimal = (q * harga_net) - potongan_awal - potongan_akhir
                    GridView1.SetRowCellValue(e.RowHandle, subtotal, subtot)
            End Select
        Catch ex As Exception
            viewErrorCatch(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Applies five percentage discounts in sequence, each to the price left by the previous one,
    ''' so they compound. For example, 100000 with 10 and 10 gives 90000 and then 81000, not 80000.
    ''' A 0 leaves the price unchanged, 100 brings it to 0 and values above 100 make it negative.
    ''' The input and the result are per-unit prices.
    ''' </summary>
    Public Function hitungdiskonGridView(harga As Decimal, d1 As Decimal, d2 As Decimal, d3 As Decimal, d4 As Decimal, d5 As Decimal) As Decimal
        Dim harga1 As Decimal = harga - (harga * (d1 / 100))
        Dim harga2 As Decimal = harga1 - (harga1 * (d2 / 100))
        Dim harga3 As Decimal = harga2 - (harga2 * (d3 / 100))
        Dim harga4 As Decimal = harga3 - (harga3 * (d4 / 100))
        Dim harga5 As Decimal = harga4 - (harga4 * (d5 / 100))
        Return harga5
    End Function

    ''' <summary>
    ''' The percentage applies to the gross total_pembelian, not to what is left after the first
    ''' nominal deduction. For example, total 1000000, nominal awal 50000, 10 percent and nominal
    ''' akhir 20000 give 1000000 minus 50000 minus 100000 minus 20000, which is 830000. ValidateRow
    ''' also calls this handler directly with a Nothing sender.
    ''' </summary>
    Private Sub tbpotongannominalawal_EditValueChanged(sender As Object, e As EventArgs) Handles tbpotongannominalawal.EditValueChanged
        Dim potongan_nominal_awal As Decimal = Decimal.Parse(If(tbpotongannominalawal.Text = "", "0", tbpotongannominalawal.Text), NumberStyles.Currency)
        ' The percentage box is read with Convert.ToDecimal rather than the currency parse, and
        ' empty text counts as 0.
        Dim potongan_persen As Decimal = total_pembelian * (Convert.ToDecimal(If(tbpotonganpersen.Text = "", "0", tbpotonganpersen.Text)) / 100)
        Dim potongan_nominal_akhir As Decimal = Decimal.Parse(If(tbpotongannominalakhir.Text = "", "0", tbpotongannominalakhir.Text), NumberStyles.Currency)
        Dim total_akhir As Decimal = total_pembelian - potongan_nominal_awal - potongan_persen - potongan_nominal_akhir
        tbtotalpenjualan.Text = total_akhir.ToString
    End Sub

    ''' <summary>
    ''' Uses the same formula as tbpotongannominalawal_EditValueChanged, so a change to the note
    ''' total must be made in all three deduction handlers.
    ''' </summary>
    Private Sub tbpotonganpersen_EditValueChanged(sender As Object, e As EventArgs) Handles tbpotonganpersen.EditValueChanged
        Dim potongan_nominal_awal As Decimal = Decimal.Parse(If(tbpotongannominalawal.Text = "", "0", tbpotongannominalawal.Text), NumberStyles.Currency)
        Dim potongan_persen As Decimal = total_pembelian * (Convert.ToDecimal(If(tbpotonganpersen.Text = "", "0", tbpotonganpersen.Text)) / 100)
        Dim potongan_nominal_akhir As Decimal = Decimal.Parse(If(tbpotongannominalakhir.Text = "", "0", tbpotongannominalakhir.Text), NumberStyles.Currency)
        Dim total_akhir As Decimal = total_pembelian - potongan_nominal_awal - potongan_persen - potongan_nominal_akhir
        tbtotalpenjualan.Text = total_akhir.ToString
    End Sub

    ''' <summary>
    ''' This third deduction box uses the same note-total formula and also writes only
    ''' tbtotalpenjualan.
    ''' </summary>
    Private Sub tbpotongannominalakhir_EditValueChanged(sender As Object, e As EventArgs) Handles tbpotongannominalakhir.EditValueChanged
        Dim potongan_nominal_awal As Decimal = Decimal.Parse(If(tbpotongannominalawal.Text = "", "0", tbpotongannominalawal.Text), NumberStyles.Currency)
        Dim potongan_persen As Decimal = total_pembelian * (Convert.ToDecimal(If(tbpotonganpersen.Text = "", "0", tbpotonganpersen.Text)) / 100)
        Dim potongan_nominal_akhir As Decimal = Decimal.Parse(If(tbpotongannominalakhir.Text = "", "0", tbpotongannominalakhir.Text), NumberStyles.Currency)
        Dim total_akhir As Decimal = total_pembelian - potongan_nominal_awal - potongan_persen - potongan_nominal_akhir
        tbtotalpenjualan.Text = total_akhir.ToString
    End Sub

    ''' <summary>
    ''' The requested deposit use is compared with tbdeposit before tbsisa is updated. If it is
    ''' larger, a message shows and tbsisa keeps its previous value. Otherwise the remainder uses
    ''' the same formula as ValidateRow.
    ''' </summary>
    Private Sub tbpenggunaandeposit_EditValueChanged(sender As Object, e As EventArgs) Handles tbpenggunaandeposit.EditValueChanged

        Dim gunadepo As Decimal = Convert.ToDecimal(If(tbpenggunaandeposit.Text = "", "0", tbpenggunaandeposit.Text))
        If gunadepo > Convert.ToDecimal(tbdeposit.Text) Then
            MsgBox("Maaf, deposit supplier kurang", MsgBoxStyle.Critical, "Informasi")
            Return
        End If
        ' The currency parse here accepts separators and symbols that the comparison above reads
        ' through Convert.ToDecimal.
        Dim gunaketika As Decimal = Decimal.Parse(If(tbpenggunaandeposit.Text = "", "0", tbpenggunaandeposit.Text), NumberStyles.Currency)
        Dim total_penjualan As Decimal = Decimal.Parse(If(tbtotalpenjualan.Text = "", "0", tbtotalpenjualan.Text), NumberStyles.Currency)
        Dim tunai As Decimal = Decimal.Parse(If(tbtunai.Text = "", "0", tbtunai.Text), NumberStyles.Currency)
        tbsisa.Text = ((gunaketika + tunai) - total_penjualan).ToString
    End Sub

    
    ''' <summary>
    ''' A cash change recomputes the remainder with the same formula. There is no limit check on
    ''' cash.
    ''' </summary>
    Private Sub tbtunai_EditValueChanged(sender As Object, e As EventArgs) Handles tbtunai.EditValueChanged
        Dim gunaketika As Decimal = Decimal.Parse(If(tbpenggunaandeposit.Text = "", "0", tbpenggunaandeposit.Text), NumberStyles.Currency)
        Dim total_penjualan As Decimal = Decimal.Parse(If(tbtotalpenjualan.Text = "", "0", tbtotalpenjualan.Text), NumberStyles.Currency)
        Dim tunai As Decimal = Decimal.Parse(If(tbtunai.Text = "", "0", tbtunai.Text), NumberStyles.Currency)
        tbsisa.Text = ((gunaketika + tunai) - total_penjualan).ToString
    End Sub

    ''' <summary>
    ''' Closes without saving. For a form shown with ShowDialog, closing this way reports Cancel
    ''' rather than OK to the caller.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class
